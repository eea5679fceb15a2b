Imports System.IO
Imports Infragistics.Win.UltraWinEditors

Partial Public Class FrmAssNouvDoc
    Inherits System.Windows.Forms.Form

#Region "Gestion du formulaire"

    ''' <summary>
    ''' Order matters here: the return values are reset, the lists are filled and the first layout
    ''' is processed before any tab but the first can be used. MbLoadOk is still False during Load,
    ''' so nothing done here triggers Preview.
    ''' </summary>
    Private Sub FrmAssNouvDoc_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        d_DebutAttente(False)
        d_FrmModalLoad(Me)
        Me.Icon = FrmMajAffaires.Icon
        ' GIdDoc = -1 with GbTerminer False is what a caller sees if the wizard is closed by
        ' Annuler or by the window's close box rather than by Terminer.
        GbTerminer = False
        GIdDoc = -1

        ' Les listes de la page des propriétés: mises en page, langues et polices.
        GetAllReportFiles(CboTypeMiseEnPage)
        SetIdLangue(1, 4, CboLangue)
        GetSystemFont(CboPolice)
        ' With an empty list no item is selected, yet TraiterTypeMiseEnPage still runs, so
        ' MbDsiRpt, the closed tabs and the block lists follow the current combo text.
        If CboTypeMiseEnPage.Items.Count > 0 Then CboTypeMiseEnPage.SelectedIndex = 0
        TraiterTypeMiseEnPage()

        ' Seule la première étape est ouverte; Suivant ouvre les suivantes une à une.
        Utab.SelectedTab = Utab.Tabs(0)
        ' Set directly so that EtatBoutons sees step 0 whether or not the selection above raised
        ' Utab_SelectedTabChanged.
        MoIndexTab = 0
        EtatBoutons()
        d_FinAttente()
    End Sub

    Private Sub FrmAssNouvDoc_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Les événements des contrôles ne déclenchent l'aperçu qu'une fois la fiche affichée.
        MbLoadOk = True
    End Sub

    ''' <summary>
    ''' Pairs with d_FrmModalLoad in Load and runs on every close path, including Terminer, Annuler
    ''' and the close box.
    ''' </summary>
    Private Sub FrmAssNouvDoc_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        d_FrmModalUnLoad(Me)
    End Sub

#End Region

#Region "Navigation"

    ''' <summary>
    ''' Précédent / Suivant / Annuler-Terminer suivent l'onglet affiché. Le dernier onglet termine
    ''' l'assistant.
    ''' </summary>
    Private Sub EtatBoutons()
        ' With four tabs, step 0 disables Précédent and shows Annuler, step 3 disables Suivant and
        ' shows Terminer, and steps 1 and 2 enable both arrows.
        BtnPrec.Enabled = MoIndexTab > 0
        BtnSuiv.Enabled = MoIndexTab < Utab.Tabs.Count - 1
        If MoIndexTab = Utab.Tabs.Count - 1 Then
            BtnAnnEnd.Text = d_TraduitTexte("Terminer")
        Else
            BtnAnnEnd.Text = d_TraduitTexte("Annuler")
        End If
    End Sub

    ''' <summary>
    ''' Les onglets au-delà de MoIndexMaxTabEnable restent fermés. Un rapport perso n'a pas de blocs
    ''' à choisir: il passe directement de la première à la dernière étape.
    ''' </summary>
    Private Sub FermerOnglets()
        ' Only the tabs are locked again; the selected tab and MoIndexTab are left as they are.
        ' MoIndexMaxTabEnable returns to 0, so the highest opened step is counted afresh.
        MoIndexMaxTabEnable = 0
        ' Starts at 1 so that the first step is never disabled.
        For i As Integer = 1 To Utab.Tabs.Count - 1
            Utab.Tabs(i).Enabled = False
        Next
    End Sub

    Private Sub BtnSuiv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuiv.Click
        Dim oSuivant As Byte
        If MoIndexTab >= Utab.Tabs.Count - 1 Then Exit Sub
        ' The layout file is checked only when leaving the first step, where the layout is chosen.
        ' A file removed since the list was filled stops the wizard there, with a message naming
        ' the layout.
        If MoIndexTab = 0 AndAlso Not File.Exists(NomFichierRpt()) Then
            d_Message(d_TraduitTexte("FichierExistePlus"), CboTypeMiseEnPage.Text, Msg_Icons.Exclamation, Msg_Buttons.OkOnly, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
            Exit Sub
        End If
        ' System layouts advance one step at a time, while personal layouts jump to the last tab.
        ' With four tabs on step 0, a personal layout gives oSuivant = 3.
        If MbDsiRpt Then oSuivant = MoIndexTab + 1 Else oSuivant = Utab.Tabs.Count - 1
        ' Keeps the highest step opened since the last FermerOnglets.
        If oSuivant > MoIndexMaxTabEnable Then MoIndexMaxTabEnable = oSuivant
        ' The target is enabled before it is selected. The selection raises
        ' Utab_SelectedTabChanged, which updates MoIndexTab, the buttons and the preview.
        Utab.Tabs(oSuivant).Enabled = True
        Utab.SelectedTab = Utab.Tabs(oSuivant)
    End Sub

    Private Sub BtnPrec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrec.Click
        If MoIndexTab = 0 Then Exit Sub
        ' Mirrors BtnSuiv_Click: a personal layout only ever opened step 0 and the last step, so
        ' going back returns straight to step 0.
        If MbDsiRpt Then
            Utab.SelectedTab = Utab.Tabs(MoIndexTab - 1)
        Else
            Utab.SelectedTab = Utab.Tabs(0)
        End If
    End Sub

    Private Sub BtnAnnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnnEnd.Click
        ' On the last step the button finishes. Terminer may return without closing when the name
        ' is blank or already used, which leaves the user on this step.
        If MoIndexTab = Utab.Tabs.Count - 1 Then
            Terminer()
        Else
            ' Any earlier step cancels, so the caller sees no new document.
            GbTerminer = False
            Me.Close()
        End If
    End Sub

    Private Sub Utab_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles Utab.SelectedTabChanged
        ' Clicks on tab headers also come through here, so MoIndexTab tracks the displayed step
        ' and every change of step refreshes the preview.
        If Utab.SelectedTab Is Nothing Then Exit Sub
        MoIndexTab = Utab.SelectedTab.Index
        EtatBoutons()
        Modification()
    End Sub

#End Region

#Region "Modifications"

    ''' <summary>
    ''' Toute modification rafraîchit l'aperçu quand "Aperçu automatique" est coché.
    ''' </summary>
    Private Sub Modification()
        ' With automatic preview off, edits are kept only in the controls and fields; the viewer
        ' is not refreshed from here.
        If MbLoadOk AndAlso ChkApercuAuto.Checked Then Preview()
    End Sub

    ''' <summary>
    ''' The layout is processed before Modification so that the preview renders the newly chosen
    ''' report. This also locks every step past the first again.
    ''' </summary>
    Private Sub CboTypeMiseEnPage_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboTypeMiseEnPage.AfterCloseUp
        TraiterTypeMiseEnPage()
        Modification()
    End Sub

    Private Sub Cbo_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboLangue.AfterCloseUp, CboPolice.AfterCloseUp, CboTypeEntetePg1.AfterCloseUp, CboTypeEntetePgNext.AfterCloseUp, CboTypeIntro.AfterCloseUp, CboTypeResDebut.AfterCloseUp, CboTypeCorps.AfterCloseUp, CboTypeCloture.AfterCloseUp, CboTypeDessAnx.AfterCloseUp, CboTypeAttest.AfterCloseUp
        Modification()
    End Sub

    Private Sub Chk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBordBasEntetePg1.CheckedChanged, ChkBordBasEntetePgNext.CheckedChanged, ChkBordBasIntro.CheckedChanged, ChkBordBasResDebut.CheckedChanged, ChkSautpgApresIntro.CheckedChanged, ChkSautpgApresResDebut.CheckedChanged, ChkSautpgApresCorps.CheckedChanged, ChkSautpgAvantDessAnx.CheckedChanged, ChkRespDossier.CheckedChanged
        Modification()
    End Sub

    ''' <summary>
    ''' Le corps garde ses quatre bordures séparément.
    ''' </summary>
    Private Sub ChkBordCorps_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBordHautCorps.CheckedChanged, ChkBordDroitCorps.CheckedChanged, ChkBordBasCorps.CheckedChanged, ChkBordGaucheCorps.CheckedChanged
        ' All four borders are recomputed whichever box changed. MBordHCorps, MBordDCorps,
        ' MBordBCorps and MBordGCorps, not the boxes, feed Preview and FillDocument.
        CheckBordure(ChkBordHautCorps.Checked, v_mod_Report.Bord.Haut, v_mod_Report.Bord.PasDeBord, MBordHCorps)
        CheckBordure(ChkBordDroitCorps.Checked, v_mod_Report.Bord.Droite, v_mod_Report.Bord.PasDeBord, MBordDCorps)
        CheckBordure(ChkBordBasCorps.Checked, v_mod_Report.Bord.Bas, v_mod_Report.Bord.PasDeBord, MBordBCorps)
        CheckBordure(ChkBordGaucheCorps.Checked, v_mod_Report.Bord.Gauche, v_mod_Report.Bord.PasDeBord, MBordGCorps)
        Modification()
    End Sub

    Private Sub TxtSociete_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNomSoc.ValueChanged, TxtAdresse.ValueChanged, TxtLocalite.ValueChanged, TxtTel.ValueChanged, TxtFax.ValueChanged, TxtEmail.ValueChanged, TxtSiteWeb.ValueChanged, TxtTitre.ValueChanged, TxtNomSignataire.ValueChanged
        Modification()
    End Sub

    Private Sub BtnLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLogo.Click
        ' Whatever SelectLogo returns replaces the logo path, and the preview refresh then uses it
        ' in the first-page header.
        TxtLogo.Text = SelectLogo(Ofd, True)
        Modification()
    End Sub

    Private Sub BtnEntetePgNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEntetePgNext.Click
        ' Each button passes its own RTF and font fields by reference, so ShowFrmText writes the
        ' edited block straight back into them.
        ShowFrmText(LblEntetePgNext.Text, TxtEntetePgNext, MtEntetePgNextRTF, MFontEntetePgNext)
    End Sub

    Private Sub BtnIntro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIntro.Click
        ShowFrmText(LblIntro.Text, TxtIntro, MtIntroRTF, MFontIntro)
    End Sub

    Private Sub BtnResDebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnResDebut.Click
        ShowFrmText(LblResDebut.Text, TxtResDebut, MtResumeDebutRTF, MFontResumeDebut)
    End Sub

    Private Sub BtnCloture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCloture.Click
        ShowFrmText(LblCloture.Text, TxtCloture, MtClotureRTF, MFontCloture)
    End Sub

    Private Sub BtnAttest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAttest.Click
        ShowFrmText(LblAttest.Text, TxtAttest, MtAttestationRTF, MFontAttestation)
    End Sub

    Private Sub BtnBasPg1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBasPg1.Click
        ShowFrmText(LblBasPg1.Text, TxtBasPg1, MtBasPg1RTF, MFontBasPg1)
    End Sub

    Private Sub BtnBasPgNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBasPgNext.Click
        ShowFrmText(LblBasPgNext.Text, TxtBasPgNext, MtBasPgNextRTF, MFontBasPgNext)
    End Sub

    ''' <summary>
    ''' La description est un texte simple, éditée comme dans FrmMajDocument et montrée en entier.
    ''' </summary>
    Private Sub BtnDescDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDescDoc.Click
        ' FrmEditNote is used through its default instance, so its inputs are set before
        ' ShowDialog and it is disposed afterwards, which gives a fresh instance on the next use.
        FrmEditNote.Gt_texteTitre = LblDescDoc.Text
        FrmEditNote.Gl_TexteStart = MtDescDoc
        FrmEditNote.ShowDialog(Me)
        ' On cancel, MtDescDoc keeps its value. No Modification call follows, because Preview does
        ' not use the description; only FillDocument stores it.
        If Not FrmEditNote.Gb_Annule Then
            MtDescDoc = FrmEditNote.Gl_TexteEnd
            TxtDescDoc.Text = MtDescDoc
        End If
        FrmEditNote.Dispose()
    End Sub

    ''' <summary>
    ''' Edite le texte RTF d'un bloc. La zone de texte n'en montre que les MoMaxCaract premiers
    ''' caractères suivis de "...".
    ''' </summary>
    Private Sub ShowFrmText(ByVal tTitre As String, ByVal Txt As UltraTextEditor, ByRef tTxtRTF As String, ByRef Police As Font)
        ' All inputs are set on FrmMajText before ShowDialog. The outputs are read back only when
        ' the dialog was not cancelled, and the form is disposed in both cases.
        FrmMajText.Gtxt = Txt.Text
        FrmMajText.GFont = Police
        FrmMajText.GtxtRTF = tTxtRTF
        FrmMajText.GbTxtSimple = False
        FrmMajText.GtSubTiTle = tTitre
        FrmMajText.ShowDialog(Me)
        If Not FrmMajText.GbAnnule Then
            ' Trim runs after "..." is appended, so on cut text it removes only leading spaces.
            ' With MoMaxCaract = 10, "Hello world again" becomes "Hello worl...".
            If FrmMajText.Gtxt.Length > MoMaxCaract Then
                Txt.Text = (Strings.Left(FrmMajText.Gtxt, MoMaxCaract) & "...").Trim
            Else
                Txt.Text = FrmMajText.Gtxt.Trim
            End If
            ' The arguments are form fields passed ByRef, so these assignments update the block's
            ' stored RTF and font. Modification then lets Preview pick up the new RTF.
            tTxtRTF = FrmMajText.GtxtRTF
            Police = FrmMajText.GFont
            Modification()
        End If
        FrmMajText.Dispose()
    End Sub

