Imports System.Globalization
Imports System.Threading

' The flags of System_VLX.mdb kept in the station and company settings files, and the reading
' of typed numbers by the regional separators.
Public Class DatabaseTests

    <Fact>
    Public Sub Flags_DefautsPuisFichiersStationEtSociete()
        DemarreVelox()
        ' Unwritten flags read the defaults of tbl_FlagDefinition.
        Assert.False(CBool(ReadFlag("S_Log_ToucheTABgridCell")))
        Assert.Equal("Devis", CStr(ReadFlag("E_Affaires_TexteEtat1")))
        Assert.Equal(3.0F, CSng(ReadFlag("E_Dessin_Cote_Texte")))
        WriteFlag("S_Log_ToucheTABgridCell", "True")
        WriteFlag("E_Affaires_TexteEtat1", "Offre")
        WriteFlag("E_Affaires_ProchainNumero", "42")
        ' A value longer than the first 255-character read buffer comes back whole.
        Dim Chemin As String = "/srv/" & New String("d"c, 300) & "/"
        WriteFlag("S_Log_CheminBD", Chemin)
        Assert.True(CBool(ReadFlag("S_Log_ToucheTABgridCell")))
        Assert.Equal("Offre", CStr(ReadFlag("E_Affaires_TexteEtat1")))
        Assert.Equal(42, CInt(ReadFlag("E_Affaires_ProchainNumero")))
        Assert.Equal(Chemin, CStr(ReadFlag("S_Log_CheminBD")))
        ' A station flag goes to the station file, an enterprise flag to the company file.
        Assert.Contains("S_Log_ToucheTABgridCell=-1", File.ReadAllText(GtFichierStation))
        Assert.Contains("E_Affaires_TexteEtat1=Offre", File.ReadAllText(GtFichierSociete))
    End Sub

    <Fact>
    Public Sub TxtNumVal_SeparateurDeMilliers()
        Dim Avant As CultureInfo = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Try
            d_ReadConfigIntl()
            ' The thousands separator goes before the decimal one becomes a point.
            Assert.Equal(1234.5, d_txtNumVal("1.234,5"))
            ' Text that is no number keeps its digits and decimal separator.
            Assert.Equal(1234.5, d_txtNumVal("1 234,5 €"))
        Finally
            Thread.CurrentThread.CurrentCulture = Avant
            d_ReadConfigIntl()
        End Try
    End Sub

    <Fact>
    Public Sub NumVal_Texte255Caracteres()
        ' 255 characters: the digits are read, the spaces dropped.
        Assert.Equal(12.0, NumVal("12" & New String(" "c, 253)))
    End Sub

End Class
