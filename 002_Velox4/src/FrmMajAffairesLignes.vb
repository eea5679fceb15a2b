' Manages the lines of a quote on the affairs form: adding an out-of-tariff line, renumbering
' every line, resetting the current row, enabling the line toolbar and opening the line's drawing.
' NouvelleHorsTarif drives adding a line. It gets a fresh row into the shared Ligne field and
' fills it through NouvelleLigne. It then adds and saves the row and calls RenumeroterLignes,
' which rewrites lOrdreSaisie and the line numbers, then rebuilds the table rows. Ligne,
' DataTableWorkLignes and the working file GtFichierVLX are shared by all these routines.
' NouvelleLigne deletes that file, which decides whether the drawing dialog later opens in
' creation or edit mode.
Imports System.IO


Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinListView

Imports C1.Win.C1FlexGrid

Partial Public Class FrmMajAffaires
    Inherits System.Windows.Forms.Form

#Region "Déclaration des Variables"

#End Region

#Region "Règles Métiers"

    '------------------------------------------------------------------------------------
    '
    '------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------

#End Region

#Region "Nouvel Enregistrement"
    '----------------------------------------------------------------------------------
    Private Sub NouvelleHorsTarif(ByVal bInserer As Boolean)

        ' Static guard: while a call is running it is False, so a call made before the first one
        ' finishes does nothing. It is set back to True on both the early exit and the normal end.
        Static NouvelleLigneEnCours As Boolean = True

        If NouvelleLigneEnCours = True Then

            NouvelleLigneEnCours = False

            If zVerificationSauverLigne() = True Then

                ' MbWantAdaptDim is consumed here. The guard is reopened and no line is created,
                ' so the caller must ask again once the dimension adaptation is done.
                If MbWantAdaptDim = True Then
                    MbWantAdaptDim = False
                    NouvelleLigneEnCours = True
                    Exit Sub
                End If

                Dim NumeroOuInserer As Integer
                Dim OrdreSaisieOuInserer As Integer

                If bInserer = True Then

                    ' Insert case: the new line takes the current line's number and an entry order
                    ' one below that line's. If the current line sits at 300, the new one gets 299
                    ' and sorts just before it until RenumeroterLignes spreads the orders again.
                    NumeroOuInserer = Ligne.iNumero1
                    OrdreSaisieOuInserer = lig_TrouverOrdreSaisie(NumeroOuInserer, 0) - 1

                Else

                    ' Append case: one past the largest number and 100 past the largest entry
                    ' order, so the new line sorts last.
                    NumeroOuInserer = lig_TrouverNumero1LePlusGrand() + 1
                    OrdreSaisieOuInserer = lig_TrouverOrdreSaisieLePlusGrand(-1, -1) + 100

                End If

                ' Ligne must point to the new row before NouvelleLigne runs, because NouvelleLigne
                ' writes into Ligne. The type, gamme, colour and quantity are set after it because
                ' NouvelleLigne resets them to 0.
                Ligne = DataTableWorkLignes.Newtbl_WorkLignesRow()

                NouvelleLigne(NumeroOuInserer, 0, 0, OrdreSaisieOuInserer)
                ' Type 2 sends the line through the option branch of RenumeroterLignes, and makes
                ' a double-click on the drawing open the VLX editor.
                Ligne.iTypeLigne = 2
                Ligne.iTypeDim = 1
                Ligne.iTypeDimPere = 2

                Ligne.oCodeRegroupement = 1
                Ligne.iGamme = GiGammePreferee
                Ligne.iCouleur = GiDecorLPPrefere
                Ligne.sQuantite = 1
                '
                DataTableWorkLignes.Addtbl_WorkLignesRow(Ligne)
                ' The row is saved with the Added state before renumbering, which then rewrites
                ' its order and number along with the others.
                UpdateWorkLignes(DataTableWorkLignes, TableAdapterWorkLignes, DataRowState.Added)
                '
                RenumeroterLignes(False)
                '
                ListeDesLignes()

                ActiverLigne(NumeroOuInserer, 0, 0)

                MontreDessin()
                '
                If ForcerModification = True Then
                    ' A pending forced modification is applied once, then cleared so the next new
                    ' line does not repeat it.
                    zModification(ForcerModification)
                    ForcerModification = False
                End If
                '
                upropLignes.prop_SetCurrentKey(Mt_Grid_Reference, 0)


            End If

            ' Runs whenever the guard was open, even when zVerificationSauverLigne refused the
            ' save.
            upropLignes.prop_Enable(Mt_Grid_Regroupement, 0)

            NouvelleLigneEnCours = True


        End If

    End Sub
    '----------------------------------------------------------------------------------
    Private Sub RenumeroterLignes(Optional ByVal VarianteOuColler As Boolean = False)

        ' Recherche de l'ordre saisie le plus grand
        Dim OrdreSaisHorsTarif As Integer
        ' These track the (iNumero1, iNumeroVar) group currently being handled in step b. A change
        ' of either value starts a new group.
        Dim Numero1Repere As Short, NumeroVarRepere As Short
        Dim DecalageRepere As Short, Numero1Precedent As Short, NumeroVarPrecedent As Short

        Dim OrdreSaisie As Integer = v_mod_Lignes.lig_TrouverOrdreSaisieLePlusGrand(-1, -1)
        Dim NombreLigne As Short = v_mod_Lignes.lig_TrouverNombreLignes()

        ' Base value above every existing entry order: the next hundred past the largest, plus 100
        ' per line. With a largest order of 450 and 3 lines: (4+1)*100 + 300 = 800. Counting down
        ' by 100 then gives 800, 700, 600, all above 450.
        Dim OrdreSaisieOuInserer As Integer = ((OrdreSaisie \ 100) + 1) * 100 + (NombreLigne * 100)

        ' --------------------------------------

        Dim lgHorstarif As List(Of DF_Travail.tbl_WorkLignesRow)

        ' An empty work table is left untouched; nothing is deleted or saved.
        If RecordExist(DataTableWorkLignes) = True Then

            ' Renumerotation des variantes ou des autres lignes

            If VarianteOuColler = False Then

                ' a) On traite les lignes HorsTarif (COnserver l'OrdreSaisie dans un autre ordre
                lgHorstarif =
                (From Wl In DataTableWorkLignes
                 Where Wl.iNumero2 = 0 And Wl.bImprimerApres = True
                 Order By Wl.lOrdreSaisie Descending
                 Select Wl).ToList

                ' Step a: lines printed after with iNumero2 = 0 are taken from highest order to
                ' lowest and given 800, 700, … in the example above. They keep their relative
                ' order but move after every other line.
                If RecordExist(lgHorstarif) = True Then

                    For Each Wl As DF_Travail.tbl_WorkLignesRow In lgHorstarif

                        Wl.lOrdreSaisie = OrdreSaisieOuInserer
                        OrdreSaisieOuInserer = OrdreSaisieOuInserer - 100

                    Next

                End If

                ' b) On traite les repères prépare les lignes à renuméroter
                lgHorstarif =
                (From Wl In DataTableWorkLignes
                 Where Wl.iNumero2 <> 0 And Wl.bImprimerApres = True
                 Order By Wl.lOrdreSaisie Descending
                 Select Wl).ToList

                ' Les repère existants tous les repères sont dans l'ordre seront
                ' traités dans l'orde saisie plus haut

                If RecordExist(lgHorstarif) = True Then

                    ' Step b: printed-after lines with iNumero2 <> 0 are regrouped under their own
                    ' (iNumero1, iNumeroVar). Each group restarts from the group's largest order
                    ' plus 49 and counts down. With a group maximum of 500 and three such lines,
                    ' they get 549, 548 and 547, the highest original order taking 549.
                    For Each Wl As DF_Travail.tbl_WorkLignesRow In lgHorstarif

                        Numero1Repere = Wl.iNumero1
                        NumeroVarRepere = Wl.iNumeroVar

                        If Numero1Repere <> Numero1Precedent Or NumeroVarRepere <> NumeroVarPrecedent Then
                            OrdreSaisie = v_mod_Lignes.lig_TrouverOrdreSaisieLePlusGrand(Numero1Repere, NumeroVarRepere)
                            DecalageRepere = 49
                            Numero1Precedent = Numero1Repere
                            NumeroVarPrecedent = NumeroVarRepere
                        End If

                        Wl.lOrdreSaisie = OrdreSaisie + DecalageRepere
                        DecalageRepere = DecalageRepere - 1

                    Next

                End If

            End If


            '-----------------------------------------------------------------------------------
            '-----------------------------------------------------------------------------------
            '-----------------------------------------------------------------------------------

            ' ---------------------------------------
            ' Définit dans l'ordre saisie
            ' ---------------------------------------

            ' Recherche de l'ordre saisie le plus grand
            OrdreSaisie = v_mod_Lignes.lig_TrouverOrdreSaisieLePlusGrand(-1, -1)
            ' Recomputed because steps a and b may have raised the largest order.
            NombreLigne = v_mod_Lignes.lig_TrouverNombreLignes()

            OrdreSaisieOuInserer = ((OrdreSaisie \ 100) + 1) * 100 + (NombreLigne * 100)

            lgHorstarif =
            (From Wl In DataTableWorkLignes
            Order By Wl.lOrdreSaisie
            Select Wl).ToList

            If RecordExist(lgHorstarif) = True Then

                Dim Index As Integer

                ' The list was fixed by ToList in ascending order, so walking it backwards from
                ' the top value keeps that order. Every line gets a distinct multiple of 100 above
                ' the old values.
                For Index = lgHorstarif.Count - 1 To 0 Step -1

                    lgHorstarif(Index).lOrdreSaisie = OrdreSaisieOuInserer

                    OrdreSaisieOuInserer = OrdreSaisieOuInserer - 100

                Next

                ' Running counters for the main number, the sub-number and the variant number,
                ' applied to the lines in ascending entry order.
                Dim NumeroCalc1 As Short
                Dim NumeroCalc2 As Short
                Dim NumeroCalcVar As Short

                NumeroCalc1 = 0
                NumeroCalc2 = 0
                NumeroCalcVar = 0

                NombreLigne = 0


                For Each Wl As DF_Travail.tbl_WorkLignesRow In lgHorstarif

                    NombreLigne = NombreLigne + 1

                    OrdreSaisHorsTarif = Wl.lOrdreSaisie

                    '==== Normal, Repère, Hors Tarfif ========================
                    If Wl.iTypeLigne = 1 Then

                        ' Type 1 lines never raise the main number. A normal line copies the
                        ' current main and variant numbers. A repère gets the next sub-number
                        ' under the current main number and keeps its own iNumeroVar.
                        If Wl.iNumero2 = 0 Then    ' Uniquement normal

                            NumeroCalc2 = 0
                            Wl.iNumero1 = NumeroCalc1
                            Wl.iNumeroVar = NumeroCalcVar

                        Else                       ' Repères

                            NumeroCalc2 = NumeroCalc2 + 1
                            '  on ne doit pas avoir SAUT DE CODE A CAUSE
                            Wl.iNumero1 = NumeroCalc1
                            Wl.iNumero2 = NumeroCalc2

                        End If
                        '
                    Else

                        '==== Option ==== Option ==== Option ==== Option ==== Option ==== Option ==============
                        '==== Option ==== Option ==== Option ==== Option ==== Option ==== Option ==============

                        If Wl.iNumeroVar = 0 Then

                            ' Non-type-1 lines: iNumeroVar = 0 with iNumero2 = 0 opens a new main
                            ' number and resets the variant and sub-number counters. With iNumero2
                            ' <> 0, the line is the next sub-number under it. Example sequence:
                            ' (0,0) → 1/0/0; a variant line → 1/1/0; a variant repère → 1/1/1;
                            ' (0,0) → 2/0/0.
                            NumeroCalcVar = 0

                            If Wl.iNumero2 = 0 Then

                                NumeroCalc1 = NumeroCalc1 + 1
                                NumeroCalc2 = 0

                                Wl.iNumero1 = NumeroCalc1
                                Wl.iNumeroVar = NumeroCalcVar

                            Else

                                NumeroCalc2 = NumeroCalc2 + 1

                                Wl.iNumeroVar = NumeroCalcVar
                                Wl.iNumero1 = NumeroCalc1
                                Wl.iNumero2 = NumeroCalc2

                            End If

                        Else

                            ' A variant line with iNumero2 = 0 takes the next variant number under
                            ' the current main number and resets the sub-number. A variant repère
                            ' gets the next sub-number under that variant.
                            If Wl.iNumero2 = 0 Then

                                NumeroCalcVar = NumeroCalcVar + 1
                                NumeroCalc2 = 0
                                '
                                Wl.iNumeroVar = NumeroCalcVar
                                Wl.iNumero1 = NumeroCalc1
                                Wl.iNumero2 = NumeroCalc2

                            Else

                                NumeroCalc2 = NumeroCalc2 + 1
                                Wl.iNumeroVar = NumeroCalcVar
                                Wl.iNumero1 = NumeroCalc1
                                Wl.iNumero2 = NumeroCalc2

                            End If

                        End If
                    End If

                Next

                ' Entry orders are compacted to 100, 200, 300, … in list order. This leaves gaps
                ' of 100 for the −1 insert and the +49 repère offsets used elsewhere.
                OrdreSaisie = 100

                For Each Wl As DF_Travail.tbl_WorkLignesRow In lgHorstarif

                    Wl.lOrdreSaisie = OrdreSaisie

                    OrdreSaisie = OrdreSaisie + 100

                Next

                ' ---------------------------------------
                ' ---------------------------------------
                ' ---------------------------------------

                ' SUPPRESSION DES LIGNES
                SupprimerLignes()

                ' DUPLICATION
                For Each row1 As DF_Travail.tbl_WorkLignesRow In lgHorstarif   ' Ecrit les PRIX

                    ' Each row kept in the list is copied into a new row through the shared Ligne
                    ' field, so Ligne ends up on the last copy. The copies are saved with the
                    ' Added state.
                    Ligne = DataTableWorkLignes.Newtbl_WorkLignesRow()

                    CopieChamps(row1, Ligne)

                    DataTableWorkLignes.Addtbl_WorkLignesRow(Ligne)

                Next

                UpdateWorkLignes(DataTableWorkLignes, TableAdapterWorkLignes, DataRowState.Added)

            End If

        End If

    End Sub
    '----------------------------------------------------------------------------------
    Private Sub NouvelleLigne(ByVal Numero1 As Short, ByVal NumeroVar As Short, ByVal Numero2 As Short, ByVal OrdreSaisie As Integer)
        '----------------------------------------------------------------------------------

        Ligne.lOrdreSaisie = OrdreSaisie
        ' Assumes Ligne already holds a fresh row. Every field gets its default, and
        ' bImprimerApres is False, so a new line is not moved to the end by step a of
        ' RenumeroterLignes.
        Ligne.iNumero1 = Numero1
        Ligne.iNumero2 = Numero2
        Ligne.iNumeroVar = NumeroVar

        Ligne.tReference = ""
        Ligne.mLibelle = ""
        Ligne.tCommentaire = ""
        '
        Ligne.iGamme = 0
        Ligne.iCouleur = 0
        Ligne.iDimension1 = 0
        Ligne.iDimension2 = 0

        Ligne.sQuantite = 0
        Ligne.sPrix = 0
        Ligne.sPrixImpose = 0
        Ligne.iGammePere = 0
        Ligne.iMatierePere = 0
        Ligne.iFamillePere = 0
        '
        Ligne.iTypeDimPere = 0
        Ligne.iDim1Pere = 0
        Ligne.iDim2Pere = 0
        Ligne.iTypeDim = 0
        '
        Ligne.tDessin = ""
        Ligne.binVLX = Nothing
        Ligne.iImprDev = 0
        '
        Ligne.bNumeroter = True
        Ligne.bImprimerApres = False
        '
        If File.Exists(GtFichierVLX) = True Then
            ' Removing the working VLX file makes a later double-click on the drawing open in
            ' creation mode (2), not in edit mode on the previous line's drawing.
            File.Delete(GtFichierVLX)
        End If
        '
    End Sub
    '----------------------------------------------------------------------------------
    Private Sub zActiverTBLignes(ByVal Desactiver As Boolean, ByVal UneLigneActive As Boolean, ByVal Numero2 As Short, ByVal Coller As Boolean)
        '----------------------------------------------------------------------------------

        If Desactiver = True Then

            ' Disabling turns off every line-edit tool; the other flags are then ignored.
            With Me.UtbLignes

                .Tools("ID_NouvelleLigne").SharedProps.Enabled = False
                .Tools("ID_NouvelleOption").SharedProps.Enabled = False
                .Tools("ID_NouvelleHorsTarif").SharedProps.Enabled = False
                '
                .Tools("ID_InsererLigne").SharedProps.Enabled = False
                .Tools("ID_InsererOption").SharedProps.Enabled = False
                .Tools("ID_InsererHorsTarif").SharedProps.Enabled = False
                .Tools("ID_NouvelleVariante").SharedProps.Enabled = False
                '
                .Tools("ID_Supprimer").SharedProps.Enabled = False
                .Tools("ID_CouperLigne").SharedProps.Enabled = False
                .Tools("ID_CopierLigne").SharedProps.Enabled = False
                .Tools("ID_CollerLigne").SharedProps.Enabled = False
            End With

        Else

            With Me.UtbLignes

                ' When not disabling, the three "new" tools are enabled. NouvelleOption is turned
                ' off again below when no line is active.
                .Tools("ID_NouvelleLigne").SharedProps.Enabled = True
                .Tools("ID_NouvelleOption").SharedProps.Enabled = True
                .Tools("ID_NouvelleHorsTarif").SharedProps.Enabled = True

            End With


            If UneLigneActive = True Then

                With Me.UtbLignes

                    ' A main line (Numero2 = 0) allows inserting a line or an out-of-tariff line
                    ' and adding a variant. A repère (Numero2 <> 0) only allows inserting an
                    ' option.
                    If Numero2 = 0 Then
                        .Tools("ID_InsererLigne").SharedProps.Enabled = True
                        .Tools("ID_InsererOption").SharedProps.Enabled = False
                        .Tools("ID_InsererHorsTarif").SharedProps.Enabled = True
                        .Tools("ID_NouvelleVariante").SharedProps.Enabled = True
                    Else
                        .Tools("ID_InsererLigne").SharedProps.Enabled = False
                        .Tools("ID_InsererOption").SharedProps.Enabled = True
                        .Tools("ID_InsererHorsTarif").SharedProps.Enabled = False
                        .Tools("ID_NouvelleVariante").SharedProps.Enabled = False
                    End If

                    .Tools("ID_CouperLigne").SharedProps.Enabled = True
                    .Tools("ID_CopierLigne").SharedProps.Enabled = True
                    .Tools("ID_Supprimer").SharedProps.Enabled = True
                    '
                    .Tools("ID_ModificationGlobale").SharedProps.Enabled = False


                End With

            Else

                With Me.UtbLignes

                    .Tools("ID_NouvelleOption").SharedProps.Enabled = False

                    .Tools("ID_InsererLigne").SharedProps.Enabled = False
                    .Tools("ID_InsererOption").SharedProps.Enabled = False
                    .Tools("ID_InsererHorsTarif").SharedProps.Enabled = False

                    .Tools("ID_CouperLigne").SharedProps.Enabled = False
                    .Tools("ID_CopierLigne").SharedProps.Enabled = False

                    .Tools("ID_NouvelleVariante").SharedProps.Enabled = False
                    .Tools("ID_Supprimer").SharedProps.Enabled = False

                    ' With no active line, global modification is offered only when the work table
                    ' exists and holds rows. With an active line it is always off.
                    .Tools("ID_ModificationGlobale").SharedProps.Enabled = DataTableWorkLignes IsNot Nothing AndAlso DataTableWorkLignes.Rows.Count > 0
                End With

            End If
        End If

    End Sub