#End Region

#Region "Rapport"

    ''' <summary>
    ''' Chemin du .mrt choisi: les rapports système sous GtCheminSystemReports, les rapports perso
    ''' (préfixe GtPerso et un séparateur) sous GtCheminDataReports.
    ''' </summary>
    Private Function NomFichierRpt() As String
        ' The directory values are concatenated directly, so they must end with a path separator.
        ' For a personal name, Substring skips the prefix and one separator character: with
        ' GtPerso = "P" and the text "P-Devis", the path becomes GtCheminDataReports &
        ' "Devis.mrt".
        Dim tNom As String = CboTypeMiseEnPage.Text
        If tNom.StartsWith(GtPerso) Then
            Return GtCheminDataReports & tNom.Substring(GtPerso.Length + 1) & ".mrt"
        Else
            Return GtCheminSystemReports & tNom & ".mrt"
        End If
    End Function

    ''' <summary>
    ''' Un nouveau type de mise en page recharge le rapport et les listes de blocs, et referme les
    ''' étapes déjà ouvertes.
    ''' </summary>
    Private Sub TraiterTypeMiseEnPage()
        ' MbDsiRpt is set first because FillCboType reads it. FermerOnglets resets the steps, so
        ' navigation restarts for the new kind of layout.
        MbDsiRpt = Not CboTypeMiseEnPage.Text.StartsWith(GtPerso)
        FermerOnglets()
        FillCboType()
    End Sub

    ''' <summary>
    ''' Charge le rapport choisi et remplit les listes des types de blocs (rapports système).
    ''' </summary>
    Private Sub FillCboType()
        ' The report is loaded for personal layouts too; they only skip the block lists. A load
        ' failure has already been shown by ChargerRapport.
        Dim tNomRpt As String = NomFichierRpt()
        If Not ChargerRapport(tNomRpt) Then Exit Sub
        ' Only system layouts whose file exists get their block lists filled. Besides its combo,
        ' each call fills a Gdic collection that Preview later checks with
        ' d_mod_ListControl.Contains against the selected TypeBloc.
        If MbDsiRpt AndAlso File.Exists(tNomRpt) Then
            ' Le second argument choisit le sous-rapport dans la bande: IntroPg1 tient l'intro (0)
            ' et le résumé de début (1); ResumeDeFin la clôture (0), les dessins (1) et l'attestation (2).
            GetTypeDeBloc("EntetePg1", 0, StiRapport, CboTypeEntetePg1, Nothing, GdicHeaderPg1)
            GetTypeDeBloc("EntetePgNext", 0, StiRapport, CboTypeEntetePgNext, Nothing, GdicHeaderPgNext)
            GetTypeDeBloc("PiedPg1", 0, StiRapport, CboTypePiedPg1, Nothing, GdicFooterPg1)
            GetTypeDeBloc("PiedPgNext", 0, StiRapport, CboTypePiedPgNext, Nothing, GdicFooterPgNext)
            GetTypeDeBloc("IntroPg1", 0, StiRapport, CboTypeIntro, Nothing, GdicIntro)
            GetTypeDeBloc("IntroPg1", 1, StiRapport, CboTypeResDebut, Nothing, GdicResDebut)
            GetTypeDeBloc("CorpsRpt", 0, StiRapport, CboTypeCorps, Nothing, GdicCorps)
            GetTypeDeBloc("ResumeDeFin", 0, StiRapport, CboTypeCloture, Nothing, GdicCloture)
            GetTypeDeBloc("ResumeDeFin", 1, StiRapport, CboTypeDessAnx, Nothing, GdicDessAnx)
            GetTypeDeBloc("ResumeDeFin", 2, StiRapport, CboTypeAttest, Nothing, GdicAttest)
        End If
    End Sub

    Private Function ChargerRapport(ByVal tNomRpt As String) As Boolean
        ' A new document has no row yet, so InitReport gets Nothing for it and receives its other
        ' settings from the wizard's controls.
        Dim MDoc As tbl_DocumentsRow = Nothing
        Try
            InitReport(StiRapport, StiViewerCtrl, MDoc, tNomRpt, LangueDoc(), ChkCoteDessin.Checked, CSng(NumLargMax.Value), CSng(NumHautMax.Value), CShort(NumEchelle.Value))
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Type de bloc choisi dans une liste remplie par GetTypeDeBloc (0 sans choix).
    ''' </summary>
    Private Function TypeBloc(ByVal Cbo As UltraComboEditor) As Byte
        ' Nothing or a non-numeric value gives 0, and "3" gives 3. A numeric value outside 0 to
        ' 255 would make CByte throw.
        If Cbo.Value Is Nothing OrElse Not IsNumeric(Cbo.Value) Then Return 0
        Return CByte(Cbo.Value)
    End Function

    Private Function LangueDoc() As Byte
        ' Nothing, 0, or text that Val reads as 0 all fall back to language 1.
        If CboLangue.Value Is Nothing OrElse Val(CboLangue.Value) = 0 Then Return 1
        Return CByte(CboLangue.Value)
    End Function

    ''' <summary>
    ''' La police "Defaut" est enregistrée comme Arial.
    ''' </summary>
    Private Function PoliceDoc() As String
        ' The comparison uses the translated word, so "Defaut" is recognised in any interface
        ' language. A blank selection also maps to Arial.
        If CboPolice.Text.Equals(d_TraduitTexte("Defaut")) OrElse String.IsNullOrEmpty(CboPolice.Text.Trim) Then Return "Arial"
        Return CboPolice.Text
    End Function

    Private Function BordChk(ByVal Chk As UltraCheckEditor, ByVal BordCheck As v_mod_Report.Bord) As v_mod_Report.Bord
        ' ChkBordBasIntro checked with Bord.Bas gives Bas. Unchecked, it gives PasDeBord whatever
        ' side was asked for.
        If Chk.Checked Then Return BordCheck
        Return v_mod_Report.Bord.PasDeBord
    End Function

    ''' <summary>
    ''' Recharge le rapport, y applique chaque bloc choisi et l'affiche dans le visualiseur.
    ''' </summary>
    Private Sub Preview()
        Dim tNomRpt As String = NomFichierRpt()
        Dim tPolice As String = PoliceDoc()

        ' OrElse stops at a missing file, so ChargerRapport is not called for it. Either failure
        ' returns before the wait state starts, so no d_FinAttente is owed.
        If Not File.Exists(tNomRpt) OrElse Not ChargerRapport(tNomRpt) Then Exit Sub
        d_DebutAttente(False)
        Try
            ' Margins apply to both kinds of layout; only system layouts receive the blocks below.
            SetMarges(StiRapport, CSng(NumMargeHaut.Value), CSng(NumMargeDroit.Value), CSng(NumMargeBas.Value), CSng(NumMargeGauche.Value))
            If MbDsiRpt Then
                ' Each block gets a flag saying whether its combo's TypeBloc is in the collection
                ' FillCboType built for it. It also gets the same band name and subreport index
                ' used there.
                EntetePg1(StiRapport, 0, "EntetePg1", d_mod_ListControl.Contains(GdicHeaderPg1, TypeBloc(CboTypeEntetePg1)), tPolice, TxtNomSoc.Text, TxtAdresse.Text, TxtCP.Text, TxtLocalite.Text, TxtTel.Text, TxtFax.Text, TxtEmail.Text, TxtSiteWeb.Text, TxtLogo.Text, ChkBordBasEntetePg1.Checked, True)
                EntetePgNext(StiRapport, 0, "EntetePgNext", d_mod_ListControl.Contains(GdicHeaderPgNext, TypeBloc(CboTypeEntetePgNext)), MtEntetePgNextRTF, ChkBordBasEntetePgNext.Checked, True)
                Intro(StiRapport, 0, "IntroPg1", d_mod_ListControl.Contains(GdicIntro, TypeBloc(CboTypeIntro)), MtIntroRTF, tPolice, ChkBordBasIntro.Checked, ChkSautpgApresIntro.Checked, TxtLocalite.Text, True)
                ResumeDebut(StiRapport, 1, "IntroPg1", d_mod_ListControl.Contains(GdicResDebut, TypeBloc(CboTypeResDebut)), MtResumeDebutRTF, ChkBordBasResDebut.Checked, ChkSautpgApresResDebut.Checked, True)
                Corps(StiRapport, 0, "CorpsRpt", d_mod_ListControl.Contains(GdicCorps, TypeBloc(CboTypeCorps)), ChkSautpgApresCorps.Checked, MBordHCorps, MBordDCorps, MBordBCorps, MBordGCorps, CDbl(NumLargMax.Value), CDbl(NumHautMax.Value), True)
                Cloture(StiRapport, 0, "ResumeDeFin", d_mod_ListControl.Contains(GdicCloture, TypeBloc(CboTypeCloture)), MtClotureRTF, tPolice, ChkBordHautCloture.Checked, ChkSautpgAvantCloture.Checked, ChkRespDossier.Checked, TxtTitre.Text, TxtNomSignataire.Text, True)
                DessinAnnexe(StiRapport, 1, "ResumeDeFin", d_mod_ListControl.Contains(GdicDessAnx, TypeBloc(CboTypeDessAnx)), ChkSautpgAvantDessAnx.Checked, CDbl(NumLargMax.Value), CDbl(NumHautMax.Value), True)
                Attestation(StiRapport, 2, "ResumeDeFin", d_mod_ListControl.Contains(GdicAttest, TypeBloc(CboTypeAttest)), MtAttestationRTF, True)
                PiedPage1(StiRapport, 0, "PiedPg1", d_mod_ListControl.Contains(GdicFooterPg1, TypeBloc(CboTypePiedPg1)), "stiTxtLibrePg1Pied", MtBasPg1RTF, ChkBordHautBasPg1.Checked, True)
                PiedPageNext(StiRapport, 0, "PiedPgNext", d_mod_ListControl.Contains(GdicFooterPgNext, TypeBloc(CboTypePiedPgNext)), "stiRichPiedLibre", MtBasPgNextRTF, ChkBordHautBasPgNext.Checked, True)
            End If
            ' The report is prepared before it is handed to the viewer, so the viewer shows the
            ' version with all blocks applied.
            PreviewRpt(StiRapport, True)
            StiViewerCtrl.Report = StiRapport
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Preview", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            BringToFront()
        End Try
        d_FinAttente()
    End Sub

