' The start behind the licence check (Harness.DemarreVelox) and the login's refusal.
Public Class DemarrageTests

    <Fact>
    Public Sub Demarrage_JusquauLoginAdministrateur()
        Dim Dir As String = DemarreVelox()
        Assert.Equal("ADMIN", GtInitialesUtilisateur)
        Assert.True(GbAdministrateur)
        Assert.Equal(Dir & "\DATA\", GtCheminData)
        Assert.Equal(ConnectionState.Open, GcnVelox.State)
        Assert.True(File.Exists(GtFichierWork))
        Assert.False(GbDaldebex)
        ' VerifierSiDejaLance marks the station as started.
        Assert.Equal(-1, CInt(d_cls_IniFiles.ReadIniStation(255, "Divers", "DejaLance", "0")))
    End Sub

    <Fact>
    Public Sub Login_MotDePasseStockeTelQuel_EstRefuse()
        DemarreVelox()
        ' The password is stored encoded: typing the stored text itself does not log in.
        Dim U As New FrmUtilisateur
        U.txtInitiales.Text = "admin"
        U.txtMotDePasse.Text = "WGOS]"
        Dim Messages As List(Of String) = Repondre(Sub() Appel(U, "cmdOK_Click", U.cmdOK, EventArgs.Empty))
        Assert.False(U.bOK)
        Assert.Single(Messages)
    End Sub

    <Fact>
    Public Sub Login_MotDePasseDePlusDe20Caracteres_Change()
        DemarreVelox()
        ' The change cmdOK_Click makes after "Changer", then a login with the new password.
        Appel(New FrmUtilisateur, "zUpdatePWD", "ADMIN", "ABCDEFGHIJKLMNOPQRSTUVWXYZ1234")
        Dim U As New FrmUtilisateur
        U.txtInitiales.Text = "ADMIN"
        U.txtMotDePasse.Text = "ABCDEFGHIJKLMNOPQRSTUVWXYZ1234"
        Dim Messages As List(Of String) = Repondre(Sub() Appel(U, "cmdOK_Click", U.cmdOK, EventArgs.Empty))
        Assert.True(U.bOK, String.Join(" | ", Messages))
    End Sub

    <Fact>
    Public Sub Defauts_CoursEuroAuDessusDe327()
        DemarreVelox()
        WriteFlag("E_Prix_Courseuro", "400")
        Dim S As New FrmStartUp
        Appel(S, "ChargeDefauts")
        S.Dispose()
        Assert.Equal(400.0!, v_mod_DiversPrix.TauxEuro)
    End Sub

End Class
