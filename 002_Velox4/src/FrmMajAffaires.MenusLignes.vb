' Handles the toolbar and property grid for the lines of a deal: it adds, inserts, deletes, pastes
' and saves lines, creates the options linked to an article, and reacts to edits of reference,
' range and dimension cells. Toolbar clicks and grid events route by key to the z… handlers and
' other form routines, which all work on the current row Ligne, the current article Garticle and
' the single grid row 0 of upropLignes. After grid events, the form's modified state is set from
' whether the reference or description cell holds any non-blank text. Dimension edits go through
' zDimensions, which rewrites the line's drawing file and then keeps the metric and imperial
' dimension columns in step through ShowCoteMetImp.
Imports System.IO
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class FrmMajAffaires
    Inherits System.Windows.Forms.Form

    ' Pointeur vers la ligne en cours


#Region "Menus et toolbar"

    ''' <summary>
    ''' Each tool key maps to one action; an unknown key runs none of them. In every case the
    ''' dimension display is refreshed by ShowHideCotes before the tree is re-enabled.
    ''' </summary>
    Private Sub UtbLignes_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UtbLignes.ToolClick

        Tvw.Enabled = False ' a cause du changement eventuel de ligne

        Select Case e.Tool.Key

            Case "id_menu"
                ShowMenu()

            ' The same three creation routines serve both menus: False for the "nouvelle…" keys
            ' and True for the matching "inserer…" keys.
            Case "id_nouvelleligne"
                NouvelleLignePrincipale(False)

            Case "id_nouvelleoption"
                NouvelleOption(False)

            Case "id_nouvellehorstarif"
                NouvelleHorsTarif(False)


            Case "id_insererligne"
                NouvelleLignePrincipale(True)

            Case "id_insereroption"
                NouvelleOption(True)

            Case "id_insererhorstarif"
                NouvelleHorsTarif(True)


            Case "id_nouvellevariante"
                NouvelleVariante()

            Case "id_sauver"
                SauverLigne()

            Case "id_dessin"
                PicDessin_DblClick()

            Case "id_supprimer"
                SupprimerLigne()

            Case "id_priximpose"
                CalculPrixImpose()

            Case "id_copierligne"
                zCouperCopier(False)

            Case "id_couperligne"
                zCouperCopier(True)

            Case "id_collerligne"
                ' The pasted content is saved at once as a line.
                Coller() : SauverLigne()

            Case "id_modificationglobale"
                ModificationGlobale()

        End Select

        ShowHideCotes()

        Tvw.Enabled = True

    End Sub

    ' Retourne True si la ligne à supprimer n'est pas une ligne article avec des lignes options associées
    Private Function bCanDelRow(ByVal iNumero1 As Short) As Boolean

        ' Any row sharing iNumero1, including the current line itself, reaches the inner test.
        ' Under it, a main line can be deleted when it is a variant (iNumeroVar <> 0) or when no
        ' other line (option, variant) shares its number, and option lines can always be deleted.
        Dim wLigne = (From w In DataTableWorkLignes Where w.iNumero1 = iNumero1 Select w).ToList

        ' When no row in the table carries this number, the function returns True.
        If wLigne.Count > 0 Then

            If Ligne.iNumero2 = 0 Then

                Return Ligne.iNumeroVar <> 0 OrElse wLigne.Count = 1

            Else

                Return True

            End If

        Else

            Return wLigne.Count = 0

        End If

    End Function

    ''' <summary>
    ''' Runs only when the current row exists and bCanDelRow allows it, and deletes nothing until
    ''' the user answers Yes. The work table is then reloaded, and prices, numbering, the line list
    ''' and the totals are recomputed in that order.
    ''' </summary>
    Private Sub SupprimerLigne()

        If RecordExist(Ligne) Then

            If bCanDelRow(Ligne.iNumero1) Then

                ' The line's numbers and counter are copied into locals because the rows are
                ' deleted and the table reloaded before these values are used again.
                Dim li_iLigne As Short = Ligne.iNumero1
                Dim li_iOption As Short = Ligne.iNumero2
                Dim li_iVariante As Short = Ligne.iNumeroVar
                Dim ll_Compteur As Integer = Ligne.lCompteur
                If d_Message(d_TraduitTexte("ConfirmerSuppression?"), "", Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button2, Msg_Style.Application) = MsgBoxResult.Yes Then

                    ' The current line is removed by its lCompteur value, whatever kind of line it
                    ' is.
                    DeleteAll(GcnWork, "DELETE * FROM tbl_WORKLignes WHERE lCompteur=" & ll_Compteur, True)

                    If li_iOption = 0 Then

                        ' si ligne principale
                        ' on supprime également les lignes options associées
                        DeleteAll(GcnWork, "DELETE FROM tbl_WORKLignes WHERE iNumero1=" & li_iLigne & " AND iNumeroVar=" & li_iVariante & " AND iNumero2<>0", True)

                    End If

                    ' Reloading here lets the price recalculation, the renumbering and the list
                    ' rebuild below work on the table without the deleted rows.
                    DataTableWorkLignes = TableAdapterWorkLignes.GetData

                    CalculerPrixLignes(li_iLigne, li_iVariante, False)

                    RenumeroterLignes(False)

                    ListeDesLignes()

                    Modification(True)

                    CalculPrixTotalAffaire()

                    CalculPrixEcranAffaire()

                    bModificationLigne = False

                    Dim li_NewLigne, li_NewOption As Short

                    If li_iOption = 0 Then  ' Supr ligne principale

                        li_NewLigne = li_iLigne - 1
                        li_NewOption = 0

                    Else

                        li_NewLigne = li_iLigne
                        li_NewOption = li_iOption - 1

                    End If

                    If li_NewLigne > 0 Then

                        ActiverLigne(li_NewLigne, li_iVariante, li_NewOption)

                    Else

                        ' Si ligne principale et choix descendance
                        ' + pas eu de ligne avant op (li_NewLigne = 0)
                        ' on se positionne sur la descendance 
                        If Not NodeLignes Is Nothing Then Tvw.SelectedNode = NodeLignes

                    End If

                End If

            Else

                ' Reached when bCanDelRow refuses, that is, for a main line that is not a variant
                ' and shares its number with other rows.
                MessageBox.Show(d_TraduitTexte("VarianteExisteSuppDabordVariante"), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        End If

    End Sub

#End Region

    ''' <summary>
    ''' Parses mArticlesLIES as quoted references separated by commas, and creates and saves one
    ''' option line for each accepted reference. CreationOptions stays True for the whole loop.
    ''' </summary>
    Private Sub CreerOptionsLiees()

        Dim tGuillemets As String = """"
        Dim li_Position As Integer
        Dim li_LargeurMin, li_LargeurMax, li_HauteurMin, li_HauteurMax As Integer
        Dim ls_mArticlesLIES As String
        Dim tRefOpt As String
        Dim bExec As Boolean

        If RecordExist(Garticle) AndAlso Not Garticle.IsmArticlesLIESNull Then

            d_DebutAttente(False)

            ls_mArticlesLIES = Garticle.mArticlesLIES

            If ls_mArticlesLIES.Length > 0 Then

                CreationOptions = True

                Do

                    ' The text must start with a quote, so the search for the closing quote starts
                    ' at position 2. For "AB12","CD" the closing quote is at 6, and Mid(…,2,4)
                    ' yields AB12.
                    li_Position = InStr(2, ls_mArticlesLIES, tGuillemets)

                    If li_Position > 0 Then

                        tRefOpt = Trim(Mid(ls_mArticlesLIES, 2, li_Position - 2))

                        If tRefOpt.Length > 0 Then

                            bExec = True

                            ' With filtering on, an option is created only when v_LireArticle
                            ' returns False and the dimensions fit the validity bounds read by
                            ' ArtLireValidite. When v_LireArticle returns True, the option is
                            ' skipped.
                            If bFiltrerOptionsAuto Then

                                bExec = False

                                If Not v_LireArticle(tRefOpt) Then

                                    ArtLireValidite(Garticle, li_LargeurMin, li_LargeurMax, li_HauteurMin, li_HauteurMax)

                                    ' on récupère la valeur des cotes
                                    Dim Largeur, Hauteur As Single

                                    ' In the imperial modes the secondary columns are read,
                                    ' because ShowCoteMetImp keeps the decimal values there.
                                    Select Case Ge_Saisie_Imperiale

                                        Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv

                                            Largeur = upropLignes.prop_ReadValue(Mt_Grid_Dimension1Sec, 0)
                                            Hauteur = upropLignes.prop_ReadValue(Mt_Grid_Dimension2Sec, 0)

                                        Case Else

                                            Largeur = upropLignes.prop_ReadValue(Mt_Grid_Dimension1, 0)
                                            Hauteur = upropLignes.prop_ReadValue(Mt_Grid_Dimension2, 0)

                                    End Select

                                    ShowCoteMetImp(Largeur, Hauteur)

                                    ' If every bound is zero, any size is accepted. Otherwise both
                                    ' dimensions must lie inside the bounds, ends included: with
                                    ' widths 500–1500 and heights 400–2000, a 1200 x 2100 line is
                                    ' rejected because of its height.
                                    If li_LargeurMin <> 0 Or li_LargeurMax <> 0 Or (li_HauteurMin <> 0 Or li_HauteurMax <> 0) Then

                                        If Largeur >= li_LargeurMin And Largeur <= li_LargeurMax And Hauteur >= li_HauteurMin And Hauteur <= li_HauteurMax Then

                                            bExec = True

                                        End If

                                    Else

                                        bExec = True

                                    End If

                                End If

                            End If

                            If bExec Then

                                ' Each accepted reference goes through the same sequence: new
                                ' option, reference placed in the cell, article processing,
                                ' modified flag, save. Each option is therefore saved as its own
                                ' line before the next reference is parsed.
                                MbCanCreateNLO = True

                                NouvelleOption(False)

                                upropLignes.prop_DisplayValue(Mt_Grid_Reference, 0, tRefOpt, 0, Nothing)

                                zTraiterArticle()

                                zModification(True)

                                SauverLigne()

                            End If

                            ' The text advances past the closing quote, with a space appended.
                            ' After AB12 the remainder is ,"CD" plus a space; the leading comma is
                            ' then stripped below. After the last reference only the space
                            ' remains, which ends the loop.
                            ls_mArticlesLIES = Mid(ls_mArticlesLIES & " ", li_Position + 1)

                        End If

                        ' When the reference between the quotes is blank, the text does not
                        ' advance. It still starts with a quote, not a comma, so parsing stops
                        ' there.
                        If Strings.Left(ls_mArticlesLIES, 1) = "," Then

                            ls_mArticlesLIES = Trim(Strings.Right(ls_mArticlesLIES, Len(ls_mArticlesLIES) - 1))

                        Else

                            Exit Do

                        End If

                    Else

                        Exit Do

                    End If

                Loop

                CreationOptions = False

            End If

            d_FinAttente()

        End If

    End Sub

    ''' <summary>
    ''' Acts only when manual entry is allowed and the typed reference differs from the line's
    ''' reference, ignoring case and outer spaces. If v_LireArticle returns True, the typed text
    ''' becomes the search string, the cell is cleared and the article list opens. Otherwise the
    ''' typed reference is processed directly.
    ''' </summary>
    Private Sub zReferenceModifiee()
        ' Modifie la reference article par la saisie d'un clavier physique

        If bSaisirReferenceManuellement Then

            If upropLignes.prop_ReadText(Mt_Grid_Reference, 0).Trim.ToUpper <> Ligne.tReference.Trim.ToUpper Then

                If v_LireArticle(upropLignes.prop_ReadText(Mt_Grid_Reference, 0)) Then

                    FrmSelectArticle.GtRecherche = upropLignes.prop_ReadText(Mt_Grid_Reference, 0).Trim
                    upropLignes.prop_DisplayValue(Mt_Grid_Reference, 0, "", 0, Nothing)

                    ListeArticles()

                Else

                    zTraiterArticle()

                End If

            End If

        End If

    End Sub

    Private Sub upropLignes_prop_StartEditEvt(ByRef Cancel As Boolean) Handles upropLignes.prop_StartEditEvt
        zModification(upropLignes.prop_ReadText(Mt_Grid_Reference, 0).Trim.Length > 0 Or _
                      upropLignes.prop_ReadText(Mt_Grid_Description, 0).Trim.Length > 0)
    End Sub

    Private Sub uPropLignes_prop_AfterEdit(ByVal Key As String, ByVal Row As Short, ByVal Text As String) Handles upropLignes.prop_AfterEdit

        Select Case Key

            Case Mt_Grid_Reference : zReferenceModifiee()

            Case Mt_Grid_Decor : zDecor()

            Case Mt_Grid_Gamme : zGamme()

            Case Mt_Grid_Remarque : zActiverRemarque()

            Case Mt_Grid_Dimension1 : zDimensions(0)

            Case Mt_Grid_Dimension2 : zDimensions(1)

            Case Mt_Grid_Quantite : zQuantite()

            Case Mt_Grid_BrutImpose : zPrixImpose()

            Case Mt_Grid_NonRemise : zNonRemise()

            Case Mt_Grid_ApresTotal : zImprimerApres()

            Case Mt_Grid_DescriptionArticle : zDescription()

            Case Mt_Grid_Description : zDescriptionManuelle()

        End Select

        zModification(upropLignes.prop_ReadText(Mt_Grid_Reference, 0).Trim.Length > 0 Or _
                      upropLignes.prop_ReadText(Mt_Grid_Description, 0).Trim.Length > 0)

    End Sub

    ''' <summary>
    ''' zDimensions does nothing while this is True. It is held True only during the AffichePrix
    ''' call inside zDimensions.
    ''' </summary>
    Private nm As Boolean
    ''' <summary>
    ''' Index 0 is the width cell and 1 the height cell, as passed by uPropLignes_prop_AfterEdit.
    ''' </summary>
    Private Sub zDimensions(Optional ByVal Index As Short = 0)

        Dim sScreen As String = GtEcranDOrigine

        Dim liPossible As Short

        If Not nm Then

            ' on teste la capacite du prog à recalculer les prix avec la nouvelle dimension 

            ' l'affectation de liPossible doit etre faite apres le Get grille
            ' car le seul test de dimension peut ne pas etre suffisant 
            'AffichePrix enleve le msgbox d'erreur dans ce cas et affiche la référence rouge      

            If Index < 2 Then

                ' The error flag checked belongs to the other dimension. If it is clear, prices
                ' are recomputed. If it is set, both flags are cleared and no price is computed on
                ' this edit.
                If Not ErreurGrille(1 - Index) Then

                    nm = True
                    liPossible = AffichePrix(Garticle, False)
                    nm = False

                Else

                    ErreurGrille(1 - Index) = 0
                    ErreurGrille(Index) = 0

                End If

            End If


            GtRepertoire = String.Empty ' gère les fichiers à references rélative ($INCLUDE).

            ' The drawing stored in the line is written to GtFichierVLX, or the file is deleted
            ' when there is none. The File.Exists test below therefore reflects only this line.
            If RecordExist(Ligne) Then

                If Not Ligne.IsbinVLXNull Then
                    v_BinToFile(Ligne.binVLX, GtFichierVLX)
                Else
                    File.Delete(GtFichierVLX)
                End If
            End If

            Dim tDimension1, tDimension2 As String

            Select Case Ge_Saisie_Imperiale

                Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv

                    tDimension1 = Mt_Grid_Dimension1Sec
                    tDimension2 = Mt_Grid_Dimension2Sec

                Case Else

                    tDimension1 = Mt_Grid_Dimension1
                    tDimension2 = Mt_Grid_Dimension2

            End Select

            If File.Exists(GtFichierVLX) Then

                ' The drawing is redrawn only when both dimensions are at least 100. A 1200 x 80
                ' line leaves the file exactly as written above.
                If d_txtNumVal(upropLignes.prop_ReadValue(tDimension1, 0)) >= 100 And d_txtNumVal(upropLignes.prop_ReadValue(tDimension2, 0)) >= 100 Then

                    LitFichierDessin(GtFichierVLX) ' modif haut sol

                    ' on efface la hauteur du sol et on la remplace dans la grille
                    Dim ilhauteurdusol As Short = HauteurSol
                    HauteurSol = 0
                    upropLignes.prop_DisplayValue(Mt_Grid_HauteurSol, 0, ilhauteurdusol, 0, Nothing)

                    ' on affiche un dessin avec cote, on repartit ( retrace ( -1 ) ) et on reprend la main
                    DessinAvecCotes = True
                    ' Int drops the fractional part, so a width of 1200.7 is distributed as 1200.
                    RepartirHorsTout(Int(d_txtNumVal(upropLignes.prop_ReadValue(tDimension1, 0))), Int(d_txtNumVal(upropLignes.prop_ReadValue(tDimension2, 0))))
                    GtEcranDOrigine = "Dessin"
                    FrmMajDessin.AfficheMesures(PicDessin, True)
                    AnalyseForme()

                    AffTxtLargeur.Text = upropLignes.prop_ReadValue(tDimension1, 0)
                    AffTxtHauteur.Text = upropLignes.prop_ReadValue(tDimension2, 0)

                    Retrace(True, False, PicDessin, True, -1, True, AffTxtLargeur, AffTxtHauteur, True, False)

                    ' on réaffecte la bonne valeur hauteur du sol
                    HauteurSol = ilhauteurdusol

                    ' on remet un affichage sans cote pour la derniere sauvegarde du dessin
                    ' le remplissage des grilles va retracer (-1) un nouveau dessin avec cote
                    GtEcranDOrigine = sScreen

                    TxtDessin.Text = GtFichierVLX
                    ' The redrawn shape is written back to the same file, which TxtDessin now
                    ' names.
                    EcritFichierDessin(GtFichierVLX)

                End If

            Else

                EffaceDessin()

            End If

            ' Both branches end here. The display boxes take the primary columns, and
            ' ShowCoteMetImp rebuilds both column pairs from them.
            AffTxtLargeur.Text = upropLignes.prop_ReadValue(Mt_Grid_Dimension1, 0)
            AffTxtHauteur.Text = upropLignes.prop_ReadValue(Mt_Grid_Dimension2, 0)

            ShowCoteMetImp(AffTxtLargeur.Text, AffTxtHauteur.Text)

            ShowHideCotes()

        End If

    End Sub

    ''' <summary>
    ''' Keeps the primary and secondary dimension columns consistent. In the imperial modes the
    ''' secondary columns hold integer decimal values and the primary columns hold imperial text; in
    ''' the other modes it is the reverse.
    ''' </summary>
    Private Sub ShowCoteMetImp(ByVal tLarg As String, ByVal tHaut As String)

        Select Case Ge_Saisie_Imperiale

            Case dsiMesures.Imperiale, dsiMesures.ImperialeEtCnv

                ' Two numeric inputs are taken as decimal values. If either input is not numeric,
                ' both are parsed as imperial text.
                If IsNumeric(tLarg) And IsNumeric(tHaut) Then

                    upropLignes.prop_DisplayValue(Mt_Grid_Dimension1Sec, 0, CInt(tLarg), 0, Nothing)
                    upropLignes.prop_DisplayValue(Mt_Grid_Dimension2Sec, 0, CInt(tHaut), 0, Nothing)
                    upropLignes.prop_DisplayValue(Mt_Grid_Dimension1, 0, ImperialFromDecimal(CSng(tLarg), Gs_Saisie_PrecisionDeMesure, Gb_Saisie_UniteDeMesureAvecPied), 0, Nothing)
                    upropLignes.prop_DisplayValue(Mt_Grid_Dimension2, 0, ImperialFromDecimal(CSng(tHaut), Gs_Saisie_PrecisionDeMesure, Gb_Saisie_UniteDeMesureAvecPied), 0, Nothing)

                Else

                    Dim li_Largeur, li_Hauteur As Integer
                    li_Largeur = CInt(DecimalfromImperial(tLarg, Gb_Saisie_UniteDeMesureAvecPied))
                    li_Hauteur = CInt(DecimalfromImperial(tHaut, Gb_Saisie_UniteDeMesureAvecPied))

                    upropLignes.prop_DisplayValue(Mt_Grid_Dimension1Sec, 0, li_Largeur, 0, Nothing)
                    upropLignes.prop_DisplayValue(Mt_Grid_Dimension2Sec, 0, li_Hauteur, 0, Nothing)
                    upropLignes.prop_DisplayValue(Mt_Grid_Dimension1, 0, tLarg, 0, Nothing)
                    upropLignes.prop_DisplayValue(Mt_Grid_Dimension2, 0, tHaut, 0, Nothing)

                End If

            Case Else

                ' CInt rounds halves to even, so a width of 1200.5 is shown as 1200.
                upropLignes.prop_DisplayValue(Mt_Grid_Dimension1, 0, CInt(tLarg), 0, Nothing)
                upropLignes.prop_DisplayValue(Mt_Grid_Dimension2, 0, CInt(tHaut), 0, Nothing)
                upropLignes.prop_DisplayValue(Mt_Grid_Dimension1Sec, 0, ImperialFromDecimal(CSng(tLarg), Gs_Saisie_PrecisionDeMesure, Gb_Saisie_UniteDeMesureAvecPied), 0, Nothing)
                upropLignes.prop_DisplayValue(Mt_Grid_Dimension2Sec, 0, ImperialFromDecimal(CSng(tHaut), Gs_Saisie_PrecisionDeMesure, Gb_Saisie_UniteDeMesureAvecPied), 0, Nothing)


        End Select

    End Sub

    ''' <summary>
    ''' Reloads ranges and colours, then copies the selected range's exchange rate, supplier
    ''' discount and plus-value into the form and resets the family discount to 0. Prices are
    ''' recomputed and the line is marked modified even when the range is not found.
    ''' </summary>
    Private Sub zGamme()

        Dim lpiGamme As Short = upropLignes.prop_ReadValue(Mt_Grid_Gamme, 0)

        ChargeGamme()
        ChargeCouleurs()

        Dim lGamme As Velox300.tbl_GammesRow
        lGamme = DataTableGammes.FindByiGamme(lpiGamme)

        If RecordExist(lGamme) Then

            TxtRemiseFamille.Text = 0

            TxtCoursDevise.Text = lGamme.sCoursDevise
            TxtRemiseGamme.Text = lGamme.sRemiseFournisseur

            upropLignes.prop_DisplayValue(Mt_Grid_PlusValueGamme, 0, lGamme.sPlusValue, 0, Nothing)

        Else

            MessageBox.Show(d_TraduitTexte("Erreur VLX001"), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

        AffichePrix(Garticle, False)

        zModification(True)
    End Sub

    Private Sub uPropLignes_prop_AfterRowChange(ByVal Key As String, ByVal Row As Short) Handles upropLignes.prop_AfterRowChange

        Select Case Key

            ' The imposed-price tool is enabled only while the imposed gross price cell is
            ' current.
            Case Mt_Grid_BrutImpose : UtbLignes.Tools("id_priximpose").SharedProps.Enabled = True

            Case Else : UtbLignes.Tools("id_priximpose").SharedProps.Enabled = False

        End Select

    End Sub

    Private Sub uPropLignes_prop_ButtonClick(ByVal Key As String, ByVal Row As Short, ByVal Text As String) Handles upropLignes.prop_ButtonClick

        Select Case Key

            Case Mt_Grid_Reference : ListeArticles()

            Case Mt_Grid_Description : zEditDescription()

        End Select

        zModification(upropLignes.prop_ReadText(Mt_Grid_Reference, 0).Trim.Length > 0 Or _
                      upropLignes.prop_ReadText(Mt_Grid_Description, 0).Trim.Length > 0)

    End Sub

    Private Sub ModificationGlobale()

        ' Shown modally. Disposing the default form instance afterwards makes the next access
        ' create a fresh form.
        FrmModificationGlobale.ShowDialog(Me)
        FrmModificationGlobale.Dispose()

    End Sub

End Class
