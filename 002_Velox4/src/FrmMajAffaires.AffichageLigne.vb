' Loads the current quote line (Ligne) into the upropLignes property grid and decides which grid
' rows, toolbar tools and drawing controls are usable for it. AfficherLigne drives the load: it
' fills values by line type, looks up the line's article, then calls SelectionneDimensions,
' zActiverDesactiverZones and zModification to set row states and the modified flag. The drawing
' travels through the shared file GtFichierVLX: it is deleted, rewritten from the row's binVLX or
' from an article's drawing, and its presence decides whether PicDessin and the id_dessin tool are
' shown. Grid writes happen between prop_Update_Begin and prop_Update_End, and bNotRefresh blocks
' nested reloads triggered by those writes.
Imports System.IO
Imports Velox300
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win

Partial Public Class FrmMajAffaires
    Inherits System.Windows.Forms.Form

    Private Sub AfficherLigne()
        'On protège cette procédure aussi
        If bNotRefresh = True Then Exit Sub
        ' bEmpecherMakeArticle is set when the article list was opened for an empty line;
        ' bDessinFait is set when a drawing was entered during this load. Together they pick the
        ' argument of the final zModification call.
        Dim bEmpecherMakeArticle, bDessinFait As Boolean
        bNotRefresh = True
        Dim sNumero As String = String.Empty
        Dim sExposant As String = String.Empty
        Dim sExposantSecondaire As String = String.Empty
        Dim s As String
        Dim codeArt As String
        ' A missing Ligne record skips all display work; bNotRefresh is still cleared at the end.
        If dsiDATA.RecordExist(Ligne) = True Then
            ' Grid updates are batched until prop_Update_End; AffichageEnCours stays True while
            ' the values are being filled.
            upropLignes.prop_Update_Begin()
            AffichageEnCours = True
            If Ligne.iNumero1 > -1 Then
                sNumero = CStr(Ligne.iNumero1)
            End If
            If Ligne.iNumero2 > 0 Then
                sExposant = " . " & CStr(Ligne.iNumero2)
            End If
            If Ligne.iNumeroVar > 0 Then
                sExposantSecondaire = " ( " & CStr(Ligne.iNumeroVar) & " )"
            End If
            ' The number is built as main, then variant, then sub-number: iNumero1 = 3, iNumeroVar
            ' = 1, iNumero2 = 2 gives "3 ( 1 ) . 2". With iNumero1 = -1 and the others 0 the
            ' result is empty.
            Numerotation = sNumero & sExposantSecondaire & sExposant
            Numero1EnCours = Ligne.iNumero1
            OrdreSaisie = Ligne.lOrdreSaisie
            codeArt = Ligne.tReference
            ' NUL characters are removed from the reference so that the Trim and empty checks
            ' further down see only real characters.
            codeArt = codeArt.Replace(Chr(0), "")
            'Réajout de la recherche article au chargement d'une ligne sur
            'la fiche affaire
            If Not Numerotation.Equals("0") Then
                ' A bare "0" (main number 0, no variant, no sub-number) is shown as an empty cell.
                upropLignes.prop_DisplayValue(Mt_Grid_Numerotation, , Numerotation)
            Else
                upropLignes.prop_DisplayValue(Mt_Grid_Numerotation, , String.Empty)
            End If
            upropLignes.prop_DisplayValue(Mt_Grid_Reference, , codeArt.Trim)
            upropLignes.prop_DisplayValue(Mt_Grid_Description, , EVRALIXTrimEnd(Ligne.mLibelle))
            upropLignes.prop_DisplayValue(Mt_Grid_ApresTotal, , Ligne.bImprimerApres)
            upropLignes.prop_DisplayValue(Mt_Grid_SurDevis, , "", Ligne.iImprDev)
            upropLignes.prop_DisplayValue(Mt_Grid_Regroupement, , "", Ligne.oCodeRegroupement)

            ' The line label is read back from the grid instead of from Numerotation, so it shows
            ' exactly what the numbering cell holds.
            If Not upropLignes.prop_ReadText(Mt_Grid_Numerotation).Equals("0") Then
                MLblNumeroLigne.Text = upropLignes.prop_ReadText(Mt_Grid_Numerotation)
            Else
                MLblNumeroLigne.Text = String.Empty
            End If

            Select Case Ligne.iTypeLigne
                ' Drawing and quote lines fill gamme, decor, dimensions and prices from the row.
                ' zDecor marks the line modified while doing this; the zModification call at the
                ' end of the method replaces that flag.
                Case evralixTypeLigne.Dessin, evralixTypeLigne.DevisVelox
                    TxtDessin.Text = String.Empty

                    ' Removes the file left by the previously displayed line, so a stale drawing
                    ' never shows for this one; it is rewritten below only when the row carries
                    ' binVLX data.
                    If File.Exists(GtFichierVLX) Then
                        File.Delete(GtFichierVLX)
                    End If

                    upropLignes.prop_DisplayValue(Mt_Grid_Remarque, , False)
                    upropLignes.prop_DisplayValue(Mt_Grid_Situation, , Ligne.tCommentaire)
                    upropLignes.prop_DisplayValue(Mt_Grid_Gamme, , "", Ligne.iGamme)
                    zGamme()
                    upropLignes.prop_DisplayValue(Mt_Grid_Decor, , "", Ligne.iCouleur)
                    zDecor()
                    ChargeGamme()
                    ChargeCouleurs()

                    ' In the two imperial modes the stored dimensions go to the secondary rows; in
                    ' every other mode they go to the primary rows.
                    Select Case Ge_Saisie_Imperiale
                        Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv
                            upropLignes.prop_DisplayValue(Mt_Grid_Dimension1Sec, , Ligne.iDimension1)
                            upropLignes.prop_DisplayValue(Mt_Grid_Dimension2Sec, , Ligne.iDimension2)
                        Case Else
                            upropLignes.prop_DisplayValue(Mt_Grid_Dimension1, , Ligne.iDimension1)
                            upropLignes.prop_DisplayValue(Mt_Grid_Dimension2, , Ligne.iDimension2)
                    End Select

                    'Gestion affichage des cotes métrique et impérial
                    ShowCoteMetImp(Ligne.iDimension1, Ligne.iDimension2)

                    upropLignes.prop_DisplayValue(Mt_Grid_Quantite, , Ligne.sQuantite)
                    upropLignes.prop_DisplayValue(Mt_Grid_NonRemise, , Ligne.bNonRemisable)
                    upropLignes.prop_DisplayValue(Mt_Grid_BrutUnitaire, , Ligne.sPrix)
                    ' With-options prices are the base price plus the options surcharge, for both
                    ' the gross and the net columns.
                    upropLignes.prop_DisplayValue(Mt_Grid_BrutAvecOptions, , Ligne.sPrix + Ligne.sPrixAvecOptions)
                    upropLignes.prop_DisplayValue(Mt_Grid_BrutImpose, , Ligne.sPrixImpose)
                    upropLignes.prop_DisplayValue(Mt_Grid_BrutTotal, , PrixTot)

                    upropLignes.prop_DisplayValue(Mt_Grid_NetUnitaire, , Ligne.sPrixNet)
                    upropLignes.prop_DisplayValue(Mt_Grid_NetAvecOptions, , Ligne.sPrixNet + Ligne.sPrixAvecOptionsNet)
                    upropLignes.prop_DisplayValue(Mt_Grid_NetImpose, , Ligne.sPrixImposeNet)
                    upropLignes.prop_DisplayValue(Mt_Grid_NetTotal, , PrixTotNet)

                    ' Uses the dimension type stored on the row, because iTypeDim is refreshed
                    ' from the article only further down.
                    SelectionneDimensions()

                    If Not Ligne.IsbinVLXNull Then
                        v_BinToFile(Ligne.binVLX, GtFichierVLX)
                    End If

                    MontreDessin()

                ' A remark line keeps its quantity and prices but clears the situation, gamme,
                ' decor and both dimension rows, and it deletes any drawing file.
                Case evralixTypeLigne.Remarque
                    If File.Exists(GtFichierVLX) Then
                        File.Delete(GtFichierVLX)
                    End If
                    upropLignes.prop_DisplayValue(Mt_Grid_Remarque, , True)
                    upropLignes.prop_DisplayValue(Mt_Grid_Situation, , "")
                    upropLignes.prop_DisplayValue(Mt_Grid_Gamme, , "")
                    upropLignes.prop_DisplayValue(Mt_Grid_Decor, , "")

                    Select Case Ge_Saisie_Imperiale
                        Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv
                            upropLignes.prop_DisplayValue(Mt_Grid_Dimension1Sec, , 0)
                            upropLignes.prop_DisplayValue(Mt_Grid_Dimension2Sec, , 0)
                        Case Else
                            upropLignes.prop_DisplayValue(Mt_Grid_Dimension1, , 0)
                            upropLignes.prop_DisplayValue(Mt_Grid_Dimension2, , 0)
                    End Select


                    'Gestion affichage des cotes métrique et impérial
                    ShowCoteMetImp(0, 0)

                    upropLignes.prop_DisplayValue(Mt_Grid_Quantite, , Ligne.sQuantite)
                    upropLignes.prop_DisplayValue(Mt_Grid_BrutUnitaire, , Ligne.sPrix)
                    upropLignes.prop_DisplayValue(Mt_Grid_BrutAvecOptions, , Ligne.sPrix + Ligne.sPrixAvecOptions)
                    upropLignes.prop_DisplayValue(Mt_Grid_BrutImpose, , Ligne.sPrixImpose)
                    upropLignes.prop_DisplayValue(Mt_Grid_BrutTotal, , PrixTot)

                    upropLignes.prop_DisplayValue(Mt_Grid_NetUnitaire, , Ligne.sPrixNet)
                    upropLignes.prop_DisplayValue(Mt_Grid_NetAvecOptions, , Ligne.sPrixNet + Ligne.sPrixAvecOptionsNet)
                    upropLignes.prop_DisplayValue(Mt_Grid_NetImpose, , Ligne.sPrixImposeNet)
                    upropLignes.prop_DisplayValue(Mt_Grid_NetTotal, , PrixTotNet)

                    PicDessin.Visible = False
            End Select
            ' Article lookup runs only for a non-empty reference on an existing line. A True
            ' result from v_LireArticle is handled as a missing article: the wait state is ended
            ' around the warning and resumed afterwards.
            If Not String.IsNullOrEmpty(codeArt.Trim) And Not bNouveau Then
                If v_LireArticle(codeArt) Then
                    d_FinAttente()
                    s = d_TraduitTexte("Article '#' ExistePlus!")
                    d_Message(s, codeArt, Msg_Icons.Exclamation, Msg_Buttons.OkOnly, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
                    d_DebutAttente(False)
                Else
                    ' On success Garticle holds the article, and its family and dimension type are
                    ' copied to the line. The row is then written back as Modified so that the
                    ' work table keeps the new iTypeDim.
                    FamilleLigne = Garticle.iFamille
                    Ligne.iTypeDim = Garticle.iDimensions

                    UpdateWorkLignes(DataTableWorkLignes, TableAdapterWorkLignes, DataRowState.Modified)

                    'Gestion de l'affichage des dessins
                    MontreDessin()

                    ' Only top-level lines (iNumero2 = 0) get a grouping code from the article. A
                    ' code of 0 or above 10 is replaced according to the article's usage: 1 for
                    ' material, 3 for the listed trades, 2 for subcontracting. Any other usage
                    ' keeps the article's value, so 0 or 12 can still be displayed.
                    Dim iniRegroupement As Byte = Garticle.oCodeRegroupement
                    'Gestion du code de regroupement mise à jour en fonction de l'article
                    If Ligne.iNumero2 = 0 Then
                        If iniRegroupement = 0 Or iniRegroupement > 10 Then
                            Select Case Garticle.iUtilisation
                                Case evralixUtilisationArticle.Materiel
                                    iniRegroupement = 1
                                'Autres matériels
                                Case evralixUtilisationArticle.Electrique, evralixUtilisationArticle.Plomberie, evralixUtilisationArticle.Quincaillerie, evralixUtilisationArticle.Menuiserie, evralixUtilisationArticle.Vitrage
                                    iniRegroupement = 3
                                Case evralixUtilisationArticle.Sous_traitance
                                    iniRegroupement = 2
                            End Select
                        End If
                        upropLignes.prop_DisplayValue(Mt_Grid_Regroupement, , "", iniRegroupement)
                    End If
                End If
            End If
            upropLignes.prop_DisplayValue(Mt_Grid_DescriptionArticle, , Ligne.bDescriptionArticle)

            ' Quote lines always show the drawing and enable id_dessin. Other types show it only
            ' when GtFichierVLX exists, which for a remark line is never, since that branch
            ' deleted the file.
            If Ligne.iTypeLigne = evralixTypeLigne.DevisVelox Then
                MontreDessin()
                PicDessin.Visible = True
                UtbLignes.Tools.Item("id_dessin").SharedProps.Enabled = True
            Else
                Dim bDessinExiste As Boolean = File.Exists(GtFichierVLX)
                PicDessin.Visible = bDessinExiste
                UtbLignes.Tools.Item("id_dessin").SharedProps.Enabled = bDessinExiste
            End If

            ' Once the line has a description, a reference or drawing text, it can no longer be
            ' turned into a remark and its gamme is locked.
            If Trim(upropLignes.prop_ReadText(Mt_Grid_Description)) <> "" Or Trim(upropLignes.prop_ReadText(Mt_Grid_Reference)) <> "" Or Trim(TxtDessin.Text) <> "" Then
                upropLignes.prop_Disable(Mt_Grid_Remarque)
                upropLignes.prop_Disable(Mt_Grid_Gamme)
            Else
                upropLignes.prop_Enable(Mt_Grid_Remarque)
                upropLignes.prop_Enable(Mt_Grid_Gamme)
            End If

            ' Automatic help for empty lines, skipped while options are being created and for
            ' quote lines. With bAfficherListeAuto the article list opens. ForcerModification
            ' records whether a reference was picked from it, and bEmpecherMakeArticle makes the
            ' closing zModification depend on that choice.
            If Not CreationOptions Then
                If Not (Ligne.iTypeLigne = evralixTypeLigne.DevisVelox) Then
                    If bAfficherListeAuto Then
                        d_FinAttente()

                        If Trim(upropLignes.prop_ReadText(Mt_Grid_Description)) = "" And codeArt = "" And Trim(TxtDessin.Text) = "" Then
                            ListeArticles()
                            ForcerModification = upropLignes.prop_ReadText(Mt_Grid_Reference) <> ""
                            bEmpecherMakeArticle = True
                        End If
                        d_DebutAttente(False)
                    Else
                        ' Without the automatic list, manual reference entry only unlocks and
                        ' reveals the reference row while description, reference and drawing text
                        ' are all empty.
                        If bSaisirReferenceManuellement Then
                            If Trim(upropLignes.prop_ReadText(Mt_Grid_Description)) = "" And Trim(upropLignes.prop_ReadText(Mt_Grid_Reference)) = "" And Trim(TxtDessin.Text) = "" Then
                                upropLignes.prop_Enable(Mt_Grid_Reference)
                                upropLignes.prop_ShowRow(Mt_Grid_Reference)
                            End If
                        End If
                    End If
                End If
            End If

            ' An empty quote line on a visible form opens the drawing editor directly; bDessinFait
            ' is True when the editor left drawing text behind.
            If Ligne.iTypeLigne = evralixTypeLigne.DevisVelox And Me.Visible = True Then
                If Trim(upropLignes.prop_ReadText(Mt_Grid_Description)) = "" And Trim(TxtDessin.Text) = "" Then
                    PicDessin_DblClick()
                    bDessinFait = Trim(TxtDessin.Text) <> ""
                End If
            End If

            ChargeFamille()
            zActiverDesactiverZones()
            zActiverTBLignes(False, True, Ligne.iNumero2, ActiverColler)
            ' The imposed-price tool is always disabled after a line is displayed, whatever the
            ' line type.
            UtbLignes.Tools.Item("id_priximpose").SharedProps.Enabled = False
            AffichageEnCours = False

            ' With the list opened, the line is flagged modified only if the user filled a
            ' description or reference. Otherwise the flag follows bDessinFait, so a line that is
            ' only being viewed ends up unmodified.
            If bEmpecherMakeArticle Then
                bEmpecherMakeArticle = False
                If Trim(upropLignes.prop_ReadText(Mt_Grid_Description)) = "" And Trim(upropLignes.prop_ReadText(Mt_Grid_Reference)) = "" Then
                    'pas de blocage de la modif si l'article n'est pas rempli
                    zModification(False)
                Else
                    'mais blocage si l'article est renseigné
                    zModification(True)
                End If
            Else
                ' A drawing made above leaves the line changed, so it is saved.
                zModification(bDessinFait)
            End If

            zActiverRemarque()
            d_FinAttente()
            upropLignes.prop_Update_End()
        Else
            ' When GbVisualBasic is set, a missing record suspends execution at Stop.
            If GbVisualBasic Then Stop
        End If
        ' Cleared outside the record test, so a missing record does not leave later loads blocked.
        bNotRefresh = False
    End Sub


    Private Sub zDecor()
        Dim eCouleur As Velox300.tbl_CouleursRow
        Dim iCouleur As Short

        ' A decor value of 0 means no decor and gives a plus-value of 0. A non-zero value missing
        ' from DataTableCouleurs shows the translated error message and leaves the previous
        ' plus-value in place.
        iCouleur = upropLignes.prop_ReadValue(Mt_Grid_Decor)

        If iCouleur <> 0 Then
            eCouleur = DataTableCouleurs.FindByiCouleur(iCouleur)
            If dsiDATA.RecordExist(eCouleur) Then
                upropLignes.prop_DisplayValue(Mt_Grid_PlusValueDecor, , eCouleur.sPlusValue)
            Else
                MessageBox.Show(d_TraduitTexte("Erreur VLX002"), Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            upropLignes.prop_DisplayValue(Mt_Grid_PlusValueDecor, , 0)
        End If

        ' Prices are recomputed with whatever Garticle currently holds. When called from
        ' AfficherLigne, this happens before that method's own article lookup.
        AffichePrix(Garticle, False)

        ' Every decor change marks the line modified, including the call made while a line is
        ' being displayed.
        zModification(True)
    End Sub


    Private Sub SelectionneDimensions()
        ' Turns the line's dimension type into width, height and length flags. A value outside the
        ' five cases leaves every dimension row as it was.
        Select Case Ligne.iTypeDim
            Case evralixDimensions.AucuneDimension
                zActiveDimensions(False, False, False)
            Case evralixDimensions.LargeurHauteur
                zActiveDimensions(True, True, False)
            Case evralixDimensions.Largeur
                zActiveDimensions(True, False, False)
            Case evralixDimensions.Hauteur
                zActiveDimensions(False, True, False)
            Case evralixDimensions.Longueur
                zActiveDimensions(False, False, True)
        End Select
    End Sub

    ' Ne pas modifier si vous ne savez pas s'il y a ou non déplacement dans des fichiers annexes
    Private Sub zActiveDimensions(ByVal Largeur As Boolean, ByVal Hauteur As Boolean, ByVal Longueur As Boolean)
        ' Labels are translated on the first call only and kept in mLargeur and mz to nd.
        If mu = False Then
            ' Seeding the stored flags with True means the first call runs the row-1 block
            ' whenever Largeur or Longueur is False. With LargeurHauteur (True, True, False) the
            ' first call enables row 1 because Longueur differs, and skips the row-2 block because
            ' Hauteur matches.
            mx = True
            mv = True
            mw = True
            mLargeur = d_TraduitTexte("Largeur")
            mz = d_TraduitTexte("Largeur Met")
            na = d_TraduitTexte("Largeur Imp")
            ' Ajout pour gestion de longueur en impérial (entre autres le chant)
            nb = d_TraduitTexte("Longueur")
            nc = d_TraduitTexte("Longueur Met")
            nd = d_TraduitTexte("Longueur Imp")

            mu = True
        End If

        ' Only the Dimension1 labels change. Length wins over width for row 1, and the secondary
        ' row is labelled in the opposite unit to the entry mode: metric modes show the imperial
        ' label, imperial modes the metric one.
        If Longueur Then
            Select Case Ge_Saisie_Imperiale
                Case dsiMesures.Metrique, dsiMesures.MetriqueEtCnv
                    upropLignes.prop_Label_Change(Mt_Grid_Dimension1, nb)
                    upropLignes.prop_Label_Change(Mt_Grid_Dimension1Sec, nd)
                Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv
                    upropLignes.prop_Label_Change(Mt_Grid_Dimension1, nb)
                    upropLignes.prop_Label_Change(Mt_Grid_Dimension1Sec, nc)
            End Select
        Else
            Select Case Ge_Saisie_Imperiale
                Case dsiMesures.Metrique, dsiMesures.MetriqueEtCnv
                    upropLignes.prop_Label_Change(Mt_Grid_Dimension1, mLargeur)
                    upropLignes.prop_Label_Change(Mt_Grid_Dimension1Sec, na)
                Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv
                    upropLignes.prop_Label_Change(Mt_Grid_Dimension1, mLargeur)
                    upropLignes.prop_Label_Change(Mt_Grid_Dimension1Sec, mz)
            End Select
        End If

        ' Row 1 is enabled or cleared only when the width or length flag differs from the previous
        ' call, so repeated calls with the same flags do not reset values the user typed.
        If Largeur <> mw Or Longueur <> mx Then
            mx = Longueur
            mw = Largeur
            If Largeur Or Longueur Then
                upropLignes.prop_Enable(Mt_Grid_Dimension1)
                ' In the two conversion modes the secondary row stays read-only, because it only
                ' displays the converted value.
                If Ge_Saisie_Imperiale = dsiMesures.ImperialeEtCnv Or Ge_Saisie_Imperiale = dsiMesures.MetriqueEtCnv Then
                    upropLignes.prop_Disable(Mt_Grid_Dimension1Sec)
                End If
                MbRowDim1Enabled = True
            Else
                ' Disabling a row resets both its primary and secondary values to 0; the other
                ' row keeps its value.
                upropLignes.prop_DisplayValue(Mt_Grid_Dimension1, , 0)
                upropLignes.prop_Disable(Mt_Grid_Dimension1, 0, True)
                upropLignes.prop_DisplayValue(Mt_Grid_Dimension1Sec, , 0)
                upropLignes.prop_Disable(Mt_Grid_Dimension1Sec, 0, True)
                MbRowDim1Enabled = False
            End If
        End If
        ' Row 2 follows only the height flag and is likewise touched only when that flag changes.
        If Hauteur <> mv Then
            If Hauteur Then
                upropLignes.prop_Enable(Mt_Grid_Dimension2)
                If Ge_Saisie_Imperiale = dsiMesures.ImperialeEtCnv Or Ge_Saisie_Imperiale = dsiMesures.MetriqueEtCnv Then
                    upropLignes.prop_Disable(Mt_Grid_Dimension2Sec)
                End If
                MbRowDim2Enabled = True
            Else
                upropLignes.prop_DisplayValue(Mt_Grid_Dimension2, , 0)

                upropLignes.prop_Disable(Mt_Grid_Dimension2, 0, True)

                upropLignes.prop_DisplayValue(Mt_Grid_Dimension2Sec, , 0)

                upropLignes.prop_Disable(Mt_Grid_Dimension2Sec, 0, True)

                MbRowDim2Enabled = False
            End If
            mv = Hauteur
        End If

        ' The floor height row is usable only when GererSol is set, the line has both width and
        ' height and it is a top-level line; in every other case it is disabled with 0.
        If GererSol And Largeur And Hauteur And Ligne.iNumero2 = 0 Then
            upropLignes.prop_Enable(Mt_Grid_HauteurSol)
        Else
            upropLignes.prop_Disable(Mt_Grid_HauteurSol, 0, True)
        End If

        ' Cote display is refreshed on every call, after the row states are final.
        ShowHideCotes()
    End Sub

    Private Sub zActiverDesactiverZones()
        'Modifie les zones visibles
        If dsiDATA.RecordExist(Ligne) Then
            ' Quote lines keep their reference and article description locked, with the
            ' description flag forced to False. Other lines free both and lock the remark flag
            ' once any content is present.
            If Ligne.iTypeLigne = evralixTypeLigne.DevisVelox Then
                upropLignes.prop_Disable(Mt_Grid_Reference)
                upropLignes.prop_Disable(Mt_Grid_DescriptionArticle)
                upropLignes.prop_DisplayValue(Mt_Grid_DescriptionArticle, , False)
                upropLignes.prop_Disable(Mt_Grid_Remarque)

            Else
                upropLignes.prop_Enable(Mt_Grid_Reference)
                upropLignes.prop_Enable(Mt_Grid_DescriptionArticle)


                If Trim(upropLignes.prop_ReadText(Mt_Grid_Reference)) <> "" Or Trim(upropLignes.prop_ReadText(Mt_Grid_Description)) <> "" Or TxtDessin.Text.Trim <> "" Then
                    upropLignes.prop_Disable(Mt_Grid_Remarque)
                Else
                    upropLignes.prop_Enable(Mt_Grid_Remarque)
                End If
            End If

            ' Sub-lines (iNumero2 other than 0) lock situation, gamme and both with-options
            ' prices, because these belong to the parent line.
            If Ligne.iNumero2 = 0 Then
                upropLignes.prop_Enable(Mt_Grid_Situation)
                upropLignes.prop_Enable(Mt_Grid_Gamme)
            Else
                upropLignes.prop_Disable(Mt_Grid_Situation, -1)
                upropLignes.prop_Disable(Mt_Grid_Gamme, -1)
                upropLignes.prop_Disable(Mt_Grid_BrutAvecOptions, -1)
                upropLignes.prop_Disable(Mt_Grid_NetAvecOptions, -1)
            End If

            ' Pasting needs ActiverColler. When the clipboard holds an option (bCollerOption),
            ' paste is allowed only into a line of the same gamme as the copied one or a line with
            ' no gamme (iGamme = 0).
            If ActiverColler Then
                If bCollerOption Then
                    If Ligne.iGamme = CollerGamme Or Ligne.iGamme = 0 Then
                        UtbLignes.Tools.Item("id_collerligne").SharedProps.Enabled = True
                    Else
                        UtbLignes.Tools.Item("id_collerligne").SharedProps.Enabled = False
                    End If
                Else
                    UtbLignes.Tools.Item("id_collerligne").SharedProps.Enabled = True
                End If
            Else
                UtbLignes.Tools.Item("id_collerligne").SharedProps.Enabled = False
            End If

            ' A filled reference takes the grouping code from its article, so that row is locked;
            ' the article description choice only applies when a reference exists.
            If Not String.IsNullOrEmpty(upropLignes.prop_ReadText(Mt_Grid_Reference).Trim()) Then
                upropLignes.prop_Disable(Mt_Grid_Regroupement)
                upropLignes.prop_Enable(Mt_Grid_DescriptionArticle)
            Else
                upropLignes.prop_Enable(Mt_Grid_Regroupement)
                upropLignes.prop_Disable(Mt_Grid_DescriptionArticle)
            End If
        End If

    End Sub

    Private Sub LigneReference()
        Dim codeDessin As String

        ' Garticle is replaced by the article whose reference is typed in the grid. When no such
        ' article exists, nothing else happens.
        Garticle = DataTableArticles.FindBytReference(upropLignes.prop_ReadText(Mt_Grid_Reference))
        If (dsiDATA.RecordExist(Garticle)) Then
            ' The article's drawing name is upper-cased and stripped of ".BMP", so "12.bmp"
            ' becomes "12". Only a numeric result above 0 is looked up in DataTableDessins.
            codeDessin = Garticle.tDessin.ToUpper.Replace(".BMP", String.Empty)

            If IsNumeric(codeDessin) Then
                If Integer.Parse(codeDessin) > 0 Then
                    Dim eDessin As Velox300.tbl_DessinsRow
                    eDessin = DataTableDessins.FindByIdDessin(CInt(codeDessin))
                    If dsiDATA.RecordExist(eDessin) Then
                        ' Both the bitmap and the drawing file are rewritten from the drawing row
                        ' before LitFichierDessin reads the drawing file, which supplies the
                        ' MesureL and MesureH used below.
                        v_BinToFile(eDessin.binBMP, GtFichierBMP)
                        v_BinToFile(eDessin.binVLX, GtFichierVLX)
                        LitFichierDessin(GtFichierVLX)

                        ' The drawing's measures are placed like stored dimensions in
                        ' AfficherLigne: secondary rows in imperial modes, primary rows otherwise.
                        Select Case Ge_Saisie_Imperiale
                            Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv
                                upropLignes.prop_DisplayValue(Mt_Grid_Dimension1Sec, , DessinEnreg.MesureL)
                                upropLignes.prop_DisplayValue(Mt_Grid_Dimension2Sec, , DessinEnreg.MesureH)
                            Case Else
                                upropLignes.prop_DisplayValue(Mt_Grid_Dimension1, , DessinEnreg.MesureL)
                                upropLignes.prop_DisplayValue(Mt_Grid_Dimension2, , DessinEnreg.MesureH)
                        End Select

                        ShowCoteMetImp(DessinEnreg.MesureL, DessinEnreg.MesureH)
                    End If
                End If
            End If
        End If
    End Sub

End Class
