' Drives an article maintenance form: it shows or hides field groups for each kind of article,
' applies a percentage price increase to every article, and refills the combo and list boxes from
' the current article. The shared current row Garticle links everything: AugmentationPrix loads
' each article into it in turn, and the other methods read it or change it. AugmentationPrix runs
' AugmenterPrix on the six flat prices and AugmenterGrille on the price grid, both using the rate
' MsAugmentation. It then writes only the modified rows back through TableAdapterArticles.
' MiseAJourEcran reloads the filtered lists before it selects values in them, then loads the
' drawing and the picture.
Imports System.IO

Partial Public Class FrmMajArticles
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub RemplirListArticle()
        ' Sorts by tReference, so articles are handled in reference order, not in table order.
        ListArticles = (From Art In DataTableArticles.AsEnumerable Order By Art.tReference Select Art).ToList
    End Sub

    ''' <summary>
    ''' Shows the article's own gamme, matière, famille and décor, and hides the dimension, the
    ''' "compatible" selectors and both the GrpImprDev and GrpComplement groups.
    ''' </summary>
    Private Sub ConfigChassis()
        GrpImprDev.Visible = False
        GrpComplement.Visible = False
        LblDimension.Visible = False
        CboDimension.Visible = False
        CboDecor.Visible = True
        CboGamme.Visible = True
        CboMatiere.Visible = True
        CboFamille.Visible = True
        LblDecor.Visible = True
        LblGamme.Visible = True
        LblMatiere.Visible = True
        LblFamille.Visible = True
        CboGammeCompatible.Visible = False
        CboMatiereCompatible.Visible = False
        CboFamilleCompatible.Visible = False
        LblGammeCompatible.Visible = False
        LblMatiereCompatible.Visible = False
        LblFamilleCompatible.Visible = False
        GrpClassification.Visible = True
    End Sub

    ''' <summary>
    ''' Shows every field. Each Config method sets the same 19 controls, so the last one called
    ''' decides the layout whatever ran before it.
    ''' </summary>
    Private Sub ConfigOption()
        GrpImprDev.Visible = True
        GrpComplement.Visible = True
        LblDimension.Visible = True
        CboDimension.Visible = True
        CboDecor.Visible = True
        CboGamme.Visible = True
        CboMatiere.Visible = True
        CboFamille.Visible = True
        LblDecor.Visible = True
        LblGamme.Visible = True
        LblMatiere.Visible = True
        LblFamille.Visible = True
        CboGammeCompatible.Visible = True
        CboMatiereCompatible.Visible = True
        CboFamilleCompatible.Visible = True
        LblGammeCompatible.Visible = True
        LblMatiereCompatible.Visible = True
        LblFamilleCompatible.Visible = True
        GrpClassification.Visible = True
    End Sub

    ''' <summary>
    ''' Hides the article's own classification combos and keeps only the "compatible" ones plus the
    ''' GrpImprDev and GrpComplement groups.
    ''' </summary>
    Private Sub ConfigVitrage()
        GrpImprDev.Visible = True
        GrpComplement.Visible = True
        LblDimension.Visible = False
        CboDimension.Visible = False
        CboDecor.Visible = False
        CboGamme.Visible = False
        CboMatiere.Visible = False
        CboFamille.Visible = False
        LblDecor.Visible = False
        LblGamme.Visible = False
        LblMatiere.Visible = False
        LblFamille.Visible = False
        CboGammeCompatible.Visible = True
        CboMatiereCompatible.Visible = True
        CboFamilleCompatible.Visible = True
        LblGammeCompatible.Visible = True
        LblMatiereCompatible.Visible = True
        LblFamilleCompatible.Visible = True
        GrpClassification.Visible = True
    End Sub

    ''' <summary>
    ''' Sets exactly the same visibility as ConfigOption.
    ''' </summary>
    Private Sub ConfigLibre()
        GrpImprDev.Visible = True
        GrpComplement.Visible = True
        LblDimension.Visible = True
        CboDimension.Visible = True
        CboDecor.Visible = True
        CboGamme.Visible = True
        CboMatiere.Visible = True
        CboFamille.Visible = True
        LblDecor.Visible = True
        LblGamme.Visible = True
        LblMatiere.Visible = True
        LblFamille.Visible = True
        CboGammeCompatible.Visible = True
        CboMatiereCompatible.Visible = True
        CboFamilleCompatible.Visible = True
        LblGammeCompatible.Visible = True
        LblMatiereCompatible.Visible = True
        LblFamilleCompatible.Visible = True
        GrpClassification.Visible = True
    End Sub

    ''' <summary>
    ''' Hides every field and sets iImprDev to 0, so the hidden GrpImprDev group cannot leave a
    ''' stale value on the article.
    ''' </summary>
    Private Sub ConfigRemarque()
        GrpImprDev.Visible = False
        Garticle.iImprDev = 0
        GrpComplement.Visible = False
        LblDimension.Visible = False
        CboDimension.Visible = False
        CboDecor.Visible = False
        CboGamme.Visible = False
        CboMatiere.Visible = False
        CboFamille.Visible = False
        LblDecor.Visible = False
        LblGamme.Visible = False
        LblMatiere.Visible = False
        LblFamille.Visible = False
        CboGammeCompatible.Visible = False
        CboMatiereCompatible.Visible = False
        CboFamilleCompatible.Visible = False
        LblGammeCompatible.Visible = False
        LblMatiereCompatible.Visible = False
        LblFamilleCompatible.Visible = False
        GrpClassification.Visible = False
    End Sub

#Region "Boutons Menu Write"

    Private Sub BtnEffacer_Click(sender As System.Object, e As System.EventArgs) Handles BtnEffacerDessin.Click
        ' Removes both the displayed drawing and its reference, which MiseAJourEcran uses to
        ' reload the drawing.
        DessinArticle.Image = Nothing
        TxtDessin.Text = ""
    End Sub


#End Region

    Private Sub AugmentationPrix()
        Dim Confirm As Boolean

        ' The form stays disabled for the whole run and is enabled again only to be closed at the
        ' end (a disabled form does not close under Mono).
        Me.Enabled = False
        d_DebutAttente(False)
        ' Rebuilds the list here rather than relying on an earlier RemplirListArticle call.
        ListArticles = (From Art In DataTableArticles.AsEnumerable Order By Art.tReference Select Art).ToList
        If RecordExist(ListArticles) Then
            If MbAugmentationPrix Then TmrDemarrage.Enabled = False
            For iCmptArt As Integer = 0 To ListArticles.Count - 1
                Garticle = ListArticles(iCmptArt)
                ' AfficherArticle runs only when v_LireArticle returns False for this reference.
                If v_LireArticle(Garticle.tReference) = False Then AfficherArticle()
                If MbControle = True Then
                    Confirm = False
                    ' Yes applies the increase, No leaves this article unchanged and moves to the
                    ' next, and Cancel leaves the loop. Prices already raised are still saved
                    ' after a Cancel.
                    Select Case d_Message(d_TraduitTexte("AugmentationDePrix?"), "", Msg_Icons.Question, Msg_Buttons.YesNoCancel, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
                        Case vbCancel
                            GoTo SortieBoucle
                        Case vbYes : Confirm = True
                    End Select
                Else
                    Confirm = True
                End If
                If Confirm = True Then
                    ' MbLHFS controls the six flat prices and MbGrille controls the grid, so
                    ' either part can be raised on its own.
                    If MbLHFS = True Then
                        With Garticle
                            AugmenterPrix(.sForfait)
                            AugmenterPrix(.sLargeur)
                            AugmenterPrix(.sHauteur)
                            AugmenterPrix(.sLongueur)
                            AugmenterPrix(.sSurface)
                            AugmenterPrix(.sPerimetre)
                        End With
                    End If
                    If MbGrille = True Then AugmenterGrille()
                End If
            Next
        End If
SortieBoucle:
        ' GetChanges(Modified) takes only the edited rows, whether the loop finished or was
        ' cancelled. If nothing changed, the update is skipped.
        Dim dtBack As DataTable = DataTableArticles.GetChanges(DataRowState.Modified)
        If DataTableExists(dtBack) Then TableAdapterArticles.Update(dtBack)
        d_FinAttente()
        ' Lets waiting window messages run before the form is enabled again and closed.
        Application.DoEvents()
        Me.Enabled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' mGrille holds GiNbrLig rows, each ending in vbCr, and each row has GiNbrCol cells separated
    ''' by ";". Each cell is read with Val, multiplied by (1 + MsAugmentation), rounded to 2
    ''' decimals and written back with a "." decimal separator. Example: with a 2x2 grid
    ''' "10;20⏎30;40⏎" and a rate of 0.05, the result is "10.5;21⏎31.5;42⏎".
    ''' </summary>
    Private Sub AugmenterGrille()
        Dim iCmptLi As Short
        Dim iCmptCol As Short
        Dim iCmptAbs As Short
        Dim SsCh As String
        Dim fValeur As Single
        Dim sGrille As String
        Dim sCh As String
        Const Virg As String = ";"
        sGrille = Garticle.mGrille
        sCh = String.Empty
        If String.IsNullOrEmpty(sGrille) = False Then
            ' Sets the row and column counts that the loops below use.
            CalculeDimensionsGrille(GiNbrLig, GiNbrCol)
            iCmptAbs = 1
            For iCmptLi = 1 To GiNbrLig
                For iCmptCol = 1 To GiNbrCol - 1
                    ' A cell is taken only when a ";" comes before the next vbCr. Otherwise the
                    ' cell is skipped and iCmptAbs stays where it is, so a short row goes straight
                    ' to its last cell.
                    If InStr(iCmptAbs, sGrille, Virg) < InStr(iCmptAbs, sGrille, vbCr) And InStr(iCmptAbs, sGrille, Virg) > 0 Then
                        SsCh = Mid(sGrille, iCmptAbs, InStr(iCmptAbs, sGrille, Virg) - iCmptAbs)
                        fValeur = Val(SsCh)
                        fValeur = d_Round(fValeur * (1 + MsAugmentation), 2)
                        sCh = sCh & fValeur.ToString(System.Globalization.CultureInfo.InvariantCulture) & ";"
                        iCmptAbs = InStr(iCmptAbs, sGrille, Virg) + 1
                    End If
                Next
                ' The last cell of a row ends at vbCr. It is copied only when a vbCr still
                ' follows.
                If InStr(iCmptAbs, sGrille, vbCr) > 0 Then
                    SsCh = Mid(sGrille, iCmptAbs, InStr(iCmptAbs, sGrille, vbCr) - iCmptAbs)
                    fValeur = Val(SsCh)
                    fValeur = d_Round(fValeur * (1 + MsAugmentation), 2)
                    sCh = sCh & fValeur.ToString(System.Globalization.CultureInfo.InvariantCulture) & vbCr
                    iCmptAbs = InStr(iCmptAbs, sGrille, vbCr) + 1
                End If
            Next
            ' The grid is replaced by the rebuilt text, which holds only the cells the loops read.
            Garticle.mGrille = sCh
        End If
    End Sub

    Private Sub AugmenterPrix(ByRef sValeur As Single)
        ' Because the argument is ByRef, the column passed from Garticle is written back. Example:
        ' 12.345 at a rate of 0.1 gives 13.5795, which rounds to 13.58.
        sValeur = CSng(d_Round(sValeur * (1 + MsAugmentation), 2))
    End Sub

    Private Sub ChargeFamillesCompatible()
        Dim GammeCompatible As Integer = CboGammeCompatible.Value
        Dim MatiereCompatible As Integer = CboMatiereCompatible.Value
        ' A value of 0 means no limit ("True"). Otherwise, families with no gamme (0) or the
        ' chosen gamme both match. Example: gamme 3 and matière 0 give "(iGammeValeur=0 OR
        ' iGammeValeur=3) AND True".
        Dim StringGamme As String = If(GammeCompatible = 0, "True", "(iGammeValeur=0 OR iGammeValeur=" & GammeCompatible & ")")
        Dim StringMatiere As String = If(MatiereCompatible = 0, "True", "(iMatiereValeur=0 OR iMatiereValeur=" & MatiereCompatible & ")")
        Dim StringWhere As String = StringGamme & " AND " & StringMatiere
        zListeFamilles(CboFamilleCompatible, StringWhere)
        ' Selects the article's stored compatible family again after the list has been refilled.
        CboFamilleCompatible.Value = Garticle.iFamilleCompatible
    End Sub
    Private Sub ChargeMatieresCompatible()
        Dim iMatiere As Short
        If CboGammeCompatible.SelectedIndex >= 0 Then
            ' iMatiere first holds the chosen compatible gamme id, which is used to look up that
            ' gamme's matière.
            iMatiere = CboGammeCompatible.Value
        Else
            iMatiere = 0
        End If
        If iMatiere = 0 Then
            zListeMatieres(CboMatiereCompatible, String.Empty)
            ' With no gamme, the full matière list is shown. TxtMatiere is cleared only when
            ' TxtOption is below 2 or equal to 4.
            If Val(TxtOption.Value) < 2 Or Val(TxtOption.Value) = 4 Then TxtMatiere.Value = 0
        Else
            Dim oListeMatieres = (From UneGamme As Velox300.tbl_GammesRow In DataTableGammes Where UneGamme.iGamme = iMatiere Select UneGamme.iMatiereValeur).ToList
            If RecordExist(oListeMatieres) Then
                If oListeMatieres.Count > 0 Then
                    ' The first gamme row found sets the compatible matière, and the list is
                    ' narrowed to that one matière.
                    iMatiere = oListeMatieres(0)
                    TxtMatiereCompatible.Value = iMatiere
                    zListeMatieres(CboMatiereCompatible, "iMatiere=" & iMatiere)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Wraps each LstDestination value in double quotes and joins them with commas, for example
    ''' "A1","B2" with no trailing comma. An empty list stores an empty string.
    ''' </summary>
    Private Sub ComposerArticlesLies(ByRef Art As Velox300.tbl_ArticlesRow)
        Dim sArt As String
        Dim ArticlesLies As String = String.Empty
        If LstDestination.Items.Count > 0 Then
            For iCmpt As Integer = 0 To LstDestination.Items.Count - 1
                sArt = (LstDestination.Items(iCmpt)).Value.ToString
                ArticlesLies = ArticlesLies & ChrW(34) & sArt & ChrW(34)
                If iCmpt < LstDestination.Items.Count - 1 Then ArticlesLies = ArticlesLies & ","
            Next iCmpt
            Art.mArticlesLIES = ArticlesLies
        Else
            Art.mArticlesLIES = String.Empty
        End If
    End Sub

    Public Sub InitModification()
        ' Clears the unsaved-change flag and passes False to zModificationTB.
        bModification = False
        zModificationTB(False)
    End Sub

    Private Sub zLireListeOptions()
        Dim sCode As String
        ' Keeps articles whose iUtilisation is 2, 3 or 4. Each non-zero gamme, matière or famille
        ' on the current article adds a condition that accepts options with 0 there or with the
        ' same value. Example: gamme 5 adds "(iGammeCompatible=0 OR iGammeCompatible=5)".
        Dim sWhere As String = "(iUtilisation>1 And iUtilisation<5)"
        If Garticle.iGamme <> 0 Then
            sWhere = sWhere & " AND " & "(iGammeCompatible=0 OR iGammeCompatible=" & Garticle.iGamme & ")"
        End If
        If Garticle.iMatiere <> 0 Then
            sWhere = sWhere & " AND " & "(iMatiere=0 OR iMatiere=" & Garticle.iMatiere & ")"
        End If
        If Garticle.iFamille <> 0 Then
            sWhere = sWhere & " AND " & "(iFamille=0 OR iFamille=" & Garticle.iFamille & ")"
        End If
        'Toutes les options
        Dim ListOptions = DataTableArticles.Select(sWhere, "tReference ASC").ToList
        If RecordExist(ListOptions) Then
            LstOrigine.Items.Clear()
            For Each Opt As DataRow In ListOptions
                sCode = Opt.Item("tReference") & ""
                LstOrigine.Items.Add(sCode, sCode)
            Next
        End If
        ' BtnAjouter is disabled when no option is available to add.
        If LstOrigine.Items.Count = 0 Then BtnAjouter.Enabled = False
    End Sub

    ''' <summary>
    ''' The lists are refilled before the combos are set from the Txt fields, so each value is
    ''' looked up in its newly filtered list. Couleurs decides whether colours are reloaded too.
    ''' </summary>
    Private Sub MiseAJourEcran(ByVal Couleurs As Boolean)
        d_DebutAttente(False)
        ChargeMatieres()
        ChargeFamilles()
        If Couleurs Then ChargeCouleurs()
        ChargeMatieresCompatible()
        ChargeFamillesCompatible()
        v_Affichecombo(CboDimension, Val(TxtDimension.Value))
        v_Affichecombo(CboGamme, Val(TxtGamme.Value))
        v_Affichecombo(CboMatiere, Val(TxtMatiere.Value))
        v_Affichecombo(CboFamille, Val(TxtFamille.Value))
        v_Affichecombo(CboDecor, Val(TxtDecor.Value))
        v_Affichecombo(CboGammeCompatible, Val(TxtGammeCompatible.Value))
        v_Affichecombo(CboMatiereCompatible, Val(TxtMatiereCompatible.Value))
        v_Affichecombo(CboFamilleCompatible, Val(TxtFamilleCompatible.Value))
        ' The drawing is shown, and also saved to GtFichierBMP, only when v_LireDessin returns
        ' False and the row holds a BMP. In every other case the drawing is cleared.
        If Not v_LireDessin(Val(TxtDessin.Text)) Then
            If RecordExist(Gdessin) Then
                If Not Gdessin.IsbinBMPNull Then
                    v_BinToFile(Gdessin.binBMP, GtFichierBMP)
                    DessinArticle.Image = Image.FromStream(New MemoryStream(Gdessin.binBMP))
                End If
            End If
        Else
            DessinArticle.Image = Nothing
        End If

        ' The file is read into memory first so that no handle stays open on it. If the file is
        ' missing, both the picture and its name are cleared.
        If File.Exists(GtCheminImages & TxtImage.Text) Then
            ImageArticle.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(
                                              GtCheminImages & TxtImage.Text)))
        Else
            ImageArticle.Image = Nothing
            TxtImage.Text = String.Empty
        End If

        d_FinAttente()
    End Sub

End Class
