Imports System.Reflection
Imports System.Windows.Forms

' Transfers between two installs: the data (FrmImportsExportDonnees, VeloxTrf.zip holding a copy of
' df_TrfDATA.mdb) and the jobs (FrmImportExportAffaires, a copy of df_TrfAFF.mdb).
Public Class TransfertTests
    Implements IDisposable

    ' Velox4 with a range, a group, an article of that group, a drawing and a document, exported
    ' through the export window with all four sections checked. Returns the zip.
    Private Function ExporteDonnees() As String
        DemarreVelox()
        For Each Sql As String In {"INSERT INTO tbl_Gammes VALUES ('Gamme 1', 1, 0, 0, 0, 1)",
                                   "INSERT INTO tbl_Grp (IdGrp, tNomGrp, IdGrpParent, oOrdre) VALUES (7, 'Fenetres', 0, 1)",
                                   "INSERT INTO tbl_Articles (tReference, mDescription, iGamme, PtrIdGrp, sForfait) VALUES ('FEN1', 'Fenetre', 1, 7, 100)",
                                   "INSERT INTO tbl_Dessins (IdDessin, tNom, iNbre_Elements) VALUES (3, 'D3', 1)",
                                   "INSERT INTO tbl_Documents (Id, tNomDocument) VALUES (4, 'Offre')"}
            dsiDATA.Execute(GcnVelox, Sql, False)
        Next
        v_OpenDtGammes()
        v_OpenDtArticles()
        v_OpenDtDessins()
        GDataTableGrp = GTableAdapterGrp.GetData
        GDataTableDocuments = GTableAdapterDocuments.GetData
        Dim F As New FrmImportsExportDonnees
        Dim Messages As List(Of String) = Repondre(Sub()
                                                       F.Show()
                                                       For Each Nom As String In {"ChkDessins", "ChkArticles", "ChkUtilisation", "ChkTextes"}
                                                           CObj(F.Controls.Find(Nom, True).Single).Checked = True
                                                       Next
                                                       F.BtnOk.PerformClick()
                                                       F.Close()
                                                   End Sub)
        Assert.Equal({"Voir Fichier " & GtFichierTrfDATAZip & "."}, Messages.ToArray)
        Return GtFichierTrfDATAZip
    End Function

    ' What the other install holds once the data is in.
    Private Sub VerifieDonnees()
        Assert.Equal(7, TableAdapterArticles.GetData.Single.PtrIdGrp)
        Assert.Equal("Fenetres", GTableAdapterGrp.GetData.Single.tNomGrp)
        Assert.Equal({"*", "Gamme 1"}, TableAdapterGammes.GetData.OrderBy(Function(G) G.iGamme).Select(Function(G) G.tGamme).ToArray)
        Assert.Equal("D3", TableAdapterDessins.GetData.Single.tNom)
        Assert.Equal({"Devis", "Offre"}, GTableAdapterDocuments.GetData.OrderBy(Function(D) D.Id).Select(Function(D) D.tNomDocument).ToArray)
    End Sub

    ' Imported from the menu's Import item in a new install: confirmed, local articles kept, its
    ' own document 1 replaced by the one in the file.
    <Fact>
    Public Sub Donnees_ExporteesPuisImporteesDepuisLeMenu()
        Dim Zip As String = ExporteDonnees()
        DemarreVelox()
        File.Copy(Zip, GtFichierTrfDATAZip)
        Dim Messages As List(Of String) = Repondre(Sub() Appel(New FrmMenu, "FrmImpExpDonnees", True), DialogResult.Yes, DialogResult.No, DialogResult.Yes)
        Assert.Equal({"Confirmer_Importation", "EffacerFichierArticles?", "Remplacer Document 'Devis'?", "Termine"}, Messages.ToArray)
        VerifieDonnees()
    End Sub

    ' The file the supplier drops in Trf\Diff_REC is imported when the main window opens.
    <Fact>
    Public Sub Donnees_ImportAutomatiqueAuDemarrage()
        Dim Zip As String = ExporteDonnees()
        DemarreVelox()
        File.Copy(Zip, GtFichierTrfDATAZipAuto)
        Cle_Presente = True
        Dim Messages As List(Of String) = Repondre(Sub() FenetrePrincipale())
        ' Told of the new data, then that it is in and that Velox is to be started again.
        Assert.True(Messages.Count = 3, String.Join(" | ", Messages))
        Assert.Equal({"Termine", "Importation terminee! Relancer VELOX."}, Messages.Skip(1).ToArray)
        Assert.False(File.Exists(GtFichierTrfDATAZipAuto))
        VerifieDonnees()
    End Sub

    ' Exported with Parametres, then without them: that second file, imported in a new install,
    ' leaves its company settings as they were.
    <Fact>
    Public Sub Donnees_ExporteesSansParametresApresAvec()
        DemarreVelox()
        WriteFlag("E_Affaires_ProchainNumero", "9")
        Dim F As New FrmImportsExportDonnees
        Dim Parametres As Object = F.Controls.Find("ChkParametres", True).Single
        Repondre(Sub()
                     F.Show()
                     Parametres.Checked = True
                     F.BtnOk.PerformClick()
                     Parametres.Checked = False
                     CObj(F.Controls.Find("ChkDessins", True).Single).Checked = True
                     F.BtnOk.PerformClick()
                     F.Close()
                 End Sub)
        Dim Zip As String = GtFichierTrfDATAZip
        DemarreVelox()
        Dim Societe As String = File.ReadAllText(GtFichierSociete)
        File.Copy(Zip, GtFichierTrfDATAZip)
        Assert.Equal({"Confirmer_Importation", "Termine"}, Repondre(Sub() Appel(New FrmMenu, "FrmImpExpDonnees", True), DialogResult.Yes).ToArray)
        Assert.Equal(Societe, File.ReadAllText(GtFichierSociete))
    End Sub

    ' Imported again into the install that made it, its group 7 renamed since: the import asks
    ' before replacing it, and the user's No keeps his name.
    <Fact>
    Public Sub Donnees_ImportDemandeAvantDeRemplacerUnGroupe()
        ExporteDonnees()
        dsiDATA.Execute(GcnVelox, "UPDATE tbl_Grp SET tNomGrp = 'Portes'", False)
        GDataTableGrp = GTableAdapterGrp.GetData
        Dim Messages As List(Of String) = Repondre(Sub() Appel(New FrmMenu, "FrmImpExpDonnees", True), DialogResult.Yes, DialogResult.No, DialogResult.No)
        Assert.Equal("Remplacer Texte '7'?", Messages(2))
        Assert.Equal("Portes", GTableAdapterGrp.GetData.Single.tNomGrp)
    End Sub

    ' The same for its article FEN1, described otherwise since.
    <Fact>
    Public Sub Donnees_ImportDemandeAvantDeRemplacerUnArticle()
        ExporteDonnees()
        dsiDATA.Execute(GcnVelox, "UPDATE tbl_Articles SET mDescription = 'Porte'", False)
        v_OpenDtArticles()
        Dim Messages As List(Of String) = Repondre(Sub() Appel(New FrmMenu, "FrmImpExpDonnees", True), DialogResult.Yes, DialogResult.No, DialogResult.No, DialogResult.No)
        Assert.Equal("Remplacer Texte 'FEN1'?", Messages(3))
        Assert.Equal("Porte", TableAdapterArticles.GetData.Single.mDescription)
    End Sub

    ' A VeloxTrf.zip only partly copied into Trf\Diff_REC when Velox starts: it cannot be unzipped,
    ' so it is kept for the next start and no import is reported done.
    <Fact>
    Public Sub Donnees_ImportAutomatiqueGardeUnZipIncomplet()
        Dim Zip As String = ExporteDonnees()
        DemarreVelox()
        File.WriteAllBytes(GtFichierTrfDATAZipAuto, File.ReadAllBytes(Zip).Take(100).ToArray)
        Cle_Presente = True
        Dim Messages As List(Of String) = Repondre(Sub() FenetrePrincipale())
        Assert.Equal("Probleme ZIP", Messages.Last)
        Assert.True(File.Exists(GtFichierTrfDATAZipAuto))
    End Sub

    ' Job 5 of DUPONT, flagged for transfer, exported to VeloxTrfAff400.mdb with MARTIN the client
    ' picked last. Returns the file.
    Private Function ExporteAffaire() As String
        DemarreVelox()
        For Each Sql As String In {"INSERT INTO tbl_Clients (tAbrege, tNom) VALUES ('DUPONT', 'Dupont SA')",
                                   "INSERT INTO tbl_Clients (tAbrege, tNom) VALUES ('MARTIN', 'Martin SARL')",
                                   "INSERT INTO tbl_Affaires (lNumero, tClient, bATransferer, curPrixBrut) VALUES (5, 'DUPONT', 1, 185)",
                                   "INSERT INTO tbl_Lignes (lAffaire, lOrdreSaisie, iNumero1, iNumeroVar, iNumero2, tReference, sPrix) VALUES (5, 1, 1, 0, 0, 'FEN1', 160)",
                                   "INSERT INTO tbl_Lignes (lAffaire, lOrdreSaisie, iNumero1, iNumeroVar, iNumero2, tReference, sPrix) VALUES (5, 2, 1, 0, 1, 'OPT1', 25)"}
            dsiDATA.Execute(GcnVelox, Sql, False)
        Next
        ' What the main window holds with job 5 on screen when its Export tool is clicked.
        DataTableAffaires = TableAdapterAffaires.GetDataBylNumero(5)
        DataTableLignes = TableAdapterLignes.GetDataBylAffaire(5)
        DataTableClients = TableAdapterClients.GetDataBytAbrege("MARTIN")
        Dim Fichier As String = GtCheminTrf & "VeloxTrfAff400.mdb"
        d_cls_IniFiles.WriteIniStation(8, "Divers", "FichierTrfAffaires", Fichier)
        Dim E As FrmImportExportAffaires = Global.Velox4.My.MyProject.Forms.FrmImportExportAffaires
        E.MbImportation = False
        ' The list shows the flagged job; all of it goes, and the confirmation is accepted. Ok is
        ' clicked after the timer's tick, since a tick does not run while another one is running.
        Dim Messages As List(Of String) = Repondre(Sub() E.ShowDialog(),
                                                   Function(Fenetre As Form)
                                                       If TypeOf Fenetre Is FrmImportExportAffaires AndAlso E.LstListe.Items.Count > 0 AndAlso E.LstAtraiter.Items.Count = 0 Then
                                                           E.BtnTous.PerformClick()
                                                           E.BeginInvoke(New Action(AddressOf E.BtnOk.PerformClick))
                                                       ElseIf TypeOf Fenetre Is FrmImportExportAffairesConfirmer Then
                                                           CType(Fenetre, FrmImportExportAffairesConfirmer).BtnOk.PerformClick()
                                                       End If
                                                       Return False
                                                   End Function)
        E.Dispose()
        Assert.Equal({"Voir fichier '" & Fichier & "'"}, Messages.ToArray)
        Assert.False(TableAdapterAffaires.GetDataBylNumero(5).Single.bATransferer)
        Return Fichier
    End Function

    ' The Import tool with job Affichee on screen, the file picked in the file dialog, all jobs
    ' imported, each question answered with Reponse. Returns the messages.
    Private Function ImporteAffaires(ByVal Fichier As String, ByVal Affichee As Integer, ByVal Reponse As DialogResult) As List(Of String)
        DataTableAffaires = TableAdapterAffaires.GetDataBylNumero(Affichee)
        DataTableLignes = TableAdapterLignes.GetDataBylAffaire(Affichee)
        Dim I As FrmImportExportAffaires = Global.Velox4.My.MyProject.Forms.FrmImportExportAffaires
        I.MbImportation = True
        Dim Fd As Type = GetType(FileDialog)
        Dim Clique As Boolean = False
        ImporteAffaires = Repondre(Sub() I.ShowDialog(),
                                   Function(Fenetre As Form)
                                       If Fenetre.GetType.Name = "DialogForm" Then
                                           CType(Fd.GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(I.Ofd), ComboBox).Text = Fichier
                                           CType(Fd.GetField("openSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(I.Ofd), Button).PerformClick()
                                       ElseIf TypeOf Fenetre Is FrmImportExportAffaires AndAlso I.LstListe.Items.Count > 0 AndAlso I.LstAtraiter.Items.Count = 0 Then
                                           I.BtnTous.PerformClick()
                                           I.BeginInvoke(New Action(Sub()
                                                                        Clique = True
                                                                        I.BtnOk.PerformClick()
                                                                    End Sub))
                                       End If
                                       ' Still open after Ok with no message over it: the import broke off.
                                       Return Clique AndAlso Fenetre Is I AndAlso Not Application.OpenForms.Cast(Of Form).Any(Function(F) F.GetType.Name = "MessageBoxForm")
                                   End Function, Reponse, Reponse)
        I.Dispose()
    End Function

    ' Job 5 as exported (lines FEN1 and OPT1, client Dupont SA) is in the database.
    Private Sub VerifieAffaire()
        Dim Affaire = TableAdapterAffaires.GetDataBylNumero(5).Single
        Assert.Equal("DUPONT", Affaire.tClient)
        Assert.Equal(185D, Affaire.curPrixBrut)
        Assert.Equal({"FEN1", "OPT1"}, TableAdapterLignes.GetDataBylAffaire(5).OrderBy(Function(L) L.lOrdreSaisie).Select(Function(L) L.tReference).ToArray)
        Assert.Equal("Dupont SA", TableAdapterClients.GetDataBytAbrege("DUPONT").Single.tNom)
    End Sub

    ' The exported job imported into a new install, DUPONT with it.
    <Fact>
    Public Sub Affaire_ExporteePuisImportee()
        Dim Fichier As String = ExporteAffaire()
        DemarreVelox()
        Assert.Equal({"Termine!"}, ImporteAffaires(Fichier, 0, DialogResult.Yes).ToArray)
        VerifieAffaire()
    End Sub

    ' The same file imported again over a changed job 5, client and lines, answering Yes to
    ' replace them: first with job 0 on screen, then with job 5 itself on screen.
    <Fact>
    Public Sub Affaire_ImporteeRemplaceLaLocale()
        Dim Fichier As String = ExporteAffaire()
        DemarreVelox()
        ImporteAffaires(Fichier, 0, DialogResult.Yes)
        For Each Affichee As Integer In {0, 5}
            For Each Sql As String In {"UPDATE tbl_Affaires SET curPrixBrut = 1 WHERE lNumero = 5",
                                       "UPDATE tbl_Lignes SET tReference = 'X' WHERE lAffaire = 5",
                                       "UPDATE tbl_Clients SET tNom = 'Autre' WHERE tAbrege = 'DUPONT'"}
                dsiDATA.Execute(GcnVelox, Sql, False)
            Next
            Assert.Equal({"L'Affaire 00/000005 Existe!", "Le Client DUPONT existe!", "Termine!"}, ImporteAffaires(Fichier, Affichee, DialogResult.Yes).ToArray)
            VerifieAffaire()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Termine()
        Global.Velox4.My.MyProject.Forms.FrmImportExportAffaires = Nothing
    End Sub

End Class
