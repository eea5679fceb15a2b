' The typed DataSets and their adapters, through the code that uses them: the flags of
' System_VLX.mdb, the work lines of the open job and a translation saved as FrmTraductions saves
' it. Each test works on SQLite files made from the setup schemas in a folder of its own.
Imports Mono.Data.Sqlite

Public Class DataSetsTests

    Private Shared Function NewFolder() As String
        Dim Dir As String = Path.Combine(Path.GetTempPath(), "vlxds-" & Guid.NewGuid.ToString("N")) & Path.DirectorySeparatorChar
        Directory.CreateDirectory(Dir)
        Return Dir
    End Function

    ' Makes Dir/Name from the setup schema Schema (a file somewhere under 002_Velox4/setup).
    Private Shared Function NewBase(ByVal Dir As String, ByVal Schema As String, ByVal Name As String) As String
        Dim Root As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(Root, "002_Velox4", "setup"))
            Root = Path.GetDirectoryName(Root.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Dim Db As String = Path.Combine(Dir, Name)
        Using Cn As New SqliteConnection("Data Source=" & Db)
            Cn.Open()
            Dim Sql As String = Directory.GetFiles(Path.Combine(Root, "002_Velox4", "setup"), Schema, SearchOption.AllDirectories)(0)
            Using Cmd As New SqliteCommand(File.ReadAllText(Sql), Cn)
                Cmd.ExecuteNonQuery()
            End Using
        End Using
        Return Db
    End Function

    <Fact>
    Public Sub Flags_StationAndEnterprise_ReadBackWhatWasWritten()
        Dim Dir As String = NewFolder()
        NewBase(Dir, "System_VLX.mdb.sql", "System_VLX.mdb")
        GtCheminSystemMDB = Dir
        GtFichierStation = Path.Combine(Dir, "VELOXStation.dat")
        GtFichierSociete = Path.Combine(Dir, "VeloxSociete.dat")
        sys_Init()
        Try
            ' Unwritten flags read as the defaults of tbl_FlagDefinition.
            Assert.False(CBool(ReadFlag("S_Log_ToucheTABgridCell")))
            Assert.Equal("Devis", CStr(ReadFlag("E_Affaires_TexteEtat1")))
            WriteFlag("S_Log_ToucheTABgridCell", "True")
            WriteFlag("E_Affaires_TexteEtat1", "Offre")
            Assert.True(CBool(ReadFlag("S_Log_ToucheTABgridCell")))
            Assert.Equal("Offre", CStr(ReadFlag("E_Affaires_TexteEtat1")))
            ' A station flag goes to the station file, an enterprise flag to the company file.
            Assert.Contains("S_Log_ToucheTABgridCell=-1", File.ReadAllText(GtFichierStation))
            Assert.Contains("E_Affaires_TexteEtat1=Offre", File.ReadAllText(GtFichierSociete))
        Finally
            sys_CloseDB()
        End Try
    End Sub

    <Fact>
    Public Sub WorkLignes_WrittenLinesComeBackInEntryOrder()
        Dim Dir As String = NewFolder()
        NewBase(Dir, "DF_Travail.MDB.sql", "DF_Travail.MDB")
        GtCheminSystemMDB = Dir
        GtFichierWork = Path.Combine(Dir, "TravailTMP.MDB")
        TableAdapterWorkLignes = Nothing
        OuvreDBWork()
        v_OpenDataTableWorkLignes()
        Try
            ' The second line is entered first: entry order is lOrdreSaisie, not the order of
            ' insertion.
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
            Assert.Equal(2.0F, Premiere.sQuantite)
            ' The AutoNumber key is given by the database and finds the line again.
            Assert.True(Premiere.lCompteur > 0)
            Assert.Same(Premiere, DataTableWorkLignes.FindBylCompteur(Premiere.lCompteur))
        Finally
            FermeDbWork()
        End Try
    End Sub

    <Fact>
    Public Sub Traduction_SavedThroughTheAdapter_IsReadByTheLookup()
        Dim Dir As String = NewFolder()
        GtFichierTrad = NewBase(Dir, "Trad400.mdb.sql", "Trad400.mdb")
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
