' Part of the document maintenance form that handles the editing actions: opening the Stimulsoft
' designer on the current document's layout template, building a new template from the property
' grid and saving it, deleting the current document, clearing the grid and applying page margins.
' The methods share the form's state: UpropDoc is the property grid every value is read from or
' written to, StiRapport is the report being built, MDoc is the current document row and MtFontDoc
' is the resolved font. A new template follows one path: SaveModeleMiseEnPageAv asks for a name,
' then CheckExistingFile runs CheckFont, fills every section of StiRapport, rejects a duplicate
' name, saves the .mrt file and resets the grid before calling Sauver.
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinExplorerBar
Imports System.IO
Imports vb = Microsoft.VisualBasic
Imports VeloxBdd
Imports VeloxDB
Imports Velox4.v_mod_DbVelox
Imports Velox4.v_mod_Report
Imports Velox4.DocumentVelox
Imports Velox4.v_mod_Erreurs
Imports Velox4.d_mod_UltraGrid


Partial Public Class FrmMajDocument
    Inherits System.Windows.Forms.Form

#Region " Déclaration des variables "

#End Region


#Region " Les procédures "

#Region " Edit "

    ''' <summary>
    ''' Does nothing unless MDoc is set and dsiDATA.RecordExist accepts it. In that case it sets the
    ''' designer options and then hands InitReport the template path, along with the document's
    ''' language, dimension flag, maximum width and height, and drawing scale.
    ''' </summary>
    Private Sub Editer()

        Dim LtCheminRpt As String

        Dim SDSDTALignes As New DataSet(GtLignes)

        Dim SDTALignes As New DataTable(GtLignes)

        Dim SDTAOptions As New DataTable(GtOptions)

        Dim SDSDTARegroupements As New DataSet(GtRegroupements)

        Dim SDTAInclus As New DataTable(GtInclus)

        Dim SDTANonInclus As New DataTable(GtNonInclus)

        Dim RegroupDepart As New clsRegroupement

        Dim RegroupCourant As New DocumentVelox.clsRegroupement

        If Not IsNothing(MDoc) AndAlso dsiDATA.RecordExist(MDoc) Then

            Dim LSti As New Stimulsoft.Report.StiReport()

            Try
                ' StiOptions.Designer is static, so these settings apply to every report designed
                ' afterwards in the process, not only this one.
                Stimulsoft.Report.StiOptions.Designer.AllowSaveToSourceCodeForSilverlight = False
                Stimulsoft.Report.StiOptions.Designer.CanCustomizeRibbon = False
                Stimulsoft.Report.StiOptions.Designer.CanDesignerChangeReportFileName = False
                Stimulsoft.Report.StiOptions.Designer.CodeTabVisible = False
                Stimulsoft.Report.StiOptions.Designer.DontSaveDesignerConfig = False
                Stimulsoft.Report.StiOptions.Designer.HtmlPreviewReportVisible = False
                Stimulsoft.Report.StiOptions.Designer.PreviewReportVisible = True
                Stimulsoft.Report.StiOptions.Designer.SaveReportWhenDontAskSaveReport = True
                Stimulsoft.Report.StiOptions.Designer.ShowDesignerControlMainMenu = True
                Stimulsoft.Report.StiOptions.Designer.ShowDesignerInTaskbar = False
                Stimulsoft.Report.StiOptions.Designer.Ribbon.ShowMainMenuCheckForIssues = False
                Stimulsoft.Report.StiOptions.Designer.Ribbon.ShowMainMenuClose = False
                Stimulsoft.Report.StiOptions.Designer.Ribbon.ShowMainMenuExit = True
                Stimulsoft.Report.StiOptions.Designer.Ribbon.ShowMainMenuNew = False
                Stimulsoft.Report.StiOptions.Designer.Ribbon.ShowMainMenuOptions = True
                Stimulsoft.Report.StiOptions.Designer.Ribbon.ShowMainMenuRecentFiles = False
                Stimulsoft.Report.StiOptions.Designer.Ribbon.ShowMainMenuReportNew = False
                Stimulsoft.Report.StiOptions.Designer.Ribbon.ShowMainMenuReportOpen = False
                Stimulsoft.Report.StiOptions.Designer.Ribbon.ShowMainMenuReportOpenFromGoogleDocs = False
                Stimulsoft.Report.StiOptions.Designer.Ribbon.ShowMainMenuReportSaveAs = False
                Stimulsoft.Report.StiOptions.Designer.Ribbon.ShowMainMenuReportSaveAsToGoogleDocs = False
                Stimulsoft.Report.StiOptions.Designer.Ribbon.ShowMainMenuReportSetup = True
                Stimulsoft.Report.StiOptions.Designer.Ribbon.ShowMainMenuReportSaveAs = False
                Stimulsoft.Report.StiOptions.Designer.Ribbon.ShowTabHome = True
                Stimulsoft.Report.StiOptions.Designer.Ribbon.ShowTabPage = True
                Stimulsoft.Report.StiOptions.Designer.Ribbon.ShowTabLayout = True

                ' The template folder depends on the layout type. Because of ToUpper the test is
                ' case-insensitive: "*s Devis" and "*S Devis" both resolve to
                ' GtCheminSystemReports & GetRealReportName(...) & ".mrt", and any other type
                ' resolves under GtCheminDataReports.
                If MDoc.tTypeMiseEnPage.ToUpper.StartsWith("*S") Then
                    LtCheminRpt = GtCheminSystemReports & GetRealReportName(MDoc.tTypeMiseEnPage) & ".mrt"
                Else
                    LtCheminRpt = GtCheminDataReports & GetRealReportName(MDoc.tTypeMiseEnPage) & ".mrt"
                End If

                InitReport(LSti, Nothing, MDoc, LtCheminRpt, MDoc.oLangue, MDoc.bCoteDessin, MDoc.sLargeurMax, MDoc.sHauteurMax, MDoc.iEchelleDessin, Stimulsoft.Report.StiGlobalGuiStyle.VistaMetro, True)
            Catch Ex As Exception
                ' Any failure while preparing or opening the designer is reported to the user.
                MessageBox.Show(Ex.Message, "FrmMiseEnPage.Editer", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If

    End Sub

#End Region

#Region " CheckFont "

    ''' <summary>
    ''' Resolves the document font into MtFontDoc. If the grid still holds the MtPoliceDefault
    ''' placeholder, "Arial" is used; otherwise the text typed in the grid is used as is.
    ''' </summary>
    Private Sub CheckFont()

        If UpropDoc.prop_ReadText(Mt_Grid_PoliceDoc, 0).Equals(MtPoliceDefault) Then
            MtFontDoc = "Arial"
        Else
            MtFontDoc = UpropDoc.prop_ReadText(Mt_Grid_PoliceDoc, 0)
        End If

    End Sub

#End Region

#Region " CheckExistingFile "

    ''' <summary>
    ''' Despite its name, this method builds the whole report before it checks the name. It fills
    ''' every section of StiRapport from the grid, refuses a name already used by a data template,
    ''' then saves the file and switches the grid to the newly saved layout.
    ''' </summary>
    Private Sub CheckExistingFile(ByVal tNewFileName As String)

        Dim LaFilename() As String

        Dim LtStyleBordEntetePg1 As String = String.Empty
        Dim LtStyleBordEntetePgNext As String
        Dim LtStyleBordIntro As String
        Dim LtStyleBordResumeDebut As String
        Dim LtStyleBordCorps As String
        Dim LtStyleBordCloture As String
        Dim LtStyleBordDessAnx As String
        Dim LtStyleBordAttest As String
        Dim LtStyleBordBasPg1 As String
        Dim LtStyleBordBasPgNext As String

        ' Each selected section type (a Mo... field) is looked up in its own dictionary to get the
        ' style string handed to the matching section builder below.
        LtStyleBordEntetePg1 = d_mod_ListControl.Contains(GdicHeaderPg1, MoTypeEntetePg1)
        LtStyleBordEntetePgNext = d_mod_ListControl.Contains(GdicHeaderPgNext, MoTypeEntetePgNext)
        LtStyleBordIntro = d_mod_ListControl.Contains(GdicIntro, MoTypeIntro)
        LtStyleBordResumeDebut = d_mod_ListControl.Contains(GdicResDebut, MoTypeResumeDebut)
        LtStyleBordCorps = d_mod_ListControl.Contains(GdicCorps, MoTypeCorps)
        LtStyleBordCloture = d_mod_ListControl.Contains(GdicCloture, MoTypeCloture)
        LtStyleBordDessAnx = d_mod_ListControl.Contains(GdicDessAnx, MoTypeDessinAnx)
        LtStyleBordAttest = d_mod_ListControl.Contains(GdicAttest, MoTypeAttestation)
        LtStyleBordBasPg1 = d_mod_ListControl.Contains(GdicFooterPg1, MoTypeBasPg1)
        LtStyleBordBasPgNext = d_mod_ListControl.Contains(GdicFooterPgNext, MoTypeBasPgNext)

        ' Must run before EntetePg1, Intro and Cloture, because they receive MtFontDoc.
        CheckFont()

        EntetePg1(StiRapport, 0, "EntetePg1", LtStyleBordEntetePg1, MtFontDoc, _
                  UpropDoc.prop_ReadText(Mt_Grid_NomSociete, 0), _
                  UpropDoc.prop_ReadText(Mt_Grid_AdresseSociete, 0), _
                  UpropDoc.prop_ReadText(Mt_Grid_CodePostalSociete, 0), _
                  UpropDoc.prop_ReadText(Mt_Grid_LocaliteSociete, 0), _
                  UpropDoc.prop_ReadText(Mt_Grid_TelSociete, 0), _
                  UpropDoc.prop_ReadText(Mt_Grid_FaxSociete, 0), _
                  UpropDoc.prop_ReadText(Mt_Grid_EmailSociete, 0), _
                  UpropDoc.prop_ReadText(Mt_Grid_SiteWebSociete, 0), _
                  UpropDoc.prop_ReadText(Mt_Grid_LogoSociete, 0), CBool(UpropDoc.prop_ReadValue(Mt_Grid_BordEntetePg1, 0)), False)

        EntetePgNext(StiRapport, 0, "EntetePgNext", LtStyleBordEntetePgNext, MtEntetePgNextRTF, CBool(UpropDoc.prop_ReadValue(Mt_Grid_BordEntetePgNext, 0)), False)

        Intro(StiRapport, 0, "IntroPg1", LtStyleBordIntro, MtIntroRTF, MtFontDoc, CBool(UpropDoc.prop_ReadValue(Mt_Grid_BordIntro, 0)), MbIntroSautPgApres, UpropDoc.prop_ReadText(Mt_Grid_LocaliteSociete, 0), False)

        ' ResumeDebut uses the same band name as Intro, with 1 instead of 0. In the same way,
        ' DessinAnnexe and Attestation reuse Cloture's "ResumeDeFin" with 1 and 2.
        ResumeDebut(StiRapport, 1, "IntroPg1", LtStyleBordResumeDebut, MtResumeDebutRTF, CBool(UpropDoc.prop_ReadValue(Mt_Grid_BordResumeDebut, 0)), MbResumeDebutSautPgApres, False)

        ' The maximum width and height are converted with CDbl. A grid value that cannot be
        ' converted raises InvalidCastException here, which stops the method before anything is
        ' saved.
        Corps(StiRapport, 0, "CorpsRpt", LtStyleBordCorps, CBool(UpropDoc.prop_ReadValue(Mt_Grid_CorpsSautPgApres, 0)), MoBordCorpsH, MoBordCorpsD, MoBordCorpsB, MoBordCorpsG, CDbl(UpropDoc.prop_ReadValue(Mt_Grid_LargMaxi, 0)), CDbl(UpropDoc.prop_ReadValue(Mt_Grid_HautMaxi, 0)), False)

        Cloture(StiRapport, 0, "ResumeDeFin", LtStyleBordCloture, MtClotureRTF, MtFontDoc, CBool(UpropDoc.prop_ReadValue(Mt_Grid_BordCloture, 0)), MbClotureSautPgAvant, CBool(UpropDoc.prop_ReadValue(Mt_Grid_UseRespDossier, 0)), UpropDoc.prop_ReadText(Mt_Grid_TitreSignataire, 0), _
             UpropDoc.prop_ReadText(Mt_Grid_NomSignataire, 0), False)

        DessinAnnexe(StiRapport, 1, "ResumeDeFin", LtStyleBordDessAnx, CBool(UpropDoc.prop_ReadValue(Mt_Grid_DessinsAnxSautPgApres, 0)), CDbl(UpropDoc.prop_ReadValue(Mt_Grid_LargMaxi, 0)), CDbl(UpropDoc.prop_ReadValue(Mt_Grid_HautMaxi, 0)), False)

        Attestation(StiRapport, 2, "ResumeDeFin", LtStyleBordAttest, MtAttestationRTF, False)

        PiedPage1(StiRapport, 0, "PiedPg1", LtStyleBordBasPg1, "stiTxtLibrePg1Pied", MtBasPg1RTF, CBool(UpropDoc.prop_ReadValue(Mt_Grid_BordHBasPg1, 0)), False)

        PiedPageNext(StiRapport, 0, "PiedPgNext", LtStyleBordBasPgNext, "stiRichPiedLibre", MtBasPgNextRTF, CBool(UpropDoc.prop_ReadValue(Mt_Grid_BordHBasPgNext, 0)), False)

        ' Only the data reports folder is searched, so a name shared with a system template is not
        ' rejected. When the folder has no .mrt file, the array is empty and the check finds
        ' nothing.
        LaFilename = Directory.GetFiles(GtCheminDataReports, "*.mrt")

        If LaFilename IsNot Nothing Then

            Dim LwCpt As Int16

            ' LwCpt is an Int16, so a folder holding more than 32767 templates overflows the
            ' counter.
            For LwCpt = 0 To LaFilename.Length - 1

                ' Names are reduced to their upper-cased file name without extension so the
                ' comparison ignores case. For example, an existing "Devis.MRT" becomes "DEVIS"
                ' and matches a new name "devis".
                LaFilename(LwCpt) = Path.GetFileNameWithoutExtension(LaFilename(LwCpt)).ToUpper

            Next

            If LaFilename.Contains(tNewFileName.ToUpper) Then

                MessageBox.Show(d_TraduitTexte("CeNomDeFichierExisteDeja!"), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)

                ' On a duplicate the method returns before saving and before touching the grid.
                ' StiRapport keeps the sections built above.
                Exit Sub

            End If

        End If

        ' New templates always go to the data reports folder. Editer looks there for any layout
        ' type that does not start with "*S".
        StiRapport.Save(GtCheminDataReports & tNewFileName & ".mrt")

        ' From here the grid is switched to a new document record: the id is shown as 0, and the
        ' name and description both take the file name.
        MbShowProp = False

        HideBtnSaveModele(True)

        StateBtnSave(False)

        FillCboType(-1)

        UpropDoc.prop_DisplayValue(Mt_Grid_IdDoc, 0, 0, 0, Nothing)

        ' The id cell stays editable only when GbVisualBasic is set.
        If GbVisualBasic Then
            UpropDoc.prop_Disable(Mt_Grid_IdDoc, 0, False)
        Else
            UpropDoc.prop_Disable(Mt_Grid_IdDoc, 0, True)
        End If

        UpropDoc.prop_DisplayValue(Mt_Grid_NomDoc, 0, tNewFileName, 0, Nothing)

        UpropDoc.prop_DisplayValue(Mt_Grid_DescDoc, 0, tNewFileName, 0, Nothing)

        ' The combo list is reloaded after the save, so the file just written can be among its
        ' entries when the next line selects GtPerso & " " & name.
        UpropDoc.prop_Combo_ChangeList(Mt_Grid_TypeMiseEnPage, 0, GetAllReportFiles(Nothing))

        UpropDoc.prop_DisplayValue(Mt_Grid_TypeMiseEnPage, 0, GtPerso & " " & tNewFileName, 0, Nothing)

        UpropDoc.prop_Disable(Mt_Grid_TypeMiseEnPage, 0, False)

        ' Sauver runs only after the grid holds the new name, description and layout type.
        Sauver(False)

        StateBtnMiseEnPage(True)

    End Sub

