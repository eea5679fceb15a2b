' Partial form code that wires the property grid and the toolbar to the document being edited, and
' keeps the toolbar buttons' enabled states in step with the edits. Grid edits go through
' GetCodeType, ChkBordure or CheckSautDePage, which copy the row-0 value into a form field and
' then call StateBtnSave(True). StateBtnSave acts only after MbloadOk is set and while the
' document name is not blank. It enables Save and disables the layout button, or the reverse. Grid
' button clicks open modal editors: their fields are set before ShowDialog, read back afterwards,
' and the form is then disposed. Toolbar clicks are routed by tool key to the form's file and
' layout commands.
Partial Public Class FrmMajDocument
    Inherits System.Windows.Forms.Form

#Region "CodeType"

    ''' <summary>
    ''' Récupère le code du Type de la propiété.
    ''' </summary>
    Private Sub GetCodeType(ByVal Key As String)
        ' Only the ten section-type keys are handled, and each reads row 0 through CByte, so a
        ' value outside 0 to 255 raises an exception. Any other key leaves every field unchanged,
        ' but Save is still requested below.
        Select Case Key
            Case Mt_Grid_TypeEntetePg1
                MoTypeEntetePg1 = CByte(UpropDoc.prop_ReadValue(Key, 0))

            Case Mt_Grid_TypeEntetePgNext
                MoTypeEntetePgNext = CByte(UpropDoc.prop_ReadValue(Key, 0))

            Case Mt_Grid_TypeIntro
                MoTypeIntro = CByte(UpropDoc.prop_ReadValue(Key, 0))

            Case Mt_Grid_TypeCorps
                MoTypeCorps = CByte(UpropDoc.prop_ReadValue(Key, 0))

            Case Mt_Grid_TypeResumeDebut
                MoTypeResumeDebut = CByte(UpropDoc.prop_ReadValue(Key, 0))

            Case Mt_Grid_TypeCloture
                MoTypeCloture = CByte(UpropDoc.prop_ReadValue(Key, 0))

            Case Mt_Grid_TypeDessinsAnx
                MoTypeDessinAnx = CByte(UpropDoc.prop_ReadValue(Key, 0))

            Case Mt_Grid_TypeAttestation
                MoTypeAttestation = CByte(UpropDoc.prop_ReadValue(Key, 0))

            Case Mt_Grid_TypeBasPg1
                MoTypeBasPg1 = CByte(UpropDoc.prop_ReadValue(Key, 0))

            Case Mt_Grid_TypeBasPgNext
                MoTypeBasPgNext = CByte(UpropDoc.prop_ReadValue(Key, 0))
        End Select

        ' Le bouton "Sauver" devient actif
        StateBtnSave(True)
    End Sub

    ''' <summary>
    ''' Resets the same ten section-type fields that GetCodeType fills, so the two lists must be
    ''' kept identical when a section is added.
    ''' </summary>
    Private Sub ClearCodeType()
        MoTypeEntetePg1 = Nothing
        MoTypeEntetePgNext = Nothing
        MoTypeIntro = Nothing
        MoTypeCorps = Nothing
        MoTypeResumeDebut = Nothing
        MoTypeCloture = Nothing
        MoTypeDessinAnx = Nothing
        MoTypeAttestation = Nothing
        MoTypeBasPg1 = Nothing
        MoTypeBasPgNext = Nothing
    End Sub

#End Region

#Region "Gestion des états des boutons & co."

    ''' <summary>
    ''' Etat du bouton "Supprimer"
    ''' </summary>
    Private Sub StateBtnDel(ByVal bEtat As Boolean)
        ' A Nothing tool reference is skipped rather than raising, and the same guard is used by
        ' each of these state helpers.
        If Not MBtnDel Is Nothing Then
            MBtnDel.SharedProps.Enabled = bEtat
        End If
    End Sub

    ''' <summary>
    ''' Etat du bouton "Modèle"
    ''' </summary>
    Private Sub StateBtnModele(ByVal bEtat As Boolean)
        If Not MBtnModele Is Nothing Then
            MBtnModele.SharedProps.Enabled = bEtat
        End If
    End Sub

    ''' <summary>
    ''' Etat du bouton "Sauver"
    ''' </summary>
    Private Sub StateBtnSave(ByVal bEtat As Boolean)
        ' Until MbloadOk is true the call is ignored entirely. The document name is read from row
        ' 0 and trimmed, so a name of "  " counts as empty and forces Save off whatever bEtat is.
        ' With a name such as "Rapport", True gives Save on and layout off, and False gives Save
        ' off and layout on.
        If MbloadOk AndAlso Not MBtnSave Is Nothing Then
            If Not String.IsNullOrEmpty(UpropDoc.prop_ReadText(Mt_Grid_NomDoc, 0).Trim) Then
                MBtnSave.SharedProps.Enabled = bEtat
                ' Le bouton "Sauver" devient actif
                ' Dans ce cas, le bouton "Mise en page" est dessactivé
                ' Il pourra devenir actif automatiquement lorsque l'utilisateur cliquera sur le bouton "Sauver"
                MBtnMiseEnPage.SharedProps.Enabled = Not bEtat
            Else
                ' With a blank name the layout button is left as it was; only Save is switched
                ' off.
                MBtnSave.SharedProps.Enabled = False
            End If

        End If
    End Sub

    ''' <summary>
    ''' Etat du bouton "MiseEnPage"
    ''' </summary>
    Private Sub StateBtnMiseEnPage(ByVal bEtat As Boolean)
        If Not MBtnMiseEnPage Is Nothing Then
            MBtnMiseEnPage.SharedProps.Enabled = bEtat
        End If
    End Sub

    ''' <summary>
    ''' Etat du bouton "Sauver sous"
    ''' </summary>
    Private Sub StateBtnSaveSous(ByVal bEtat As Boolean)
        If Not MBtnSaveSous Is Nothing Then
            MBtnSaveSous.SharedProps.Enabled = bEtat
        End If
    End Sub

    ''' <summary>
    ''' Etat du bouton "Preview"
    ''' </summary>
    Private Sub StateBtnPreview(ByVal bEtat As Boolean)
        If Not MBtnPreview Is Nothing Then
            MBtnPreview.SharedProps.Enabled = bEtat
        End If
    End Sub

    ''' <summary>
    ''' Coche ou décoche les bordures sélectionnées par la CheckBox
    ''' </summary>
    Private Sub ChkBordure(ByVal Key As String, ByVal BordCheck As v_mod_Report.Bord, ByVal BordUnCheck As v_mod_Report.Bord, ByRef Bordure As v_mod_Report.Bord)
        ' Passes the checkbox state read from the grid to CheckBordure, together with the checked
        ' and unchecked border values and the ByRef Bordure, which CheckBordure can update in the
        ' caller's field.
        v_mod_Report.CheckBordure(CBool(UpropDoc.prop_ReadValue(Key, 0)), BordCheck, BordUnCheck, Bordure)
        ' Le bouton "Sauver" devient actif
        StateBtnSave(True)
    End Sub

    ''' <summary>
    ''' Le bouton "Sauver" devient actif
    ''' </summary>
    Private Sub CheckSautDePage(ByVal Key As String, ByRef bEtatSaut As Boolean)
        ' Bordure is ByRef, so the Boolean read from the grid is written straight into the field
        ' passed by the caller.
        bEtatSaut = CBool(UpropDoc.prop_ReadValue(Key, 0))
        ' Le bouton "Sauver" devient actif
        StateBtnSave(True)
    End Sub

    ''' <summary>
    ''' Test si le Tools est en cours.
    ''' </summary>
    Private Sub UpropDoc_prop_BeforeEdit(ByVal Key As String, ByVal Row As Short, ByVal Text As String, ByRef Cancel As Boolean) Handles UpropDoc.prop_BeforeEdit
        ' Only the layout-type property is watched here; edits to every other key pass through
        ' untouched and are never cancelled.
        Select Case Key
            Case Mt_Grid_TypeMiseEnPage
                ' The old text is captured only on the first edit. While MbGetTextOK stays True,
                ' later edits keep that first value, so comparing against it shows a change since
                ' the capture, not since the last keystroke.
                If Not MbGetTextOK Then
                    ' Sauve l'ancienne variable pour test du changement.
                    MtOldMiseEnPage = UpropDoc.prop_ReadText(Key, 0)
                    MbGetTextOK = True
                End If
        End Select
    End Sub

