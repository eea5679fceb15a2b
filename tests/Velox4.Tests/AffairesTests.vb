Imports System.Reflection
Imports System.Drawing
Imports System.Windows.Forms

' The main window (FrmMajAffaires) on a scratch install, behind the licence check: a quote with a
' window priced on its width and height and an option, the option cut and pasted back, the quote
' saved, read again with its lines and totals, and the menu opened.
Public Class AffairesTests
    Implements IDisposable

    Private F As FrmMajAffaires
    ' Modal windows met on the way; the number list is accepted, the menu closed.
    Private Vues As New List(Of String)
    Private WithEvents Minuteur As New Timer With {.Interval = 200}

    Private Sub Minuteur_Tick(sender As Object, e As EventArgs) Handles Minuteur.Tick
        For Each Fenetre As Form In Application.OpenForms.Cast(Of Form).ToList
            If Fenetre Is F OrElse Not Fenetre.Visible OrElse Not Fenetre.Modal Then Continue For
            If Fenetre.GetType.Name = "MessageBoxForm" Then
                Vues.Add(CStr(Fenetre.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Fenetre)))
            Else
                Vues.Add(Fenetre.GetType.Name)
            End If
            If TypeOf Fenetre Is FrmListe Then
                CType(Fenetre, FrmListe).BtnOk.PerformClick()
            Else
                Fenetre.Close()
            End If
        Next
    End Sub

    Private Function Etape(ByVal Nom As String, ParamArray Args() As Object) As Object
        Return Appel(F, Nom, Args)
    End Function

    ' A click on a toolbar tool, as the toolbar raises it.
    Private Sub Outil(ByVal Barre As String, ByVal Cle As String)
        Harness.Outil(F, Cle, Barre)
    End Sub

    Private Sub Saisir(ByVal Cle As String, ByVal Valeur As Object)
        F.upropLignes.prop_DisplayValue(Cle, 0, Valeur, 0, Nothing)
    End Sub

    ' Velox4 started behind the licence check, with a job already on file (number 5), one range, a
    ' window article (100 + 50 per m²) and an option (25), and no sales coefficient.
    Private Sub Demarre()
        DemarreVeloxArticles()
    End Sub

    <Fact>
    Public Sub Devis_DeuxLignes_CoupeColleSauveEtRelu()
        Demarre()
        Minuteur.Start()
        F = FenetrePrincipale()
        Assert.Equal(5, Gaffaire.lNumero)
        Outil("UtbAffaire", "id_newaffaire")
        F.upropAffaire.prop_DisplayValue(FrmMajAffaires.Gt_Grid_Client, 0, "DUPONT", 0, Nothing)
        F.Utc.SelectedTab = F.Utc.Tabs(1)

        ' La gamme préférée de l'affaire, puis la ligne 1 : la fenêtre, 1200 x 1000
        F.upropAffaire.prop_DisplayValue("cboGamme", 0, "", 1, Nothing)
        Etape("zGammeDecor")
        Outil("UtbLignes", "id_nouvelleligne")
        Saisir("tReference", "FEN1")
        Etape("zTraiterArticle")
        Saisir("nDimension1", 1200)
        Saisir("nDimension2", 1000)
        Etape("zDimensions", 0S)
        Assert.Equal(160.0, CDbl(F.upropLignes.prop_ReadValue("nBrutUnitaire", 0)), 2)
        Etape("zModification", True)
        Outil("UtbLignes", "id_sauver")

        ' Ligne 1.1 : l'option
        Outil("UtbLignes", "id_nouvelleoption")
        Saisir("tReference", "OPT1")
        Etape("zTraiterArticle")
        Etape("zModification", True)
        Outil("UtbLignes", "id_sauver")
        Assert.Equal(2, DataTableWorkLignes.Count)

        ' L'option coupée, puis collée sous la fenêtre
        F.ActiverLigne(1, 0, 1)
        Outil("UtbLignes", "id_couperligne")
        Assert.Equal(1, DataTableWorkLignes.Count)
        F.ActiverLigne(1)
        Outil("UtbLignes", "id_collerligne")
        Dim Opt = DataTableWorkLignes.Single(Function(w) w.iNumero2 = 1)
        Assert.Equal("OPT1", Opt.tReference)
        Assert.Equal(25.0F, Opt.sPrix)

        ' Sauvegarde de l'affaire (le numéro proposé est accepté)
        Outil("UtbAffaire", "id_saveaffaire")
        Dim Numero As Integer = Gaffaire.lNumero
        Assert.Equal(185.0, Gaffaire.curPrixBrut, 2)
        Assert.Equal(2, TableAdapterLignes.GetDataBylAffaire(Numero).Count)

        ' Relue : la dernière affaire, puis la première du fichier, le nouveau devis
        Assert.Equal(2, Numero)
        Outil("UtbAffaire", "id_fin")
        Assert.Equal(5, Gaffaire.lNumero)
        Assert.Equal(0, DataTableWorkLignes.Count)
        Outil("UtbAffaire", "id_debut")
        Assert.Equal(Numero, Gaffaire.lNumero)
        Dim Lignes = DataTableWorkLignes.OrderBy(Function(w) w.lOrdreSaisie).ToList
        Assert.Equal(2, Lignes.Count)
        Assert.Equal("FEN1", Lignes(0).tReference)
        Assert.Equal(1200S, Lignes(0).iDimension1)
        Assert.Equal(160.0F, Lignes(0).sPrix)
        Assert.Equal("OPT1", Lignes(1).tReference)
        Assert.Equal(185.0, CDbl(F.upropAffaire.prop_ReadValue("tPrixBrut", 0)), 2)

        ' Le menu
        Outil("UtbAffaire", "id_menu")
        ' The number list and the menu, and no other question or message on the way.
        Assert.Equal({"FrmListe", "FrmMenu"}, Vues.ToArray)
    End Sub

    ' A line whose article has a drawing: on the summary node its drawing is in the strip, and a
    ' click on it opens the line again.
    <Fact>
    Public Sub Devis_LigneAvecDessin_BandeDesDessins()
        Demarre()
        ' A 1 x 1 library drawing, saved as the drawing editor saves it, for the window article.
        Dim D As FrmMajDessin = Global.Velox4.My.MyProject.Forms.FrmMajDessin
        GtEcranDOrigine = "VELOX"
        D.MiAppelDessin = 0
        Appel(D, "FrmMajDessin_Load", D, EventArgs.Empty)
        NbCasesTot = 1 : NbCasesLarg = 1 : NbCasesHaut = 1
        Appel(D, "Nouveau")
        Appel(D, "GeoTerminer")
        D.TxtLargeur.Text = "1000"
        D.TxtHauteur.Text = "1000"
        Appel(D, "ValideLargeurHauteur")
        Appel(D, "SauverDessin", False)
        dsiDATA.Execute(GcnVelox, "UPDATE tbl_Articles SET tDessin='" & DessinNumeroEnregistrement & "' WHERE tReference='FEN1'", False)
        D.Dispose()
        v_OpenDtArticles()
        v_OpenDtDessins()

        Minuteur.Start()
        F = FenetrePrincipale()
        Outil("UtbAffaire", "id_newaffaire")
        F.upropAffaire.prop_DisplayValue(FrmMajAffaires.Gt_Grid_Client, 0, "DUPONT", 0, Nothing)
        F.upropAffaire.prop_DisplayValue("cboGamme", 0, "", 1, Nothing)
        Etape("zGammeDecor")
        F.Utc.SelectedTab = F.Utc.Tabs(1)
        Outil("UtbLignes", "id_nouvelleligne")
        Saisir("tReference", "FEN1")
        Etape("zTraiterArticle")
        Saisir("nDimension1", 1200)
        Saisir("nDimension2", 1000)
        Etape("zDimensions", 0S)
        Etape("zModification", True)
        Outil("UtbLignes", "id_sauver")
        Assert.False(DataTableWorkLignes.Single.IsbinVLXNull)

        ' Once the job is saved its summary node is shown: the strip instead of the line grid, with
        ' the one drawing in it.
        Outil("UtbAffaire", "id_saveaffaire")
        Assert.Equal("LIG", F.Tvw.SelectedNode.Name)
        Assert.True(F.FgDessin.Visible)
        Assert.False(F.SplitImg.Visible)
        Assert.Equal(1, F.FgDessin.Rows.Count)
        Assert.Equal(DataTableWorkLignes.Single.lCompteur, CInt(F.FgDessin(0, 0)))
        Using Bmp As New Bitmap(F.FgDessin.Width, F.FgDessin.Height)
            F.FgDessin.DrawToBitmap(Bmp, New Rectangle(Point.Empty, Bmp.Size))
        End Using

        ' The drawing under the mouse, then a click on it.
        Etape("FgDessin_MouseEnterCell", F.FgDessin, New C1.Win.C1FlexGrid.RowColEventArgs(0, 0))
        Dim Vignette As PictureBox = CType(GetType(FrmMajAffaires).GetField("MPicVLX", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F), PictureBox)
        Assert.True(Vignette.Visible)
        Assert.NotNull(Vignette.Image)
        Etape("PicVLX_Click", Vignette, EventArgs.Empty)
        Application.DoEvents()
        Assert.Equal("LIG001_00_00", F.Tvw.SelectedNode.Name)
        Assert.False(F.FgDessin.Visible)
        Assert.Equal({"FrmListe"}, Vues.ToArray)
    End Sub

    ' The next test starts on a new window and without the key.
    Public Sub Dispose() Implements IDisposable.Dispose
        Minuteur.Dispose()
        Termine()
    End Sub

End Class
