' Handles the drawing and dimension part of the line-editing form, working on the current line
' held in row 0 of the upropLignes grid together with the shared Ligne, GArticle, GammeLigne and
' MatiereLigne state. Child lines get their width and height from the parent's dimensions plus the
' article's complements, and each value goes to the metric or the imperial ("Sec") columns
' depending on Ge_Saisie_Imperiale. MontreDessin reads the line's drawing file, fits it to those
' dimensions, redraws it into PicDessin and writes it back, and ShowHideCotes then decides whether
' the dimension labels on the picture are shown. ChargeGamme must run before ChargeCouleurs and
' ListeArticles, because both read the GammeLigne and MatiereLigne it sets. The list builders
' produce "#code;name|" strings for the grid's combo columns.
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics.Win
Imports NLog
Imports System.IO
Imports Infragistics.Win.UltraWinEditors

Partial Public Class FrmMajAffaires
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Column keys of the upropLignes grid; every access in this part reads or writes row 0 with
    ''' these keys.
    ''' </summary>
    Private Const Mt_Grid_Remarque As String = "bRemarque"
    Private Const Mt_Grid_Dimension1 As String = "nDimension1"
    Private Const Mt_Grid_Dimension2 As String = "nDimension2"
    ''' <summary>
    ''' The "Sec" dimension columns are used instead of nDimension1/nDimension2 whenever input is
    ''' imperial or imperial with conversion.
    ''' </summary>
    Private Const Mt_Grid_Dimension1Sec As String = "nDimension1Sec"
    Private Const Mt_Grid_Dimension2Sec As String = "nDimension2Sec"
    Private Const Mt_Grid_HauteurSol As String = "nHauteurSol"
    Private Const Mt_Grid_Decor As String = "cboDecor"
    Private Const Mt_Grid_Description As String = "tDescription"

    ''' <summary>
    ''' Labels are shown only when both dimensions are at least 100, MbRowDim1Enabled is set and a
    ''' picture is loaded. For example, 1200 x 80 hides them because the height is below 100.
    ''' </summary>
    Public Sub ShowHideCotes()
        Dim MbVisible As Boolean

        Select Case Ge_Saisie_Imperiale
            Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv
                ' In imperial mode MbVisible is assigned only when both Sec cells are non-empty,
                ' so an empty cell leaves it at its default False.
                If CStr(upropLignes.prop_ReadValue(Mt_Grid_Dimension1Sec, 0)) <> vbNullString And CStr(upropLignes.prop_ReadValue(Mt_Grid_Dimension2Sec, 0)) <> vbNullString Then _
                MbVisible = upropLignes.prop_ReadValue(Mt_Grid_Dimension1Sec, 0) >= 100 _
                                      And upropLignes.prop_ReadValue(Mt_Grid_Dimension2Sec, 0) >= 100 _
                                      And MbRowDim1Enabled

            Case Else
                MbVisible = upropLignes.prop_ReadValue(Mt_Grid_Dimension1, 0) >= 100 _
                                      And upropLignes.prop_ReadValue(Mt_Grid_Dimension2, 0) >= 100 _
                                      And MbRowDim1Enabled
        End Select

        ' Lines other than decomposition lines also need a loaded article whose use is Article or
        ' Cote. AndAlso stops evaluation when GArticle is Nothing, so the iUtilisation check does
        ' not run in that case.
        If Not Ligne Is Nothing AndAlso Ligne.iTypeLigne <> ObjTypeLigne.Decompo Then
            MbVisible = MbVisible And GArticle IsNot Nothing _
                        AndAlso (GArticle.iUtilisation = ObjUtilArticle.Article _
                            Or GArticle.iUtilisation = ObjUtilArticle.Cote)
        End If

        MbVisible = MbVisible And Not PicDessin.Image Is Nothing

        AffTxtHauteur.Visible = MbVisible
        AffTxtLargeur.Visible = MbVisible

        If Not v_mod_Dessin.GTxtCoteX Is Nothing Then
            ' The picture is reached by name through SplitImg.Panel1 and PnlImg, and every control
            ' placed on it gets the same visibility. This assumes that nesting exists.
            For i As Integer = 0 To SplitImg.Panel1.Controls(PnlImg.Name).Controls(PicDessin.Name).Controls.Count - 1
                SplitImg.Panel1.Controls(PnlImg.Name).Controls(PicDessin.Name).Controls(i).Visible = MbVisible
            Next
        End If

        If Not v_mod_Dessin.GTxtCoteY Is Nothing Then
            For i As Integer = 0 To SplitImg.Panel1.Controls(PnlImg.Name).Controls(PicDessin.Name).Controls.Count - 1
                SplitImg.Panel1.Controls(PnlImg.Name).Controls(PicDessin.Name).Controls(i).Visible = MbVisible
            Next
        End If
    End Sub

    ''' <summary>
    ''' Opens the article picker with filters that depend on whether the line is top-level, then
    ''' applies or reverts the chosen reference. ShowHideCotes always runs at the end.
    ''' </summary>
    Private Sub ListeArticles()
        ' Saved so the reference cell can be put back if the user cancels the picker.
        Dim MtReferenceArticle As String = upropLignes.prop_ReadText(Mt_Grid_Reference, 0)
        Dim MiDecor As Short = upropLignes.prop_ReadValue(Mt_Grid_Decor, 0)
        Dim MbLigneVide As Boolean
        Dim MbLigneMemo As Boolean

        ' A top-level line (iNumero2 = 0) filters by its own range, material and decor in
        ' inventory mode. A child line filters by the parent's range, material and family in
        ' decomposition mode, with no decor filter.
        If Ligne.iNumero2 = 0 Then
            FrmSelectArticle.MiConditionGamme = GammeLigne
            FrmSelectArticle.MiConditionMatiere = MatiereLigne
            FrmSelectArticle.MoConditionLigne = dsiLigneInv.Inventaire
            FrmSelectArticle.MiConditionFamille = 0
            FrmSelectArticle.MiConditionDecor = MiDecor
        Else
            FrmSelectArticle.MiConditionGamme = Ligne.iGammePere
            FrmSelectArticle.MiConditionMatiere = Ligne.iMatierePere
            FrmSelectArticle.MoConditionLigne = dsiLigneInv.Decompo
            FrmSelectArticle.MiConditionFamille = Ligne.iFamillePere
            FrmSelectArticle.MiConditionDecor = 0
        End If
        FrmSelectArticle.GbDepuisAffaire = True
        FrmSelectArticle.ShowDialog(Me)

        ' Annulation par l'utilisateur
        If FrmSelectArticle.GbAnnule = False Then
            ' The new reference is written first, because LigneReference and zTraiterArticle run
            ' next and work from the grid's current state.
            upropLignes.prop_DisplayValue(Mt_Grid_Reference, 0, FrmSelectArticle.GtReference, 0, Nothing)
            LigneReference()
            zTraiterArticle()
            zActiverRemarque()
            zModification(True)
            ' The remark can only be enabled on top-level lines.
            If Ligne.iNumero2 = 0 Then upropLignes.prop_Disable(Mt_Grid_Remarque, 0, False)

            ' True when the reference is not blank, despite the variable's name. The line is
            ' flagged as modified if either the reference or the description holds text.
            MbLigneVide = upropLignes.prop_ReadText(Mt_Grid_Reference, 0).Trim.Length > 0
            MbLigneMemo = upropLignes.prop_ReadText(Mt_Grid_Description, 0).Trim.Length > 0
            zModification(MbLigneVide Or MbLigneMemo)
        Else
            ' Retour de la valeur originale
            upropLignes.prop_DisplayValue(Mt_Grid_Reference, 0, MtReferenceArticle, 0, Nothing)
        End If

        ShowHideCotes()
        FrmSelectArticle.Dispose()
    End Sub

    ''' <summary>
    ''' Cette sub sert à afficher/calculer les dimensions et les cotes
    ''' </summary>
    Private Sub zAfficheDimensions()
        ' Val turns the article's width and height complements into numbers, and a non-numeric
        ' complement becomes 0. These offsets are added to the parent's dimensions below.
        Dim MiLargArticle As Integer
        Dim MiHautArticle As Integer

        If dsiDATA.RecordExist(Ligne) Then
            ' Only child lines are recalculated; for a top-level line the grid values are left as
            ' entered.
            If Ligne.iNumero2 <> 0 Then
                MiLargArticle = Val(GArticle.iComplementLargeur)
                MiHautArticle = Val(GArticle.iComplementHauteur)

                ' Each branch writes the pair to the imperial or the metric columns and passes the
                ' same pair to ShowCoteMetImp. A parent configuration that no inner Case lists
                ' leaves the cells unchanged.
                Select Case Ligne.iTypeDim
                    Case ObjTypeDim.Rien
                    Case ObjTypeDim.LiUniquement
                        Select Case Ligne.iTypeDimPere
                            Case ObjDimConfig.Rien, ObjDimConfig.Article
                                Select Case Ge_Saisie_Imperiale
                                    Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension1Sec, 0, 0, 0, Nothing)
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension2Sec, 0, 0, 0, Nothing)
                                    Case Else
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension1, 0, 0, 0, Nothing)
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension2, 0, 0, 0, Nothing)
                                End Select
                                ShowCoteMetImp(0, 0)

                            ' Both dimensions are inherited. For example, a parent of 1000 x 800
                            ' with complements 20 and -10 gives 1020 x 790.
                            Case ObjDimConfig.Largeur
                                Select Case Ge_Saisie_Imperiale
                                    Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension1Sec, 0, Ligne.iDim1Pere + MiLargArticle, 0, Nothing)
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension2Sec, 0, Ligne.iDim2Pere + MiHautArticle, 0, Nothing)
                                    Case Else
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension1, 0, Ligne.iDim1Pere + MiLargArticle, 0, Nothing)
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension2, 0, Ligne.iDim2Pere + MiHautArticle, 0, Nothing)
                                End Select
                                ShowCoteMetImp(Ligne.iDim1Pere + MiLargArticle, Ligne.iDim2Pere + MiHautArticle)

                            ' Only the width is inherited here (parent width plus width
                            ' complement), and the height is set to 0.
                            Case ObjDimConfig.Hauteur
                                Select Case Ge_Saisie_Imperiale
                                    Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension1Sec, 0, Ligne.iDim1Pere + MiLargArticle, 0, Nothing)
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension2Sec, 0, 0, 0, Nothing)
                                    Case Else
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension1, 0, Ligne.iDim1Pere + MiLargArticle, 0, Nothing)
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension2, 0, 0, 0, Nothing)
                                End Select
                                ShowCoteMetImp(Ligne.iDim1Pere + MiLargArticle, 0)

                            ' Only the height is inherited, and the width is set to 0.
                            Case ObjDimConfig.LiHaut
                                Select Case Ge_Saisie_Imperiale
                                    Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension1Sec, 0, 0, 0, Nothing)
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension2Sec, 0, Ligne.iDim2Pere + MiHautArticle, 0, Nothing)
                                    Case Else
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension1, 0, 0, 0, Nothing)
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension2, 0, Ligne.iDim2Pere + MiHautArticle, 0, Nothing)
                                End Select
                                ShowCoteMetImp(0, Ligne.iDim2Pere + MiHautArticle)
                        End Select

                    ' When the parent is configured by width or height, the line keeps only the
                    ' width (parent width plus complement). Every other parent configuration
                    ' zeroes both values.
                    Case ObjTypeDim.HaUniquement
                        Select Case Ligne.iTypeDimPere
                            Case ObjDimConfig.Rien, ObjDimConfig.Article, ObjDimConfig.LiHaut
                                Select Case Ge_Saisie_Imperiale
                                    Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension1Sec, 0, 0, 0, Nothing)
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension2Sec, 0, 0, 0, Nothing)
                                    Case Else
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension1, 0, 0, 0, Nothing)
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension2, 0, 0, 0, Nothing)
                                End Select
                                ShowCoteMetImp(0, 0)

                            Case ObjDimConfig.Largeur, ObjDimConfig.Hauteur
                                Select Case Ge_Saisie_Imperiale
                                    Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension1Sec, 0, Ligne.iDim1Pere + MiLargArticle, 0, Nothing)
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension2Sec, 0, 0, 0, Nothing)
                                    Case Else
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension1, 0, Ligne.iDim1Pere + MiLargArticle, 0, Nothing)
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension2, 0, 0, 0, Nothing)
                                End Select
                                ShowCoteMetImp(Ligne.iDim1Pere + MiLargArticle, 0)
                        End Select

                    ' When the parent is configured by width or by LiHaut, the line keeps only the
                    ' height. The other listed configurations zero both values.
                    Case ObjTypeDim.LaUniquement
                        Select Case Ligne.iTypeDimPere
                            Case ObjDimConfig.Rien, ObjDimConfig.Article, ObjDimConfig.Hauteur
                                Select Case Ge_Saisie_Imperiale
                                    Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension1Sec, 0, 0, 0, Nothing)
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension2Sec, 0, 0, 0, Nothing)
                                    Case Else
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension1, 0, 0, 0, Nothing)
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension2, 0, 0, 0, Nothing)
                                End Select
                                ShowCoteMetImp(0, 0)

                            Case ObjDimConfig.Largeur, ObjDimConfig.LiHaut
                                Select Case Ge_Saisie_Imperiale
                                    Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension1Sec, 0, 0, 0, Nothing)
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension2Sec, 0, Ligne.iDim2Pere + MiHautArticle, 0, Nothing)
                                    Case Else
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension1, 0, 0, 0, Nothing)
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension2, 0, Ligne.iDim2Pere + MiHautArticle, 0, Nothing)
                                End Select
                                ShowCoteMetImp(0, Ligne.iDim2Pere + MiHautArticle)
                        End Select

                    ' Only a parent configured by Article passes anything on, and then only the
                    ' width. Every other listed configuration zeroes both values.
                    Case ObjTypeDim.LaHaut
                        Select Case Ligne.iTypeDimPere
                            Case ObjDimConfig.Rien, ObjDimConfig.Largeur, ObjDimConfig.Hauteur, ObjDimConfig.LiHaut
                                Select Case Ge_Saisie_Imperiale
                                    Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension1Sec, 0, 0, 0, Nothing)
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension2Sec, 0, 0, 0, Nothing)
                                    Case Else
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension1, 0, 0, 0, Nothing)
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension2, 0, 0, 0, Nothing)
                                End Select
                                ShowCoteMetImp(0, 0)

                            Case ObjDimConfig.Article
                                Select Case Ge_Saisie_Imperiale
                                    Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension1Sec, 0, Ligne.iDim1Pere + MiLargArticle, 0, Nothing)
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension2Sec, 0, 0, 0, Nothing)
                                    Case Else
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension1, 0, Ligne.iDim1Pere + MiLargArticle, 0, Nothing)
                                        upropLignes.prop_DisplayValue(Mt_Grid_Dimension2, 0, 0, 0, Nothing)
                                End Select
                                ShowCoteMetImp(Ligne.iDim1Pere + MiLargArticle, 0)
                        End Select
                End Select
            End If
        End If
    End Sub


    ''' <summary>
    ''' Shows the supplier discount of the line's family, or 0 when FamilleLigne matches no row
    ''' (FirstOrDefault then returns Nothing). Val reads the leading number, so "12.5" gives 12.5
    ''' and "abc" gives 0.
    ''' </summary>
    Private Sub ChargeFamille()
        Dim lrfamille As Velox300.tbl_FamillesRow
        lrfamille = v_mod_DbVelox.DataTableFamilles.Where(Function(x) x.iFamille = FamilleLigne).FirstOrDefault
        If dsiDATA.RecordExist(lrfamille) Then
            TxtRemiseFamille.Text = Val(lrfamille.sRemiseFournisseur)
        Else
            TxtRemiseFamille.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' Updates GammeLigne and MatiereLigne from the grid's range cell. The static locals keep their
    ''' values between calls, so after the first call the work is skipped while the range is
    ''' unchanged. For example, calls with 5, 5 and 7 reload on the first and third only.
    ''' </summary>
    Private Sub ChargeGamme()
        Static ChGamme As Boolean
        Static Gamme_Grid_nf As Short
        Dim MlRowGamme As Velox300.tbl_GammesRow
        Dim MiGamme As Short
        MiGamme = upropLignes.prop_ReadValue(Mt_Grid_Gamme, 0)
        If Not ChGamme Or Not MiGamme = Gamme_Grid_nf Then
            Gamme_Grid_nf = MiGamme
            ' A range of 0 clears both the range and the material.
            If MiGamme = 0 Then
                GammeLigne = 0
                MatiereLigne = 0
            Else
                GammeLigne = MiGamme
                MlRowGamme = v_mod_DbVelox.DataTableGammes.FindByiGamme(MiGamme)
                ' If the range row is missing, GammeLigne is updated but MatiereLigne keeps its
                ' previous value. MiGamme is reused here to hold the material value.
                If dsiDATA.RecordExist(MlRowGamme) Then
                    MiGamme = MlRowGamme.iMatiereValeur
                    MatiereLigne = MiGamme
                End If
            End If
            ChGamme = True
        End If
    End Sub

    ''' <summary>
    ''' Does nothing unless MbLoad is set. The cell pair (imperial or metric) is chosen first, so
    ''' the drawing is fitted to the dimensions the user actually enters.
    ''' </summary>
    Private Sub MontreDessin()
        Dim MtEcranDOrig As String = v_mod_Dessin.GtEcranDOrigine
        Dim MtDimensionX, MtDimensionY As String
        Dim HsOldSol As Short

        If MbLoad Then
            v_mod_Dessin.GtRepertoire = String.Empty
            Select Case Ge_Saisie_Imperiale
                Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv
                    MtDimensionX = Mt_Grid_Dimension1Sec
                    MtDimensionY = Mt_Grid_Dimension2Sec

                Case Else
                    MtDimensionX = Mt_Grid_Dimension1
                    MtDimensionY = Mt_Grid_Dimension2
            End Select

            ' A missing drawing file, or dimensions below 100, clears the picture instead of
            ' redrawing it.
            If File.Exists(GtFichierVLX) Then
                v_mod_Dessin.LitFichierDessin(GtFichierVLX)

                ' The ground height read from the file is copied into the grid and set to 0 while
                ' the drawing is fitted and traced.
                HsOldSol = v_mod_Dessin.HauteurSol
                v_mod_Dessin.HauteurSol = 0

                upropLignes.prop_DisplayValue(Mt_Grid_HauteurSol, 0, HsOldSol, 0, Nothing)

                v_mod_Dessin.DessinAvecCotes = True

                If d_txtNumVal(upropLignes.prop_ReadValue(MtDimensionX, 0)) >= 100 And _
                    d_txtNumVal(upropLignes.prop_ReadValue(MtDimensionY, 0)) >= 100 Then

                    ' Int drops the fractional part before fitting, so 1234.7 becomes 1234.
                    v_mod_Dessin.RepartirHorsTout(
                        Int(d_txtNumVal(upropLignes.prop_ReadValue(MtDimensionX, 0))),
                        Int(d_txtNumVal(upropLignes.prop_ReadValue(MtDimensionY, 0))))

                    ' The screen of origin is switched to "Dessin" only for this redraw, then
                    ' restored to the value captured on entry.
                    v_mod_Dessin.GtEcranDOrigine = "Dessin"
                    FrmMajDessin.AfficheMesures(PicDessin, True)
                    v_mod_Dessin.AnalyseForme()
                    v_mod_Dessin.Retrace(True, False, PicDessin, True, -1, True, AffTxtLargeur, AffTxtHauteur, True, False)
                    ' The ground height is restored before the file is written, so the saved
                    ' drawing keeps it.
                    v_mod_Dessin.HauteurSol = HsOldSol
                    v_mod_Dessin.GtEcranDOrigine = MtEcranDOrig

                    TxtDessin.Text = GtFichierVLX
                    v_mod_Dessin.EcritFichierDessin(GtFichierVLX)
                Else
                    EffaceDessin()
                End If
            Else
                EffaceDessin()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clearing the image also makes ShowHideCotes hide the dimension labels on its next call,
    ''' since that method requires a picture.
    ''' </summary>
    Private Sub EffaceDessin()
        PicDessin.Image = Nothing
        FrmMajDessin.ImgDesPerso.Visible = False
    End Sub

    ''' <summary>
    ''' Condition is a DataTable.Select filter, and an empty string selects every row. Rows (3,
    ''' "Alu") and (1, "Bois") give "#3;Alu|#1;Bois|". If the table does not exist the result is an
    ''' empty string.
    ''' </summary>
    Private Function zListeGammes(Condition As String) As String
        zListeGammes = String.Empty
        If dsiDATA.DataTableExists(v_mod_DbVelox.DataTableGammes) Then
            With v_mod_DbVelox.DataTableGammes
                Dim dtTri As List(Of DataRow) = .Select(Condition,
                                                      "tGamme ASC").ToList
                For Each row As DataRow In dtTri
                    zListeGammes &= "#" & row!iGamme & ";" & row!tGamme & "|"
                Next
            End With
        End If

    End Function

    ''' <summary>
    ''' Offers the colours of the line's range, as set by ChargeGamme, and keeps them in MdicColor
    ''' (code, name) for the preferred decors.
    ''' </summary>
    Private Sub ChargeCouleurs()
        ' The list for the current range goes to the decor combo and is also parsed so codes can
        ' be turned back into names.
        Dim tListe As String = v_ListeCouleurs_Combolist(GammeLigne)
        upropLignes.prop_Combo_ChangeList(Mt_Grid_Decor, 0, tListe)
        ' Each non-empty "|" entry loses its leading "#" and is split at the first ";" only, so
        ' "#12;Blanc|#15;Noir|" gives {12: "Blanc", 15: "Noir"}. An empty list gives an empty
        ' dictionary. A repeated code makes ToDictionary throw, and so does an entry with no ";".
        MdicColor = tListe.Split({"|"c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(t) t.Substring(1).Split({";"c}, 2)).ToDictionary(Function(c) CShort(c(0)), Function(c) c(1))
    End Sub

    ''' <summary>
    ''' Returns one "#code;name|" entry per grouping, sorted by tRegroupement.
    ''' </summary>
    Private Function zListeRegroupements() As String
        ' Stays an empty string when the groupings table does not exist.
        zListeRegroupements = String.Empty
        If dsiDATA.DataTableExists(v_mod_DbVelox.DataTableRegroupements) Then
            ' An empty filter selects all rows, using the same entry format as zListeGammes.
            For Each row As DataRow In v_mod_DbVelox.DataTableRegroupements.Select(String.Empty, "tRegroupement ASC")
                zListeRegroupements &= "#" & row!oCode & ";" & row!tRegroupement & "|"
            Next
        End If
    End Function


End Class
