' Form logic for the article maintenance screen: moving to the next article in the loaded list,
' copying the current article's fields into the controls, checking the reference before a save,
' and reacting to the combo boxes. AfficherArticle sets DepuisFichier while it fills the controls,
' so the combo handlers know a change comes from loading and not from the user. In that state they
' skip MiseAJourEcran and the price zeroing. DejaOccupe stops combo handlers from re-entering
' MiseAJourEcran through the changes it makes. ModificationDonnees and zModificationTB turn the
' save and cancel buttons on and off from the bModification flag.
#Region " Imports "
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.Misc
#End Region

Partial Public Class FrmMajArticles
    Inherits Form

#Region " Methodes du formulaire "
    ''' <summary>Permet d'aller à l' article suivant de la liste et de l'afficher
    ''' Description : On déplace l'indice dans la liste et on affiche l'article.
    ''' Si on est à la derniere posiion, on bloque le bouton suivant.
    ''' </summary>

    Public Sub Suivant()
        ' AnnulerDeplacement can veto the move, and then the index, the flags and the toolbar are
        ' all left as they were.
        If (AnnulerDeplacement()) Then Exit Sub
        Dim iFin As Integer
        iFin = ListArticles.Count - 1
        ' The index is moved first and then clamped. With 3 articles at index 2, it becomes 3 and
        ' is set back to 2, so the last article is shown again.
        IndiceArt += 1    'déplacement dans la liste
        ' Moving always leaves add mode, because the article shown next is one from the list.
        MbNewArt = False
        bAjout = False
        If IndiceArt > iFin Then IndiceArt = iFin
        ' With an empty list, iFin is -1 and the index is clamped to -1. Nothing is displayed, and
        ' the test below then disables Next and End.
        If ListArticles.Count > 0 Then
            garticle = ListArticles.Item(IndiceArt)
            AfficherArticle()
        End If
        If IndiceArt = iFin Then
            Utb.Tools.Item("id_Suivant").SharedProps.Enabled = False
            Utb.Tools.Item("id_fin").SharedProps.Enabled = False
            ' Start and Previous are enabled only when there is more than one article. With a
            ' single article (iFin 0) they keep their previous state.
            If iFin > 0 Then
                Utb.Tools.Item("id_Debut").SharedProps.Enabled = True
                Utb.Tools.Item("id_precedent").SharedProps.Enabled = True
            End If
        Else
            Utb.Tools.Item("id_Debut").SharedProps.Enabled = True
            Utb.Tools.Item("id_precedent").SharedProps.Enabled = True
            Utb.Tools.Item("id_Suivant").SharedProps.Enabled = True
            Utb.Tools.Item("id_fin").SharedProps.Enabled = True
        End If
    End Sub

    ''' <summary>Affiche l'article courant dans le formulaire
    ''' </summary>

    Public Sub AfficherArticle()
        Dim k As Integer
        Dim oCode As Byte
        Dim lPas As Double
        ' This stays True until just before the tab refresh at the end. It stops the combo
        ' handlers fired by the assignments below from calling MiseAJourEcran or zeroing prices
        ' that were loaded from the record.
        DepuisFichier = True
        ' BeginUpdate and the EndUpdate at the end bracket every control change, so the tabs are
        ' redrawn once.
        Onglets.BeginUpdate()
        TxtReference.Text = garticle.tReference
        TxtDescription.Text = garticle.mDescription
        TxtOption.Value = garticle.iUtilisation
        ' The radio button for the usage option is found by its name ending with the stored
        ' number. The same is done for the print option below.
        For k = 0 To GBoxUtilisation.Controls.Count - 1
            If GBoxUtilisation.Controls.Item(k).Name.EndsWith(garticle.iUtilisation) Then
                CType(GBoxUtilisation.Controls.Item(k), RadioButton).Checked = True
            End If
        Next
        TxtImprDev.Value = garticle.iImprDev
        For k = 0 To GrpImprDev.Controls.Count - 1
            If GrpImprDev.Controls.Item(k).Name.EndsWith(garticle.iImprDev) Then
                CType(GrpImprDev.Controls.Item(k), RadioButton).Checked = True
            End If
        Next
        TxtComplementL.Value = d_Vaut(garticle.iComplementLargeur)
        TxtComplementH.Value = d_Vaut(garticle.iComplementHauteur)
        TxtDimension.Value = d_Vaut(garticle.iDimensions)
        TxtGamme.Value = d_Vaut(garticle.iGamme)
        TxtMatiere.Value = d_Vaut(garticle.iMatiere)
        TxtFamille.Value = d_Vaut(garticle.iFamille)
        TxtDecor.Value = d_Vaut(garticle.iCouleur)
        TxtGammeCompatible.Value = d_Vaut(garticle.iGammeCompatible)
        TxtMatiereCompatible.Value = d_Vaut(garticle.iMatiereCompatible)
        TxtFamilleCompatible.Value = d_Vaut(garticle.iFamilleCompatible)
        TxtPrixForfait.Value = garticle.sForfait
        TxtPrixLargeur.Value = garticle.sLargeur
        TxtPrixHauteur.Value = garticle.sHauteur
        TxtPrixLongueur.Value = garticle.sLongueur
        TxtPrixPerimetre.Value = garticle.sPerimetre
        TxtPrixSurface.Value = garticle.sSurface
        ChkNonRemise.Checked = garticle.bNonRemise
        ' The grid box is ticked only when the stored grid text has something other than blanks.
        ChkGrille.Checked = Not String.IsNullOrEmpty(garticle.mGrille.Trim)
        TxtDessin.Text = garticle.tDessin
        TxtGrille.Text = garticle.mGrille
        ChkPasExact.Checked = garticle.bPasExact
        txtLargeurMinimum.Value = garticle.iLargeurMinimum
        txtLargeurMaximum.Value = garticle.iLargeurMaximum
        txtHauteurMinimum.Value = garticle.iHauteurMinimum
        txtHauteurMaximum.Value = garticle.iHauteurMaximum
        LblFormatImport.Text = garticle.tFormatFichGrille
        LblFichierImport.Text = garticle.tFichGrilleComplet
        UsbFormatEtFichier()
        'Gestion des articles liés
        oCode = garticle.oCodeRegroupement
        ' A grouping code of 0 or above 10 is treated as unset and is derived from the usage
        ' option. Option 0 gives 1, option 3 gives 2, and options 1, 2, 4, 5 or 6 give 3. Any
        ' other option keeps the stored code. For example, code 0 with option 4 shows grouping 3.
        If (oCode = 0) Or (oCode > 10) Then
            lPas = Val(TxtOption.Value)
            If lPas = 0 Then
                oCode = 1
            ElseIf lPas = 3 Then
                oCode = 2
            ElseIf (lPas = 1) Or (lPas = 2) Or (lPas = 4) Or (lPas = 5) Or (lPas = 6) Then ' 1-2-4-5-6
                oCode = 3
            End If
        End If
        TxtRegroupement.Value = oCode
        v_Affichecombo(CboRegroupement, Val(TxtRegroupement.Value))
        ' Row 1 of the grid setup holds width and row 2 holds height. Columns 1 to 3 hold the
        ' minimum, maximum and step.
        FgInitGrille(1, 0) = d_TraduitTexte("Largeur")
        FgInitGrille(1, 1) = garticle.lLMin
        FgInitGrille(1, 2) = garticle.lLMax
        FgInitGrille(1, 3) = garticle.iLPas
        FgInitGrille(2, 0) = d_TraduitTexte("Hauteur")
        FgInitGrille(2, 1) = garticle.lHMin
        FgInitGrille(2, 2) = garticle.lHMax
        FgInitGrille(2, 3) = garticle.iHPas
        DecomposerArticlesLies()
        MiseAJourEcran(True)
        ShowLienArticleEtGrp()
        Text = OldCaption & " - " & TxtReference.Text
        ' The handler is called directly so the controls that depend on the grid box are updated
        ' even when Checked did not change and so raised no event.
        ChkGrille_CheckedChanged(ChkGrille, New System.EventArgs)
        ' Loading may have fired handlers such as CboRegroupement's, which mark the form as
        ' modified. The flag and the save and cancel buttons are reset so a freshly displayed
        ' article counts as unchanged.
        bModification = False
        zModificationTB(False)
        ' This is cleared before the tab refresh, so work done for the selected tab runs as
        ' normal, user-driven code.
        DepuisFichier = False
        OngletsSelectedTabChanged(Onglets.SelectedTab.Index)
        Onglets.EndUpdate()
    End Sub

    ''' <summary>
    ''' Remplit ou non le panel 'format' d'après la longueur du libelle.
    ''' </summary>

    Private Sub UsbFormatEtFichier()
        ' The status bar panels repeat the two import labels. Each panel is hidden while its label
        ' is empty.
        Usb.Panels.Item("id_format").Text = MtTxtFormat + " : " + LblFormatImport.Text
        Usb.Panels.Item("id_fichier").Text = MtTxtFichier + " : " + LblFichierImport.Text
        Usb.Panels.Item("id_format").Visible = LblFormatImport.Text.Length > 0
        Usb.Panels.Item("id_fichier").Visible = LblFichierImport.Text.Length > 0
    End Sub

    ''' <summary>
    ''' Verifie que l'article existe ou non et que le enrgistrement est possible.
    ''' </summary>
    Private Function zVerificationReference() As Boolean
        Dim sMessage As String
        Dim lAncienneReference As String = String.Empty
        Dim r As Boolean = True
        Dim sNouvelleReference As String
        ' The reference is compared trimmed, in upper case and cut to 16 characters. For example,
        ' " abc " becomes "ABC".
        sNouvelleReference = Strings.Left(TxtReference.Text.Trim.ToUpper, 16)
        ' The old reference stays empty unless the current article already exists in the data
        ' source.
        If dsiDATA.RecordExist(garticle) Then lAncienneReference = garticle.tReference.Trim.ToUpper
        If bAjout Then
            If Not String.IsNullOrEmpty(sNouvelleReference) Then
                ' In add mode the result is False when the reference is already used, or when it
                ' is empty and the form is not closing. An empty reference while closing still
                ' returns True.
                If zExisteReference(TxtReference.Text.Trim) Then
                    sMessage = d_TraduitTexte("CetteReferenceExisteDeja!")
                    d_Message(sMessage, "", Msg_Icons.Information, Msg_Buttons.OkOnly, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
                    TxtReference.Focus()
                    TxtReference.Select()
                    r = False
                Else   'Elle n'existe pas
                    ' A new, unique reference with no description is accepted. The normalised
                    ' reference is copied into both fields, and focus moves to the description on
                    ' the first tab so the user can edit it.
                    If String.IsNullOrEmpty(TxtDescription.Text.Trim) Then
                        Onglets.ActiveTab = Onglets.Tabs(0)
                        TxtReference.Text = sNouvelleReference
                        TxtDescription.Text = sNouvelleReference
                        TxtDescription.Focus()
                        TxtDescription.Select()
                    End If
                End If
            Else
                If Not MbFormClosing Then
                    sMessage = d_TraduitTexte("CetteReferenceEstNulle!")
                    d_Message(sMessage, "", Msg_Icons.Information, Msg_Buttons.OkOnly, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
                    TxtReference.Focus()
                    TxtReference.Select()
                    r = False
                End If
            End If
        Else
            ' In edit mode an empty description is filled with the normalised reference.
            If String.IsNullOrEmpty(TxtDescription.Text.Trim) Then TxtDescription.Text = sNouvelleReference
        End If
        ' In edit mode the normalised reference must equal the stored one. For example, "abc"
        ' against a stored "ABC" passes. Any other value is put back to the old reference and the
        ' check fails.
        If Not bAjout And sNouvelleReference <> lAncienneReference Then    'Modif, on refuse le changement de la reference
            sMessage = d_TraduitTexte("ChangerReference=SauverSous!")
            d_Message(sMessage, "", Msg_Icons.Information, Msg_Buttons.OkOnly, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
            TxtReference.Text = lAncienneReference
            TxtReference.Select(0, 0)
            r = False
        End If
        Return r
    End Function

#Region " Les combos "

    Private Sub CboDecor_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDecor.AfterCloseUp, CboDecor.ValueChanged
        Static nAncien As Short = -1
        ' The combo value is mirrored into its text field, which AfficherArticle also fills from
        ' the record. The other combo handlers do the same.
        TxtDecor.Value = CboDecor.Value
        nAncien = CboDecor.SelectedIndex
    End Sub

    Private Sub CboDimension_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDimension.ValueChanged
        Static nAncien As Short = -1
        ' The grid and validity groups are disabled before the Select. Only the "classic" case
        ' turns validity back on, and no case turns the grid group back on.
        GrpGrille.Enabled = False
        GrpValidite.Enabled = False
        ' Dimension type 0 has no dimension-based price, and its complements are zeroed. Type 1
        ' prices by every dimension except length. Types 2, 3 and 4 price only by width, height
        ' and length respectively. The grid box is available for types 1 to 3. A value outside 0
        ' to 4 changes only the two groups disabled above.
        Select Case CByte(CboDimension.Value)
            Case 0
                TousInactifs()
                ChkGrille.Checked = False
                GrpDessin.Enabled = False
                GrpImage.Enabled = True
                GrpComplement.Enabled = False
                TxtComplementH.Value = 0
                TxtComplementL.Value = 0
                ChkGrille.Enabled = False
            Case 1       'Classique 
                TousActifs()
                TxtPrixLongueur.Enabled = False
                LblPrixLongueur.Enabled = False
                GrpValidite.Enabled = True
                ChkGrille.Enabled = True
                GrpDessin.Enabled = True
                GrpImage.Enabled = True
                GrpComplement.Enabled = True
            Case 2       'pas exacte 
                TousInactifs()
                TxtPrixLargeur.Enabled = True
                LblPrixLargeur.Enabled = True
                ChkGrille.Enabled = True
                GrpDessin.Enabled = False
                GrpImage.Enabled = True
                GrpComplement.Enabled = True
            Case 3       'pas exacte 
                TousInactifs()
                TxtPrixHauteur.Enabled = True
                LblPrixHauteur.Enabled = True
                ChkGrille.Enabled = True
                GrpDessin.Enabled = False
                GrpImage.Enabled = True
                GrpComplement.Enabled = True
            Case 4
                TousInactifs()
                TxtPrixLongueur.Enabled = True
                LblPrixLongueur.Enabled = True
                ChkGrille.Enabled = False
                GrpDessin.Enabled = False
                GrpImage.Enabled = True
                GrpComplement.Enabled = True
        End Select
        ' Prices whose fields have just been disabled are zeroed only for a user change, not while
        ' an article is being loaded. This keeps stored values that no longer have an active field
        ' from being saved.
        If Not DepuisFichier Then
            '25/01/2007 mise à 0 des variables sans champ
            If TxtPrixLargeur.Enabled = False Then TxtPrixLargeur.Value = 0
            If TxtPrixHauteur.Enabled = False Then TxtPrixHauteur.Value = 0
            If TxtPrixLongueur.Enabled = False Then TxtPrixLongueur.Value = 0
            If TxtPrixPerimetre.Enabled = False Then TxtPrixPerimetre.Value = 0
            If TxtPrixSurface.Enabled = False Then TxtPrixSurface.Value = 0
        End If
        nAncien = CboDimension.SelectedIndex
    End Sub

    ''' <summary>
    ''' This enables all five price fields with their labels. The dimension handler then disables
    ''' what the chosen type does not use.
    ''' </summary>
    Private Sub TousActifs()
        TxtPrixLargeur.Enabled = True
        TxtPrixHauteur.Enabled = True
        TxtPrixLongueur.Enabled = True
        TxtPrixPerimetre.Enabled = True
        TxtPrixSurface.Enabled = True
        LblPrixLargeur.Enabled = True
        LblPrixHauteur.Enabled = True
        LblPrixLongueur.Enabled = True
        LblPrixPerimetre.Enabled = True
        LblPrixSurface.Enabled = True
    End Sub

    ''' <summary>
    ''' This disables all five price fields with their labels, so each dimension case only has to
    ''' enable the ones it needs.
    ''' </summary>
    Private Sub TousInactifs()
        TxtPrixLargeur.Enabled = False
        TxtPrixHauteur.Enabled = False
        TxtPrixLongueur.Enabled = False
        TxtPrixPerimetre.Enabled = False
        TxtPrixSurface.Enabled = False
        LblPrixLargeur.Enabled = False
        LblPrixHauteur.Enabled = False
        LblPrixLongueur.Enabled = False
        LblPrixPerimetre.Enabled = False
        LblPrixSurface.Enabled = False
    End Sub

    Private Sub CboFamille_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboFamille.AfterCloseUp, CboFamille.ValueChanged
        Static nAncien As Short = -1
        TxtFamille.Value = CboFamille.Value
        nAncien = CboFamille.SelectedIndex
    End Sub

    Private Sub CboFamilleCompatible_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboFamilleCompatible.AfterCloseUp, CboFamilleCompatible.ValueChanged
        Static nAncien As Short = -1
        TxtFamilleCompatible.Value = CboFamilleCompatible.Value
        nAncien = CboFamilleCompatible.SelectedIndex
    End Sub

    Private Sub CboGamme_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboGamme.AfterCloseUp, CboGamme.ValueChanged
        Static nAncien As Short = -1
        TxtGamme.Value = CboGamme.Value
        ' Setting DejaOccupe around MiseAJourEcran means a combo change made by that update does
        ' not start a second update.
        If Not DepuisFichier And DejaOccupe = False Then
            DejaOccupe = True
            MiseAJourEcran(True)
            DejaOccupe = False
        End If
    End Sub

    Private Sub CboGammeCompatible_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboGammeCompatible.AfterCloseUp, CboGammeCompatible.ValueChanged
        Static nAncien As Short = -1
        TxtGammeCompatible.Value = CboGammeCompatible.Value
        If Not DepuisFichier And DejaOccupe = False Then
            DejaOccupe = True
            MiseAJourEcran(False)
            DejaOccupe = False
        End If
        nAncien = CboGammeCompatible.SelectedIndex
    End Sub

    Private Sub CboMatiere_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboMatiere.AfterCloseUp, CboMatiere.ValueChanged
        Static nAncien As Short = -1
        TxtMatiere.Value = CboMatiere.Value
        If Not DepuisFichier And DejaOccupe = False Then
            DejaOccupe = True
            ' Usage options 0, 1 and 4 update the screen with True, and the other options with
            ' False.
            If TxtOption.Value < 2 Or TxtOption.Value = 4 Then
                MiseAJourEcran(True)
            Else
                MiseAJourEcran(False)
            End If
            DejaOccupe = False
        End If
        nAncien = CboMatiere.SelectedIndex
    End Sub

    ''' <summary>
    ''' Nothing is marked as modified while the reference is empty. After the first change the
    ''' toolbar is not touched again until bModification is reset.
    ''' </summary>
    Private Sub ModificationDonnees()
        If Not String.IsNullOrEmpty(TxtReference.Text.Trim) Then         'on ne sauve que s'il y a une reference
            If bModification = False Then       'activer la toolbar
                bModification = True
                zModificationTB(True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' This one switch enables or disables the save and cancel tools together.
    ''' </summary>
    Private Sub zModificationTB(ByVal bValeur As Boolean)
        Utb.Tools("id_sauver").SharedProps.Enabled = bValeur
        Utb.Tools("id_annuler").SharedProps.Enabled = bValeur
    End Sub

    Private Sub CboMatiereCompatible_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboMatiereCompatible.AfterCloseUp, CboMatiereCompatible.ValueChanged
        Static nAncien As Short = -1
        ' When nothing is selected, the text field and the screen are left as they are.
        If CboMatiereCompatible.SelectedIndex >= 0 Then
            TxtMatiereCompatible.Value = CboMatiereCompatible.Value
            If Not DepuisFichier And DejaOccupe = False Then
                DejaOccupe = True
                MiseAJourEcran(False)
                DejaOccupe = False
            End If
        End If
        nAncien = CboMatiereCompatible.SelectedIndex
    End Sub

    Private Sub CboRegroupement_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboRegroupement.AfterCloseUp, CboRegroupement.ValueChanged
        Static nAncien As Short = -1
        ' A grouping change marks the article as modified. With no selection, the stored grouping
        ' becomes 0.
        ModificationDonnees()
        If CboRegroupement.SelectedIndex >= 0 Then TxtRegroupement.Value = CboRegroupement.Value Else TxtRegroupement.Value = 0
        nAncien = CboRegroupement.SelectedIndex
    End Sub

#End Region

#End Region

End Class
