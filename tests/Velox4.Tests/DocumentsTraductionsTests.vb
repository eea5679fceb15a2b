Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinExplorerBar
Imports Stimulsoft.Report

' Documents and translations behind the licence check on a scratch install: the new-document
' wizard's footer and description buttons, a document's language kept on save, the translations
' applied to Velox400 and initialised with a single material, and the grid-import log.
Public Class DocumentsTraductionsTests
    Implements IDisposable

    ' A click on the item Cle of the menu window's tab Onglet (1 Articles, 2 Divers); the forms it
    ' opens are gone through by Fermer and its message boxes answered with Reponses.
    Private Function Menu(ByVal Onglet As Integer, ByVal Cle As String, ByVal Fermer As Func(Of Form, Boolean), ParamArray Reponses() As DialogResult) As List(Of String)
        Dim M As New FrmMenu
        M.Show()
        M.Utab.SelectedTab = M.Utab.Tabs(Onglet)
        Application.DoEvents()
        Dim Item As UltraExplorerBarItem = M.Umenu.Groups(0).Items.Cast(Of UltraExplorerBarItem).Single(Function(I) I.Key = Cle)
        Try
            Return Repondre(Sub() Appel(M, "Umenu_ItemClick", M.Umenu, New ItemEventArgs(Item)), Fermer, Reponses)
        Finally
            M.Dispose()
        End Try
    End Function

    ' Menu > Divers > Traductions, its tool Cle with the language Langue typed into the InputBox
    ' (a plain Form), then Fermer.
    Private Function Traduire(ByVal Cle As String, ByVal Langue As String) As List(Of String)
        Dim Erreur As Exception = Nothing
        Dim Messages As List(Of String) = Menu(2, "Traductions",
            Function(Fen As Form)
                If Fen.GetType Is GetType(Form) AndAlso Fen.Visible Then
                    Fen.Controls.OfType(Of TextBox).Single.Text = Langue
                    Fen.DialogResult = DialogResult.OK
                End If
                Dim T As FrmTraductions = TryCast(Fen, FrmTraductions)
                If T Is Nothing OrElse Not T.Visible OrElse T.Tag IsNot Nothing Then Return False
                T.Tag = Cle
                T.BeginInvoke(New Action(Sub()
                                             Try
                                                 Outil(T, Cle)
                                             Catch Ex As Exception
                                                 Erreur = Ex
                                             End Try
                                             Outil(T, "id_fermer")
                                         End Sub))
                Return False
            End Function)
        If Erreur IsNot Nothing Then Throw Erreur
        Return Messages
    End Function

    ' The documents window, on the main window's current quote (job 5, with its client) as its
    ' reports need, shown.
    Private Function Documents() As FrmMajDocument
        Dim F As FrmMajAffaires = FenetrePrincipale()
        dsiDATA.Execute(GcnVelox, "INSERT INTO tbl_Clients VALUES ('DUPONT', 'Jean Dupont', '', '', '', '', '', '', '', '', '', 0, 0, '', '', '', '', '', '', '', '', '', '')", False)
        dsiDATA.Execute(GcnVelox, "UPDATE tbl_Affaires SET tClient = 'DUPONT' WHERE lNumero = 5", False)
        Gaffaire = TableAdapterAffaires.GetDataBylNumero(5)(0)
        Dim Doc As New FrmMajDocument
        Doc.Show()
        Application.DoEvents()
        Return Doc
    End Function

    <Fact>
    Public Sub Assistant_PiedsEtDescription_SauvesEtImprimes()
        DemarreVeloxArticles()
        Dim Doc As FrmMajDocument = Documents()
        Dim Texte As String = Nothing, Occupe As Boolean, Apercu As String = Nothing
        ' A click on a "..." button, then its editor answered with T and OK.
        Dim Clic As Action(Of Button, String) = Sub(Bouton As Button, T As String)
                                                    Texte = T
                                                    Bouton.PerformClick()
                                                End Sub
        ' The wizard as a user goes through it, one step at a time once it is shown: footers on
        ' their step, description and name on the last, Terminer.
        Dim Messages As List(Of String) = Repondre(Sub() Outil(Doc, "id_assnouveau"),
            Function(Fen As Form)
                If TypeOf Fen Is FrmMajText AndAlso Fen.Visible Then
                    CType(Fen, FrmMajText).RichTxt.Text = Texte
                    CType(Fen, FrmMajText).BtnOK.PerformClick()
                ElseIf TypeOf Fen Is FrmEditNote AndAlso Fen.Visible Then
                    CType(Fen, FrmEditNote).TxtSaisie.Text = Texte
                    CType(Fen, FrmEditNote).BtnOk.PerformClick()
                End If
                Dim A As FrmAssNouvDoc = TryCast(Fen, FrmAssNouvDoc)
                If A Is Nothing OrElse Occupe OrElse Not CBool(GetType(FrmAssNouvDoc).GetField("MbLoadOk", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(A)) Then Return False
                Occupe = True
                A.BeginInvoke(New Action(
                    Sub()
                        A.ChkApercuAuto.Checked = True
                        If A.Utab.SelectedTab.Text = "Pieds" Then
                            Clic(A.BtnBasPg1, "Pied de la premiere page")
                            Clic(A.BtnBasPgNext, "Pied des pages suivantes")
                        End If
                        If A.BtnSuiv.Enabled Then
                            A.BtnSuiv.PerformClick()
                        Else
                            Clic(A.BtnDescDoc, "Devis pour les particuliers")
                            Apercu = StiRenderer.PagesText(A.StiRapport.RenderedPages)
                            A.TxtNomDoc.Text = "Particuliers"
                            A.BtnAnnEnd.PerformClick()
                        End If
                        Occupe = False
                    End Sub))
                Return False
            End Function)
        Assert.True(Messages.Count = 0, String.Join(" | ", Messages))
        Assert.Contains("Pied de la premiere page", Apercu)
        Dim Row As Velox300.tbl_DocumentsRow = GTableAdapterDocuments.GetData.Single(Function(D) D.tNomDocument = "Particuliers")
        Assert.Equal("Devis pour les particuliers", Row.tDescription)
        Assert.Contains("Pied de la premiere page", Row.tBasPage1RTF)
        Assert.Contains("Pied des pages suivantes", Row.tBasPageSuivanteRTF)
        ' The documents window shows it and prints its first-page footer.
        Assert.Equal("Pied des pages suiva...", Doc.UpropDoc.prop_ReadText("BasPgNextRTF", 0))
        Assert.Contains("Pied de la premiere page", StiRenderer.PagesText(Doc.StiRapport.RenderedPages))
        Doc.Close()
    End Sub

    <Fact>
    Public Sub Document_Langue2_GardeeALaSauvegarde()
        DemarreVeloxArticles()
        ' The shipped document "Devis", in language 2.
        dsiDATA.Execute(GcnVelox, "UPDATE tbl_Documents SET oLangue = 2 WHERE Id = 1", False)
        GDataTableDocuments = GTableAdapterDocuments.GetData
        Dim Doc As FrmMajDocument = Documents()
        Repondre(Sub() Outil(Doc, "id_ouvrir"), AddressOf Accepter)
        Assert.Equal("2", Doc.UpropDoc.prop_ReadText("LangueDoc", 0))
        ' Only the signatory changes, then Sauvegarder.
        Doc.UpropDoc.prop_DisplayValue("socNomSignataire", 0, "J. Dupont", 0, Nothing)
        Appel(Doc, "UpropDoc_prop_AfterEdit", "socNomSignataire", 0S, "J. Dupont")
        Assert.Empty(Repondre(Sub() Outil(Doc, "id_sauvegarder")))
        Dim Row As Velox300.tbl_DocumentsRow = GTableAdapterDocuments.GetData.FindById(1)
        Assert.Equal("J. Dupont", Row.tNomSignataire)
        Assert.Equal(2, CInt(Row.oLangue))
        Doc.Close()
    End Sub

    ' Translations of the list labels and of the article FEN1 ("Fenetre") in language 2.
    Private Sub Traductions(ByVal ParamArray Lignes() As String)
        Dim Cn = dsiDATA.OpenConnection(GtFichierTrad, 3)
        For Each L As String In Lignes
            Dim V() As String = L.Split("|"c)
            dsiDATA.Execute(Cn, "INSERT INTO tbl_Traductions VALUES ('" & V(0) & "', '" & V(1) & "', 0, '" & V(1) & "', '" & V(2) & "', '', '')", False)
        Next
        dsiDATA.CloseConnection(Cn)
    End Sub

    <Fact>
    Public Sub Traductions_Appliquer_LibellesEnLangue2ApresRedemarrage()
        Dim Dir As String = DemarreVeloxArticles()
        dsiDATA.Execute(GcnVelox, "INSERT INTO tbl_Matieres VALUES ('Bois', 1)", False)
        dsiDATA.Execute(GcnVelox, "INSERT INTO tbl_Matieres VALUES ('Alu', 2)", False)
        v_OpenDtMatieres()
        Traductions("A|FEN1|Raam", "D|Gamme 1|Reeks 1", "D|Bois|Hout")
        ' Appliquer in language 2.
        Dim Messages As List(Of String) = Traduire("id_appliquer", "2")
        Assert.True(Messages.Count = 1, String.Join(" | ", Messages))
        ' A restart: the databases closed, then opened again as StartUp opens them.
        FermeDbVelox()
        InitVelox(GetType(FrmStartUp).Assembly, Dir, 1)
        OuvreDBVelox()
        Assert.Equal("Raam", DataTableArticles.Single(Function(A) A.tReference = "FEN1").mDescription)
        Assert.Equal("Option", DataTableArticles.Single(Function(A) A.tReference = "OPT1").mDescription)
        Assert.Equal({"*", "Reeks 1"}, DataTableGammes.OrderBy(Function(G) G.iGamme).Select(Function(G) G.tGamme).ToArray)
        Assert.Equal({"*", "Hout", "Alu"}, DataTableMatieres.OrderBy(Function(M) M.iMatiere).Select(Function(M) M.tMatiere).ToArray)
        ' The labels match their translations' keys again.
        Dim Cn = dsiDATA.OpenConnection(GtFichierTrad, 1)
        Assert.Equal(1, CInt(dsiDATA.ExecuteScalar(Cn, "SELECT COUNT(*) FROM tbl_Traductions WHERE tOrigine = 'D' AND tCle = 'Hout'", False)))
        dsiDATA.CloseConnection(Cn)
    End Sub

    <Fact>
    Public Sub Traductions_Initialiser_UneSeuleMatiere()
        DemarreVelox()
        dsiDATA.Execute(GcnVelox, "INSERT INTO tbl_Matieres VALUES ('Bois', 1)", False)
        v_OpenDtMatieres()
        ' Initialiser in language 1.
        Dim Messages As List(Of String) = Traduire("id_initialiser", "1")
        Assert.True(Messages.Count = 1, String.Join(" | ", Messages))
        Dim Cn = dsiDATA.OpenConnection(GtFichierTrad, 1)
        Assert.Equal("Bois", CStr(dsiDATA.ExecuteScalar(Cn, "SELECT tLangue1 FROM tbl_Traductions WHERE tOrigine = 'D' AND tCle = 'Bois'", False)))
        ' Beside the install's groupings, Bois alone: its material 0 and range 0, named "*", get none.
        Assert.Equal(1, CInt(dsiDATA.ExecuteScalar(Cn, "SELECT COUNT(*) FROM tbl_Traductions WHERE tOrigine = 'D' AND tCle NOT LIKE 'Regroupement %'", False)))
        dsiDATA.CloseConnection(Cn)
    End Sub

    <Fact>
    Public Sub ImportationGrilles_JournalDansLeDossier()
        Dim Dir As String = DemarreVeloxArticles()
        ' Menu > Articles > Importation grilles, OK; the articles window and the log are closed.
        Menu(1, "ImportationGrilles", Function(Fen As Form) TypeOf Fen Is FrmLog AndAlso Fen.Visible, DialogResult.OK)
        Assert.True(File.Exists(Path.Combine(Dir, "VELOX.LOG")))
        Assert.False(File.Exists(Dir & "VELOX.LOG"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Termine()
    End Sub

    <Fact>
    Public Sub TraduitTexte_SansTraduction_SuffixeUneFois()
        DemarreVelox()
        ' Captions_VLX.MDB holds no caption for these keys: the reference text comes back as it is.
        Assert.Equal("Rapport de test...", d_TraduitTexte("Rapport de test..."))
        Assert.Equal("Nom du rapport :", d_TraduitTexte("Nom du rapport :"))
    End Sub

End Class