#End Region

#Region "Gestion du RichText"

    ''' <summary>
    ''' Gestion des clics sur les boutons de la grille des propriétés.
    ''' </summary>
    Private Sub UpropDoc_prop_ButtonClick(ByVal Key As String, ByVal Row As Short, ByVal Text As String) Handles UpropDoc.prop_ButtonClick

        ' The description opens the plain-text editor and the logo opens the file selector. Every
        ' RTF section passes four things to ShowFrmTextRTF: its own grid key, which receives the
        ' summary; the title key, whose label becomes the dialog subtitle; its text and RTF
        ' fields; and its font field, all by reference.
        Select Case Key
            Case Mt_Grid_LogoSociete
                ' The result of SelectLogo, which uses the form's Ofd dialog, is shown in row 0.
                ' Save is requested unconditionally here, whereas the text editors request it only
                ' when their dialog was not cancelled.
                UpropDoc.prop_DisplayValue(Key, 0, v_mod_Report.SelectLogo(Ofd, True), 0, Nothing)
                StateBtnSave(True)

            Case Mt_Grid_DescDoc
                ShowFrmText(Mt_Grid_DescDoc, MtDescDoc)

            Case Mt_Grid_EntetePgNextRTF
                ShowFrmTextRTF(Mt_Grid_EntetePgNextRTF, Mt_Grid_TitreEntetePgNext, MtEntetePgNextTxt, MtEntetePgNextRTF, MFontEntetePgNext)

            Case Mt_Grid_IntroRTF
                ShowFrmTextRTF(Mt_Grid_IntroRTF, Mt_Grid_TitreIntro, MtIntroTxt, MtIntroRTF, MFontIntro)

            Case Mt_Grid_ResumeDebutRTF
                ShowFrmTextRTF(Mt_Grid_ResumeDebutRTF, Mt_Grid_TitreResumeDebut, MtResumeDebutTxt, MtResumeDebutRTF, MFontResumeDebut)

            Case Mt_Grid_ClotureRTF
                ShowFrmTextRTF(Mt_Grid_ClotureRTF, Mt_Grid_TitreCloture, MtClotureTxt, MtClotureRTF, MFontCloture)

            Case Mt_Grid_AttestationRTF
                ShowFrmTextRTF(Mt_Grid_AttestationRTF, Mt_Grid_TitreAttestation, MtAttestationTxt, MtAttestationRTF, MFontAttestation)

            Case Mt_Grid_BasPg1RTF
                ShowFrmTextRTF(Mt_Grid_BasPg1RTF, Mt_Grid_TitreBasPg1, MtBasPg1Txt, MtBasPg1RTF, MFontBasPg1)

            Case Mt_Grid_BasPgNextRTF
                ShowFrmTextRTF(Mt_Grid_BasPgNextRTF, Mt_Grid_TitreBasPgNext, MtBasPgNextTxt, MtBasPgNextRTF, MFontBasPgNext)

        End Select
    End Sub

#End Region

#Region "Méthodes générales"

    ''' <summary>
    ''' The split container and the grid are always switched together, so neither stays usable while
    ''' the other is locked.
    ''' </summary>
    Private Sub EnableDisableGrid(ByVal bEtat As Boolean)
        If bEtat Then
            SplitContainer.Enabled = True
            UpropDoc.prop_EnableGrid()
        Else
            SplitContainer.Enabled = False
            UpropDoc.prop_DisableGrid()
        End If
    End Sub

    ''' <summary>
    ''' Disables a fixed list of company, signer and section properties in row 0.
    ''' ShowGridForSystemMRT enables exactly the same keys, so any key added here must be added
    ''' there as well, or it stays locked after switching back.
    ''' </summary>
    Private Sub ShowGridForPersoMRT()
        UpropDoc.prop_Disable(Mt_Grid_NomSociete, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_AdresseSociete, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_CodePostalSociete, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_LocaliteSociete, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_TelSociete, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_FaxSociete, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_EmailSociete, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_SiteWebSociete, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_LogoSociete, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_TitreSignataire, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_NomSignataire, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_UseRespDossier, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_TypeEntetePg1, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_BordEntetePg1, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_TypeEntetePgNext, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_EntetePgNextRTF, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_BordEntetePgNext, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_TypeIntro, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_IntroRTF, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_BordIntro, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_IntroSautPgApres, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_TypeResumeDebut, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_ResumeDebutRTF, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_BordResumeDebut, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_ResumeDebutSautPgApres, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_TypeCorps, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_BordCorpsH, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_BordCorpsD, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_BordCorpsB, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_BordCorpsG, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_CorpsSautPgApres, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_TypeCloture, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_ClotureRTF, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_BordCloture, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_ClotureSautPgApres, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_TypeDessinsAnx, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_DessinsAnxSautPgApres, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_TypeAttestation, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_AttestationRTF, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_TypeBasPg1, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_BasPg1RTF, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_BordHBasPg1, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_TypeBasPgNext, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_BasPgNextRTF, 0, True)
        UpropDoc.prop_Disable(Mt_Grid_BordHBasPgNext, 0, True)
    End Sub

    ''' <summary>
    ''' Mirror of ShowGridForPersoMRT over the same keys in the same order.
    ''' </summary>
    Private Sub ShowGridForSystemMRT()
        UpropDoc.prop_Enable(Mt_Grid_NomSociete, 0)
        UpropDoc.prop_Enable(Mt_Grid_AdresseSociete, 0)
        UpropDoc.prop_Enable(Mt_Grid_CodePostalSociete, 0)
        UpropDoc.prop_Enable(Mt_Grid_LocaliteSociete, 0)
        UpropDoc.prop_Enable(Mt_Grid_TelSociete, 0)
        UpropDoc.prop_Enable(Mt_Grid_FaxSociete, 0)
        UpropDoc.prop_Enable(Mt_Grid_EmailSociete, 0)
        UpropDoc.prop_Enable(Mt_Grid_SiteWebSociete, 0)
        UpropDoc.prop_Enable(Mt_Grid_LogoSociete, 0)
        UpropDoc.prop_Enable(Mt_Grid_TitreSignataire, 0)
        UpropDoc.prop_Enable(Mt_Grid_NomSignataire, 0)
        UpropDoc.prop_Enable(Mt_Grid_UseRespDossier, 0)
        UpropDoc.prop_Enable(Mt_Grid_TypeEntetePg1, 0)
        UpropDoc.prop_Enable(Mt_Grid_BordEntetePg1, 0)
        UpropDoc.prop_Enable(Mt_Grid_TypeEntetePgNext, 0)
        UpropDoc.prop_Enable(Mt_Grid_EntetePgNextRTF, 0)
        UpropDoc.prop_Enable(Mt_Grid_BordEntetePgNext, 0)
        UpropDoc.prop_Enable(Mt_Grid_TypeIntro, 0)
        UpropDoc.prop_Enable(Mt_Grid_IntroRTF, 0)
        UpropDoc.prop_Enable(Mt_Grid_BordIntro, 0)
        UpropDoc.prop_Enable(Mt_Grid_IntroSautPgApres, 0)
        UpropDoc.prop_Enable(Mt_Grid_TypeResumeDebut, 0)
        UpropDoc.prop_Enable(Mt_Grid_ResumeDebutRTF, 0)
        UpropDoc.prop_Enable(Mt_Grid_BordResumeDebut, 0)
        UpropDoc.prop_Enable(Mt_Grid_ResumeDebutSautPgApres, 0)
        UpropDoc.prop_Enable(Mt_Grid_TypeCorps, 0)
        UpropDoc.prop_Enable(Mt_Grid_BordCorpsH, 0)
        UpropDoc.prop_Enable(Mt_Grid_BordCorpsD, 0)
        UpropDoc.prop_Enable(Mt_Grid_BordCorpsB, 0)
        UpropDoc.prop_Enable(Mt_Grid_BordCorpsG, 0)
        UpropDoc.prop_Enable(Mt_Grid_CorpsSautPgApres, 0)
        UpropDoc.prop_Enable(Mt_Grid_TypeCloture, 0)
        UpropDoc.prop_Enable(Mt_Grid_ClotureRTF, 0)
        UpropDoc.prop_Enable(Mt_Grid_BordCloture, 0)
        UpropDoc.prop_Enable(Mt_Grid_ClotureSautPgApres, 0)
        UpropDoc.prop_Enable(Mt_Grid_TypeDessinsAnx, 0)
        UpropDoc.prop_Enable(Mt_Grid_DessinsAnxSautPgApres, 0)
        UpropDoc.prop_Enable(Mt_Grid_TypeAttestation, 0)
        UpropDoc.prop_Enable(Mt_Grid_AttestationRTF, 0)
        UpropDoc.prop_Enable(Mt_Grid_TypeBasPg1, 0)
        UpropDoc.prop_Enable(Mt_Grid_BasPg1RTF, 0)
        UpropDoc.prop_Enable(Mt_Grid_BordHBasPg1, 0)
        UpropDoc.prop_Enable(Mt_Grid_TypeBasPgNext, 0)
        UpropDoc.prop_Enable(Mt_Grid_BasPgNextRTF, 0)
        UpropDoc.prop_Enable(Mt_Grid_BordHBasPgNext, 0)
    End Sub

    ''' <summary>
    ''' The dialog gets the short text, the font, the RTF and the subtitle. Setting GbTxtSimple to
    ''' False asks for rich-text editing.
    ''' </summary>
    Private Sub ShowFrmTextRTF(ByVal Key As String, ByVal KeyTitle As String, ByRef tTxt As String, ByRef tTxtRTF As String, ByRef Police As Font)
        FrmMajText.Gtxt = tTxt
        FrmMajText.GFont = Police
        FrmMajText.GtxtRTF = tTxtRTF
        FrmMajText.GbTxtSimple = False
        FrmMajText.GtSubTiTle = UpropDoc.prop_ReadLabel(KeyTitle, 0)
        FrmMajText.ShowDialog(Me)
        If Not FrmMajText.GbAnnule Then
            ' tTxt receives only a summary for the grid, not the full text. A 25-character text
            ' becomes its first 20 characters plus "...", while a 12-character text is kept as is,
            ' and the result is trimmed in both cases. The full content survives only in the RTF
            ' field.
            If FrmMajText.Gtxt.Length > 20 Then
                tTxt = CType(Microsoft.VisualBasic.Strings.Left(FrmMajText.Gtxt, 20) + "...", String).Trim
            Else
                tTxt = Microsoft.VisualBasic.Strings.Left(FrmMajText.Gtxt, 20).Trim
            End If
            StateBtnSave(True)
        End If
        ' The RTF and the font are copied back even after a cancel, so they take whatever the
        ' dialog holds at that point. The grid is then refreshed with tTxt, which is unchanged on
        ' cancel.
        tTxtRTF = FrmMajText.GtxtRTF
        Police = FrmMajText.GFont
        UpropDoc.prop_DisplayValue(Key, 0, tTxt, 0, Nothing)
        FrmMajText.Dispose()
    End Sub

    ''' <summary>
    ''' Unlike ShowFrmTextRTF, this keeps the full text in tTxt and shows only the 20-character
    ''' summary in the grid. On cancel, neither the field nor the grid changes.
    ''' </summary>
    Private Sub ShowFrmText(ByVal Key As String, ByRef tTxt As String)
        FrmEditNote.Gt_texteTitre = UpropDoc.prop_ReadLabel(Key, 0)
        FrmEditNote.Gl_TexteStart = tTxt
        FrmEditNote.ShowDialog(Me)
        If Not FrmEditNote.Gb_Annule Then
            If FrmEditNote.Gl_TexteEnd.Length > 20 Then
                UpropDoc.prop_DisplayValue(Key, 0, CType(Microsoft.VisualBasic.Strings.Left(FrmEditNote.Gl_TexteEnd, 20) + "...", String).Trim, 0, Nothing)
            Else
                UpropDoc.prop_DisplayValue(Key, 0, Microsoft.VisualBasic.Strings.Left(FrmEditNote.Gl_TexteEnd, 20).Trim, 0, Nothing)
            End If
            tTxt = FrmEditNote.Gl_TexteEnd
            StateBtnSave(True)
        End If
        FrmEditNote.Dispose()
    End Sub

    ''' <summary>
    ''' The wizard opens only when AnnulerDeplacement returns False. The wizard form is disposed
    ''' whether or not it was finished.
    ''' </summary>
    Private Sub AssistantNouveau()
        If Not AnnulerDeplacement() Then
            FrmAssNouvDoc.ShowDialog(Me)
            If FrmAssNouvDoc.GbTerminer Then
                ' The new document is looked up by the id the wizard returns and becomes MDoc.
                ' ShowDocument and Preview then work on it.
                MDoc = GDataTableDocuments.FindById(FrmAssNouvDoc.GIdDoc)
                MbOpenSaveOK = True
                ' Passing False switches Save off for the freshly loaded document. When MbloadOk
                ' is set and the name is not blank, it also re-enables the layout button.
                StateBtnSave(False)
                ShowDocument()
                Call Preview()
            End If
            FrmAssNouvDoc.Dispose()
        End If
    End Sub

#End Region

#Region "Méthodes de l'UltraToolBar"

    ''' <summary>
    ''' Tool keys are matched as literal strings, so they must equal the keys defined on the
    ''' toolbar. Unmatched keys are ignored.
    ''' </summary>
    Private Sub Utb_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Utb.ToolClick
        Select Case e.Tool.Key
            Case "id_nouveau"
                Nouveau(0)
            Case "id_assnouveau"
                AssistantNouveau()

            Case "id_ouvrir"
                Ouvrir()

            Case "id_sauvegarder"
                ' True saves to the current document and False is the "save as" path; both go
                ' through the same Sauver method.
                Sauver(True)
            Case "id_sauversous"
                Sauver(False)

            Case "id_supprimer"
                Supprimer()

            Case "id_fermer"
                Fermer()

            Case "id_actualiser"
                Preview()

            Case "id_editer"
                Editer()

            Case "id_modele"
                SaveModeleMiseEnPageAv()

            Case "id_miseenpgav"
                MiseEnPageAv()
        End Select
    End Sub

#End Region

End Class