#End Region

#Region " SaveModeleMiseEnPage "

    ''' <summary>
    ''' Opens the name dialog in "NEWREPORT" mode. The template is built only when a non-empty name
    ''' is returned and the dialog was not cancelled.
    ''' </summary>
    Private Sub SaveModeleMiseEnPageAv()

        frmNomMaj.GFtTraitement = "NEWREPORT"

        frmNomMaj.ShowDialog(Me)

        ' Plain And evaluates both tests. Both are simple property reads, so no short-circuit is
        ' needed.
        If Not String.IsNullOrEmpty(frmNomMaj.GFtNom) And Not frmNomMaj.GbAnnuler Then

            CheckExistingFile(frmNomMaj.GFtNom)

        End If

        ' The dialog is disposed whatever the answer. With Visual Basic's default form instance,
        ' the next use of frmNomMaj gets a fresh form.
        frmNomMaj.Dispose()

    End Sub

#End Region

#Region " MiseEnPage "

    ''' <summary>
    ''' Afficher FrmMiseEnPage
    ''' </summary>
    Private Sub MiseEnPageAv()

        ' The layout dialog is modal. The combo is reloaded after it closes so the type list
        ' matches the report files present at that moment.
        FrmMiseEnPage.ShowDialog(Me)

        FrmMiseEnPage.Dispose()

        UpropDoc.prop_Combo_ChangeList(Mt_Grid_TypeMiseEnPage, 0, GetAllReportFiles(Nothing))

    End Sub

#End Region

#Region " Fermer "

    ''' <summary>
    ''' Fermer la fiche
    ''' </summary>
    Private Sub Fermer()

        ' AnnulerDeplacement returning True keeps the form open. The form closes only when it
        ' returns False.
        If AnnulerDeplacement() Then
        Else
            Me.Close()
        End If

    End Sub

