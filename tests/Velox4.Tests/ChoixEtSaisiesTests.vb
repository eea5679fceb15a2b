Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports C1.Win.C1FlexGrid

' What a user picks, types and reads in the job window and the articles file, behind the licence
' check: drop-down picks in the job's property grids saved and read back, another user's job taken
' over after the question, a line's description typed after a pick, an article's widths of 1,000
' and more, and the job window's toolbar buttons.
Public Class ChoixEtSaisiesTests
    Implements IDisposable

    Private F As FrmMajAffaires

    ' The job window on job 5, with a VAT rate and three decors on file.
    Private Sub Demarre()
        DemarreVeloxArticles()
        dsiDATA.Execute(GcnVelox, "INSERT INTO tbl_Divers VALUES ('TVA', 'Taux essai', 0, 0.12)", False)
        For Each Decor As String In {"41, 'Blanc essai'", "42, 'Chene dore'", "43, 'Gris 7016'"}
            dsiDATA.Execute(GcnVelox, "INSERT INTO tbl_Couleurs (iCouleur, tCouleur, iGammeValeur, iMatiereValeur, sPlusValue) VALUES (" & Decor & ", 0, 0, 0)", False)
        Next
        v_OpenDtDivers()
        v_OpenDtCouleurs()
        F = FenetrePrincipale()
    End Sub

    ' A pick in a property grid's drop-down list as Mono makes it on a mouse click: the list's
    ' selection changes and no TextChanged is raised; then the cell is left.
    Private Sub Choisir(ByVal P As d_ctrl_Properties, ByVal Cle As String, ByVal Texte As String)
        P.prop_StartEdit(Cle)
        Grille(P).ComboBoxEditor.SelectedIndex = Grille(P).ComboBoxEditor.FindStringExact(Texte)
        Grille(P).FinishEditing()
    End Sub

    Private Function Grille(ByVal P As d_ctrl_Properties) As C1FlexGrid
        Return CType(GetType(d_ctrl_Properties).GetProperty("fgProp", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(P), C1FlexGrid)
    End Function

    <Fact>
    Public Sub Affaire_ChoixDansLesListes_SauvesEtRelus()
        Demarre()
        Choisir(F.upropAffaire, FrmMajAffaires.Gt_Grid_TVA, "Taux essai")
        Choisir(F.upropAffaire, "cboEtat", "Commande")
        Choisir(F.upropAffaire, "cboGamme", "Gamme 1")
        Choisir(F.upropAffaire, "cboDecorLP", "Chene dore")
        Outil(F, "id_saveaffaire", "UtbAffaire")
        Dim Enregistree = TableAdapterAffaires.GetDataBylNumero(5).Single
        Assert.Equal(0.12, Enregistree.sTauxTVA, 5)
        Assert.Equal(2, CInt(Enregistree.oEtat))
        Assert.Equal(1, CInt(Enregistree.iGammePreferee))
        Assert.Equal(42, CInt(Enregistree.iDecorPrefereLP))

        ' Read again: a new job, then the last one on file.
        Outil(F, "id_newaffaire", "UtbAffaire")
        Outil(F, "id_fin", "UtbAffaire")
        Assert.Equal(5, Gaffaire.lNumero)
        Assert.Equal({"Taux essai", "Commande", "Gamme 1", "Chene dore"}, {FrmMajAffaires.Gt_Grid_TVA, "cboEtat", "cboGamme", "cboDecorLP"}.Select(Function(Cle) F.upropAffaire.prop_ReadText(Cle, 0)).ToArray)
    End Sub

    ' Another user's job: a reference typed asks whether to take the job over. Cancel leaves it
    ' unmarked; OK lets it be saved with the user as responsible.
    <Fact>
    Public Sub Affaire_DUnAutreResponsable_ReprisApresLaQuestion()
        DemarreVeloxArticles()
        dsiDATA.Execute(GcnVelox, "UPDATE tbl_Affaires SET tResponsable = 'Luc Moreau' WHERE lNumero = 5", False)
        F = FenetrePrincipale()
        Dim Taper As Func(Of String, Action) = Function(Texte) Sub()
                                                                   F.upropAffaire.prop_StartEdit("tReference")
                                                                   Grille(F.upropAffaire).Editor.Text = Texte
                                                                   Grille(F.upropAffaire).FinishEditing()
                                                               End Sub
        Assert.Equal({"Affaire_Proprio_1 'LUC MOREAU'. Affaire_Proprio_2"}, Repondre(Taper("Chantier"), DialogResult.Cancel))
        Assert.False(F.GbModificationAffaire)
        Assert.Single(Repondre(Taper("Chantier Moreau"), DialogResult.OK))
        Outil(F, "id_saveaffaire", "UtbAffaire")
        Assert.Equal(GtNomUtilisateur, TableAdapterAffaires.GetDataBylNumero(5).Single.tResponsable)
    End Sub

    <Fact>
    Public Sub Ligne_DescriptionTapeeApresUnChoix_SauveeTelleQuelle()
        Demarre()
        F.Utc.SelectedTab = F.Utc.Tabs(1)
        Outil(F, "id_nouvelleligne", "UtbLignes")
        Choisir(F.upropLignes, "cboDecor", "Gris 7016")
        ' The description typed in its cell.
        F.upropLignes.prop_StartEdit("tDescription")
        Grille(F.upropLignes).Editor.Text = "Fenetre salon"
        Grille(F.upropLignes).FinishEditing()
        Outil(F, "id_sauver", "UtbLignes")
        Dim Ligne = DataTableWorkLignes.Single
        Assert.Equal("Fenetre salon", Ligne.mLibelle)
        Assert.Equal(43S, Ligne.iCouleur)
    End Sub

    ' The articles file opened on DemarreVeloxArticles' install, the key state reset.
    Private Shared Function FenetreArticles() As FrmMajArticles
        DemarreVeloxArticles()
        Cle_Presente = False
        Dim A As FrmMajArticles = Global.Velox4.My.MyProject.Forms.FrmMajArticles
        A.Show()
        Application.DoEvents()
        Return A
    End Function

    <Fact>
    Public Sub Article_Largeurs600A1600_SauveesEtRelues()
        Dim A As FrmMajArticles = FenetreArticles()
        A.Onglets.SelectedTab = A.Onglets.Tabs(1)
        ' Each width typed, then left: the box shows it in the number format ("1,600.0" here).
        A.txtLargeurMinimum.Text = "600"
        Appel(A, "txtLargeurMinimum_LostFocus", A.txtLargeurMinimum, EventArgs.Empty)
        A.txtLargeurMaximum.Text = "1600"
        Appel(A, "txtLargeurMaximum_LostFocus", A.txtLargeurMaximum, EventArgs.Empty)
        Assert.Empty(Repondre(Sub() Outil(A, "id_sauver")))
        Assert.Equal(1600S, TableAdapterArticles.GetData().FindBytReference("FEN1").iLargeurMaximum)
        ' Reopened after Nouveau: the next article, then back, saved again as itself.
        Outil(A, "id_nouveau")
        Assert.Empty(Repondre(Sub() Outil(A, "id_suivant")))
        Outil(A, "id_precedent")
        Assert.Equal("FEN1", A.TxtReference.Text)
        Assert.Equal(1600, CInt(A.txtLargeurMaximum.Value))
        Assert.Empty(Repondre(Sub() Outil(A, "id_sauver")))
        A.Close()
    End Sub

    ' A grouping code with no entry in the list (5; the install has 1 to 3) is saved as it was.
    <Fact>
    Public Sub Article_RegroupementAbsentDeLaListe_Garde()
        DemarreVeloxArticles()
        Cle_Presente = False
        dsiDATA.Execute(GcnVelox, "UPDATE tbl_Articles SET oCodeRegroupement = 5 WHERE tReference = 'FEN1'", False)
        v_OpenDtArticles()
        Dim A As FrmMajArticles = Global.Velox4.My.MyProject.Forms.FrmMajArticles
        A.Show()
        Application.DoEvents()
        Assert.Equal("FEN1", A.TxtReference.Text)
        Assert.Empty(Repondre(Sub() Outil(A, "id_sauver")))
        Assert.Equal(5, CInt(TableAdapterArticles.GetData().FindBytReference("FEN1").oCodeRegroupement))
        A.Close()
    End Sub

    ' A new article typed with a reference already on file, then Suivant and Yes to "Sauver ?": the
    ' save is refused, so the window stays on the typed article.
    <Fact>
    Public Sub Article_SauvegardeRefuseeAvantSuivant_ResteSurLaSaisie()
        Dim A As FrmMajArticles = FenetreArticles()
        Outil(A, "id_nouveau")
        A.TxtReference.Text = "FEN1"
        A.TxtDescription.Text = "Porte jardin"
        Assert.Equal(2, Repondre(Sub() Outil(A, "id_suivant"), DialogResult.Yes).Count)
        Assert.Equal("Porte jardin", A.TxtDescription.Text)
        Repondre(Sub() A.Close(), DialogResult.No)
    End Sub

    ' A new article typed, then the window closed with Yes to "Sauver ?": the article is saved.
    <Fact>
    Public Sub Article_NouveauSauveALaFermeture()
        Dim A As FrmMajArticles = FenetreArticles()
        Outil(A, "id_nouveau")
        A.TxtReference.Text = "NEW1"
        A.TxtDescription.Text = "Porte jardin"
        Assert.Single(Repondre(Sub() A.Close(), DialogResult.Yes))
        Assert.Equal("Porte jardin", TableAdapterArticles.GetData().FindBytReference("NEW1").mDescription)
    End Sub

    ' Each button of the job window's toolbars, drawn as the user sees it, shows its caption: the
    ' forms' tool images are blank placeholders.
    <Fact>
    Public Sub FenetreAffaire_BoutonsLisibles()
        Demarre()
        Dim Encres As New Dictionary(Of String, Integer)
        For Each Onglet As Integer In {0, 1}
            F.Utc.SelectedTab = F.Utc.Tabs(Onglet)
            Application.DoEvents()
            For Each Barre As ToolStrip In Barres(F).Where(Function(B) B.Visible)
                Using Image As New Bitmap(Barre.Width, Barre.Height)
                    Barre.DrawToBitmap(Image, New Rectangle(Point.Empty, Image.Size))
                    ' The dark points (text, even greyed) in each button.
                    For Each Bouton As ToolStripItem In Barre.Items.OfType(Of ToolStripButton).Where(Function(B) B.Visible)
                        Dim R As Rectangle = Bouton.Bounds
                        Encres(Onglet & Bouton.Text) = Enumerable.Range(R.Left, R.Width).Sum(Function(x) Enumerable.Range(R.Top, R.Height).Count(Function(y) Image.GetPixel(x, y).GetBrightness < 0.7))
                    Next
                End Using
            Next
        Next
        Assert.Contains("0Enregistrer", Encres.Keys)
        Assert.Contains("1NouvelleLigne", Encres.Keys)
        Assert.All(Encres, Sub(E) Assert.True(E.Value > 10, E.Key))
    End Sub

    Private Function Barres(ByVal C As Control) As IEnumerable(Of ToolStrip)
        Return C.Controls.Cast(Of Control).SelectMany(Function(x) If(TypeOf x Is ToolStrip, {CType(x, ToolStrip)}, Barres(x)))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Termine()
    End Sub

End Class
