' Partial form code that writes the line being edited in the upropLignes grid back into the
' current tbl_WorkLignes row, and creates new main lines and option lines in the same table.
' SauverLigne first checks the dimensions and may offer to let the user adapt them instead.
' Otherwise it copies every grid value into Ligne, redraws and writes the drawing file, saves the
' row and recalculates prices, and renumbers the lines when the line type or the after-total flag
' changed. NouvelleLignePrincipale and NouvelleOption call zVerificationSauverLigne, stop if
' MbWantAdaptDim is then set, and otherwise add, save, renumber, relist and activate a new row.
' Ligne, DataTableWorkLignes, upropLignes and several flags are shared by all three.
Imports Infragistics.Win.UltraWinToolbars
Imports System.Math

Partial Public Class FrmMajAffaires
    Inherits Form

#Region " Membres dupliqués "

    Private Sub SauverLigne()

    Dim iCompteurLigne As Integer
    Dim sDim1ToShow As String, sDim2ToShow As String
    Dim sRefAvant As String, sRefApres As String
    Dim bCreateOptLigne As Boolean, bDevisForced As Boolean
    Dim iAvantTypeLigne As Byte, bAvantAfterTotal As Boolean


        ' Nothing happens, not even the total recalculation at the end, unless a current row
        ' exists and bModificationLigne marks pending edits. In imperial modes the checks and the
        ' drawing read the secondary dimension columns; otherwise they read the primary ones.
        If RecordExist(Ligne) AndAlso bModificationLigne Then
            '*** Récupération du compteur de la ligne ***
            upropLignes.prop_FinishEditing()
            iCompteurLigne = Ligne.lCompteur

            'Dimension à tester
            Select Case Ge_Saisie_Imperiale
                Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv
                    sDim1ToShow = Mt_Grid_Dimension1Sec
                    sDim2ToShow = Mt_Grid_Dimension2Sec
                Case Else
                    sDim1ToShow = Mt_Grid_Dimension1
                    sDim2ToShow = Mt_Grid_Dimension2
            End Select
        Else
            Exit Sub
        End If


        ' ++ Vérif DIM pour article ou Isole ++
        Select Case Ligne.iTypeLigne
            ' For type 0 lines, the article must exist and must not have iUtilisation 7.
            ' AffichePrix's result is then the initial bDevisForced, and a True result skips both
            ' size prompts.
            Case 0
                If RecordExist(Garticle) Then
                    If Garticle.iUtilisation <> 7 Then
                        bDevisForced = AffichePrix(Garticle, True)
                        If Not bDevisForced Then
                            ' The second-dimension prompt only appears if the first one did not
                            ' set bDevisForced. So at most one adaptation is offered per save.
                            ' Example: with dimensions 80 and 50 and both rows enabled, answering
                            ' Yes for dimension 1 reveals only the dimension 1 rows.
                            If d_txtNumVal(upropLignes.prop_ReadValue(sDim1ToShow)) < 100 And MbRowDim1Enabled Then
                                If d_Message(d_TraduitTexte("DimensionTropPetites!"), , Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button1, Msg_Style.Application) = MsgBoxResult.Yes Then
                                    bDevisForced = True
                                    ' Both the primary and secondary rows are shown, whatever the
                                    ' measurement mode, so the user can correct the value.
                                    upropLignes.prop_ShowRow(Mt_Grid_Dimension1)
                                    upropLignes.prop_ShowRow(Mt_Grid_Dimension1Sec)
                                End If
                            End If
                            If Not bDevisForced Then
                                If d_txtNumVal(upropLignes.prop_ReadValue(sDim2ToShow)) < 100 And MbRowDim2Enabled Then
                                    If d_Message(d_TraduitTexte("DimensionTropPetites!"), , Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button1, Msg_Style.Application) = MsgBoxResult.Yes Then
                                        bDevisForced = True
                                        upropLignes.prop_ShowRow(Mt_Grid_Dimension2)
                                        upropLignes.prop_ShowRow(Mt_Grid_Dimension2Sec)
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            ' Type 1 lines get no dimension check.
            Case 1
            Case 2
                If d_txtNumVal(upropLignes.prop_ReadValue(sDim1ToShow)) < 100 And MbRowDim1Enabled Then
                    If d_Message(d_TraduitTexte("DimensionTropPetites!"), , Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button1, Msg_Style.Application) = MsgBoxResult.Yes Then
                        bDevisForced = True
                        upropLignes.prop_ShowRow(Mt_Grid_Dimension1)
                        upropLignes.prop_ShowRow(Mt_Grid_Dimension1Sec)
                    End If
                End If
                If Not bDevisForced Then
                    If d_txtNumVal(upropLignes.prop_ReadValue(sDim2ToShow)) < 100 And MbRowDim2Enabled Then
                        If d_Message(d_TraduitTexte("DimensionTropPetites!"), , Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button1, Msg_Style.Application) = MsgBoxResult.Yes Then
                            bDevisForced = True
                            upropLignes.prop_ShowRow(Mt_Grid_Dimension2)
                            upropLignes.prop_ShowRow(Mt_Grid_Dimension2Sec)
                        End If
                    End If
                End If
        End Select
        ' Published so that NouvelleLignePrincipale and NouvelleOption abandon the new line while
        ' the user adapts the dimensions. When True, the whole copy-and-save block below is
        ' skipped, but the totals and display are still refreshed.
        MbWantAdaptDim = bDevisForced


        '*** Lecture des valeurs dans la ligne ***
        If Not bDevisForced Then

            ' ---- Sauvegarde de la répétition de la référence ---
            sRefAvant = Ligne.tReference

            sRefApres = Trim(upropLignes.prop_ReadText(Mt_Grid_Reference))
            ' ---- Sauvegarde de la répétition de la référence ----


            If sRefAvant = "" And sRefApres <> "" And Ligne.iNumero2 = 0 Then
                bCreateOptLigne = True
            End If


            ' Only main lines (iNumero2 = 0) get a default quantity of 1 and store the parent
            ' attributes. NouvelleOption later copies those attributes into each new option of the
            ' same group.
            If Ligne.iNumero2 = 0 Then
                If d_txtNumVal(upropLignes.prop_ReadValue(Mt_Grid_Quantite)) = 0 Then upropLignes.prop_DisplayValue(Mt_Grid_Quantite, , 1)
                Ligne.iGammePere = GammeLigne
                Ligne.iMatierePere = MatiereLigne
                Ligne.iFamillePere = FamilleLigne
                Ligne.iTypeDimPere = Ligne.iTypeDim
                Select Case Ge_Saisie_Imperiale
                    Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv
                        Ligne.iDim1Pere = CShort(d_txtNumVal(upropLignes.prop_ReadValue(Mt_Grid_Dimension1Sec)))
                        Ligne.iDim2Pere = CShort(d_txtNumVal(upropLignes.prop_ReadValue(Mt_Grid_Dimension2Sec)))
                    Case Else
                        Ligne.iDim1Pere = CShort(d_txtNumVal(upropLignes.prop_ReadValue(Mt_Grid_Dimension1)))
                        Ligne.iDim2Pere = CShort(d_txtNumVal(upropLignes.prop_ReadValue(Mt_Grid_Dimension2)))
                End Select
                ShowCoteMetImp(CStr(Ligne.iDim1Pere), CStr(Ligne.iDim2Pere))

            End If

            ' These values are captured before being overwritten, so that the comparison before
            ' renumbering can detect a change of type or of the after-total flag.
            bAvantAfterTotal = Ligne.bImprimerApres
            iAvantTypeLigne = CByte(Ligne.iTypeLigne)

            ' A nonzero remark value turns the line into type 1 and clears TxtDessin, which sends
            ' the drawing test below to its empty branch. Otherwise type 2 is kept and everything
            ' else becomes type 0.
            If upropLignes.prop_ReadValue(Mt_Grid_Remarque) <> 0 Then
                Ligne.iTypeLigne = 1
                TxtDessin.Text = String.Empty
            ElseIf Ligne.iTypeLigne <> 2 Then
                Ligne.iTypeLigne = 0
            End If

            Ligne.tReference = upropLignes.prop_ReadText(Mt_Grid_Reference).Trim
            Ligne.mLibelle = upropLignes.prop_ReadText(Mt_Grid_Description).Trim
            Ligne.iGamme = CShort(upropLignes.prop_ReadValue(Mt_Grid_Gamme))
            Ligne.iCouleur = CShort(upropLignes.prop_ReadValue(Mt_Grid_Decor))
            Select Case Ge_Saisie_Imperiale
                Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv
                    Ligne.iDimension1 = CShort(d_txtNumVal(upropLignes.prop_ReadValue(Mt_Grid_Dimension1Sec)))
                    Ligne.iDimension2 = CShort(d_txtNumVal(upropLignes.prop_ReadValue(Mt_Grid_Dimension2Sec)))
                Case Else
                    Ligne.iDimension1 = CShort(d_txtNumVal(upropLignes.prop_ReadValue(Mt_Grid_Dimension1)))
                    Ligne.iDimension2 = CShort(d_txtNumVal(upropLignes.prop_ReadValue(Mt_Grid_Dimension2)))
            End Select
            ShowCoteMetImp(CStr(Ligne.iDimension1), CStr(Ligne.iDimension2))
            Ligne.sQuantite = CSng(d_txtNumVal(upropLignes.prop_ReadValue(Mt_Grid_Quantite)))
            ' When a drawing is shown, it is rebuilt using the displayed dimensions truncated with
            ' Int and the ground height. It is drawn without dimension lines and written to
            ' GtFichierVLX after GtRepertoire is emptied.
            If Not String.IsNullOrEmpty(TxtDessin.Text) Then
                Ligne.tDessin = "OK"
                HauteurSol = CShort(d_txtNumVal(upropLignes.prop_ReadValue(Mt_Grid_HauteurSol)))
                DessinAvecCotes = False
                RepartirHorsTout(CShort(Int(d_txtNumVal(upropLignes.prop_ReadValue(sDim1ToShow)))), CShort(Int(d_txtNumVal(upropLignes.prop_ReadValue(sDim2ToShow)))))
                Retrace(True, False, PicDessin, True, , True, AffTxtLargeur, AffTxtHauteur, True, False)
                GtRepertoire = String.Empty
                EcritFichierDessin(GtFichierVLX)
            Else
                Ligne.tDessin = String.Empty
            End If

            Ligne.bNonRemisable = CBool(upropLignes.prop_ReadValue(Mt_Grid_NonRemise))
            Ligne.iImprDev = CShort(Val(upropLignes.prop_ReadValue(Mt_Grid_SurDevis)))
            ' The situation text is truncated to its first 32 characters.
            Ligne.tCommentaire = Strings.Left(upropLignes.prop_ReadText(Mt_Grid_Situation), 32)
            Ligne.bImprimerApres = CBool(upropLignes.prop_ReadValue(Mt_Grid_ApresTotal))
            Ligne.sPrix = CSng(d_txtNumVal(upropLignes.prop_ReadValue(Mt_Grid_BrutUnitaire)))
            Ligne.sPrixImpose = CSng(d_txtNumVal(upropLignes.prop_ReadValue(Mt_Grid_BrutImpose)))
            Ligne.sPrixNet = CSng(d_txtNumVal(upropLignes.prop_ReadValue(Mt_Grid_NetUnitaire)))
            Ligne.sPrixImposeNet = CSng(d_txtNumVal(upropLignes.prop_ReadValue(Mt_Grid_NetImpose)))

            If Ligne.iNumero2 <> 0 Then
                Ligne.bNumeroter = True
            ElseIf Ligne.iTypeLigne = 0 Or Ligne.iTypeLigne = 1 And Not Ligne.bImprimerApres And (Ligne.sPrix <> 0 Or Ligne.sPrixImpose <> 0) Then
                Ligne.bNumeroter = True
            Else
                Ligne.bNumeroter = False
            End If

            Ligne.bDescriptionArticle = CBool(upropLignes.prop_ReadValue(Mt_Grid_DescriptionArticle))
            Ligne.oCodeRegroupement = CByte(upropLignes.prop_ReadValue(Mt_Grid_Regroupement))
            ' The measurement date is set only when it is still null, so the first save keeps it.
            ' The confirmation date is refreshed on every save.
            If Ligne.IsdDatePriseMesureNull Then Ligne.dDatePriseMesure = Now
            Ligne.dDateConfirmation = Now

            '*** Sauvegarde du dessin ***
            SauverDessin()

            '*** Sauvegarde de la ligne ***
            UpdateWorkLignes(DataTableWorkLignes, TableAdapterWorkLignes, Ligne.RowState)
            '*** Met à jour le libellé dans le LTV ? ***
            If Tvw.SelectedNode IsNot Nothing AndAlso Tvw.SelectedNode.Name <> "PRO" Then
                ' The label is refreshed unless the selected tree node is the one named "PRO".
                MajLibelleLigne()
            End If

            ' The flag is cleared before the price recalculation and renumbering, so any nested
            ' call back into SauverLigne would stop at its opening test.
            bModificationLigne = False
            CalculerPrixLignes(Ligne.iNumero1, Ligne.iNumeroVar)

            '*** Renumérotation ? ***
            If bAvantAfterTotal <> Ligne.bImprimerApres OrElse iAvantTypeLigne <> Ligne.iTypeLigne Then
                ' The line numbers can change during renumbering, but lCompteur does not. The row
                ' is found again by its counter, and passing Ligne's properties ByRef makes VB
                ' copy the found numbers back into them.
                iCompteurLigne = Ligne.lCompteur
                RenumeroterLignes()
                'LIGNES
                ListeDesLignes()
                zzFindNumeros(iCompteurLigne, Ligne.iNumero1, Ligne.iNumero2, Ligne.iNumeroVar)
                ActiverLigne(Ligne.iNumero1, Ligne.iNumeroVar, Ligne.iNumero2)
            End If

            AfficherLigne()

        End If

        ' This runs even when bDevisForced skipped the save, together with the total
        ' recalculations below.
        If bCreateOptLigne Then CreerOptionsLiees()

        CalculPrixTotalAffaire()
        CalculPrixEcranAffaire()

        VLX_SHOW()

        ' Clears the grid's changed-row tracking, so the next edit starts from a clean state.
        upropLignes.prop_RowChanged_Clear()

        If Tvw.SelectedNode IsNot Nothing Then
            ShowHideCotes()

            ' The current line is reloaded from the selected tree node after the save and
            ' recalculation.
            LireLigne(Tvw.SelectedNode.Name)
            ShowNumOnTvw(Tvw.SelectedNode.Text, Ligne)
        End If


    End Sub
