Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinToolbars

' A new install as install.sh lays it out, behind the licence check: the first job saved, a new
' off-tariff line without message, lines recovered at start kept by the save, the articles file's
' first article, the groupings, an import format edited and a grid imported with it, and the help
' file handed to the desktop.
Public Class InstallationNeuveTests
    Implements IDisposable

    ' The main window shown as StartUp shows it, each message box answered with the next of
    ' Reponses.
    Private Function Affaires(ParamArray Reponses() As DialogResult) As FrmMajAffaires
        Dim F As FrmMajAffaires = Nothing
        Repondre(Sub() F = FenetrePrincipale(), Reponses)
        Return F
    End Function

    ' The job saved for the client DUPONT: the number list accepted once, closed if it stays open.
    Private Sub Sauver(ByVal F As FrmMajAffaires)
        F.upropAffaire.prop_DisplayValue(FrmMajAffaires.Gt_Grid_Client, 0, "DUPONT", 0, Nothing)
        Dim Ok As Boolean
        Repondre(Sub() Outil(F, "id_saveaffaire", "UtbAffaire"),
                 Function(L As Form)
                     If TypeOf L Is FrmListe AndAlso L.Visible Then
                         If Ok Then Return True
                         Ok = True
                         CType(L, FrmListe).BtnOk.PerformClick()
                     End If
                     Return False
                 End Function)
    End Sub

    <Fact>
    Public Sub Affaire_PremiereSauvee()
        DemarreVelox()
        Cle_Presente = True
        Dim F As FrmMajAffaires = Affaires()
        ' The install opens on its job, and the proposed number follows it.
        Assert.Equal(1, Gaffaire.lNumero)
        Outil(F, "id_newaffaire", "UtbAffaire")
        Sauver(F)
        Assert.Equal("DUPONT", TableAdapterAffaires.GetDataBylNumero(2).Single.tClient)
        Assert.Equal(3, CInt(ReadFlag("E_Affaires_ProchainNumero")))
    End Sub

    ' A new off-tariff line (range 0) on the install's job: no message. The grid of panes it
    ' opens is closed once drawn, then the drawing editor.
    <Fact>
    Public Sub HorsTarif_SansMessage()
        DemarreVelox()
        Cle_Presente = True
        Dim F As FrmMajAffaires = Affaires()
        F.Utc.SelectedTab = F.Utc.Tabs(1)
        Dim Fermer = Function(N As Form) N.Visible AndAlso If(TypeOf N Is FrmNombreCases, Not CType(N, FrmNombreCases).FgCases.Redraw,
                                                              TypeOf N Is FrmMajDessin AndAlso Not Application.OpenForms.OfType(Of FrmNombreCases).Any)
        Assert.Empty(Repondre(Sub() Outil(F, "id_nouvellehorstarif", "UtbLignes"), Fermer))
    End Sub

    <Fact>
    Public Sub LignesRecupereesAuDemarrage_SauveesAvecLAffaire()
        ' A new process, where no job's lines are loaded yet.
        DataTableLignes = Nothing
        DemarreVeloxArticles()
        ' Two lines left in the work file by a session that ended without saving.
        v_OpenDataTableWorkLignes()
        For Each Reference As String In {"FEN1", "OPT1"}
            Dim Ligne As DF_Travail.tbl_WorkLignesRow = DataTableWorkLignes.Newtbl_WorkLignesRow()
            Ligne.lOrdreSaisie = 100 * (DataTableWorkLignes.Count + 1)
            Ligne.iNumero1 = 1
            Ligne.iNumero2 = CShort(DataTableWorkLignes.Count)
            Ligne.tReference = Reference
            DataTableWorkLignes.Addtbl_WorkLignesRow(Ligne)
        Next
        TableAdapterWorkLignes.Update(DataTableWorkLignes)
        ' The recovery question answered OK, then its notice.
        Dim F As FrmMajAffaires = Affaires(DialogResult.OK, DialogResult.OK)
        Sauver(F)
        Assert.Equal({"FEN1", "OPT1"}, TableAdapterLignes.GetDataBylAffaire(2).OrderBy(Function(L) L.lOrdreSaisie).Select(Function(L) L.tReference).ToArray)
    End Sub

    <Fact>
    Public Sub Articles_PremierArticleSurFichierVide()
        ' No article on file, one range, and none read yet in this process.
        Garticle = Nothing
        DemarreVelox()
        dsiDATA.Execute(GcnVelox, "INSERT INTO tbl_Gammes VALUES ('Gamme 1', 1, 0, 0, 0, 1)", False)
        v_OpenDtGammes()
        Dim F As FrmMajArticles = Global.Velox4.My.MyProject.Forms.FrmMajArticles
        F.Show()
        Application.DoEvents()
        Outil(F, "id_nouveau")
        F.TxtReference.Text = "FEN1"
        F.TxtPrixForfait.Value = 100
        Assert.Empty(Repondre(Sub() Outil(F, "id_sauver")))
        F.Close()
        Global.Velox4.My.MyProject.Forms.FrmMajArticles = Nothing
        Assert.Equal(100.0F, TableAdapterArticles.GetData.FindBytReference("FEN1").sForfait)
    End Sub

    <Fact>
    Public Sub Regroupements_UnRenomme()
        DemarreVelox()
        ' As the menu's Regroupements item opens the window.
        Dim F As New FrmMajDivers With {.MbRegroupements = True, .MtCaption = "Regroupements", .MtType = String.Empty}
        F.Show()
        Application.DoEvents()
        Assert.Equal(4, F.FgDivers.Rows.Count)
        F.FgDivers(2, 2) = "Portes"
        Appel(F, "FgDivers_AfterEdit", F.FgDivers, New C1.Win.C1FlexGrid.RowColEventArgs(2, 2))
        F.BtnOk.PerformClick()
        F.Close()
        Assert.Equal({"Regroupement 1", "Portes", "Regroupement 3"}, TableAdapterRegroupements.GetData.OrderBy(Function(R) R.oCode).Select(Function(R) R.tRegroupement).ToArray)
    End Sub

    ' Opened with MtType left unset, a label holding a semicolon typed in and saved.
    <Fact>
    Public Sub Regroupements_LibelleAvecPointVirgule()
        DemarreVelox()
        Dim F As New FrmMajDivers With {.MbRegroupements = True, .MtCaption = "Regroupements"}
        F.Show()
        Application.DoEvents()
        F.FgDivers.StartEditing(2, 2)
        F.FgDivers.Editor.Text = "Portes;Fenetres"
        F.FgDivers.FinishEditing()
        F.BtnOk.PerformClick()
        F.Close()
        Assert.Equal("Portes;Fenetres", TableAdapterRegroupements.GetData.OrderBy(Function(R) R.oCode).ElementAt(1).tRegroupement)
    End Sub

    <Fact>
    Public Sub FormatGrille_ModifiePuisGrilleImportee()
        DemarreVelox()
        ' Format 1 picked in the toolbar's list, its values then separated by commas.
        Dim F As New FrmFormatGrille
        F.Show()
        Application.DoEvents()
        Dim Liste As ComboBoxTool = CType(F.Utb.Tools("id_cbo"), ComboBoxTool)
        Liste.SelectedIndex = 2
        Appel(F, "Utb_AfterToolCloseup", F.Utb, New ToolDropdownEventArgs(Liste))
        F.CboSeparateur.Value = 3
        F.BtnOk.PerformClick()
        ' Saved: nothing left to save.
        Assert.False(F.BtnOk.Enabled)
        F.Close()

        ' A 2 x 2 grid (widths and heights 1000 and 1100) imported from a file in that format.
        Dim Fichier As String = Path.Combine(GtAppPath, "Tmp", "grille.csv")
        File.WriteAllText(Fichier, "100,110" & vbCrLf & "200,210" & vbCrLf)
        Dim A As FrmMajArticles = Global.Velox4.My.MyProject.Forms.FrmMajArticles
        For Each V In {New Integer() {1, 1000, 1100, 100}, New Integer() {2, 1000, 1100, 100}}
            For c As Integer = 1 To 3
                A.FgInitGrille(V(0), c) = V(c)
            Next
        Next
        FrmMajGrille.MtFormatImport = "1"
        FrmMajGrille.MtFichierImport = Fichier
        Dim G As FrmMajGrille = Global.Velox4.My.MyProject.Forms.FrmMajGrille
        G.Show()
        Assert.Empty(Repondre(Sub() Outil(G, "id_importer")))
        Assert.Equal({100, 110, 200, 210}, {G.FgGrille(1, 1), G.FgGrille(1, 2), G.FgGrille(2, 1), G.FgGrille(2, 2)}.Select(Function(P) CInt(P)).ToArray)
        G.Dispose()
        Global.Velox4.My.MyProject.Forms.FrmMajGrille = Nothing
        Global.Velox4.My.MyProject.Forms.FrmMajArticles = Nothing
    End Sub

    <Fact>
    Public Sub Aide_FichierRemisAuBureau()
        DemarreVelox()
        ' The desktop's opener, standing in for xdg-open: it writes down what it was given.
        Dim Bureau As String = Path.Combine(GtAppPath, "Tmp", "bureau")
        Directory.CreateDirectory(Bureau)
        Dim Ouvert As String = Path.Combine(Bureau, "ouvert")
        File.WriteAllText(Path.Combine(Bureau, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > """ & Ouvert & """" & vbLf)
        Diagnostics.Process.Start("chmod", "+x """ & Path.Combine(Bureau, "xdg-open") & """").WaitForExit()
        Dim Chemin As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", Bureau & ":" & Chemin)
        Try
            Assert.Empty(Repondre(Sub() ShowHelpFile()))
            For i As Integer = 1 To 100
                If File.Exists(Ouvert) Then Exit For
                Threading.Thread.Sleep(50)
            Next
        Finally
            Environment.SetEnvironmentVariable("PATH", Chemin)
        End Try
        Assert.Equal(Path.Combine(GtAppPath, "System", "Help", "FR", "VELOX4_Help_FR.pdf"), File.ReadAllText(Ouvert).Trim)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Termine()
    End Sub

End Class
