Imports System.Reflection
Imports System.Windows.Forms

' Four jobs that a slip stopped: Tools4 mailing the zip it made, the company settings carried by a
' data transfer, the first association between two ranges, a new user who is no administrator.
Public Class EtourderiesTests
    Implements IDisposable

    ' Tools4's FrmCompress, Velox400.MDB checked, "Email" chosen, Zip clicked. The mail program
    ' (xdg-open, which mailto: addresses go to) is a script on PATH that writes down the address.
    <Fact>
    Public Sub Tools4_ZipEnvoyeParEmail()
        Dim Tools4 As Assembly = Assembly.LoadFrom(Path.Combine(Depot(), "001_Tools4", "src", "bin", "Debug", "net48", "Tools4.exe"))
        Dim Dir As String = NouvelleInstallation()
        InitVelox(Tools4, Dir, 2)
        Dim Bin As String = Path.Combine(Dir, "bin"), Adresse As String = Path.Combine(Dir, "mailto.txt")
        Directory.CreateDirectory(Bin)
        File.WriteAllText(Path.Combine(Bin, "xdg-open"), "#!/bin/sh" & vbLf & "printf '%s' ""$1"" > '" & Adresse & "'" & vbLf)
        Diagnostics.Process.Start("chmod", "+x """ & Path.Combine(Bin, "xdg-open") & """").WaitForExit()
        Dim Chemin As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", Bin & ":" & Chemin)
        Try
            Dim F As Form = CType(Activator.CreateInstance(TypeDe(Tools4, "FrmCompress")), Form)
            Dim Messages As List(Of String) = Repondre(
                Sub()
                    F.Show()
                    Dim Liste As Object = F.GetType.GetProperty("FgListe", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F)
                    For i As Integer = 0 To Liste.Rows.Count - 1
                        If CStr(Liste(i, 1)) = "Velox400.MDB" Then Liste.SetCellCheck(i, 0, 1)
                    Next
                    F.GetType.GetField("MCboTrf", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F).SelectedIndex = 1
                    Appel(F, "BtnZip_Click", Nothing, EventArgs.Empty)
                End Sub)
            F.Close()
            ' The warning at opening, then d_SendEMail's word that it cannot attach.
            Assert.True(Messages.Count = 2, Messages.Count & ": " & String.Join(" | ", Messages))
            For Essai As Integer = 1 To 50
                If File.Exists(Adresse) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Dim Zip As String = Dir & "\Trf\VeloxFTP.ZIP"
            Assert.Equal("mailto:support@vendor.example?Subject=Compression%20ZIP%20%281%29&Body=" & Uri.EscapeDataString(Zip), File.ReadAllText(Adresse))
            Assert.True(File.Exists(Zip.Replace("\", "/")))
        Finally
            Environment.SetEnvironmentVariable("PATH", Chemin)
        End Try
    End Sub

    ' An export with "Paramètres" checked, then its import from the menu in a new install: the
    ' company file (here its job state text) is the exporting one's.
    <Fact>
    Public Sub Donnees_ParametresImportes()
        DemarreVelox()
        WriteFlag("E_Affaires_TexteEtat1", "Offre")
        Dim E As New FrmImportsExportDonnees
        Dim Messages As List(Of String) = Repondre(Sub()
                                                       E.Show()
                                                       CObj(E.Controls.Find("ChkParametres", True).Single).Checked = True
                                                       E.BtnOk.PerformClick()
                                                       E.Close()
                                                   End Sub)
        Assert.Equal({"Voir Fichier " & GtFichierTrfDATAZip & "."}, Messages.ToArray)
        Dim Zip As String = GtFichierTrfDATAZip
        DemarreVelox()
        Assert.Equal("Devis", ReadFlag("E_Affaires_TexteEtat1"))
        File.Copy(Zip, GtFichierTrfDATAZip)
        Messages = Repondre(Sub() Appel(New FrmMenu, "FrmImpExpDonnees", True), DialogResult.Yes)
        Assert.Equal({"Confirmer_Importation", "Termine"}, Messages.ToArray)
        Assert.Equal("Offre", ReadFlag("E_Affaires_TexteEtat1"))
    End Sub

    ' Two ranges, an article in each, no association on file: linked and saved with Ok, then shown
    ' linked when the same two ranges are opened again.
    <Fact>
    Public Sub Association_PremiereEnregistree()
        DemarreVelox()
        For Each Sql As String In {"INSERT INTO tbl_Gammes VALUES ('Gamme 1', 1, 0, 0, 0, 1)",
                                   "INSERT INTO tbl_Gammes VALUES ('Gamme 2', 2, 0, 0, 0, 1)",
                                   "INSERT INTO tbl_Articles (tReference, mDescription, iGamme) VALUES ('FEN1', 'Fenetre', 1)",
                                   "INSERT INTO tbl_Articles (tReference, mDescription, iGamme) VALUES ('FEN2', 'Fenetre', 2)"}
            dsiDATA.Execute(GcnVelox, Sql, False)
        Next
        v_OpenDtGammes()
        v_OpenDtArticles()
        Dim F As New FrmMajAssociations
        F.Show()
        Application.DoEvents()
        F.CboOrigine.SelectedIndex = 0
        F.CboDestination.SelectedIndex = 1
        F.BtnTraiter.PerformClick()
        Dessine(F)
        F.LstDestination.SelectedItems.Add(F.LstDestination.Items(0))
        Dessine(F)
        F.BtnLiaison.PerformClick()
        Dessine(F)
        Assert.Empty(Repondre(Sub() F.BtnOk.PerformClick()))
        Dessine(F)
        F.BtnTraiter.PerformClick()
        Assert.Equal("FEN2", F.TxtDestination.Text)
        Assert.Equal(0, CInt(F.LstOrigine.Items(0).Tag))
        Dessine(F)
        F.Close()
    End Sub

    ' Four ranges, groups 1 (ranges 1 and 3) and 2 (ranges 2 and 4): the range 1 and 2 items linked
    ' with Ok merge the two groups, and the database holds the merge.
    <Fact>
    Public Sub Association_GroupesFusionnesEnregistres()
        DemarreVelox()
        For G As Integer = 1 To 4
            dsiDATA.Execute(GcnVelox, "INSERT INTO tbl_Gammes VALUES ('Gamme " & G & "', " & G & ", 0, 0, 0, 1)", False)
            dsiDATA.Execute(GcnVelox, "INSERT INTO tbl_Articles (tReference, mDescription, iGamme) VALUES ('FEN" & G & "', 'Fenetre', " & G & ")", False)
            dsiDATA.Execute(GcnVelox, "INSERT INTO tbl_Articles_Associations VALUES (" & G & ", 'FEN" & G & "', " & (2 - G Mod 2) & ")", False)
        Next
        v_OpenDtGammes()
        v_OpenDtArticles()
        DataTableArticlesAssociations = TableAdapterArticleAssociations.GetData()
        Dim F As New FrmMajAssociations
        F.Show()
        Application.DoEvents()
        F.CboOrigine.SelectedIndex = 0
        F.CboDestination.SelectedIndex = 1
        F.BtnTraiter.PerformClick()
        Dessine(F)
        F.LstDestination.SelectedItems.Add(F.LstDestination.Items(0))
        Dessine(F)
        F.BtnLiaison.PerformClick()
        Dessine(F)
        Assert.Empty(Repondre(Sub() F.BtnOk.PerformClick()))
        Dessine(F)
        F.Close()
        Assert.Equal({1, 1, 1, 1}, TableAdapterArticleAssociations.GetData().Select(Function(A) A.lAssociation).ToArray)
    End Sub

    ' Waits, as a user does between clicks, until the window has drawn or cleared the link as the
    ' last click asked (its Pnl_Paint does one of them per paint).
    Private Shared Sub Dessine(ByVal F As FrmMajAssociations)
        Dim Drapeaux() As FieldInfo = {"bCanDraw", "bCanClear"}.Select(Function(Nom) GetType(FrmMajAssociations).GetField(Nom, BindingFlags.NonPublic Or BindingFlags.Instance)).ToArray
        For Essai As Integer = 1 To 200
            If Not Drapeaux.Any(Function(D) CBool(D.GetValue(F))) Then Exit For
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Next
    End Sub

    ' Users window, opened on the administrator: Nouveau, initials, name and password, Sauver with
    ' "Administrateur" unticked (then Nouveau and Annuler); that user then logs in without
    ' administrator rights.
    <Fact>
    Public Sub Utilisateur_NouveauSansDroitsAdministrateur()
        DemarreVelox()
        Dim F As New FrmMajUtilisateurs
        F.Show()
        Application.DoEvents()
        Assert.True(F.ChkAdmin.Checked)
        Outil(F, "id_nouveau")
        F.TxtInitiales.Text = "JD"
        F.TxtNom.Text = "Jean Dupuis"
        F.TxtPassword.Text = "secret"
        Assert.Empty(Repondre(Sub() Outil(F, "id_sauver")))
        Assert.False(F.ChkAdmin.Checked)
        ' Nouveau then Annuler after the save: back on the first user.
        Outil(F, "id_nouveau")
        Outil(F, "id_annuler")
        Assert.Equal("ADMIN", F.TxtInitiales.Text.Trim)
        F.Close()
        Dim U As New FrmUtilisateur
        U.txtInitiales.Text = "JD"
        U.txtMotDePasse.Text = "secret"
        Assert.Empty(Repondre(Sub() Appel(U, "cmdOK_Click", U.cmdOK, EventArgs.Empty)))
        Assert.True(U.bOK)
        Assert.False(GbAdministrateur)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Termine()
    End Sub

End Class