#End Region

#Region " ClearProp "

    ''' <summary>
    ''' Empties the company and signatory fields and, for each section, its type list, RTF text,
    ''' border flags and page-break flags. Identifier, name, margins and maximum sizes are left
    ''' untouched.
    ''' </summary>
    Private Sub ClearProp()

        UpropDoc.prop_DisplayValue(Mt_Grid_NomSociete, 0, String.Empty, 0, Nothing)
        UpropDoc.prop_DisplayValue(Mt_Grid_AdresseSociete, 0, String.Empty, 0, Nothing)
        UpropDoc.prop_DisplayValue(Mt_Grid_CodePostalSociete, 0, String.Empty, 0, Nothing)
        UpropDoc.prop_DisplayValue(Mt_Grid_LocaliteSociete, 0, String.Empty, 0, Nothing)
        UpropDoc.prop_DisplayValue(Mt_Grid_TelSociete, 0, String.Empty, 0, Nothing)
        UpropDoc.prop_DisplayValue(Mt_Grid_FaxSociete, 0, String.Empty, 0, Nothing)
        UpropDoc.prop_DisplayValue(Mt_Grid_EmailSociete, 0, String.Empty, 0, Nothing)
        UpropDoc.prop_DisplayValue(Mt_Grid_SiteWebSociete, 0, String.Empty, 0, Nothing)
        UpropDoc.prop_DisplayValue(Mt_Grid_LogoSociete, 0, String.Empty, 0, Nothing)
        UpropDoc.prop_DisplayValue(Mt_Grid_TitreSignataire, 0, String.Empty, 0, Nothing)
        UpropDoc.prop_DisplayValue(Mt_Grid_NomSignataire, 0, String.Empty, 0, Nothing)
        UpropDoc.prop_DisplayValue(Mt_Grid_UseRespDossier, 0, False, 0, Nothing)

        UpropDoc.prop_Combo_ClearList(Mt_Grid_TypeEntetePg1, 0)
        UpropDoc.prop_DisplayValue(Mt_Grid_BordEntetePg1, 0, False, 0, Nothing)

        UpropDoc.prop_Combo_ClearList(Mt_Grid_TypeEntetePgNext, 0)
        UpropDoc.prop_DisplayValue(Mt_Grid_EntetePgNextRTF, 0, String.Empty, 0, Nothing)
        UpropDoc.prop_DisplayValue(Mt_Grid_BordEntetePgNext, 0, False, 0, Nothing)

        UpropDoc.prop_Combo_ClearList(Mt_Grid_TypeIntro, 0)
        UpropDoc.prop_DisplayValue(Mt_Grid_IntroRTF, 0, String.Empty, 0, Nothing)
        UpropDoc.prop_DisplayValue(Mt_Grid_BordIntro, 0, False, 0, Nothing)
        UpropDoc.prop_DisplayValue(Mt_Grid_IntroSautPgApres, 0, False, 0, Nothing)

        UpropDoc.prop_Combo_ClearList(Mt_Grid_TypeResumeDebut, 0)
        UpropDoc.prop_DisplayValue(Mt_Grid_ResumeDebutRTF, 0, String.Empty, 0, Nothing)
        UpropDoc.prop_DisplayValue(Mt_Grid_BordResumeDebut, 0, False, 0, Nothing)
        UpropDoc.prop_DisplayValue(Mt_Grid_ResumeDebutSautPgApres, 0, False, 0, Nothing)

        UpropDoc.prop_Combo_ClearList(Mt_Grid_TypeCorps, 0)
        UpropDoc.prop_DisplayValue(Mt_Grid_BordCorpsH, 0, False, 0, Nothing)
        UpropDoc.prop_DisplayValue(Mt_Grid_BordCorpsD, 0, False, 0, Nothing)
        UpropDoc.prop_DisplayValue(Mt_Grid_BordCorpsB, 0, False, 0, Nothing)
        UpropDoc.prop_DisplayValue(Mt_Grid_BordCorpsG, 0, False, 0, Nothing)
        UpropDoc.prop_DisplayValue(Mt_Grid_CorpsSautPgApres, 0, False, 0, Nothing)

        UpropDoc.prop_Combo_ClearList(Mt_Grid_TypeCloture, 0)
        UpropDoc.prop_DisplayValue(Mt_Grid_ClotureRTF, 0, String.Empty, 0, Nothing)
        UpropDoc.prop_DisplayValue(Mt_Grid_BordCloture, 0, False, 0, Nothing)
        UpropDoc.prop_DisplayValue(Mt_Grid_ClotureSautPgApres, 0, False, 0, Nothing)

        UpropDoc.prop_Combo_ClearList(Mt_Grid_TypeDessinsAnx, 0)
        UpropDoc.prop_DisplayValue(Mt_Grid_DessinsAnxSautPgApres, 0, False, 0, Nothing)

        UpropDoc.prop_Combo_ClearList(Mt_Grid_TypeAttestation, 0)
        UpropDoc.prop_DisplayValue(Mt_Grid_AttestationRTF, 0, String.Empty, 0, Nothing)

        UpropDoc.prop_Combo_ClearList(Mt_Grid_TypeBasPg1, 0)
        UpropDoc.prop_DisplayValue(Mt_Grid_BasPg1RTF, 0, String.Empty, 0, Nothing)
        UpropDoc.prop_DisplayValue(Mt_Grid_BordHBasPg1, 0, False, 0, Nothing)

        UpropDoc.prop_Combo_ClearList(Mt_Grid_TypeBasPgNext, 0)
        UpropDoc.prop_DisplayValue(Mt_Grid_BasPgNextRTF, 0, String.Empty, 0, Nothing)
        UpropDoc.prop_DisplayValue(Mt_Grid_BordHBasPgNext, 0, False, 0, Nothing)

        ' After the reset the grid is editable again, "save as" is disabled and MbOpenSaveOK is
        ' cleared.
        EnableDisableGrid(True)

        StateBtnSaveSous(False)

        MbOpenSaveOK = False

    End Sub

#End Region

#Region " ClearPropRTF "

    ''' <summary>
    ''' All four parameters are ByRef, so the caller's own variables are reset: the font to Nothing,
    ''' both texts to empty and the border to PasDeBord.
    ''' </summary>
    Private Sub ClearPropRTF(ByRef MyFont As Font, ByRef MyPlainTxt As String, _
                             ByRef MyRTF As String, ByRef MyBord As Bord)

        MyFont = Nothing
        MyPlainTxt = String.Empty
        MyRTF = String.Empty
        MyBord = Bord.PasDeBord

    End Sub

#End Region

#Region " Supprimer "

    ''' <summary>
    ''' Suppression d'un Enregistrement
    ''' </summary>
    Private Sub Supprimer()

        Dim miIdentifiant As Integer
        Dim LbConfirm As Boolean

        ' The id is read from the grid before asking for confirmation. The row to delete is the
        ' one whose id is shown, not necessarily the row MDoc already points to.
        miIdentifiant = UpropDoc.prop_ReadValue(Mt_Grid_IdDoc, 0)

        ' Default_Button2 makes "No" the default answer, so pressing Enter does not delete.
        LbConfirm = (d_Message(d_TraduitTexte("Confimez-vous Suppression?"), _
                               "", _
                               Msg_Icons.Question, _
                               Msg_Buttons.YesNo, _
                               Msg_DefaultButtons.Default_Button2, _
                               Msg_Style.Application) = MsgBoxResult.Yes)

        If LbConfirm Then

            StateBtnSave(False)

            ' MDoc is replaced by the row found for that id. It is Nothing when no row has the id,
            ' in which case nothing below runs.
            MDoc = GDataTableDocuments.FindById(miIdentifiant)

            If Not IsNothing(MDoc) AndAlso dsiDATA.RecordExist(MDoc) Then
                '---- Supprimer la ligne du dataset
                If GDataTableDocuments.Rows.Count > 0 Then
                    ' Delete only marks the row. Update must follow so the deletion reaches the
                    ' database, and the row is removed from the table only afterwards, if it is
                    ' still there.
                    MDoc.Delete()
                    '---- Mise à jour de la base de données
                    GTableAdapterDocuments.Update(MDoc)
                    '-- Supprimer le dataset
                    If GDataTableDocuments.Contains(MDoc) Then GDataTableDocuments.Removetbl_DocumentsRow(MDoc)
                    '---- Positionner sur le premier document de la liste
                    Nouveau(0)
                    '---- Ouvrir le premier document
                    Ouvrir()
                Else
                    '---- Positionner sur le premier document de la liste
                    Nouveau(0)
                End If
            End If

        End If

    End Sub

#End Region

#Region " Marges "

    ''' <summary>
    ''' Reads the four margins from the grid into Singles and applies them to StiRapport through
    ''' SetMarges, in the order top, right, bottom, left.
    ''' </summary>
    Private Sub Marges()

        Dim LsglMargeHaut As Single
        Dim LsglMargeDroit As Single
        Dim LsglMargeBas As Single
        Dim LsglMargeGauche As Single

        LsglMargeHaut = UpropDoc.prop_ReadValue(Mt_Grid_MargeHDoc, 0)

        LsglMargeDroit = UpropDoc.prop_ReadValue(Mt_Grid_MargeDDoc, 0)

        LsglMargeBas = UpropDoc.prop_ReadValue(Mt_Grid_MargeBDoc, 0)

        LsglMargeGauche = UpropDoc.prop_ReadValue(Mt_Grid_MargeGDoc, 0)

        SetMarges(StiRapport, LsglMargeHaut, LsglMargeDroit, LsglMargeBas, LsglMargeGauche)

    End Sub

#End Region

#End Region

End Class
