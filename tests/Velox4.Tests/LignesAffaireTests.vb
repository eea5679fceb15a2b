Imports System.Reflection
Imports System.Windows.Forms

' Lines of a job in the main window (FrmMajAffaires), behind the licence check: a line in a job
' with a preferred decor, an option added under a line that is not the last, the deletion of
' a main line with and without a variant, a new job's line priced as the job shows, a new
' off-tariff line's drawing kept, cut and copy then paste, the global decor replacement, a
' width-only line shown after a width x height line, a new line after an entry order of 32700
' and an imposed price of 0.4 counted in the job totals.
Public Class LignesAffaireTests
    Implements IDisposable

    Private F As FrmMajAffaires

    ' A click on a tool, as the toolbar raises it, with each question answered Yes and the number
    ' list accepted. Returns the texts of the message boxes shown.
    Private Function Outil(ByVal Cle As String, Optional ByVal Barre As String = "UtbLignes") As List(Of String)
        Return Repondre(Sub() Harness.Outil(F, Cle, Barre), AddressOf Accepter, DialogResult.Yes, DialogResult.Yes)
    End Function

    ' Whether the tool Cle of the toolbar Barre is enabled, so that its key works.
    Private Function Offert(ByVal Cle As String, Optional ByVal Barre As String = "UtbLignes") As Boolean
        Dim Utb As Object = GetType(FrmMajAffaires).GetProperty(Barre, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F)
        Return Utb.Tools(Cle).SharedProps.Enabled
    End Function

    Private Function Etape(ByVal Nom As String, ParamArray Args() As Object) As Object
        Return Appel(F, Nom, Args)
    End Function

    Private Sub Saisir(ByVal Cle As String, ByVal Valeur As Object)
        F.upropLignes.prop_DisplayValue(Cle, 0, Valeur, 0, Nothing)
    End Sub

    ' Velox4 behind the check (a job 5, a range, FEN1 and OPT1), the main window on a new job for
    ' DUPONT in range 1 with the preferred decor Decor (none: 0), on the lines tab.
    Private Sub NouvelleAffaire(ByVal Decor As Integer)
        F = FenetrePrincipale()
        Outil("id_newaffaire", "UtbAffaire")
        F.upropAffaire.prop_DisplayValue(FrmMajAffaires.Gt_Grid_Client, 0, "DUPONT", 0, Nothing)
        F.upropAffaire.prop_DisplayValue("cboGamme", 0, "", 1, Nothing)
        F.upropAffaire.prop_DisplayValue("cboDecorLP", 0, "", Decor, Nothing)
        Etape("zGammeDecor")
        F.Utc.SelectedTab = F.Utc.Tabs(1)
    End Sub

    ' The article Reference, 1200 x 1000, on the current line.
    Private Sub Article(ByVal Reference As String)
        Saisir("tReference", Reference)
        Etape("zTraiterArticle")
        Saisir("nDimension1", 1200)
        Saisir("nDimension2", 1000)
        Etape("zDimensions", 0S)
        Etape("zModification", True)
    End Sub

    ' A new line or option (tool Cle) for the article Reference, saved.
    Private Sub Ligne(ByVal Cle As String, ByVal Reference As String)
        Assert.Empty(Outil(Cle))
        Article(Reference)
        Assert.Empty(Outil("id_sauver"))
    End Sub

    ' A preferred decor (white, +10 %) is taken by the window line and priced: 160 + 10 %.
    <Fact>
    Public Sub DecorPrefere_LigneAvecDecorEtPrix()
        DemarreVeloxArticles()
        dsiDATA.Execute(GcnVelox, "INSERT INTO tbl_Couleurs VALUES ('Blanc', 7, 0, 0, 10)", False)
        v_OpenDtCouleurs()
        NouvelleAffaire(7)
        Ligne("id_nouvelleligne", "FEN1")
        Assert.Equal(7, CInt(F.upropLignes.prop_ReadValue("cboDecor", 0)))
        Assert.Equal(176.0, CDbl(F.upropLignes.prop_ReadValue("nBrutUnitaire", 0)), 2)
        Assert.Equal(7S, DataTableWorkLignes.Single.iCouleur)
        Assert.Equal(176.0F, DataTableWorkLignes.Single.sPrix)
    End Sub

    ' A saved job with lines 1 and 2, then an option under line 1: it is made and shown, saved
    ' with the job and read again under line 1, and Nouvelle option still works afterwards.
    <Fact>
    Public Sub NouvelleOption_SousLaPremiereDeDeuxLignes()
        DemarreVeloxArticles()
        NouvelleAffaire(0)
        Ligne("id_nouvelleligne", "FEN1")
        Ligne("id_nouvelleligne", "FEN1")
        Assert.Empty(Outil("id_saveaffaire", "UtbAffaire"))
        F.ActiverLigne(1)
        Ligne("id_nouvelleoption", "OPT1")
        Assert.Equal("LIG001_00_01", F.Tvw.SelectedNode.Name)
        Outil("id_saveaffaire", "UtbAffaire")
        Dim Numero As Integer = Gaffaire.lNumero
        Outil("id_fin", "UtbAffaire")
        Outil("id_debut", "UtbAffaire")
        Assert.Equal(Numero, Gaffaire.lNumero)
        Dim Lignes = DataTableWorkLignes.OrderBy(Function(w) w.lOrdreSaisie).Select(Function(w) w.iNumero1 & "." & w.iNumero2 & " " & w.tReference)
        Assert.Equal({"1.0 FEN1", "1.1 OPT1", "2.0 FEN1"}, Lignes.ToArray)
        F.ActiverLigne(1)
        Ligne("id_nouvelleoption", "OPT1")
        Assert.Equal("LIG001_00_02", F.Tvw.SelectedNode.Name)
    End Sub

    ' A plain line is deleted and the job saved without it; a line with a variant is refused until
    ' its variant is deleted.
    <Fact>
    Public Sub Supprimer_LigneSimpleEtLigneAvecVariante()
        DemarreVeloxArticles()
        NouvelleAffaire(0)
        Ligne("id_nouvelleligne", "FEN1")
        Ligne("id_nouvelleligne", "FEN1")
        F.ActiverLigne(1)
        Outil("id_nouvellevariante")
        Assert.Equal(3, DataTableWorkLignes.Count)

        ' Line 1 has a variant: refused.
        F.ActiverLigne(1)
        Assert.Equal({d_TraduitTexte("VarianteExisteSuppDabordVariante")}, Outil("id_supprimer").ToArray)
        Assert.Equal(3, DataTableWorkLignes.Count)

        ' Line 2 is plain: deleted once confirmed, and the job saved without it.
        F.ActiverLigne(2)
        Assert.Equal({d_TraduitTexte("ConfirmerSuppression?")}, Outil("id_supprimer").ToArray)
        Assert.Equal(2, DataTableWorkLignes.Count)
        Outil("id_saveaffaire", "UtbAffaire")
        Assert.Equal(2, TableAdapterLignes.GetDataBylAffaire(Gaffaire.lNumero).Count)

        ' The variant, then line 1.
        F.ActiverLigne(1, 1)
        Outil("id_supprimer")
        F.ActiverLigne(1)
        Outil("id_supprimer")
        Assert.Equal(0, DataTableWorkLignes.Count)
    End Sub

    ' A new job after one for DUPONT (10 %, coefficient 25), then for MARTIN (5 %): its line is priced
    ' with the coefficient and rate the job shows (0 and 5 %), FEN1 at 160, net 152.
    <Fact>
    Public Sub NouvelleAffaire_CoefficientEtRemiseAffiches()
        DemarreVeloxArticles()
        dsiDATA.Execute(GcnVelox, "INSERT INTO tbl_Clients (tAbrege, sRemise, sCoefficientVente) VALUES ('DUPONT', 10, 25), ('MARTIN', 5, 0)", False)
        FenetrePrincipale().zTraiterClient("DUPONT")
        NouvelleAffaire(0)
        F.zTraiterClient("MARTIN")
        Ligne("id_nouvelleligne", "FEN1")
        Assert.Equal(160.0, DataTableWorkLignes.Single.sPrix, 2)
        Assert.Equal(152.0, DataTableWorkLignes.Single.sPrixNet, 2)
    End Sub

    ' A new off-tariff line drawn in the editor it opens (2 by 1, 1500 x 1300, Enregistrer), then
    ' left for a new line: the leaving asks to save it, and it is saved with its sizes and drawing.
    <Fact>
    Public Sub HorsTarif_DessinNeufSauveEnQuittant()
        DemarreVeloxArticles()
        NouvelleAffaire(0)
        ' The grid dialog once Shown has drawn its highlight (which leaves Redraw off), then the
        ' editor once the grid dialog is gone; each once.
        Dim Vus As New HashSet(Of Form)
        Repondre(Sub() Harness.Outil(F, "id_nouvellehorstarif", "UtbLignes"),
                 Function(Fenetre)
                     Dim Grille = TryCast(Fenetre, FrmNombreCases), Editeur = TryCast(Fenetre, FrmMajDessin)
                     If Grille IsNot Nothing AndAlso Grille.Visible AndAlso Not Grille.FgCases.Redraw AndAlso Vus.Add(Grille) Then
                         Grille.NumLarg.Value = 2 : Grille.NumHaut.Value = 1 : Grille.BtnOk.PerformClick()
                     ElseIf Editeur IsNot Nothing AndAlso Editeur.Visible AndAlso Not Application.OpenForms.OfType(Of FrmNombreCases).Any(Function(N) N.Visible) AndAlso Vus.Add(Editeur) Then
                         Harness.Outil(Editeur, "id_terminer")
                         Editeur.TxtLargeur.Text = "1500" : Editeur.TxtHauteur.Text = "1300"
                         Appel(Editeur, "ValideLargeurHauteur")
                         Harness.Outil(Editeur, "id_sauver")
                     End If
                     Return False
                 End Function)
        Assert.Equal({d_TraduitTexte("ModificationsNonSauvees!Sauver?")}, Outil("id_nouvelleligne").ToArray)
        Dim HorsTarif = DataTableWorkLignes.Single(Function(w) w.iTypeLigne = 2)
        Assert.Equal({1500S, 1300S}, {HorsTarif.iDimension1, HorsTarif.iDimension2})
        Assert.False(HorsTarif.IsbinVLXNull)
    End Sub

    ' A line with its option cut: Coller is offered at once, as after a copy, and brings both back.
    <Fact>
    Public Sub Couper_LigneAvecOptionCollee()
        DemarreVeloxArticles()
        NouvelleAffaire(0)
        Ligne("id_nouvelleligne", "FEN1")
        Ligne("id_nouvelleoption", "OPT1")
        F.ActiverLigne(1)
        Outil("id_couperligne")
        Assert.Empty(DataTableWorkLignes)
        Assert.True(Offert("id_collerligne"))
        Outil("id_collerligne")
        Assert.Equal({"1.0 FEN1", "1.1 OPT1"}, DataTableWorkLignes.Select(Function(w) w.iNumero1 & "." & w.iNumero2 & " " & w.tReference).ToArray)
    End Sub

    ' An option without range copied from line 1 is offered for pasting under line 2 of the
    ' same range.
    <Fact>
    Public Sub CopierOptionSansGamme_ColleeSousUneAutreLigne()
        DemarreVeloxArticles()
        dsiDATA.Execute(GcnVelox, "UPDATE tbl_Articles SET iGamme = 0 WHERE tReference = 'OPT1'", False)
        v_OpenDtArticles()
        NouvelleAffaire(0)
        Ligne("id_nouvelleligne", "FEN1")
        Ligne("id_nouvelleligne", "FEN1")
        F.ActiverLigne(1)
        Ligne("id_nouvelleoption", "OPT1")
        Outil("id_copierligne")
        F.ActiverLigne(2)
        Assert.True(Offert("id_collerligne"))
    End Sub

    ' The global decor replacement (Blanc -> Chene) on a saved job changes the job, so
    ' Enregistrer is offered and saves the new decor.
    <Fact>
    Public Sub ModificationGlobale_DecorEnregistre()
        DemarreVeloxArticles()
        dsiDATA.Execute(GcnVelox, "INSERT INTO tbl_Couleurs VALUES ('Blanc', 7, 0, 0, 10)", False)
        dsiDATA.Execute(GcnVelox, "INSERT INTO tbl_Couleurs VALUES ('Chene', 8, 0, 0, 20)", False)
        v_OpenDtCouleurs()
        NouvelleAffaire(7)
        Ligne("id_nouvelleligne", "FEN1")
        Outil("id_saveaffaire", "UtbAffaire")
        Dim G As New FrmModificationGlobale
        G.Show()
        G.CtrlProp.prop_DisplayValue("D1", 0, "", 7, Nothing)
        G.CtrlProp.prop_DisplayValue("N1", 0, "", 8, Nothing)
        Repondre(Sub() Appel(G, "Appliquer"))
        G.Close()
        Assert.True(Offert("id_saveaffaire", "UtbAffaire"))
        Outil("id_saveaffaire", "UtbAffaire")
        Assert.Equal(8S, TableAdapterLignes.GetDataBylAffaire(Gaffaire.lNumero).Single.iCouleur)
    End Sub

    ' A width-only line (OPT1 made a width-only article) shown after a width x height line keeps
    ' its stored width.
    <Fact>
    Public Sub LigneLargeurSeule_ApresLargeurHauteur_GardeSaLargeur()
        DemarreVeloxArticles()
        dsiDATA.Execute(GcnVelox, "UPDATE tbl_Articles SET iUtilisation = 0, iDimensions = 2 WHERE tReference = 'OPT1'", False)
        v_OpenDtArticles()
        NouvelleAffaire(0)
        Ligne("id_nouvelleligne", "FEN1")
        Ligne("id_nouvelleligne", "OPT1")
        F.ActiverLigne(1)
        F.ActiverLigne(2)
        Assert.Equal(1200, CInt(F.upropLignes.prop_ReadValue("nDimension1", 0)))
    End Sub

    ' A new line after one whose entry order is 32700 is added: its order 32800 is past the Short
    ' range.
    <Fact>
    Public Sub NouvelleLigne_ApresOrdre32700()
        DemarreVeloxArticles()
        NouvelleAffaire(0)
        Ligne("id_nouvelleligne", "FEN1")
        DataTableWorkLignes.Single.lOrdreSaisie = 32700
        Ligne("id_nouvelleligne", "FEN1")
        Assert.Equal(2, DataTableWorkLignes.Count)
    End Sub

    ' A line priced 160 with an imposed price of 0.4 counts 0.4 in the job totals, not 160.
    <Fact>
    Public Sub PrixImposeSousUnDemi_CompteDansLesTotaux()
        DemarreVeloxArticles()
        NouvelleAffaire(0)
        Assert.Empty(Outil("id_nouvelleligne"))
        Article("FEN1")
        F.zAfficherNouveauPrixImpose(0.4F)
        Assert.Empty(Outil("id_sauver"))
        Assert.Equal(0.4F, DataTableWorkLignes.Single.sPrixImpose)
        Assert.Equal(0.4, d_txtNumVal(CStr(F.upropAffaire.prop_ReadValue("tPrixBrut", 0))), 2)
        Assert.Equal(0.4, d_txtNumVal(CStr(F.upropAffaire.prop_ReadValue("tPrixNet", 0))), 2)
    End Sub

    ' The next test starts on a new window and without the key.
    Public Sub Dispose() Implements IDisposable.Dispose
        Termine()
    End Sub

End Class
