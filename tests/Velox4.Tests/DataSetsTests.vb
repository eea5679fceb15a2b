' The work lines of the open job (DF_Travail) and a translation saved as FrmTraductions saves it.
Public Class DataSetsTests

    <Fact>
    Public Sub WorkLignes_OrdreDeSaisieEtSuppression()
        DemarreVelox()
        v_OpenDataTableWorkLignes()
        ' The second line is entered first: entry order is lOrdreSaisie, not the order of insertion.
        For Each Ordre As Integer In {200, 100}
            Dim Ligne As DF_Travail.tbl_WorkLignesRow = DataTableWorkLignes.Newtbl_WorkLignesRow()
            Ligne.lOrdreSaisie = Ordre
            Ligne.iNumero1 = CShort(Ordre \ 100)
            Ligne.mLibelle = "Ligne " & Ordre
            Ligne.sQuantite = 2
            DataTableWorkLignes.Addtbl_WorkLignesRow(Ligne)
        Next
        ' As FrmMajAffaires.UpdateWorkLignes saves the added lines.
        TableAdapterWorkLignes.Update(CType(DataTableWorkLignes.GetChanges(DataRowState.Added), DF_Travail.tbl_WorkLignesDataTable))
        v_OpenDataTableWorkLignes()
        Assert.Equal(2, CInt(lig_TrouverNombreLignes()))
        Assert.Equal(100, lig_TrouverOrdreSaisie(-1))
        Assert.Equal(200, lig_TrouverOrdreSaisieLePlusGrand())
        Dim Premiere As DF_Travail.tbl_WorkLignesRow = DataTableWorkLignes.First
        Assert.Equal("Ligne 100", Premiere.mLibelle)
        ' The AutoNumber key is given by the database; FrmMajAffaires deletes a line by it.
        Assert.True(Premiere.lCompteur > 0)
        Assert.True(dsiDATA.DeleteAll(GcnWork, "DELETE * FROM tbl_WORKLignes WHERE lCompteur=" & Premiere.lCompteur, True))
        ' A failing statement is caught as the OleDbException it is and reported as nothing deleted.
        Assert.False(dsiDATA.DeleteAll(GcnWork, "DELETE * FROM tbl_Absente", True))
        v_OpenDataTableWorkLignes()
        Assert.Equal(200, DataTableWorkLignes.Single.lOrdreSaisie)
    End Sub

    <Fact>
    Public Sub Traduction_EnregistreeEstLueParLaRecherche()
        DemarreVelox()
        ' The adapter, connection and saves of FrmTraductions (InitConnection, SauverGrid).
        Dim TableAdapterTrad As New Trad300TableAdapters.tbl_TraductionsTableAdapter
        TableAdapterTrad.Connection = dsiDATA.OpenConnection(GtFichierTrad, 3)
        Dim DataTableTrad As Trad300.tbl_TraductionsDataTable = TableAdapterTrad.GetData()
        Dim LeNewTrad As Trad300.tbl_TraductionsRow = DataTableTrad.Newtbl_TraductionsRow
        LeNewTrad.tOrigine = "D"
        LeNewTrad.tCle = "Porte"
        LeNewTrad.bDejaTraite = True
        LeNewTrad("tLangue2") = "Door"
        DataTableTrad.Addtbl_TraductionsRow(LeNewTrad)
        Assert.Equal(1, TableAdapterTrad.Update(DataTableTrad.GetChanges))
        DataTableTrad = TableAdapterTrad.GetData()
        DataTableTrad.FindBytOriginetCle("D", "Porte")("tLangue3") = "Puerta"
        Assert.Equal(1, TableAdapterTrad.Update(DataTableTrad.GetChanges(DataRowState.Modified)))
        TableAdapterTrad.Connection.Close()
        Try
            Assert.Equal("Door", trad_LireTraduction("Porte", eOriTraduction.D, "2", "?"))
            Assert.Equal("Puerta", trad_LireTraduction("Porte", eOriTraduction.D, "3", "?"))
            Assert.Equal("?", trad_LireTraduction("Porte", eOriTraduction.A, "2", "?"))
        Finally
            FermeDbTrad()
        End Try
    End Sub

End Class