#End Region

#Region " Méthodes propres "
    ''' <summary>
    ''' Looks up the row by its lCompteur, the key used by FindBylCompteur. If no row matches, the
    ''' ByRef arguments keep the values they had on entry.
    ''' </summary>
    Private Sub zzFindNumeros(ByVal Compteur As Integer, ByRef Numero1 As Short, ByRef Numero2 As Short, ByRef NumeroVar As Short)
        Dim r As DF_Travail.tbl_WorkLignesRow

        r = (From Wl In DataTableWorkLignes Where Wl.lCompteur = Compteur Select Wl).FirstOrDefault
        If RecordExist(r) Then
            Numero1 = r.iNumero1
            Numero2 = r.iNumero2
            NumeroVar = r.iNumeroVar
        End If
    End Sub

    Private Sub NouvelleLignePrincipale(ByVal bInserer As Boolean)
        ' Static, so the value survives between calls and blocks re-entry while a creation is in
        ' progress. zGammeDecor still runs on every call, before the guard.
        Static bMustRun As Boolean = True
        Dim Numero1 As Short, iOrdreSaisie As Integer

        zGammeDecor()
        If Not bMustRun Then Exit Sub
        bMustRun = False

        If zVerificationSauverLigne() Then
            ' The user chose to adapt dimensions. The guard is released so the next request can
            ' run, and the later step that disables the grouping column is skipped.
            If MbWantAdaptDim Then
                MbWantAdaptDim = False
                bMustRun = True
                Exit Sub
            End If

            zModification()

            ' When inserting, the new line takes the current group number and the entry order just
            ' below the current line, so it sorts before that line. When appending, it takes the
            ' next group number and the largest order plus 100; for example, a largest order of
            ' 500 gives 600.
            If bInserer Then
                Numero1 = Ligne.iNumero1
                iOrdreSaisie = lig_TrouverOrdreSaisie(Numero1) - 1
            Else
                Numero1 = CShort(lig_TrouverNumero1LePlusGrand() + 1)
                iOrdreSaisie = lig_TrouverOrdreSaisieLePlusGrand() + 100
            End If

            Ligne = DataTableWorkLignes.Newtbl_WorkLignesRow()
            NouvelleLigne(Numero1, 0, 0, iOrdreSaisie)

            Ligne.iTypeLigne = 0
            ' A nonzero preferred value counts as True. With zero, the value currently in the grid
            ' is used.
            If GiGammePreferee Then
                Ligne.iGamme = GiGammePreferee
            Else
                Ligne.iGamme = CShort(upropLignes.prop_ReadValue(Mt_Grid_Gamme))
            End If
            If GiDecorLPPrefere Then
                Ligne.iCouleur = GiDecorLPPrefere
            Else
                Ligne.iCouleur = CShort(upropLignes.prop_ReadValue(Mt_Grid_Decor))
            End If
            Ligne.oCodeRegroupement = 1

            ' The row is added to the table before the save and renumbering, so both operate on
            ' it.
            DataTableWorkLignes.Addtbl_WorkLignesRow(Ligne)
            UpdateWorkLignes(DataTableWorkLignes, TableAdapterWorkLignes, DataRowState.Added)
            RenumeroterLignes()

            'LIGNES
            ListeDesLignes()
            ActiverLigne(Numero1)
            If ForcerModification Then ForcerModification = False

            upropLignes.prop_SetCurrentKey(Mt_Grid_Reference)
        End If

        ' This runs whether or not the check above passed, so the grouping column is always
        ' disabled after a completed attempt.
        upropLignes.prop_Disable(Mt_Grid_Regroupement)
        bMustRun = True
    End Sub

    Private Sub NouvelleOption(ByVal bInserer As Boolean)
        'LIGNES
        Dim lordre As Integer
        Dim Numero1 As Short, Numero2 As Short, NumeroVar As Short
        Dim iGamme As Short
        Dim iFamille As Short
        Dim iMatiere As Short
        Dim iTypeDim As Short
        Dim iDim1 As Short
        Dim iDim2 As Short
        Dim ord As Integer, ord1 As Integer
        Dim r As DF_Travail.tbl_WorkLignesRow

        ' MbCanCreateNLO works as a re-entry guard, like bMustRun. Every path that gets past this
        ' test sets it back to True.
        If MbCanCreateNLO Then
            MbCanCreateNLO = False
            If zVerificationSauverLigne() Then
                If MbWantAdaptDim Then
                    MbWantAdaptDim = False
                    MbCanCreateNLO = True
                    Exit Sub
                End If

                If RecordExist(Ligne) Then
                    zModification()

                    '*** Inscriptions des valeurs pour un NLO ***
                    Numero1 = Ligne.iNumero1
                    NumeroVar = Ligne.iNumeroVar

                    'Lire les attribut pere de la ligne clairée
                    Dim rPere = (From DL1 In DataTableWorkLignes Where DL1.iNumero1 = Numero1 And DL1.iNumeroVar = NumeroVar Select DL1.iGammePere, DL1.iFamillePere, DL1.iMatierePere, DL1.iTypeDimPere, DL1.iDim1Pere, DL1.iDim2Pere).FirstOrDefault()
                    If RecordExist(rPere) Then
                        iGamme = rPere.iGammePere
                        iFamille = rPere.iFamillePere
                        iMatiere = rPere.iMatierePere
                        iTypeDim = rPere.iTypeDimPere
                        iDim1 = rPere.iDim1Pere
                        iDim2 = rPere.iDim2Pere
                    End If
                    'Lire les attribut pere de la ligne clairée

                    If bInserer Then
                        ' When inserting, the option takes the current line's Numero2 and an order
                        ' one below it. On a main line that Numero2 is 0, so the test below
                        ' creates nothing.
                        OrdreSaisie = Ligne.lOrdreSaisie - 1
                        Numero2 = Ligne.iNumero2
                    Else
                        ' When appending, the option takes the next free Numero2 in the group. Its
                        ' order is the one lig_TrouverOrdreSaisieSuivant returns after the group's
                        ' largest order.
                        Numero2 = CShort(lig_TrouverNumero2LePlusGrand(Numero1, NumeroVar) + 1)
                        ord1 = lig_TrouverOrdreSaisieLePlusGrand(Numero1, NumeroVar)
                        ord = lig_TrouverOrdreSaisieSuivant(ord1)
                        OrdreSaisie = ord
                    End If
                    ' A Short used as a condition is True when nonzero, so an option is only
                    ' created with a nonzero Numero2.
                    If Numero2 Then
                        Ligne = DataTableWorkLignes.Newtbl_WorkLignesRow()
                        NouvelleLigne(Numero1, NumeroVar, Numero2, OrdreSaisie)
                        Ligne.iTypeLigne = 0
                        Ligne.iGammePere = iGamme
                        Ligne.iMatierePere = iMatiere
                        Ligne.iFamillePere = iFamille
                        Ligne.iTypeDimPere = iTypeDim
                        Ligne.iDim1Pere = iDim1
                        Ligne.iDim2Pere = iDim2
                        Ligne.oCodeRegroupement = 3
                        DataTableWorkLignes.Addtbl_WorkLignesRow(Ligne)
                        UpdateWorkLignes(DataTableWorkLignes, TableAdapterWorkLignes, DataRowState.Added)
                        ' The reference to the new row is kept so its renumbered entry order can
                        ' be read once RenumeroterLignes has run.
                        r = Ligne
                        RenumeroterLignes()
                        ' The new row is found again by the order value RenumeroterLignes gave it.
                        lordre = r.lOrdreSaisie

                        'LIGNES
                        ListeDesLignes()

                        r = (From DL1 In DataTableWorkLignes Where DL1.lOrdreSaisie = lordre Select DL1).FirstOrDefault()
                        If RecordExist(r) Then
                            Ligne = r
                        End If

                        ' If the new row prints after the total, the row whose lCompteur is one
                        ' lower is activated instead, if it exists. For example, a new counter of
                        ' 42 selects row 41.
                        If Ligne.bImprimerApres Then
                            Dim compteur As Integer
                            Dim dret As DataRow
                            compteur = Ligne.lCompteur - 1
                            dret = DataTableWorkLignes.FindBylCompteur(compteur)

                            If RecordExist(dret) Then
                                Ligne = DataTableWorkLignes.FindBylCompteur(compteur)
                            End If
                        End If

                        ActiverLigne(Ligne.iNumero1, Ligne.iNumeroVar, Ligne.iNumero2)
                        ' The pending ForcerModification value is passed to zModification and then
                        ' reset, so it applies to one new option only.
                        If ForcerModification Then
                            zModification(ForcerModification)
                            ForcerModification = False
                        End If
                    End If
                    upropLignes.prop_SetCurrentKey(Mt_Grid_Reference)
                End If
            End If

            MbCanCreateNLO = True
        End If

    End Sub

#End Region


End Class
