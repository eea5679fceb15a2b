' Builds the preview of a report document and runs its new, open, save and save-as commands. The
' document's settings are edited in row 0 of the property grid UpropDoc, and the current row is
' kept in MDoc, a row of the shared table GDataTableDocuments. Preview reads the layout settings,
' resolves a .mrt template path, initializes the Stimulsoft report and viewer, then adds the
' document's sections. Nouveau and Ouvrir first call AnnulerDeplacement, which may save pending
' changes through Sauver. Sauver either updates the existing row or passes to mSauver, which
' creates a row with a new Id. MbOpenSaveOK and the button states are updated together after each
' command.
Imports System.Drawing.Text
Imports System.Windows.Forms

Imports Stimulsoft.Base
Imports Stimulsoft.Report
Imports Stimulsoft.Report.Viewer

Partial Public Class FrmMajDocument
    Inherits System.Windows.Forms.Form

#Region " ENUMERATIONS "


#End Region

#Region " CODE "

    ''' <summary>
    ''' Builds and shows the preview. It sets up the report from the chosen template and, for
    ''' standard templates only, adds every section from the grid values. Each path that returns
    ''' ends the wait state started here through d_FinAttente.
    ''' </summary>
    Private Sub Preview()
        Dim bDessCote As Boolean, dLargMaxi As Single, dHautMaxi As Single, nEchelle As Int16
        Dim MaLangue As Byte
        Dim sTypeMiseEnPage As String, bPerso As Boolean
        Dim sCodeEntetePg1 As String, sCodeEntetePgNext As String
        Dim sCodeIntro As String, sCodeResumeDebut As String, sCodeCorps As String, sCodeCloture As String, sCodeDessinAnx As String, sCodeAttestation As String
        Dim sCodeBasPg1 As String, sCodeBasPgNext As String

        'Effacement bouton Preview
        d_DebutAttente(False)

        'Code des items
        sCodeEntetePg1 = d_mod_ListControl.Contains(GdicHeaderPg1, MoTypeEntetePg1)
        ' Each section's code comes from its own collection, paired with the type field for that
        ' section. These strings are used only by the section builders in the standard-template
        ' branch below.
        sCodeEntetePgNext = d_mod_ListControl.Contains(GdicHeaderPgNext, MoTypeEntetePgNext)
        sCodeIntro = d_mod_ListControl.Contains(GdicIntro, MoTypeIntro)
        sCodeResumeDebut = d_mod_ListControl.Contains(GdicResDebut, MoTypeResumeDebut)
        sCodeCorps = d_mod_ListControl.Contains(GdicCorps, MoTypeCorps)
        sCodeCloture = d_mod_ListControl.Contains(GdicCloture, MoTypeCloture)
        sCodeDessinAnx = d_mod_ListControl.Contains(GdicDessAnx, MoTypeDessinAnx)
        sCodeAttestation = d_mod_ListControl.Contains(GdicAttest, MoTypeAttestation)
        sCodeBasPg1 = d_mod_ListControl.Contains(GdicFooterPg1, MoTypeBasPg1)
        sCodeBasPgNext = d_mod_ListControl.Contains(GdicFooterPgNext, MoTypeBasPgNext)

        'Mise en Page
        bDessCote = UpropDoc.prop_ReadValue(Mt_Grid_DessCote, 0)
        dLargMaxi = UpropDoc.prop_ReadValue(Mt_Grid_LargMaxi, 0)
        dHautMaxi = UpropDoc.prop_ReadValue(Mt_Grid_HautMaxi, 0)
        nEchelle = UpropDoc.prop_ReadValue(Mt_Grid_Echelle, 0)
        ' MaLangue is a Byte, so the language text must convert to a whole number from 0 to 255.
        ' Otherwise the implicit conversion throws here, outside the Try.
        MaLangue = UpropDoc.prop_ReadText(Mt_Grid_LangueDoc, 0)
        sTypeMiseEnPage = UpropDoc.prop_ReadText(Mt_Grid_TypeMiseEnPage, 0)
        ' A custom layout is recognised only by the GtPerso prefix on the stored layout type.
        bPerso = sTypeMiseEnPage.StartsWith(GtPerso)
        Try
            If Not bPerso Then
                ' For example, a standard type "Lettre" becomes GtCheminSystemReports &
                ' "Lettre.mrt".
                sTypeMiseEnPage = GtCheminSystemReports & sTypeMiseEnPage & ".mrt"
            Else
                ' Removes the prefix plus one separator character. For example, if GtPerso were 3
                ' characters long, "ABC-Lettre" would lose its first 4 characters and resolve to
                ' GtCheminDataReports & "Lettre.mrt".
                sTypeMiseEnPage = sTypeMiseEnPage.Remove(0, GtPerso.Length + 1)
                sTypeMiseEnPage = GtCheminDataReports & sTypeMiseEnPage & ".mrt"
            End If
            ' If the template cannot be loaded, the error is shown, the wait state ends and the
            ' method returns here.
            InitReport(StiRapport, StiViewerCtrl, MDoc, sTypeMiseEnPage, MaLangue, bDessCote, dLargMaxi, dHautMaxi, nEchelle, CType(9, StiGlobalGuiStyle), False)

        Catch ex As Exception
            ' A failed InitReport must not leave the form in its wait state, so the wait state is
            ' ended before leaving.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            d_FinAttente()
            Exit Sub
        End Try
        ' The disabled preview button is taken as the sign of an empty document. The viewer is
        ' then detached from the report, but the sections below are still built.
        If Not MBtnPreview.SharedProps.Enabled Then     '<=> Si DocumentVide
            StiViewerCtrl.Report = Nothing
        Else
            StiViewerCtrl.Report = StiRapport
        End If

        ' Commits any cell still being edited, so the section builders below read the last typed
        ' values.
        UpropDoc.prop_FinishEditing()
        ' When the template file is missing, no section is built and nothing is previewed; only
        ' the wait state is ended.
        If Not System.IO.File.Exists(sTypeMiseEnPage) Then
        Else
            Try

                'Création des différend's paragraphes du document
                CheckFont()
                ' CheckFont and Marges run for both standard and custom templates, before any
                ' section is added.
                Marges()
                ' Sections are added only to standard templates; a custom template is previewed as
                ' it was designed.
                If Not bPerso Then 'Modele existant
                    v_mod_Report.EntetePg1(StiRapport, 0, "EntetePg1", sCodeEntetePg1, MtFontDoc, UpropDoc.prop_ReadText(Mt_Grid_NomSociete, 0), UpropDoc.prop_ReadText(Mt_Grid_AdresseSociete, 0), UpropDoc.prop_ReadText(Mt_Grid_CodePostalSociete, 0), UpropDoc.prop_ReadText(Mt_Grid_LocaliteSociete, 0), UpropDoc.prop_ReadText(Mt_Grid_TelSociete, 0), UpropDoc.prop_ReadText(Mt_Grid_FaxSociete, 0), UpropDoc.prop_ReadText(Mt_Grid_EmailSociete, 0), UpropDoc.prop_ReadText(Mt_Grid_SiteWebSociete, 0), UpropDoc.prop_ReadText(Mt_Grid_LogoSociete, 0), UpropDoc.prop_ReadValue(Mt_Grid_BordEntetePg1, 0), True)
                    v_mod_Report.EntetePgNext(StiRapport, 0, "EntetePgNext", sCodeEntetePgNext, MtEntetePgNextRTF, UpropDoc.prop_ReadValue(Mt_Grid_BordEntetePgNext, 0), True)
                    v_mod_Report.Intro(StiRapport, 0, "IntroPg1", sCodeIntro, MtIntroRTF, MtFontDoc, UpropDoc.prop_ReadValue(Mt_Grid_BordIntro, 0), MbIntroSautPgApres, UpropDoc.prop_ReadText(Mt_Grid_LocaliteSociete, 0), True)
                    ' ResumeDebut reuses the "IntroPg1" name with 1 as its second argument.
                    ' Further down, DessinAnnexe and Attestation reuse "ResumeDeFin" with 1 and 2,
                    ' after Cloture has used 0.
                    v_mod_Report.ResumeDebut(StiRapport, 1, "IntroPg1", sCodeResumeDebut, MtResumeDebutRTF, UpropDoc.prop_ReadValue(Mt_Grid_BordResumeDebut, 0), MbResumeDebutSautPgApres, True)
                    v_mod_Report.Corps(StiRapport, 0, "CorpsRpt", sCodeCorps, UpropDoc.prop_ReadValue(Mt_Grid_CorpsSautPgApres, 0), MoBordCorpsH, MoBordCorpsD, MoBordCorpsB, MoBordCorpsG, UpropDoc.prop_ReadValue(Mt_Grid_LargMaxi, 0), UpropDoc.prop_ReadValue(Mt_Grid_HautMaxi, 0), True)
                    v_mod_Report.Cloture(StiRapport, 0, "ResumeDeFin", sCodeCloture, MtClotureRTF, MtFontDoc, UpropDoc.prop_ReadValue(Mt_Grid_BordCloture, 0), MbClotureSautPgAvant, UpropDoc.prop_ReadValue(Mt_Grid_UseRespDossier, 0), UpropDoc.prop_ReadText(Mt_Grid_TitreSignataire, 0), UpropDoc.prop_ReadText(Mt_Grid_NomSignataire, 0), True)
                    v_mod_Report.DessinAnnexe(StiRapport, 1, "ResumeDeFin", sCodeDessinAnx, UpropDoc.prop_ReadValue(Mt_Grid_DessinsAnxSautPgApres, 0), UpropDoc.prop_ReadValue(Mt_Grid_LargMaxi, 0), UpropDoc.prop_ReadValue(Mt_Grid_HautMaxi, 0), True)
                    v_mod_Report.Attestation(StiRapport, 2, "ResumeDeFin", sCodeAttestation, MtAttestationRTF, True)
                    v_mod_Report.PiedPage1(StiRapport, 0, "PiedPg1", sCodeBasPg1, "stiTxtLibrePg1Pied", MtBasPg1RTF, UpropDoc.prop_ReadValue(Mt_Grid_BordHBasPg1, 0), True)
                    v_mod_Report.PiedPageNext(StiRapport, 0, "PiedPgNext", sCodeBasPgNext, "stiRichPiedLibre", MtBasPgNextRTF, UpropDoc.prop_ReadValue(Mt_Grid_BordHBasPgNext, 0), True)
                End If
                ' Runs for both standard and custom templates once the sections are in place.
                v_mod_Report.PreviewRpt(StiRapport, True)

            Catch ex As Exception
                ' Shows an error from any section builder or from the preview itself. The Finally
                ' brings the form back to the front whether or not the preview worked.
                MessageBox.Show(ex.Message, "Preview", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                BringToFront()
            End Try
        End If
        'Remise bouton Preview
        d_FinAttente()
    End Sub

    ''' <summary>
    ''' Returns True only when the user chooses Cancel. With no pending changes (save button
    ''' disabled), no question is asked and the default False is returned. Yes saves in place and
    ''' then returns False; No returns False without saving.
    ''' </summary>
    Private Function AnnulerDeplacement() As Boolean

        If MBtnSave.SharedProps.Enabled Then
            Select Case d_Message(d_TraduitTexte("ModificationsNonSauvees!Sauver?"), "", Msg_Icons.Question,
                                  d_mod_Messages.Msg_Buttons.YesNoCancel, d_mod_Messages.Msg_DefaultButtons.Default_Button1,
                                  d_mod_Messages.Msg_Style.Application)
                Case CInt(DialogResult.Yes)
                    Sauver(True)
                Case CInt(DialogResult.No)
                Case CInt(DialogResult.Cancel)
                    Return True
            End Select
        End If
    End Function

    ''' <summary>
    ''' Starts a new document. The old name and layout type are read before anything is cleared. The
    ''' full reset of layout, company and section fields runs only when the previous layout was
    ''' custom or the previous document had no name. Otherwise those values are kept for the new
    ''' document. IdRpt is passed on only to FillCboType.
    ''' </summary>
    Private Sub Nouveau(ByVal IdRpt As Integer)
        Dim sNomDoc As String, sTypeMiseEnPage As String

        sNomDoc = UpropDoc.prop_ReadText(Mt_Grid_NomDoc, 0)
        sTypeMiseEnPage = UpropDoc.prop_ReadText(Mt_Grid_TypeMiseEnPage, 0)

        ' Nothing is changed when the user cancels the unsaved-changes question.
        If Not AnnulerDeplacement() Then

            MDoc = Nothing
            HideBtnSaveModele(False)

            'ID
            UpropDoc.prop_DisplayValue(Mt_Grid_IdDoc, 0, 0, 0, Nothing)
            ' The Id cell stays editable only when GbVisualBasic is set. The same rule is applied
            ' in mSauver.
            If GbVisualBasic Then
                UpropDoc.prop_Disable(Mt_Grid_IdDoc, 0, False)
            Else
                UpropDoc.prop_Disable(Mt_Grid_IdDoc, 0, True)
            End If
            'Nom Document
            UpropDoc.prop_DisplayValue(Mt_Grid_NomDoc, 0, String.Empty, 0, Nothing)
            'Detail Document
            UpropDoc.prop_DisplayValue(Mt_Grid_DescDoc, 0, String.Empty, 0, Nothing)
            MtDescDoc = String.Empty
            'Format Rapport
            UpropDoc.prop_DisplayValue(Mt_Grid_TypeMiseEnPage, 0, "", 0, Nothing)
            UpropDoc.prop_Enable(Mt_Grid_TypeMiseEnPage, 0)
            FillCboType(IdRpt)
            ' Or evaluates both tests. For example, if the previous document was named "Devis"
            ' with a standard layout, neither test holds and the previous layout values stay in
            ' place.
            If sTypeMiseEnPage.StartsWith(GtPerso) Or String.IsNullOrEmpty(sNomDoc) Then

                'Langue
                UpropDoc.prop_DisplayValue(Mt_Grid_LangueDoc, 0, "1", 0, Nothing)

                'Nombre d'exemplaires
                UpropDoc.prop_DisplayValue(Mt_Grid_NbrExplDoc, 0, 1, 0, Nothing)

                'Police
                UpropDoc.prop_DisplayValue(Mt_Grid_PoliceDoc, 0, MtPoliceDefault, 0, Nothing)

                'Marges
                UpropDoc.prop_DisplayValue(Mt_Grid_MargeHDoc, 0, 0.5, 0, Nothing)
                UpropDoc.prop_DisplayValue(Mt_Grid_MargeDDoc, 0, 0.5, 0, Nothing)
                UpropDoc.prop_DisplayValue(Mt_Grid_MargeBDoc, 0, 0.5, 0, Nothing)
                ' Default layout of a new document: 0.5 on every margin, scale 50, drawings at
                ' most 5 wide by 10 high, one copy and language "1".
                UpropDoc.prop_DisplayValue(Mt_Grid_MargeGDoc, 0, 0.5, 0, Nothing)

                'Echelle
                UpropDoc.prop_DisplayValue(Mt_Grid_Echelle, 0, 50, 0, Nothing)

                'Dessin Soté si Cote >0
                UpropDoc.prop_DisplayValue(Mt_Grid_DessCote, 0, True, 0, Nothing)

                'Dimension dessins
                UpropDoc.prop_DisplayValue(Mt_Grid_LargMaxi, 0, 5, 0, Nothing)
                UpropDoc.prop_DisplayValue(Mt_Grid_HautMaxi, 0, 10, 0, Nothing)

                'Raison Sociale
                UpropDoc.prop_DisplayValue(Mt_Grid_NomSociete, 0, String.Empty, 0, Nothing)

                'Rue & No & Complement Adresse
                UpropDoc.prop_DisplayValue(Mt_Grid_AdresseSociete, 0, String.Empty, 0, Nothing)

                'NPA
                UpropDoc.prop_DisplayValue(Mt_Grid_CodePostalSociete, 0, String.Empty, 0, Nothing)

                'Localite
                UpropDoc.prop_DisplayValue(Mt_Grid_LocaliteSociete, 0, String.Empty, 0, Nothing)

                'No tel
                UpropDoc.prop_DisplayValue(Mt_Grid_TelSociete, 0, String.Empty, 0, Nothing)

                'No Fax
                UpropDoc.prop_DisplayValue(Mt_Grid_FaxSociete, 0, String.Empty, 0, Nothing)

                'E-mail
                UpropDoc.prop_DisplayValue(Mt_Grid_EmailSociete, 0, String.Empty, 0, Nothing)

                'Site WEB
                UpropDoc.prop_DisplayValue(Mt_Grid_SiteWebSociete, 0, String.Empty, 0, Nothing)

                'Logo (PAth)
                UpropDoc.prop_DisplayValue(Mt_Grid_LogoSociete, 0, String.Empty, 0, Nothing)

                'Titre Dossier
                UpropDoc.prop_DisplayValue(Mt_Grid_TitreSignataire, 0, String.Empty, 0, Nothing)

                'Signataire Dossier
                UpropDoc.prop_DisplayValue(Mt_Grid_NomSignataire, 0, String.Empty, 0, Nothing)
                UpropDoc.prop_DisplayValue(Mt_Grid_UseRespDossier, 0, False, 0, Nothing)
                ' The field is reset with the grid cell so the two stay in agreement.
                MbUseRespDossier = False

                'Code TypeEntetePg1
                UpropDoc.prop_DisplayValue(Mt_Grid_TypeEntetePg1, 0, String.Empty, 0, Nothing)

                'Bord EntetePg1
                UpropDoc.prop_DisplayValue(Mt_Grid_BordEntetePg1, 0, False, 0, Nothing)

                'Code TypeEntete Pg2++
                UpropDoc.prop_DisplayValue(Mt_Grid_TypeEntetePgNext, 0, String.Empty, 0, Nothing)

                'Code RTF EntetePg2++
                UpropDoc.prop_DisplayValue(Mt_Grid_EntetePgNextRTF, 0, String.Empty, 0, Nothing)

                'Bord EntetePg2++
                UpropDoc.prop_DisplayValue(Mt_Grid_BordEntetePgNext, 0, False, 0, Nothing)
                ' Each section is cleared in two places: its grid cells, and its font, plain-text
                ' and RTF fields through ClearPropRTF. Some sections pass PasDeBord to
                ' ClearPropRTF, others their current border field.
                ClearPropRTF(MFontEntetePgNext, MtEntetePgNextTxt, MtEntetePgNextRTF, v_mod_Report.Bord.PasDeBord)


                'Code TypeIntro
                UpropDoc.prop_DisplayValue(Mt_Grid_TypeIntro, 0, String.Empty, 0, Nothing)

                'Code RTF Intro
                UpropDoc.prop_DisplayValue(Mt_Grid_IntroRTF, 0, String.Empty, 0, Nothing)

                'Bord Intro 
                UpropDoc.prop_DisplayValue(Mt_Grid_BordIntro, 0, False, 0, Nothing)

                'Saut page apres le contenu
                UpropDoc.prop_DisplayValue(Mt_Grid_IntroSautPgApres, 0, False, 0, Nothing)
                ClearPropRTF(MFontIntro, MtIntroTxt, MtIntroRTF, MoBordIntro)


                'Code TypeResumeDebut
                UpropDoc.prop_DisplayValue(Mt_Grid_TypeResumeDebut, 0, String.Empty, 0, Nothing)

                'Code RTF ResumeDebut
                UpropDoc.prop_DisplayValue(Mt_Grid_ResumeDebutRTF, 0, String.Empty, 0, Nothing)

                'Bord ResumeDebut 
                UpropDoc.prop_DisplayValue(Mt_Grid_BordResumeDebut, 0, False, 0, Nothing)

                'Saut page Apres le contenu
                UpropDoc.prop_DisplayValue(Mt_Grid_ResumeDebutSautPgApres, 0, False, 0, Nothing)
                ClearPropRTF(MFontResumeDebut, MtResumeDebutTxt, MtResumeDebutRTF, MoBordResumeDebut)


                UpropDoc.prop_DisplayValue(Mt_Grid_TypeCorps, 0, String.Empty, 0, Nothing)
                UpropDoc.prop_DisplayValue(Mt_Grid_BordCorpsH, 0, False, 0, Nothing)
                UpropDoc.prop_DisplayValue(Mt_Grid_BordCorpsD, 0, False, 0, Nothing)
                UpropDoc.prop_DisplayValue(Mt_Grid_BordCorpsB, 0, False, 0, Nothing)
                UpropDoc.prop_DisplayValue(Mt_Grid_BordCorpsG, 0, False, 0, Nothing)

                'Saut page Apres le contenu
                UpropDoc.prop_DisplayValue(Mt_Grid_CorpsSautPgApres, 0, False, 0, Nothing)

                ClearPropRTF(MFontCorps, MtCorpsTxt, MtCorpsRTF, v_mod_Report.Bord.PasDeBord)


                UpropDoc.prop_DisplayValue(Mt_Grid_TypeCloture, 0, String.Empty, 0, Nothing)
                UpropDoc.prop_DisplayValue(Mt_Grid_ClotureRTF, 0, String.Empty, 0, Nothing)
                UpropDoc.prop_DisplayValue(Mt_Grid_BordCloture, 0, False, 0, Nothing)
                UpropDoc.prop_DisplayValue(Mt_Grid_ClotureSautPgApres, 0, False, 0, Nothing)
                ClearPropRTF(MFontCloture, MtClotureTxt, MtClotureRTF, MoBordCloture)

                UpropDoc.prop_DisplayValue(Mt_Grid_TypeDessinsAnx, 0, String.Empty, 0, Nothing)
                UpropDoc.prop_DisplayValue(Mt_Grid_DessinsAnxSautPgApres, 0, False, 0, Nothing)
                UpropDoc.prop_DisplayValue(Mt_Grid_TypeAttestation, 0, String.Empty, 0, Nothing)
                UpropDoc.prop_DisplayValue(Mt_Grid_AttestationRTF, 0, String.Empty, 0, Nothing)
                ClearPropRTF(MFontAttestation, MtAttestationTxt, MtAttestationRTF, v_mod_Report.Bord.PasDeBord)

                'BasPg1  
                UpropDoc.prop_DisplayValue(Mt_Grid_TypeBasPg1, 0, String.Empty, 0, Nothing)
                UpropDoc.prop_DisplayValue(Mt_Grid_BasPg1RTF, 0, String.Empty, 0, Nothing)
                UpropDoc.prop_DisplayValue(Mt_Grid_BordHBasPg1, 0, False, 0, Nothing)
                ClearPropRTF(MFontBasPg1, MtBasPg1Txt, MtBasPg1RTF, MoBordHBasPg1)

                'BasPg+  
                UpropDoc.prop_DisplayValue(Mt_Grid_TypeBasPgNext, 0, String.Empty, 0, Nothing)
                UpropDoc.prop_DisplayValue(Mt_Grid_BasPgNextRTF, 0, String.Empty, 0, Nothing)
                UpropDoc.prop_DisplayValue(Mt_Grid_BordHBasPgNext, 0, False, 0, Nothing)
                ClearPropRTF(MFontBasPgNext, MtBasPgNextTxt, MtBasPgNextRTF, MoBordHBasPgNext)

                ' Runs only inside the full reset, after every section field has been cleared.
                ClearCodeType()
            End If
            ' A new document cannot be deleted or saved yet, but it can be previewed. MbOpenSaveOK
            ' False marks it as not yet stored.
            StateBtnDel(False)
            EnableDisableGrid(True)
            StateBtnSave(False)
            StateBtnSaveSous(False)
            StateBtnPreview(True)
            MbOpenSaveOK = False
        End If
    End Sub

    ''' <summary>
    ''' True when some row's trimmed name equals the trimmed grid name, compared with case. A
    ''' matching row whose stored name is empty still gives False, because only the stored name is
    ''' tested for emptiness.
    ''' </summary>
    Private Function NomDocExis() As Boolean
        Dim NomDoc As String

        NomDoc = UpropDoc.prop_ReadText(Mt_Grid_NomDoc, 0).Trim

        Dim ResNom = From tNom In GDataTableDocuments Where tNom.tNomDocument.Trim.Equals(NomDoc)

        Return Not String.IsNullOrEmpty((From tNom In ResNom Select tNom.tNomDocument).FirstOrDefault)

    End Function

    ''' <summary>
    ''' Saves the document. With bSaveNormal True it updates the row found by the grid Id in place;
    ''' with False it asks for a new name and saves a copy. When no row has that Id, the trimmed,
    ''' upper-cased grid name goes to mSauver, whatever bSaveNormal is.
    ''' </summary>
    Private Sub Sauver(ByVal bSaveNormal As Boolean)
        Dim MaNewDoc As tbl_DocumentsRow
        Dim iIndex As Integer
        Dim cNomDoc As String

        UpropDoc.prop_FinishEditing()
        iIndex = UpropDoc.prop_ReadValue(Mt_Grid_IdDoc, 0)
        MaNewDoc = GDataTableDocuments.FindById(iIndex)
        cNomDoc = UpropDoc.prop_ReadText(Mt_Grid_NomDoc, 0).Trim.ToUpper
        If RecordExist(MaNewDoc) Then

            If bSaveNormal Then

                'Save sur document existant
                'Verifier si l'utilisateur n'essaye pas d'enregister le document en 1 document existant
                'Si le nom du document a changé
                If Not MaNewDoc.tNomDocument.Trim.ToUpper.Equals(cNomDoc) Then
                    If tNomDocumentExiste(cNomDoc) Then
                        UpropDoc.Focus()
                        UpropDoc.prop_SetCurrentKey(Mt_Grid_NomDoc, 0)
                        ' The grid name goes back to the stored name when the new name is already
                        ' used. Saving then continues with that restored name.
                        UpropDoc.prop_DisplayValue(Mt_Grid_NomDoc, 0, MaNewDoc.tNomDocument, 0, Nothing)
                    End If
                End If
                ' FillDocument gets an empty name here, unlike mSauver, which passes the chosen
                ' name.
                FillDocument(MaNewDoc, "")
                GTableAdapterDocuments.Update(MaNewDoc)
                MDoc = MaNewDoc

                MbOpenSaveOK = True

                'Changement d'état des boutons
                StateBtnDel(True)
                StateBtnSave(False)
                StateBtnSaveSous(True)
                StateBtnPreview(True)
                ShowDocument()
                ' Clears the grid's change tracking only after the row is written and shown again.
                UpropDoc.prop_RowChanged_Clear()
            Else
                'Save sous (Pas de Save car nouvelle ID fictive pour sécuttité)
                frmNomMaj.GFtTraitement = "NEWDOC"
                frmNomMaj.ShowDialog(Me)
                ' And evaluates both conditions. A copy is saved only when a name was typed and
                ' the dialog was not cancelled.
                If Not String.IsNullOrEmpty(frmNomMaj.GFtNom) And Not frmNomMaj.GbAnnuler Then
                    mSauver(frmNomMaj.GFtNom)
                End If
                frmNomMaj.Dispose()
            End If
        Else
            mSauver(cNomDoc)
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick a document from the list and returns the chosen key. If the
    ''' unsaved-changes question is cancelled, nothing is loaded and the default 0 is returned.
    ''' </summary>
    Private Function Ouvrir() As Integer
        Dim iKey As Integer

        If Not AnnulerDeplacement() Then
            'Charger Liste des Documents
            Dim MesDossiers = (From Doc In GDataTableDocuments Order By Doc.tNomDocument
                       Select Doc.Id, Doc.tNomDocument, Doc.tDescription, Doc.oLangue, Doc.oNbrExemplaire, tTypeMiseEnPage = Doc.tTypeMiseEnPage.Substring(2)).ToList

            With FrmListe
                .MoTypeListe = FrmListe.dsiTypeListe.dsiTypeListe_TextesDevis
                .FgListe.DataSource = MesDossiers
                ' Column 0 holds the Id. It is hidden from view but stays in the data source, so
                ' the list can still return the row's key.
                .FgListe.Cols(0).Visible = False
            End With

            FrmListe.ShowDialog(Me)
            iKey = FrmListe.MtKey

            ' MDoc is replaced with the row for whatever key the list returned. MbOpenSaveOK is
            ' set right after, with no check on the result.
            MDoc = GDataTableDocuments.FindById(iKey)
            MbOpenSaveOK = True
            ShowDocument()
            FrmListe.Dispose()
        End If
        Return iKey
    End Function

    ''' <summary>
    ''' Creates and stores a new row under the given name, but only when that name is not already
    ''' used. On a duplicate, focus moves to the name cell and nothing is saved.
    ''' </summary>
    Private Sub mSauver(ByVal UproptNomDoc As String)

        If Not tNomDocumentExiste(UproptNomDoc) Then 'Check Double
            MDoc = GDataTableDocuments.Newtbl_DocumentsRow
            ' The new Id is shown in the grid before FillDocument copies the grid into the row.
            ' The row is added to the table before the adapter writes it.
            MDoc.Id = DocumentGetNewId()
            UpropDoc.prop_DisplayValue(Mt_Grid_IdDoc, 0, MDoc.Id, 0, Nothing)
            If GbVisualBasic Then
                UpropDoc.prop_Disable(Mt_Grid_IdDoc, 0, False)
            Else
                UpropDoc.prop_Disable(Mt_Grid_IdDoc, 0, True)
            End If
            FillDocument(MDoc, UproptNomDoc)
            GDataTableDocuments.Addtbl_DocumentsRow(MDoc)
            GTableAdapterDocuments.Update(MDoc)

            MbOpenSaveOK = True

            'Changement d'état des boutons
            StateBtnDel(True)
            StateBtnSave(False)
            StateBtnSaveSous(True)
            StateBtnPreview(True)
            ShowDocument()
            UpropDoc.prop_RowChanged_Clear()
        Else
            UpropDoc.Focus()
            UpropDoc.prop_SetCurrentKey(Mt_Grid_NomDoc, 0)
        End If
    End Sub

    ''' <summary>
    ''' Returns a short plain-text summary of RTF content and copies the source to tRtfDestination
    ''' unchanged. Text is cut to 20 characters plus "..." when longer. For example, 25 characters
    ''' of text give 20 characters and "...", 23 in all.
    ''' </summary>
    Private Function RtfToPlainText(ByVal tRtfSource As String, ByRef tRtfDestination As String, ByRef tPlainText As String) As String
        Dim MaxLong As Byte = 20

        ' A Static local, so one RichTextBox is created per form instance and reused on later
        ' calls.
        Static MyRtf As New RichTextBox '<----- Perf

        tRtfDestination = tRtfSource
        'Test du contenu avec un RtfBox
        Try
            MyRtf.Rtf = tRtfSource
        Catch ex As ArgumentException
            ' Text that cannot be read as RTF raises ArgumentException and is loaded as plain text
            ' instead. The message is shown only when GbVisualBasic is set.
            MyRtf.Text = tRtfSource
            If GbVisualBasic Then MessageBox.Show(ex.Message, "FrmMajDocument.RtfToPlainText", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        'Si le contenu n'est pas vide, affichage de la variante plainText (SANS SAUT DE LIGNE)
        If Not String.IsNullOrEmpty(MyRtf.Text) Then
            If MyRtf.Text.Length > MaxLong Then
                tPlainText = Strings.Left(MyRtf.Text, MaxLong) & "..."
            Else
                tPlainText = Strings.Left(MyRtf.Text, MaxLong)
            End If
        End If

        ' When the text is empty, tPlainText is not assigned here, so the caller's ByRef value
        ' comes back unchanged.
        Return tPlainText
    End Function

    Private Function BordToBoolean(ByVal Bordure As v_mod_Report.Bord) As Boolean
        ' CBool turns the border's underlying value 0 into False and any other value into True.
        Return CBool(Bordure)
    End Function


#End Region

End Class