#End Region

#Region "Gestion du Dessin"

    '------------------------------------------------------------------------------------
    ' Récupère les cotes imposées
    '------------------------------------------------------------------------------------
    Private Sub PicDessin_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicDessin.DoubleClick

        ' The event handler only forwards to PicDessin_DblClick, so the same logic can be called
        ' without event arguments.
        PicDessin_DblClick()

    End Sub
    '------------------------------------------------------------------------------------
    Private Sub PicDessin_DblClick()

        ' Nothing happens without a current row.
        If RecordExist(Ligne) = True Then

            GtEcranDOrigine = "LIGNES"
            '
            If Ligne.iTypeLigne = 2 Then

                ' Type 2 lines use the VLX drawing. An existing working file means edit mode (3);
                ' otherwise the dialog creates one (2).
                If File.Exists(GtFichierVLX) = True Then
                    FrmMajDessin.MiAppelDessin = 3  '   Mode modif VLX
                Else
                    FrmMajDessin.MiAppelDessin = 2  '   Mode création
                End If

                FrmMajDessin.ShowDialog(Me)

                ' After the dialog, the dimensions are read back from the grid. The imperial modes
                ' use the secondary dimension columns, and the others use the primary ones.
                Select Case Ge_Saisie_Imperiale
                    Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv
                        CheckMinValue(AffTxtLargeur, upropLignes.prop_ReadValue(Mt_Grid_Dimension1Sec, 0))
                        CheckMinValue(AffTxtHauteur, upropLignes.prop_ReadValue(Mt_Grid_Dimension2Sec, 0))
                        '
                        ShowCoteMetImp(upropLignes.prop_ReadValue(Mt_Grid_Dimension1Sec, 0), upropLignes.prop_ReadValue(Mt_Grid_Dimension2Sec, 0))
                    Case Else
                        CheckMinValue(AffTxtLargeur, upropLignes.prop_ReadValue(Mt_Grid_Dimension1, 0))
                        CheckMinValue(AffTxtHauteur, upropLignes.prop_ReadValue(Mt_Grid_Dimension2, 0))
                        '
                        ShowCoteMetImp(upropLignes.prop_ReadValue(Mt_Grid_Dimension1, 0), upropLignes.prop_ReadValue(Mt_Grid_Dimension2, 0))
                End Select

                '
                MontreDessin()
                ' The dialog is disposed only after its results have been read.
                FrmMajDessin.Dispose()
                '
            Else
                ' Ici c'est pour les dessins qui sont au format DXF
                If String.IsNullOrEmpty(TxtDessin.Text.Trim) = False Then
                    ' Other line types open the DXF editor only when a drawing name is entered.
                    ' The cotes refresh and the modification flag below still run either way.
                    FrmMajDessin.MiAppelDessin = 1  '   Mode modif DXF
                    '---------------------------------------
                    FrmMajDessin.ShowDialog(Me)
                    '
                    Select Case Ge_Saisie_Imperiale
                        Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv
                            CheckMinValue(AffTxtLargeur, upropLignes.prop_ReadValue(Mt_Grid_Dimension1Sec, 0))
                            CheckMinValue(AffTxtHauteur, upropLignes.prop_ReadValue(Mt_Grid_Dimension2Sec, 0))
                            '
                            ShowCoteMetImp(upropLignes.prop_ReadValue(Mt_Grid_Dimension1Sec, 0), upropLignes.prop_ReadValue(Mt_Grid_Dimension2Sec, 0))
                        Case Else
                            CheckMinValue(AffTxtLargeur, upropLignes.prop_ReadValue(Mt_Grid_Dimension1, 0))
                            CheckMinValue(AffTxtHauteur, upropLignes.prop_ReadValue(Mt_Grid_Dimension2, 0))
                            '
                            ShowCoteMetImp(upropLignes.prop_ReadValue(Mt_Grid_Dimension1, 0), upropLignes.prop_ReadValue(Mt_Grid_Dimension2, 0))
                    End Select
                    '
                    MontreDessin()
                    FrmMajDessin.Dispose()
                    '
                End If
            End If

            ShowHideCotes()

            GtEcranDOrigine = "LIGNES"

            ' The form is marked modified after any double-click on an existing row, whether or
            ' not the drawing changed.
            zModification(True)
            '
        End If

    End Sub
    '------------------------------------------------------------------------------------
    Private Sub PicDessin_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PicDessin.MouseUp

        ' The right button shows the drawing popup from the lines toolbar; other buttons are
        ' ignored.
        If e.Button = MouseButtons.Right Then
            UtbLignes.ShowPopup("id_popupdessin")
        End If

    End Sub
    '------------------------------------------------------------------------------------
#End Region

End Class
