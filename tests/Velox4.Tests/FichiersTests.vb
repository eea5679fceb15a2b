Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinExplorerBar

' The master files through their windows, behind the licence check on a scratch install: a client
' created, saved and found again (FrmMajClients), an article priced by a width x height grid
' (FrmMajArticles, FrmMajGrille), a user whose password then logs in (FrmMajUtilisateurs,
' FrmUtilisateur), and the menu's Tools item starting Tools4.
Public Class FichiersTests

    <Fact>
    Public Sub Client_CreeSauveEtRetrouve()
        DemarreVelox()
        Dim F As New FrmMajClients
        F.Show()
        Application.DoEvents()
        For Each Abrege As String In {"DUPONT", "MARTIN"}
            Outil(F, "id_nouveau")
            F.UpropClient.prop_DisplayValue("tAbrege", 0, Abrege, 0, Nothing)
            F.UpropClient.prop_DisplayValue("tLocalite", 0, "Liège", 0, Nothing)
            Appel(F, "UpropClient_prop_AfterEdit", "tLocalite", 0S, "Liège")
            Assert.True(F.Utb.Tools("id_sauver").SharedProps.Enabled)
            Assert.Empty(Repondre(Sub() Outil(F, "id_sauver")))
        Next
        ' Ouvrir : DUPONT chosen in the list of clients.
        Outil(F, "id_nouveau")
        Repondre(Sub() Outil(F, "id_ouvrir"),
                 Function(L As Form)
                     If TypeOf L Is FrmListe AndAlso L.Visible Then
                         Dim G = CType(L, FrmListe).FgListe
                         For i As Integer = 1 To G.Rows.Count - 1
                             If CStr(G(i, 0)).StartsWith("DUPONT") Then G.Row = i
                         Next
                         CType(L, FrmListe).BtnOk.PerformClick()
                     End If
                     Return False
                 End Function)
        Assert.Equal("DUPONT", CStr(F.UpropClient.prop_ReadValue("tNom", 0)))
        Assert.Equal("Liège", CStr(F.UpropClient.prop_ReadValue("tLocalite", 0)))
        Assert.Equal(2, TableAdapterClients.GetData().Count)
        F.Close()
    End Sub

    <Fact>
    Public Sub Client_OuiASauverPuisNouveau()
        ' Nouveau after an edit, Yes to "Sauver ?": the typed client is saved and the new record
        ' starts (AnnulerDeplacement reads InitSauverClient's True as "go on").
        DemarreVelox()
        Dim F As New FrmMajClients
        F.Show()
        Application.DoEvents()
        Outil(F, "id_nouveau")
        F.UpropClient.prop_DisplayValue("tAbrege", 0, "DUPONT", 0, Nothing)
        Appel(F, "UpropClient_prop_AfterEdit", "tAbrege", 0S, "DUPONT")
        Repondre(Sub() Outil(F, "id_nouveau"), DialogResult.Yes)
        Assert.Equal(1, TableAdapterClients.GetData().Count)
        Assert.Equal("", CStr(F.UpropClient.prop_ReadValue("tAbrege", 0)).Trim)
        F.Close()
    End Sub

    <Fact>
    Public Sub Article_GrilleLargeurHauteur()
        ' An article file with articles in it (the window opens on the first), no key needed here.
        DemarreVeloxArticles()
        Cle_Presente = False
        Dim F As FrmMajArticles = Global.Velox4.My.MyProject.Forms.FrmMajArticles
        F.Show()
        Application.DoEvents()
        Outil(F, "id_nouveau")
        F.TxtReference.Text = "FENG"
        Assert.Empty(Repondre(Sub() Outil(F, "id_sauver")))
        ' Prices tab, grid: widths 1000 to 1200 by 100, heights 1000 to 1100 by 100.
        F.Onglets.SelectedTab = F.Onglets.Tabs(1)
        F.ChkGrille.Checked = True
        For Each V In {New Integer() {1, 1000, 1200, 100}, New Integer() {2, 1000, 1100, 100}}
            For c As Integer = 1 To 3
                F.FgInitGrille(V(0), c) = V(c)
            Next
        Next
        Dim Vue As Boolean
        Assert.Empty(Repondre(Sub() F.BtnGrille.PerformClick(),
                 Function(G As Form)
                     If TypeOf G Is FrmMajGrille AndAlso G.Visible AndAlso Not Vue Then
                         Vue = True
                         Dim Fg = CType(G, FrmMajGrille).FgGrille
                         Assert.Equal(3, Fg.Rows.Count)
                         Assert.Equal(4, Fg.Cols.Count)
                         For r As Integer = 1 To 2
                             For c As Integer = 1 To 3
                                 Fg(r, c) = 100 * r + 10 * c
                             Next
                         Next
                         Outil(G, "id_ok")
                     End If
                     Return False
                 End Function))
        Assert.True(Vue)
        Assert.Empty(Repondre(Sub() Outil(F, "id_sauver")))
        F.Close()
        Global.Velox4.My.MyProject.Forms.FrmMajArticles = Nothing

        ' Read again, priced as a quote line prices it.
        Dim Art As Velox300.tbl_ArticlesRow = TableAdapterArticles.GetData().FindBytReference("FENG")
        Dim Prix As Single
        Assert.Equal(0, CInt(LitGrille(Art, Prix, 1100, 1000, 1)))
        Assert.Equal(120.0F, Prix)
        Assert.Equal(0, CInt(LitGrille(Art, Prix, 1200, 1100, 1)))
        Assert.Equal(230.0F, Prix)
        ' A grid text whose last row lacks its closing vbCr: that row's last cell cannot be read,
        ' so no price is found.
        Assert.Equal(1, CInt(LireCellule(1200, 1100, 1100, 1000, 100, 100, 2, 2, "110;120" & vbCr & "210;220", Prix)))
        Assert.Equal(0.0F, Prix)
    End Sub

    <Fact>
    Public Sub Utilisateur_CreeAvecMotDePassePuisConnecte()
        DemarreVelox()
        Dim F As New FrmMajUtilisateurs
        F.Show()
        Application.DoEvents()
        Outil(F, "id_nouveau")
        F.TxtInitiales.Text = "JD"
        F.TxtNom.Text = "Jean Dupuis"
        F.TxtPassword.Text = "secret"
        Assert.Empty(Repondre(Sub() Outil(F, "id_sauver")))
        F.Close()
        Assert.Equal(2, TableAdapterUtilisateurs.GetData().Count)
        ' The login window, as StartUp shows it.
        Dim U As New FrmUtilisateur
        U.txtInitiales.Text = "jd"
        U.txtMotDePasse.Text = "Secret"
        Assert.Empty(Repondre(Sub() Appel(U, "cmdOK_Click", U.cmdOK, EventArgs.Empty)))
        Assert.True(U.bOK)
        Assert.Equal("JD", GtInitialesUtilisateur)
        Assert.Equal("Jean Dupuis", GtNomUtilisateur)
    End Sub

    <Fact>
    Public Sub Menu_Tools_DemarreTools4()
        Dim Dir As String = DemarreVelox()
        Dim M As New FrmMenu
        M.Show()
        M.Utab.SelectedTab = M.Utab.Tabs(5)
        Application.DoEvents()
        Dim Item As UltraExplorerBarItem = M.Umenu.Groups(0).Items.Cast(Of UltraExplorerBarItem).Single(Function(I) I.Key = "Tools")
        Dim Avant As New HashSet(Of Integer)(Diagnostics.Process.GetProcesses.Select(Function(P) P.Id))
        Dim Messages As List(Of String) = Repondre(Sub() Appel(M, "Umenu_ItemClick", M.Umenu, New ItemEventArgs(Item)))
        Assert.True(Messages.Count = 0, String.Join(" | ", Messages))
        Dim Tools4 As Diagnostics.Process = Nothing
        For Essai As Integer = 1 To 50
            For Each P As Diagnostics.Process In Diagnostics.Process.GetProcesses
                If Not Avant.Contains(P.Id) AndAlso Commande(P).Contains(Dir & "/EXE/Tools4.exe") Then Tools4 = P
            Next
            If Tools4 IsNot Nothing Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.NotNull(Tools4)
        ' Still running: it found its libraries and made its window.
        Threading.Thread.Sleep(3000)
        Assert.False(Tools4.HasExited)
        Tools4.Kill()
        Tools4.WaitForExit()
        M.Dispose()
        Global.Velox4.My.MyProject.Forms.FrmMajAffaires = Nothing
    End Sub

    ' The command line of a process, "" once it is gone.
    Private Shared Function Commande(ByVal P As Diagnostics.Process) As String
        Try
            Return File.ReadAllText("/proc/" & P.Id & "/cmdline").Replace(ChrW(0), " ")
        Catch ex As Exception
            Return ""
        End Try
    End Function

End Class
