Imports System.Windows.Forms

' The Velox300 typed dataset and its table adapters, used through v_mod_DbVelox as the forms use
' them, on the Velox400.mdb the started program has open; and FrmMajClients deleting clients.
Public Class Velox300Tests
    Implements IDisposable

    <Fact>
    Public Sub ClientArticleAndJob_SaveAndReadBack()
        DemarreVelox()
        ' A client as FrmMajClients saves it: added to DataTableClients, then Update(GetChanges()).
        Dim client As Velox300.tbl_ClientsRow = DataTableClients.Newtbl_ClientsRow()
        client.tAbrege = "DUPONT"
        client.tNom = "Dupont SA"
        client.sRemise = 5
        DataTableClients.Addtbl_ClientsRow(client)
        TableAdapterClients.Update(DataTableClients.GetChanges())
        Assert.True(AbregeExist("dupont"))
        DataTableClients = TableAdapterClients.GetDataBytAbrege("Dupont")
        DataTableClients(0).tNom = "Dupont SARL"
        TableAdapterClients.Update(DataTableClients.GetChanges(DataRowState.Modified))
        Assert.Equal("Dupont SARL", TableAdapterClients.GetDataBytAbrege("DUPONT")(0).tNom)
        Assert.Equal(5.0F, TableAdapterClients.GetDataBytAbrege("DUPONT")(0).sRemise)

        ' An article as FrmMajArticles saves it: Garticle added, then Update of the row.
        Garticle = DataTableArticles.Newtbl_ArticlesRow
        Garticle.tReference = "FEN01"
        Garticle.mDescription = "Fenêtre 2 vantaux"
        Garticle.sLargeur = 1.5F
        Garticle.bNonRemise = True
        DataTableArticles.Addtbl_ArticlesRow(Garticle)
        TableAdapterArticles.Update(Garticle)
        Dim article As Velox300.tbl_ArticlesRow = TableAdapterArticles.GetData().FindBytReference("fen01")
        Assert.Equal("Fenêtre 2 vantaux", article.mDescription)
        Assert.Equal(1.5F, article.sLargeur)
        Assert.True(article.bNonRemise)

        ' A job with two lines, read back with GetDataBylNumero and GetDataBylAffaire.
        DataTableAffaires = TableAdapterAffaires.GetDataBylNumero(0)
        Gaffaire = DataTableAffaires.Newtbl_AffairesRow
        Gaffaire.lNumero = 7
        Gaffaire.tClient = "DUPONT"
        Gaffaire.dCreation = New Date(2024, 5, 17)
        Gaffaire.curPrixNet = 1234.5D
        DataTableAffaires.Addtbl_AffairesRow(Gaffaire)
        TableAdapterAffaires.Update(CType(Gaffaire, DataRow))
        DataTableLignes = TableAdapterLignes.GetDataBylAffaire(7)
        For i As Short = 1 To 2
            Dim ligne As Velox300.tbl_LignesRow = DataTableLignes.Newtbl_LignesRow
            ligne.lAffaire = 7
            ligne.lOrdreSaisie = i
            ligne.iNumero1 = i
            ligne.iNumeroVar = 0
            ligne.iNumero2 = 0
            ligne.tReference = "FEN01"
            ligne.sQuantite = 2 * i
            DataTableLignes.Addtbl_LignesRow(ligne)
        Next
        TableAdapterLignes.Update(CType(DataTableLignes.GetChanges(DataRowState.Added), Velox300.tbl_LignesDataTable))
        Assert.Equal("DUPONT", TableAdapterAffaires.GetDataBylNumero(7)(0).tClient)
        Assert.Equal(1234.5D, TableAdapterAffaires.GetDataBylNumero(7)(0).curPrixNet)
        Assert.Equal(New Date(2024, 5, 17), TableAdapterAffaires.GetDataBylNumero(7)(0).dCreation)
        DataTableLignes = TableAdapterLignes.GetDataBylAffaire(7)
        Assert.Equal(2, DataTableLignes.Count)
        Assert.Equal(4.0F, DataTableLignes(1).sQuantite)

        ' v_SupprimerAffaire deletes the lines and the job.
        DataTableAffaires = TableAdapterAffaires.GetDataBylNumero(7)
        v_SupprimerAffaire(7)
        Assert.Equal(0, TableAdapterLignes.GetDataBylAffaire(7).Count)
        Assert.Equal(0, TableAdapterAffaires.GetDataBylNumero(7).Count)
    End Sub

    ' The clients window, opened over the main window, on clients typed in with Nouveau and saved.
    Private Shared Function FenetreClients(ParamArray Abreges() As String) As FrmMajClients
        DemarreVelox()
        FenetrePrincipale()
        Dim F As New FrmMajClients
        F.Show()
        Application.DoEvents()
        For Each Abrege As String In Abreges
            Outil(F, "id_nouveau")
            TapeAbrege(F, Abrege)
            Assert.Empty(Repondre(Sub() Outil(F, "id_sauver")))
        Next
        Return F
    End Function

    ' A client code typed in the clients window's grid and left.
    Private Shared Sub TapeAbrege(ByVal F As FrmMajClients, ByVal Abrege As String)
        F.UpropClient.prop_DisplayValue("tAbrege", 0, Abrege, 0, Nothing)
        Appel(F, "UpropClient_prop_AfterEdit", "tAbrege", 0S, Abrege)
    End Sub

    ' Two clients, Début, Supprimer answered Yes: the window goes on to the other client.
    <Fact>
    Public Sub Client_SupprimePremierDeDeux()
        Dim F As FrmMajClients = FenetreClients("AAA", "BBB")
        Outil(F, "id_debut")
        Repondre(Sub() Outil(F, "id_supprimer"), DialogResult.Yes)
        Assert.Equal("BBB", CStr(F.UpropClient.prop_ReadValue("tAbrege", 0)).Trim)
        F.Close()
    End Sub

    ' The only client deleted, then a new code typed on the blank record and saved: it is added.
    <Fact>
    Public Sub Client_SupprimeLeSeulPuisNouveau()
        Dim F As FrmMajClients = FenetreClients("AAA")
        Repondre(Sub() Outil(F, "id_supprimer"), DialogResult.Yes)
        TapeAbrege(F, "BBB")
        Assert.Empty(Repondre(Sub() Outil(F, "id_sauver")))
        Assert.Equal("BBB", TableAdapterClients.GetData().Single.tAbrege.Trim)
        F.Close()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Termine()
    End Sub

End Class