#End Region

#Region "Document"

    ''' <summary>
    ''' Remplit la ligne tbl_Documents à partir des champs de l'assistant, comme FrmMajDocument le
    ''' fait depuis sa grille.
    ''' </summary>
    Private Sub FillDocument(ByVal Document As tbl_DocumentsRow)
        ' Every value is read from the controls or form fields at call time. Nothing is validated
        ' here; Terminer checks the name before calling.
        Document.tNomDocument = TxtNomDoc.Text.Trim
        Document.tDescription = MtDescDoc
        Document.oLangue = LangueDoc()
        Document.oNbrExemplaire = CByte(NumNbrExempl.Value)
        Document.tPolice = PoliceDoc()
        Document.sMargeHaut = CSng(NumMargeHaut.Value)
        Document.sMargeDroit = CSng(NumMargeDroit.Value)
        Document.sMargeBas = CSng(NumMargeBas.Value)
        Document.sMargeGauche = CSng(NumMargeGauche.Value)
        Document.iEchelleDessin = CShort(NumEchelle.Value)
        Document.bCoteDessin = ChkCoteDessin.Checked
        Document.sLargeurMax = CSng(NumLargMax.Value)
        Document.sHauteurMax = CSng(NumHautMax.Value)
        ' "*S" marque un rapport système, "*D" un rapport perso (voir FrmMajDocument.FillDocument).
        If MbDsiRpt Then
            ' A system layout named "Standard" is stored as "*SStandard". A personal one is stored
            ' as "*D" followed by the name GetRealReportName returns.
            Document.tTypeMiseEnPage = "*S" & CboTypeMiseEnPage.Text
        Else
            Document.tTypeMiseEnPage = "*D" & TextFunctions.GetRealReportName("*D" & CboTypeMiseEnPage.Text)
        End If

        Document.tNomSociete = TxtNomSoc.Text
        Document.tAdresse = TxtAdresse.Text
        Document.tCodePostal = TxtCP.Text
        Document.tLocalite = TxtLocalite.Text
        Document.tTelephone = TxtTel.Text
        Document.tFax = TxtFax.Text
        Document.tEmail = TxtEmail.Text
        Document.tSiteWeb = TxtSiteWeb.Text
        Document.tLogo = TxtLogo.Text
        Document.tTitreSignataire = TxtTitre.Text
        Document.tNomSignataire = TxtNomSignataire.Text
        Document.bUtiliserRespDossier = ChkRespDossier.Checked

        ' Each border is stored as the Short value of a Bord member: the chosen side when its box
        ' is checked, PasDeBord otherwise. Headers, introduction and summary use Bas; closing and
        ' footers use Haut. The body keeps the four fields set by ChkBordCorps_CheckedChanged.
        Document.oTypeEntetePage1 = TypeBloc(CboTypeEntetePg1)
        Document.iBordBasEntetePage1 = CShort(BordChk(ChkBordBasEntetePg1, v_mod_Report.Bord.Bas))
        Document.oTypeEntetePageSuivante = TypeBloc(CboTypeEntetePgNext)
        Document.tEntetePageSuivanteRTF = MtEntetePgNextRTF
        Document.iBordEntetePageSuivante = CShort(BordChk(ChkBordBasEntetePgNext, v_mod_Report.Bord.Bas))
        Document.oTypeIntro = TypeBloc(CboTypeIntro)
        Document.tIntroRTF = MtIntroRTF
        Document.iBordBasIntro = CShort(BordChk(ChkBordBasIntro, v_mod_Report.Bord.Bas))
        Document.bIntroSautPageApres = ChkSautpgApresIntro.Checked
        Document.oTypeResume = TypeBloc(CboTypeResDebut)
        Document.tResumeDebutRTF = MtResumeDebutRTF
        Document.iBordBasResume = CShort(BordChk(ChkBordBasResDebut, v_mod_Report.Bord.Bas))
        Document.bResumeSautPageApres = ChkSautpgApresResDebut.Checked
        Document.oTypeCorps = TypeBloc(CboTypeCorps)
        Document.iBordHautCorps = CShort(MBordHCorps)
        Document.iBordDroitCorps = CShort(MBordDCorps)
        Document.iBordBasCorps = CShort(MBordBCorps)
        Document.iBordGaucheCorps = CShort(MBordGCorps)
        Document.bCorpsSautPageApres = ChkSautpgApresCorps.Checked
        Document.oTypeCloture = TypeBloc(CboTypeCloture)
        Document.tClotureRTF = MtClotureRTF
        Document.iBordHautCloture = CShort(BordChk(ChkBordHautCloture, v_mod_Report.Bord.Haut))
        Document.bClotureSautPageApres = ChkSautpgAvantCloture.Checked
        Document.oTypeDessinAnnexe = TypeBloc(CboTypeDessAnx)
        Document.bDessinAnnexeSautPageApres = ChkSautpgAvantDessAnx.Checked
        Document.oTypeAttestation = TypeBloc(CboTypeAttest)
        Document.tAttestationRTF = MtAttestationRTF
        Document.oTypeBasPage1 = TypeBloc(CboTypePiedPg1)
        Document.tBasPage1RTF = MtBasPg1RTF
        Document.iBordBasPage1 = CShort(BordChk(ChkBordHautBasPg1, v_mod_Report.Bord.Haut))
        Document.oTypeBasPageSuivante = TypeBloc(CboTypePiedPgNext)
        Document.tBasPageSuivanteRTF = MtBasPgNextRTF
        Document.iBordHautPagSuivante = CShort(BordChk(ChkBordHautBasPgNext, v_mod_Report.Bord.Haut))
    End Sub

    ''' <summary>
    ''' Dernière étape: le nom est obligatoire et unique. Le document est ajouté à tbl_Documents,
    ''' puis GIdDoc et GbTerminer le rendent à FrmMajDocument.
    ''' </summary>
    Private Sub Terminer()
        Dim MDoc As tbl_DocumentsRow
        ' A blank or all-space name shows a message, returns focus to the name box and leaves the
        ' wizard open on the last step.
        If String.IsNullOrEmpty(TxtNomDoc.Text.Trim) Then
            d_Message(d_TraduitTexte("Nom du document"), "", Msg_Icons.Exclamation, Msg_Buttons.OkOnly, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
            TxtNomDoc.Focus()
            Exit Sub
        End If
        ' A name already in use also keeps the wizard open, and no row is created.
        If tNomDocumentExiste(TxtNomDoc.Text) Then
            TxtNomDoc.Focus()
            Exit Sub
        End If

        ' The id is assigned before FillDocument, and the row is added to GDataTableDocuments
        ' before the adapter writes it. No exception is caught here, so GIdDoc and GbTerminer are
        ' set only once Update has returned.
        MDoc = GDataTableDocuments.Newtbl_DocumentsRow
        MDoc.Id = DocumentGetNewId()
        FillDocument(MDoc)
        GDataTableDocuments.Addtbl_DocumentsRow(MDoc)
        GTableAdapterDocuments.Update(MDoc)

        ' Both are set before Close, so they are already in place while FormClosing runs and after
        ' the dialog returns.
        GIdDoc = MDoc.Id
        GbTerminer = True
        Me.Close()
    End Sub

#End Region

End Class
