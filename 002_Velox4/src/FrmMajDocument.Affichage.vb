' Moves a document layout record between the form's property grid and a tbl_DocumentsRow, in both
' directions. ShowDocument reads MDoc into the grid cells. It also fills a set of form-level
' fields (Mo…, Mb…, Mt…) that hold what the grid shows only in reduced form, such as full RTF
' text, Bord values and the untruncated description. FillDocument works the other way: it takes
' simple values from the cells and section settings from those fields, so the two methods must be
' kept in step column by column. When the layout type's grid text begins with GtPerso, the section
' settings come from a matching row in GDataTableDocuments instead of from the form.
Imports System.IO
Imports Velox4.v_mod_DbVelox

Partial Public Class FrmMajDocument
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the grid only when dsiDATA.RecordExist accepts MDoc. Otherwise nothing on the form
    ''' changes, including the button states and the viewer.
    ''' </summary>
    Private Sub ShowDocument()
        If dsiDATA.RecordExist(MDoc) Then
            '------------------------------------------------------------------------------------------------------------------------------
            ' Lecture d'un document, remplissage de l'UpropDoc avec les valeurs
            '------------------------------------------------------------------------------------------------------------------------------
            UpropDoc.prop_Update_Begin()
            UpropDoc.Visible = False

            UpropDoc.prop_DisplayValue(Mt_Grid_IdDoc, 0, MDoc.Id)
            UpropDoc.prop_DisplayValue(Mt_Grid_NomDoc, 0, MDoc.tNomDocument)
            If d_mod_VarSub.GbVisualBasic Then
                UpropDoc.prop_Disable(Mt_Grid_IdDoc, 0, False)
            Else
                UpropDoc.prop_Disable(Mt_Grid_IdDoc, 0, True)
            End If
            ' The full description is kept in MtDescDoc because the cell shows at most 20
            ' characters. FillDocument saves MtDescDoc, not the cell text, so the truncation never
            ' reaches the row. For example, a 26-character description shows its first 20
            ' characters plus "...", while one of exactly 20 shows unchanged with no ellipsis.
            MtDescDoc = MDoc.tDescription
            If MDoc.tDescription.Length > 20 Then
                UpropDoc.prop_DisplayValue(Mt_Grid_DescDoc, 0, Strings.Left(MDoc.tDescription, 20) & "...")
            Else
                UpropDoc.prop_DisplayValue(Mt_Grid_DescDoc, 0, Strings.Left(MDoc.tDescription, 20))
            End If
            Dim iList As Integer
            ' A type starting with "*S" (in any case, through ToUpper) is standard: it is shown as
            ' is, its cell is enabled and iList becomes 0. Any other type is shown with the
            ' GtPerso prefix and a space, its cell is disabled and iList becomes -1. FillDocument
            ' tests that prefix to tell the two kinds apart.
            If MDoc.tTypeMiseEnPage.ToUpper.StartsWith("*S") Then
                iList = 0
                UpropDoc.prop_DisplayValue(Mt_Grid_TypeMiseEnPage, 0, TextFunctions.GetRealReportName(MDoc.tTypeMiseEnPage))
                UpropDoc.prop_Enable(Mt_Grid_TypeMiseEnPage, 0)
                '
                HideBtnSaveModele(False)
            Else
                iList = -1
                UpropDoc.prop_DisplayValue(Mt_Grid_TypeMiseEnPage, 0, TextFunctions.GtPerso & " " & TextFunctions.GetRealReportName(MDoc.tTypeMiseEnPage))
                UpropDoc.prop_Disable(Mt_Grid_TypeMiseEnPage, 0, False)
                '
                HideBtnSaveModele(True)
            End If
            ' Set before the check on MBtnPreview.SharedProps.Enabled further down, which decides
            ' whether the viewer gets a report.
            StateBtnPreview(True)
            '
            MtFontDoc = MDoc.tPolice
            ' The language cell receives empty text and the oLangue code as its value.
            ' FillDocument reads back the value, not the text.
            UpropDoc.prop_DisplayValue(Mt_Grid_LangueDoc, 0, "", MDoc.oLangue)
            UpropDoc.prop_DisplayValue(Mt_Grid_NbrExplDoc, 0, MDoc.oNbrExemplaire)
            UpropDoc.prop_DisplayValue(Mt_Grid_PoliceDoc, 0, MDoc.tPolice)
            UpropDoc.prop_DisplayValue(Mt_Grid_MargeHDoc, 0, MDoc.sMargeHaut)
            UpropDoc.prop_DisplayValue(Mt_Grid_MargeDDoc, 0, MDoc.sMargeDroit)
            UpropDoc.prop_DisplayValue(Mt_Grid_MargeBDoc, 0, MDoc.sMargeBas)
            UpropDoc.prop_DisplayValue(Mt_Grid_MargeGDoc, 0, MDoc.sMargeGauche)
            UpropDoc.prop_DisplayValue(Mt_Grid_Echelle, 0, MDoc.iEchelleDessin)
            UpropDoc.prop_DisplayValue(Mt_Grid_DessCote, 0, MDoc.bCoteDessin)
            UpropDoc.prop_DisplayValue(Mt_Grid_LargMaxi, 0, MDoc.sLargeurMax)
            UpropDoc.prop_DisplayValue(Mt_Grid_HautMaxi, 0, MDoc.sHauteurMax)

            UpropDoc.prop_DisplayValue(Mt_Grid_NomSociete, 0, MDoc.tNomSociete)
            UpropDoc.prop_DisplayValue(Mt_Grid_AdresseSociete, 0, MDoc.tAdresse)
            UpropDoc.prop_DisplayValue(Mt_Grid_CodePostalSociete, 0, MDoc.tCodePostal)
            UpropDoc.prop_DisplayValue(Mt_Grid_LocaliteSociete, 0, MDoc.tLocalite)
            UpropDoc.prop_DisplayValue(Mt_Grid_TelSociete, 0, MDoc.tTelephone)
            UpropDoc.prop_DisplayValue(Mt_Grid_FaxSociete, 0, MDoc.tFax)
            UpropDoc.prop_DisplayValue(Mt_Grid_EmailSociete, 0, MDoc.tEmail)
            UpropDoc.prop_DisplayValue(Mt_Grid_SiteWebSociete, 0, MDoc.tSiteWeb)
            UpropDoc.prop_DisplayValue(Mt_Grid_LogoSociete, 0, MDoc.tLogo)
            UpropDoc.prop_DisplayValue(Mt_Grid_TitreSignataire, 0, MDoc.tTitreSignataire)
            UpropDoc.prop_DisplayValue(Mt_Grid_NomSignataire, 0, MDoc.tNomSignataire)
            UpropDoc.prop_DisplayValue(Mt_Grid_UseRespDossier, 0, MDoc.bUtiliserRespDossier)
            ' Mirrors the checkbox. FillDocument stores this field rather than rereading the cell.
            MbUseRespDossier = MDoc.bUtiliserRespDossier

            ' Receives the iList chosen above (0 for standard, -1 otherwise) once the general
            ' cells are filled and before the section type cells.
            FillCboType(iList)

            ' Each section follows the same pattern. Codes, Bord values and page-break flags are
            ' cached in form fields. The type cell shows the result of d_mod_ListControl.Contains
            ' on that section's dictionary, and each border checkbox shows BordToBoolean of the
            ' stored Short cast to Bord.
            MoTypeEntetePg1 = MDoc.oTypeEntetePage1
            MoBordEntetePg1 = CType(MDoc.iBordBasEntetePage1, Bord)
            UpropDoc.prop_DisplayValue(Mt_Grid_TypeEntetePg1, 0, d_mod_ListControl.Contains(MDicEntetePg1, MoTypeEntetePg1))
            UpropDoc.prop_DisplayValue(Mt_Grid_BordEntetePg1, 0, BordToBoolean(CType(MDoc.iBordBasEntetePage1, Bord)))
            MoTypeEntetePgNext = MDoc.oTypeEntetePageSuivante
            MoBordEntetePgNext = CType(MDoc.iBordEntetePageSuivante, Bord)
            UpropDoc.prop_DisplayValue(Mt_Grid_TypeEntetePgNext, 0, d_mod_ListControl.Contains(MDicEntetePgNext, MoTypeEntetePgNext))
            ' RtfToPlainText fills two fields. The RTF copy is what FillDocument saves, and the
            ' plain text is what the cell displays. The cell therefore never holds RTF.
            RtfToPlainText(MDoc.tEntetePageSuivanteRTF, MtEntetePgNextRTF, MtEntetePgNextTxt)
            UpropDoc.prop_DisplayValue(Mt_Grid_EntetePgNextRTF, 0, MtEntetePgNextTxt)
            UpropDoc.prop_DisplayValue(Mt_Grid_BordEntetePgNext, 0, BordToBoolean(CType(MDoc.iBordEntetePageSuivante, Bord)))
            MoTypeIntro = MDoc.oTypeIntro
            MbIntroSautPgApres = MDoc.bIntroSautPageApres
            MoBordIntro = CType(MDoc.iBordBasIntro, Bord)
            UpropDoc.prop_DisplayValue(Mt_Grid_TypeIntro, 0, d_mod_ListControl.Contains(MDicIntro, MoTypeIntro))
            RtfToPlainText(MDoc.tIntroRTF, MtIntroRTF, MtIntroTxt)
            UpropDoc.prop_DisplayValue(Mt_Grid_IntroRTF, 0, MtIntroTxt)
            UpropDoc.prop_DisplayValue(Mt_Grid_BordIntro, 0, BordToBoolean(CType(MDoc.iBordBasIntro, Bord)))
            UpropDoc.prop_DisplayValue(Mt_Grid_IntroSautPgApres, 0, MDoc.bIntroSautPageApres)

            MoTypeResumeDebut = MDoc.oTypeResume
            MoBordResumeDebut = CType(MDoc.iBordBasResume, Bord)
            MbResumeDebutSautPgApres = MDoc.bResumeSautPageApres
            UpropDoc.prop_DisplayValue(Mt_Grid_TypeResumeDebut, 0, d_mod_ListControl.Contains(MDicResumeDebut, MoTypeResumeDebut))
            RtfToPlainText(MDoc.tResumeDebutRTF, MtResumeDebutRTF, MtResumeDebutTxt)
            UpropDoc.prop_DisplayValue(Mt_Grid_ResumeDebutRTF, 0, MtResumeDebutTxt)
            UpropDoc.prop_DisplayValue(Mt_Grid_BordResumeDebut, 0, BordToBoolean(CType(MDoc.iBordBasResume, Bord)))
            UpropDoc.prop_DisplayValue(Mt_Grid_ResumeDebutSautPgApres, 0, MDoc.bResumeSautPageApres)

            MoTypeCorps = MDoc.oTypeCorps
            MbCorpsSautPgApres = MDoc.bCorpsSautPageApres
            UpropDoc.prop_DisplayValue(Mt_Grid_TypeCorps, 0, d_mod_ListControl.Contains(MDicCorps, MoTypeCorps))
            ' The body keeps four separate borders (top, right, bottom, left), each cached and
            ' shown on its own.
            MoBordCorpsH = CType(MDoc.iBordHautCorps, Bord)
            MoBordCorpsD = CType(MDoc.iBordDroitCorps, Bord)
            MoBordCorpsB = CType(MDoc.iBordBasCorps, Bord)
            MoBordCorpsG = CType(MDoc.iBordGaucheCorps, Bord)
            UpropDoc.prop_DisplayValue(Mt_Grid_BordCorpsH, 0, BordToBoolean(CType(MDoc.iBordHautCorps, Bord)))
            UpropDoc.prop_DisplayValue(Mt_Grid_BordCorpsD, 0, BordToBoolean(CType(MDoc.iBordDroitCorps, Bord)))
            UpropDoc.prop_DisplayValue(Mt_Grid_BordCorpsB, 0, BordToBoolean(CType(MDoc.iBordBasCorps, Bord)))
            UpropDoc.prop_DisplayValue(Mt_Grid_BordCorpsG, 0, BordToBoolean(CType(MDoc.iBordGaucheCorps, Bord)))
            UpropDoc.prop_DisplayValue(Mt_Grid_CorpsSautPgApres, 0, MDoc.bCorpsSautPageApres)

            MoTypeCloture = MDoc.oTypeCloture
            MoBordCloture = CType(MDoc.iBordHautCloture, Bord)
            MbClotureSautPgAvant = MDoc.bClotureSautPageApres
            UpropDoc.prop_DisplayValue(Mt_Grid_TypeCloture, 0, d_mod_ListControl.Contains(MDicCloture, MoTypeCloture))
            RtfToPlainText(MDoc.tClotureRTF, MtClotureRTF, MtClotureTxt)
            UpropDoc.prop_DisplayValue(Mt_Grid_ClotureRTF, 0, MtClotureTxt)
            UpropDoc.prop_DisplayValue(Mt_Grid_BordCloture, 0, BordToBoolean(CType(MDoc.iBordHautCloture, Bord)))
            UpropDoc.prop_DisplayValue(Mt_Grid_ClotureSautPgApres, 0, MDoc.bClotureSautPageApres)

            MoTypeDessinAnx = MDoc.oTypeDessinAnnexe
            MbDessinAnxSautPgAvant = MDoc.bDessinAnnexeSautPageApres
            UpropDoc.prop_DisplayValue(Mt_Grid_TypeDessinsAnx, 0, d_mod_ListControl.Contains(MDicDessinAnx, MoTypeDessinAnx))
            UpropDoc.prop_DisplayValue(Mt_Grid_DessinsAnxSautPgApres, 0, MDoc.bDessinAnnexeSautPageApres)

            MoTypeAttestation = MDoc.oTypeAttestation
            UpropDoc.prop_DisplayValue(Mt_Grid_TypeAttestation, 0, d_mod_ListControl.Contains(MDicAttestation, MoTypeAttestation))
            RtfToPlainText(MDoc.tAttestationRTF, MtAttestationRTF, MtAttestationTxt)
            UpropDoc.prop_DisplayValue(Mt_Grid_AttestationRTF, 0, MtAttestationTxt)

            MoTypeBasPg1 = MDoc.oTypeBasPage1
            MoBordHBasPg1 = CType(MDoc.iBordBasPage1, Bord)
            UpropDoc.prop_DisplayValue(Mt_Grid_TypeBasPg1, 0, d_mod_ListControl.Contains(MDicBasPg1, MoTypeBasPg1))
            RtfToPlainText(MDoc.tBasPage1RTF, MtBasPg1RTF, MtBasPg1Txt)
            UpropDoc.prop_DisplayValue(Mt_Grid_BasPg1RTF, 0, MtBasPg1Txt)
            UpropDoc.prop_DisplayValue(Mt_Grid_BordHBasPg1, 0, BordToBoolean(CType(MDoc.iBordBasPage1, Bord)))

            MoTypeBasPgNext = MDoc.oTypeBasPageSuivante
            MoBordHBasPgNext = CType(MDoc.iBordHautPagSuivante, Bord)
            UpropDoc.prop_DisplayValue(Mt_Grid_TypeBasPgNext, 0, d_mod_ListControl.Contains(MDicBasPgNext, MoTypeBasPgNext))
            RtfToPlainText(MDoc.tBasPageSuivanteRTF, MtBasPgNextRTF, MtBasPgNextTxt)
            UpropDoc.prop_DisplayValue(Mt_Grid_BasPgNextRTF, 0, MtBasPgNextTxt)
            UpropDoc.prop_DisplayValue(Mt_Grid_BordHBasPgNext, 0, BordToBoolean(CType(MDoc.iBordHautPagSuivante, Bord)))

            ' Right after loading, Delete and Save As are enabled, Save is disabled and the grid
            ' is made editable.
            StateBtnDel(True)
            StateBtnSave(False)
            StateBtnSaveSous(True)
            EnableDisableGrid(True)

            Dim sType As String = UpropDoc.prop_ReadText(Mt_Grid_TypeMiseEnPage, 0)

            ' The viewer gets StiRapport only while the preview button is enabled. Otherwise its
            ' Report is cleared, so no report stays displayed.
            If MBtnPreview.SharedProps.Enabled = False Then
                StiViewerCtrl.Report = Nothing
            Else
                StiViewerCtrl.Report = StiRapport
            End If
            ' Made visible before prop_Update_End, the reverse of the order used at the start.
            UpropDoc.Visible = True
            UpropDoc.prop_Update_End(False)
        End If
    End Sub

    ''' <summary>
    ''' Copies the form's state into the row supplied by the caller and does not save it. A
    ''' non-blank tOtherName replaces the name read from the grid.
    ''' </summary>
    Private Sub FillDocument(Document As Velox300.tbl_DocumentsRow, Optional tOtherName As String = "")
        '------------------------------------------------------------------------------------------------------------------------------
        ' Remplissage du document à partir de l'UpropDoc
        '------------------------------------------------------------------------------------------------------------------------------
        Dim sType As String = UpropDoc.prop_ReadText(Mt_Grid_TypeMiseEnPage, 0)
        ' Both candidate names are trimmed, and a whitespace-only tOtherName counts as empty. For
        ' example, "  Devis " is stored as "Devis".
        If String.IsNullOrEmpty(tOtherName.Trim) Then
            Document.tNomDocument = UpropDoc.prop_ReadText(Mt_Grid_NomDoc, 0).Trim
        Else
            Document.tNomDocument = tOtherName.Trim
        End If
        ' Taken from MtDescDoc rather than the cell, which may hold the truncated text ending in
        ' "...".
        Document.tDescription = MtDescDoc
        Document.oLangue = CByte(UpropDoc.prop_ReadValue(Mt_Grid_LangueDoc, 0))
        ' A language value of 0 is stored as 1, so a cell holding 0 still yields a language code.
        ' A value outside 0 to 255 makes CByte throw before any of this applies.
        If Document.oLangue = 0 Then Document.oLangue = 1
        Document.oNbrExemplaire = CByte(UpropDoc.prop_ReadValue(Mt_Grid_NbrExplDoc, 0))

        ' The font comes from MtFontDoc, read after CheckFont has run, not from the Police cell.
        CheckFont()
        Document.tPolice = MtFontDoc
        ' These CSng/CShort/CBool conversions throw on values they cannot convert. That leaves
        ' Document partly filled, because the name, description and language are already assigned.
        Document.sMargeHaut = CSng(UpropDoc.prop_ReadValue(Mt_Grid_MargeHDoc, 0))
        Document.sMargeDroit = CSng(UpropDoc.prop_ReadValue(Mt_Grid_MargeDDoc, 0))
        Document.sMargeBas = CSng(UpropDoc.prop_ReadValue(Mt_Grid_MargeBDoc, 0))
        Document.sMargeGauche = CSng(UpropDoc.prop_ReadValue(Mt_Grid_MargeGDoc, 0))
        Document.iEchelleDessin = CShort(UpropDoc.prop_ReadValue(Mt_Grid_Echelle, 0))
        Document.bCoteDessin = CBool(UpropDoc.prop_ReadValue(Mt_Grid_DessCote, 0))
        Document.sLargeurMax = CSng(UpropDoc.prop_ReadValue(Mt_Grid_LargMaxi, 0))
        Document.sHauteurMax = CSng(UpropDoc.prop_ReadValue(Mt_Grid_HautMaxi, 0))

        Dim tpl As Velox300.tbl_DocumentsRow

        ' For a personal type, the grid text (which carries the GtPerso prefix) is prefixed with
        ' "*D", passed to GetRealReportName, and prefixed with "*D" again. The first row in
        ' GDataTableDocuments whose tTypeMiseEnPage equals that result exactly then supplies the
        ' company and section fields.
        If sType.StartsWith(TextFunctions.GtPerso) Then
            ' lecture des infos de base
            Document.tTypeMiseEnPage = "*D" & TextFunctions.GetRealReportName("*D" & UpropDoc.prop_ReadText(Mt_Grid_TypeMiseEnPage, 0))
            tpl = (From Docu As Velox300.tbl_DocumentsRow In v_mod_DbVelox.GDataTableDocuments
                   Where Docu.tTypeMiseEnPage.Equals(Document.tTypeMiseEnPage)
                   Select Docu).FirstOrDefault
            ' If no row matches, these fields keep whatever values Document already had. The
            ' form's section fields are not used in this branch at all.
            If dsiDATA.RecordExist(tpl) Then
                Document.tNomSociete = tpl.tNomSociete
                Document.tAdresse = tpl.tAdresse
                Document.tCodePostal = tpl.tCodePostal
                Document.tLocalite = tpl.tLocalite
                Document.tTelephone = tpl.tTelephone
                Document.tFax = tpl.tFax
                Document.tEmail = tpl.tEmail
                Document.tSiteWeb = tpl.tSiteWeb
                Document.tLogo = tpl.tLogo
                Document.tTitreSignataire = tpl.tTitreSignataire
                Document.tNomSignataire = tpl.tNomSignataire
                Document.bUtiliserRespDossier = tpl.bUtiliserRespDossier
                Document.oTypeEntetePage1 = tpl.oTypeEntetePage1
                Document.iBordBasEntetePage1 = tpl.iBordBasEntetePage1
                Document.oTypeEntetePageSuivante = tpl.oTypeEntetePageSuivante
                Document.tEntetePageSuivanteRTF = tpl.tEntetePageSuivanteRTF
                Document.iBordEntetePageSuivante = tpl.iBordEntetePageSuivante
                Document.oTypeIntro = tpl.oTypeIntro
                Document.tIntroRTF = tpl.tIntroRTF
                Document.iBordBasIntro = tpl.iBordBasIntro
                Document.bIntroSautPageApres = tpl.bIntroSautPageApres
                Document.oTypeResume = tpl.oTypeResume
                Document.tResumeDebutRTF = tpl.tResumeDebutRTF
                Document.iBordBasResume = tpl.iBordBasResume
                Document.bResumeSautPageApres = tpl.bResumeSautPageApres
                Document.oTypeCorps = tpl.oTypeCorps
                Document.iBordHautCorps = tpl.iBordHautCorps
                Document.iBordDroitCorps = tpl.iBordDroitCorps
                Document.iBordBasCorps = tpl.iBordBasCorps
                Document.iBordGaucheCorps = tpl.iBordGaucheCorps
                Document.bCorpsSautPageApres = tpl.bCorpsSautPageApres
                Document.oTypeCloture = tpl.oTypeCloture
                Document.tClotureRTF = tpl.tClotureRTF
                Document.iBordHautCloture = tpl.iBordHautCloture
                Document.bClotureSautPageApres = tpl.bClotureSautPageApres
                Document.oTypeDessinAnnexe = tpl.oTypeDessinAnnexe
                Document.bDessinAnnexeSautPageApres = tpl.bDessinAnnexeSautPageApres
                Document.oTypeAttestation = tpl.oTypeAttestation
                Document.tAttestationRTF = tpl.tAttestationRTF
                Document.oTypeBasPage1 = tpl.oTypeBasPage1
                Document.tBasPage1RTF = tpl.tBasPage1RTF
                Document.iBordBasPage1 = tpl.iBordBasPage1
                Document.oTypeBasPageSuivante = tpl.oTypeBasPageSuivante
                Document.tBasPageSuivanteRTF = tpl.tBasPageSuivanteRTF
                Document.iBordHautPagSuivante = tpl.iBordHautPagSuivante
            End If
        Else
            ' Standard types take the company details straight from the grid cells as text.
            Document.tNomSociete = UpropDoc.prop_ReadText(Mt_Grid_NomSociete, 0)
            Document.tAdresse = UpropDoc.prop_ReadText(Mt_Grid_AdresseSociete, 0)
            Document.tCodePostal = UpropDoc.prop_ReadText(Mt_Grid_CodePostalSociete, 0)
            Document.tLocalite = UpropDoc.prop_ReadText(Mt_Grid_LocaliteSociete, 0)
            Document.tTelephone = UpropDoc.prop_ReadText(Mt_Grid_TelSociete, 0)
            Document.tFax = UpropDoc.prop_ReadText(Mt_Grid_FaxSociete, 0)
            Document.tEmail = UpropDoc.prop_ReadText(Mt_Grid_EmailSociete, 0)
            Document.tSiteWeb = UpropDoc.prop_ReadText(Mt_Grid_SiteWebSociete, 0)
            Document.tLogo = UpropDoc.prop_ReadText(Mt_Grid_LogoSociete, 0)
            ' If the file in Ofd exists, it is copied into GtCheminImages under the name in tLogo,
            ' overwriting any existing file. The path is plain concatenation, so GtCheminImages
            ' must end with its own separator. A failed copy only shows a message, and the row
            ' still receives the logo name.
            If File.Exists(Ofd.FileName) Then
                Try
                    System.IO.File.Copy(Ofd.FileName, GtCheminImages & Document.tLogo, True)
                Catch ex As Exception
                    MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                End Try
            End If
            Document.tTitreSignataire = UpropDoc.prop_ReadText(Mt_Grid_TitreSignataire, 0)
            Document.tNomSignataire = UpropDoc.prop_ReadText(Mt_Grid_NomSignataire, 0)
            Document.bUtiliserRespDossier = MbUseRespDossier

            ' Bord values go back as Short through CShort, the mirror of the CType to Bord done in
            ' ShowDocument. The RTF columns take the Mt…RTF fields, not the plain text shown in
            ' the grid.
            Document.oTypeEntetePage1 = MoTypeEntetePg1
            Document.iBordBasEntetePage1 = CShort(MoBordEntetePg1)
            Document.oTypeEntetePageSuivante = MoTypeEntetePgNext
            Document.tEntetePageSuivanteRTF = MtEntetePgNextRTF
            Document.iBordEntetePageSuivante = CShort(MoBordEntetePgNext)
            Document.oTypeIntro = MoTypeIntro
            Document.tIntroRTF = MtIntroRTF
            Document.iBordBasIntro = CShort(MoBordIntro)
            Document.bIntroSautPageApres = MbIntroSautPgApres
            Document.oTypeResume = MoTypeResumeDebut
            Document.tResumeDebutRTF = MtResumeDebutRTF
            Document.iBordBasResume = CShort(MoBordResumeDebut)
            Document.bResumeSautPageApres = MbResumeDebutSautPgApres
            Document.oTypeCorps = MoTypeCorps
            Document.iBordHautCorps = CShort(MoBordCorpsH)
            Document.iBordDroitCorps = CShort(MoBordCorpsD)
            Document.iBordBasCorps = CShort(MoBordCorpsB)
            Document.iBordGaucheCorps = CShort(MoBordCorpsG)
            Document.bCorpsSautPageApres = MbCorpsSautPgApres
            Document.oTypeCloture = MoTypeCloture
            Document.tClotureRTF = MtClotureRTF
            Document.iBordHautCloture = CShort(MoBordCloture)
            Document.bClotureSautPageApres = MbClotureSautPgAvant
            Document.oTypeDessinAnnexe = MoTypeDessinAnx
            Document.bDessinAnnexeSautPageApres = MbDessinAnxSautPgAvant
            Document.oTypeAttestation = MoTypeAttestation
            Document.tAttestationRTF = MtAttestationRTF
            Document.oTypeBasPage1 = MoTypeBasPg1
            Document.tBasPage1RTF = MtBasPg1RTF
            Document.iBordBasPage1 = CShort(MoBordHBasPg1)
            Document.oTypeBasPageSuivante = MoTypeBasPgNext
            Document.tBasPageSuivanteRTF = MtBasPgNextRTF
            Document.iBordHautPagSuivante = CShort(MoBordHBasPgNext)
        End If
        ' The type is written last, after both branches. For a personal type it recomputes the
        ' same "*D" value as above. For a standard type it prefixes the cell text with "*S": for
        ' example, "Offre" becomes "*SOffre", which ShowDocument's "*S" test later treats as
        ' standard.
        If sType.StartsWith(TextFunctions.GtPerso) Then
            ' lecture des infos de base
            Document.tTypeMiseEnPage = "*D" & TextFunctions.GetRealReportName("*D" & UpropDoc.prop_ReadText(Mt_Grid_TypeMiseEnPage, 0))
        Else
            Document.tTypeMiseEnPage = "*S" & UpropDoc.prop_ReadText(Mt_Grid_TypeMiseEnPage, 0)
        End If

    End Sub

End Class
