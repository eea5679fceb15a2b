' The databases: SQLite files laid out by setup/install.sh, read through the OleDb stand-in.
Public Class DatabaseTests

    ' A fresh install folder in a scratch directory, as the install command makes it.
    Private Shared Function NewInstall() As String
        Dim Dir As String = Path.Combine(Path.GetTempPath(), "vlxdb" & Guid.NewGuid().ToString("N"))
        Dim Setup As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../002_Velox4/setup/install.sh"))
        Using P As Diagnostics.Process = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("bash", """" & Setup & """ """ & Dir & """") With {.UseShellExecute = False})
            P.WaitForExit()
            Assert.Equal(0, P.ExitCode)
        End Using
        Return Dir
    End Function

    <Fact>
    Public Sub Velox400_ClientWrittenFoundInOtherCaseAndJetDeleteRuns()
        Dim Cnx = dsiDATA.OpenConnection(NewInstall() & "\DATA\Velox400.mdb")
        Dim Ta As New Velox300TableAdapters.tbl_ClientsTableAdapter With {.Connection = Cnx}
        Dim Dt As Velox300.tbl_ClientsDataTable = Ta.GetData()
        Dim Client As Velox300.tbl_ClientsRow = Dt.Newtbl_ClientsRow()
        Client.tAbrege = "Dupont"
        Client.tNom = "Jean Dupont"
        Client.sRemise = 2.5F
        Dt.Addtbl_ClientsRow(Client)
        Assert.Equal(1, Ta.Update(Dt))

        Dt = Ta.GetDataBytAbrege("DUPONT")
        Assert.Equal(1, Dt.Count)
        Assert.Equal("Jean Dupont", Dt(0).tNom)
        Assert.Equal(2.5F, Dt(0).sRemise)
        Assert.Equal(1, dsiDATA.ExecuteScalar(Cnx, "SELECT COUNT(*) FROM tbl_Clients WHERE tAbrege='dupont'", False))

        Assert.True(dsiDATA.DeleteAll(Cnx, "DELETE * FROM tbl_Clients", False))
        Assert.Equal(0, dsiDATA.RecordCount(Cnx, "SELECT COUNT(*) FROM tbl_Clients"))
        dsiDATA.CloseConnection(Cnx)
    End Sub

    ' The stand-in's OleDb types live in Velox4 and System.Data has its own by the same names,
    ' so they are reached through dsiDATA rather than named here.
    <Fact>
    Public Sub SqlErrors_AreOleDbExceptions()
        Dim Cnx = dsiDATA.OpenConnection(NewInstall() & "\DATA\Trad400.mdb")
        Dim Cmd = Cnx.CreateCommand()
        Cmd.CommandText = "SELECT nothing FROM tbl_Traductions"
        Dim Ex As Exception = Assert.ThrowsAny(Of Exception)(Sub() Cmd.ExecuteNonQuery())
        Assert.Equal("System.Data.OleDb.OleDbException", Ex.GetType().FullName)
        Assert.Equal("Velox4", Ex.GetType().Assembly.GetName().Name)
        dsiDATA.CloseConnection(Cnx)
    End Sub

    <Fact>
    Public Sub Flags_ReadTheirDefaultsAndTheSettingsFiles()
        Dim Dir As String = NewInstall()
        GtCheminSystemMDB = Dir & "\System\Mdb\"
        GtFichierStation = Dir & "/DataUser/VELOXStation.dat"
        GtFichierSociete = Dir & "/DATA/VeloxSociete.dat"
        sys_Init()
        Assert.Equal(1, CInt(ReadFlag("S_Log_LangueEcran")))
        Assert.Equal(1, CInt(ReadFlag("E_Affaires_ProchainNumero")))
        Assert.Equal(3.0F, CSng(ReadFlag("E_Dessin_Cote_Texte")))
        Assert.False(CBool(ReadFlag("E_NumLigne_Sur_Tvw")))
        WriteFlag("E_Affaires_ProchainNumero", "42")
        Assert.Equal(42, CInt(ReadFlag("E_Affaires_ProchainNumero")))
        sys_CloseDB()
    End Sub

    <Fact>
    Public Sub Administrator_LogsInWithItsPassword()
        Dim Cnx = dsiDATA.OpenConnection(NewInstall() & "\DATA\Velox400.mdb")
        TableAdapterUtilisateurs = New Velox300TableAdapters.tbl_UtilisateursTableAdapter With {.Connection = Cnx}
        DataTableUtilisateurs = TableAdapterUtilisateurs.GetData()
        Dim Nom As String = "", PassWord As String = "", Divers As String = "", Admin As Boolean
        Assert.False(v_LireUtilisateur("admin", Nom, PassWord, Divers, Admin))
        Assert.Equal("VELOX", PassWord)
        Assert.True(Admin)
        dsiDATA.CloseConnection(Cnx)
    End Sub

End Class
