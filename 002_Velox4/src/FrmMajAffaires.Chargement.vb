' Sets up and drives the maintenance form for "affaires" (jobs). On Load it fills the status bar,
' prepares the image and line-number label, and sets default width and height boxes. It runs an
' automatic data import when a trigger file exists, builds the property grid, reads display flags
' from settings, and opens the first or last job. Toolbar tool visibility and shortcuts depend on
' the licence transfer options and GbVisualBasic. Closing goes through a confirmation step, and
' toolbar clicks are routed by tool key to the job actions.
Imports Velox4.d_ctrl_Properties
Imports Velox4.d_mod_FileIO
Imports Velox4.d_mod_Dates
Imports Velox4.d_mod_Imperial
Imports Velox4.d_mod_Traductions
Imports Velox4.v_mod_DbVelox
Imports Velox4.g_mod_DbSystem
Imports Velox4.d_mod_Messages
Imports Velox4.d_mod_Help
Imports Velox4.v_mod_DbWork
Imports Velox4.d_mod_TrtForms
Imports Velox4.v_mod_Dessin
Imports Velox4.d_mod_Menus
Imports Velox4.v_ctrl_Tvw

Partial Public Class FrmMajAffaires
    Inherits System.Windows.Forms.Form


#Region "Declarations Generales"

    ''' <summary>
    ''' Row keys for the grid's section heading rows; each is passed to prop_AddTitle as the key of
    ''' the title row it creates.
    ''' </summary>
    Private Const Mt_Grid_TitreGeneral As String = "titGeneral"

    Private Const Mt_Grid_TitreDate As String = "titDate"
    Private Const Mt_Grid_TitreCommentaire As String = "titCommentaire"
    Private Const Mt_Grid_TitrePreferences As String = "titPreferences"
    Private Const Mt_Grid_TitreContacts As String = "titContacts"
    Private Const Mt_Grid_TitrePrix As String = "titPrix"



#End Region




    ''' <summary>
    ''' Builds the whole property grid in one pass: prop_Init first, then the rows in display order
    ''' grouped under title rows, then the greyed-out rows, and finally prop_End and
    ''' prop_AutoCollapse. The prop_Disable calls come after the rows they name have been added,
    ''' since each call refers to an existing row by its key.
    ''' </summary>
    Private Sub InitUpropAffaires()

        upropAffaire.prop_Init(d_ctrl_Properties.evralixProp_TypeAffichage.Autre, False, False, False, d_ctrl_Properties.evralixProp_ViewMode.Automatic)

        upropAffaire.prop_AddTitle("General", Mt_Grid_TitreGeneral, Nothing)
        upropAffaire.prop_AddAlphanumeric("Affaire", Mt_Grid_Affaire, Nothing, "", 9)

        upropAffaire.prop_AddBoolean("A TRansferer", Mt_Grid_ATransferer, Nothing, False)

        upropAffaire.prop_AddAlphanumeric("Reference 1", Mt_Grid_Reference, Nothing, "", 32)
        upropAffaire.prop_AddAlphanumeric("Reference 2", Mt_Grid_Reference2, Nothing, "", 32)
        upropAffaire.prop_AddAlphanumeric("Responsable", Mt_Grid_Responsable, Nothing, "", 64)

        ' Client / TVA
        upropAffaire.prop_AddCombo("Client", Gt_Grid_Client, Nothing, "", 0, "...")
        ' Gb_TauxTVA picks the tax layout: a single TVA combo, or the TPS/TVQ percentage pair. The
        ' same flag is tested again for the price rows and for the disabling step, so all three
        ' branches must be changed together; a key added in one mode does not exist in the other.
        If g_mod_VLX_VarSubs.Gb_TauxTVA Then
            upropAffaire.prop_AddCombo("TVA", Gt_Grid_TVA, Nothing, "", 0, zListeTVA)
        Else
            ' The TPS and TVQ rates accept 0 to 100 with three decimals, and are disabled right
            ' after being added, so they are shown but not editable here.
            upropAffaire.prop_AddNumeric("TPS (%)", Gt_Grid_TPS, Nothing, 0, "0.000", 0, 100)
            upropAffaire.prop_AddNumeric("TVQ (%)", Gt_Grid_TVQ, Nothing, 0, "0.000", 0, 100)
            upropAffaire.prop_Disable(Gt_Grid_TPS, 0, False)
            upropAffaire.prop_Disable(Gt_Grid_TVQ, 0, False)
        End If

        upropAffaire.prop_AddCombo("Document", Gt_Grid_Document, Nothing, "", 0, zListeDocuments)

        ' Etats
        upropAffaire.prop_AddCombo("Etat", Mt_Grid_Etat, Nothing, "", 0, zListeEtats)

        upropAffaire.prop_AddTitle("Commentaire", Mt_Grid_TitreCommentaire, Nothing)
        upropAffaire.prop_AddAlphanumeric("Commentaires", Mt_Grid_Commentaire, Nothing, "", 0)
        ' The comment row is given a fixed height of 90 so several lines of text stay visible in
        ' the grid.
        upropAffaire.prop_FixRowHeight(Mt_Grid_Commentaire, 0, 90)

        upropAffaire.prop_AddTitle("Dates", Mt_Grid_TitreDate, Nothing)
        upropAffaire.prop_AddAlphanumeric("Creation", Mt_Grid_DateCreation, Nothing, "", 30)
        upropAffaire.prop_AddAlphanumeric("Modification", Mt_Grid_DateModification, Nothing, "", 30)
        upropAffaire.prop_AddAlphanumeric("Devis", Gt_Grid_DateDevis, Nothing, "", 30)

        upropAffaire.prop_AddTitle("Preferences", Mt_Grid_TitrePreferences, Nothing)
        ' Gamme and both decor combos take their lists from the database module; the two decor
        ' rows share the same colour list, index 0.
        upropAffaire.prop_AddCombo("Gamme", Mt_Grid_Gamme, Nothing, "", 0, v_mod_DbVelox.v_ListeGammes_Combolist)
        upropAffaire.prop_AddCombo("Decor LP", Mt_Grid_DecorLP, Nothing, "", 0, v_mod_DbVelox.v_ListeCouleurs_Combolist(0))
        upropAffaire.prop_AddCombo("Decor OPT", Mt_Grid_DecorOpt, Nothing, "", 0, v_mod_DbVelox.v_ListeCouleurs_Combolist(0))

        upropAffaire.prop_AddTitle("Contacts", Mt_Grid_TitreContacts, Nothing)
        upropAffaire.prop_AddBoolean("Adresse Chantier", Mt_Grid_AdresseChantier, Nothing, False)
        upropAffaire.prop_AddAlphanumeric("Contact", Mt_Grid_Contact, Nothing, "", 40)
        upropAffaire.prop_AddAlphanumeric("Adresse", Mt_Grid_Adresse1, Nothing, "", 40)
        upropAffaire.prop_AddAlphanumeric("", Mt_Grid_Adresse2, Nothing, "", 40)
        upropAffaire.prop_AddAlphanumeric("Code Postal", Mt_Grid_CodePostal, Nothing, "", 10)
        upropAffaire.prop_AddAlphanumeric("Localite", Mt_Grid_Localite, Nothing, "", 40)
        upropAffaire.prop_AddAlphanumeric("Telephone", Mt_Grid_Telephone, Nothing, "", 40)
        upropAffaire.prop_AddAlphanumeric("Telefax", Mt_Grid_Telefax, Nothing, "", 40)
        upropAffaire.prop_AddAlphanumeric("Mobile", Mt_Grid_Mobile, Nothing, "", 40)
        upropAffaire.prop_AddAlphanumeric("EMail", Mt_Grid_Email, Nothing, "", 255)

        ' Prix
        upropAffaire.prop_AddTitle("Prix", Mt_Grid_TitrePrix, Nothing)
        upropAffaire.prop_AddCombo("TypePrix", Mt_Grid_TypePrix, Nothing, "", 0, zListeTypePrix)
        upropAffaire.prop_AddNumeric("CoefficientVente", Mt_Grid_Coefficient, Nothing, 0, "0.00", 0, 999)
        upropAffaire.prop_AddNumeric("Brut", Mt_Grid_PrixBrut, Nothing, 0, "0.00", 0, 9999999)
        upropAffaire.prop_AddNumeric("Remisable", Mt_Grid_PrixRemisable, Nothing, 0, "0.00", 0, 9999999)
        ' The discount rate is the only price row whose lower bound is negative: 0 - 100 gives a
        ' range of -100 to 100.
        upropAffaire.prop_AddNumeric("*%", Mt_Grid_TauxRemise, Nothing, 0, "0.00", 0 - 100, 100)
        upropAffaire.prop_AddNumeric("Remise", Mt_Grid_Remise, Nothing, 0, "0.00", 0, 9999999)
        upropAffaire.prop_AddNumeric("Net", Mt_Grid_PrixNet, Nothing, 0, "0.00", 0, 9999999)
        If g_mod_VLX_VarSubs.Gb_TauxTVA Then
            upropAffaire.prop_AddNumeric("*%", Mt_Grid_TauxTVA, Nothing, 0, "0.00", 0, 100)
            upropAffaire.prop_AddNumeric("TVA", Mt_Grid_ValeurTVA, Nothing, 0, "0.00", 0, 9999999)
        Else
            upropAffaire.prop_AddNumeric("TPS", Mt_Grid_ValeurTPS, Nothing, 0, "0.00", 0, 9999999)
            upropAffaire.prop_AddNumeric("TVQ", Mt_Grid_ValeurTVQ, Nothing, 0, "0.00", 0, 9999999)
        End If
        upropAffaire.prop_AddNumeric("TTC", Mt_Grid_PrixTTC, Nothing, 0, "0.00", 0, 9999999)
        upropAffaire.prop_AddNumeric("Acompte", Mt_Grid_Acompte, Nothing, 0, "0.00", 0, 9999999)
        upropAffaire.prop_AddNumeric("A Payer", Mt_Grid_PrixAPayer, Nothing, 0, "0.00", 0, 9999999)

        ' Lignes greyed out
        upropAffaire.prop_Disable(Mt_Grid_Affaire, 0, False)
        upropAffaire.prop_Disable(Mt_Grid_Responsable, 0, False)
        ' Identity, date and contact rows are greyed out; only fields such as references, client,
        ' document, state, comments, preferences and the editable price inputs stay open.
        upropAffaire.prop_Disable(Mt_Grid_DateCreation, 0, False)
        upropAffaire.prop_Disable(Mt_Grid_DateModification, 0, False)
        upropAffaire.prop_Disable(Gt_Grid_DateDevis, 0, False)

        upropAffaire.prop_Disable(Mt_Grid_Contact, 0, False)
        upropAffaire.prop_Disable(Mt_Grid_Adresse1, 0, False)
        upropAffaire.prop_Disable(Mt_Grid_Adresse2, 0, False)
        upropAffaire.prop_Disable(Mt_Grid_CodePostal, 0, False)
        upropAffaire.prop_Disable(Mt_Grid_Localite, 0, False)
        upropAffaire.prop_Disable(Mt_Grid_Telephone, 0, False)
        upropAffaire.prop_Disable(Mt_Grid_Telefax, 0, False)
        upropAffaire.prop_Disable(Mt_Grid_Mobile, 0, False)
        upropAffaire.prop_Disable(Mt_Grid_Email, 0, False)

        ' Prix
        upropAffaire.prop_Disable(Mt_Grid_PrixBrut, 0, False)
        ' Gross and discountable amounts, tax values and the amount to pay are greyed out, while
        ' type, coefficient, rate, discount, net, TTC and deposit stay editable.
        upropAffaire.prop_Disable(Mt_Grid_PrixRemisable, 0, False)
        If g_mod_VLX_VarSubs.Gb_TauxTVA Then
            upropAffaire.prop_Disable(Mt_Grid_TauxTVA, 0, False)
            upropAffaire.prop_Disable(Mt_Grid_ValeurTVA, 0, False)
        Else
            upropAffaire.prop_Disable(Mt_Grid_ValeurTPS, 0, False)
            upropAffaire.prop_Disable(Mt_Grid_ValeurTVQ, 0, False)
        End If
        upropAffaire.prop_Disable(Mt_Grid_PrixAPayer, 0, False)

        ' Without the transfer option the "to transfer" row is forbidden; with it the row is
        ' shown.
        If Veloxdongle.GbOptTransfertAffaire = False Then
            upropAffaire.prop_Forbidden(Mt_Grid_ATransferer, 0)
        Else
            upropAffaire.prop_ShowRow(Mt_Grid_ATransferer, 0)
        End If
        upropAffaire.prop_End()
        upropAffaire.prop_AutoCollapse()
    End Sub


    ''' <summary>
    ''' Keeps the form caption in MtTxtFrm and creates a 200 x 200 bitmap in Img. It also adds a
    ''' 15-point auto-sized label, in the tree view's font, at the top-left of SplitImg's first
    ''' panel client area, and parents it to PnlNum1Var.
    ''' </summary>
    Private Sub InitFrmImgLblNumLigne()
        MtTxtFrm = Me.Text
        Img = New Bitmap(200, 200)

        MLblNumeroLigne = New Label
        With MLblNumeroLigne
            .AutoSize = True
            .Font = New Font(Me.Tvw.Font.Name, 15)
            .Location = Me.SplitImg.Panel1.ClientRectangle.Location
        End With
        PnlNum1Var.Controls.Add(MLblNumeroLigne)
    End Sub

    ''' <summary>
    ''' Puts a default of 100 in both size boxes in the current entry unit. In the imperial modes,
    ''' 100 goes through ImperialFromDecimal with the configured precision and feet flag, and the
    ''' height reuses the width's text. Otherwise the number 100 is assigned directly and shown as
    ''' "100". Both boxes are then passed to ReDimAuto.
    ''' </summary>
    Private Sub LxHImpMet()
        Select Case d_mod_Imperial.Ge_Saisie_Imperiale
            Case d_mod_Imperial.dsiMesures.Imperiale, d_mod_Imperial.dsiMesures.ImperialeEtCnv
                AffTxtLargeur.Text = d_mod_Imperial.ImperialFromDecimal(100, d_mod_Imperial.Gs_Saisie_PrecisionDeMesure, d_mod_Imperial.Gb_Saisie_UniteDeMesureAvecPied)
                AffTxtHauteur.Text = AffTxtLargeur.Text
            Case Else
                AffTxtLargeur.Text = 100
                AffTxtHauteur.Text = 100
        End Select
        v_mod_Dessin.ReDimAuto(AffTxtLargeur)
        v_mod_Dessin.ReDimAuto(AffTxtHauteur)
    End Sub


    ''' <summary>
    ''' The wait state opened at the start is closed only at the end, and everything between runs in
    ''' a fixed order. The status bar, image and sizes come first. The automatic import follows,
    ''' then the grids, the data tables and the flags. A job is opened last, after the import.
    ''' </summary>
    Private Sub FrmMAJAffaires_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lCountAffaire As Long
        d_mod_TrtForms.d_DebutAttente(False)
        d_mod_TrtForms.d_FrmModalLoad(Me)

        d_mod_Traductions.d_TraduitUTC(Utc)

        SplitImg.Dock = DockStyle.Fill
        Me.FgDessin.Dock = DockStyle.Fill
        ImgSplitDist = 200
        TvwSplitDist = 200

        InitUsb()

        InitFrmImgLblNumLigne()
        LxHImpMet()


        ' Import automatique des fichiers DATA
        If System.IO.File.Exists(g_mod_VLX_VarSubs.GtFichierTrfDATAZipAuto) Then
            ' Importation sans interface 
            My.Forms.FrmImportsExportDonnees.ImportationAuto(False, True)
        End If

        InitUpropAffaires()
        LoadLigneProp()
        InitUpropLignes()

        ShowHideUtbTools(False)
        ' Loads the job table for number 0 before the work lines table is opened and checked for
        ' existing lines.
        DataTableAffaires = TableAdapterAffaires.GetDataBylNumero(0)
        v_OpenDataTableWorkLignes()
        VerifierSiExisteLignes()

        MbNumLignesOnTvw = ReadFlag("E_NumLigne_Sur_Tvw")
        bCommencerALaFin = ReadFlag("E_Affaires_CommencerALaFin")

        ' When bRecuperationLignes is set, no job is opened here. Otherwise, if the job count is
        ' greater than zero, the first or last job is opened according to
        ' E_Affaires_CommencerALaFin. With no jobs, v_LireAffaire(0) is tried: a False result
        ' leads to AfficherAffaire and True to NouvelleAffaire.
        If Not bRecuperationLignes Then
            lCountAffaire = dsiDATA.RecordCount(GcnVelox, "SELECT COUNT(*) AS NbrAffaire FROM tbl_Affaires")
            If lCountAffaire > 0 Then
                If Not bCommencerALaFin Then
                    zDebut()
                Else
                    zFin()
                End If

            Else
                If Not v_LireAffaire(0) Then
                    AfficherAffaire()
                Else
                    NouvelleAffaire()
                End If

            End If
        End If

        ' This gives the same export/import visibility as ShowHideUtbTools(False), already called
        ' above. GbVisualBasic then forces the import tool visible whatever the licence options.
        If Veloxdongle.GbOptTransfertAffaire = False Then
            UtbAffaire.Tools("id_exporteraffaires").SharedProps.Visible = False
            UtbAffaire.Tools("id_importeraffaires").SharedProps.Visible = True

        Else
            UtbAffaire.Tools("id_exporteraffaires").SharedProps.Visible = True
            If Veloxdongle.GbOptTransfertAffaireSite0 = False Then
                UtbAffaire.Tools("id_importeraffaires").SharedProps.Visible = False
            Else
                UtbAffaire.Tools("id_importeraffaires").SharedProps.Visible = True
            End If

        End If

        If GbVisualBasic Then
            UtbAffaire.Tools("id_importeraffaires").SharedProps.Visible = True
        End If



        ' MbLoad marks loading as finished and oldAffaire starts at 0.
        MbLoad = True
        oldAffaire = 0

        Utc.SelectedTab = Utc.Tabs(0)
        ' Both toolbars map their menu tool to Alt+Home, and deleting a job is bound to Ctrl+Del.
        UtbLignes.Tools("id_menu").SharedPropsInternal.Shortcut = CType(Keys.Alt Or Keys.Home, Shortcut)
        UtbAffaire.Tools("id_menu").SharedPropsInternal.Shortcut = CType(Keys.Alt Or Keys.Home, Shortcut)
        UtbAffaire.Tools("id_deleteaffaire").SharedPropsInternal.Shortcut = Shortcut.CtrlDel

        ' With GbVisualBasic the alive timer is off. Otherwise it follows Cle_Presente only when
        ' lp_Activation is False; when it is True, the designer setting is left unchanged.
        If GbVisualBasic Then
            Me.TmrAlive.Enabled = False
        Else
            If Not dongle_LicenceProtector.lp_Activation Then
                Me.TmrAlive.Enabled = Cle_Presente
            End If
        End If

        d_mod_TrtForms.d_FinAttente()
    End Sub


    ''' <summary>
    ''' Reads the line-entry flags from settings and hides both popup tools of the lines toolbar.
    ''' bHauteurLargeur is read twice from the same key, and the second read gives the final value.
    ''' </summary>
    Private Sub LoadLigneProp()
        bHauteurLargeur = ReadFlag("E_Affichage_HxL")
        UtbLignes.Tools("id_popup").SharedProps.Visible = False
        UtbLignes.Tools("id_popupdessin").SharedProps.Visible = False

        bAfficherListeAuto = ReadFlag("E_Documents_ListeAuto")
        bSaisirReferenceManuellement = ReadFlag("E_Documents_ReferenceClavier")
        bHauteurLargeur = ReadFlag("E_Affichage_HxL")
        bFiltrerOptionsAuto = ReadFlag("E_Lignes_FiltrerOptionsAuto")

    End Sub

    ''' <summary>
    ''' Fills the status bar panels, by key, with the station name, version, temp and data paths,
    ''' and today's short date.
    ''' </summary>
    Private Sub InitUsb()
        Usb.Panels("Empty1").Text = g_mod_VLX_VarSubs.GtNomTS
        Usb.Panels("Version").Text = g_mod_VLX_VarSubs.GtVersion
        Usb.Panels("TmpPath").Text = g_mod_VLX_VarSubs.GtCheminTmp
        Usb.Panels("DataPath").Text = g_mod_VLX_VarSubs.GtCheminData
        Usb.Panels("Date").Text = Now.ToShortDateString
    End Sub


    ''' <summary>
    ''' Export and import visibility move in opposite directions, except in transfer mode without
    ''' Site0, where both follow the inverse of the other rule. For example, with transfer on, Site0
    ''' off and bShow True, export is hidden and import is shown.
    ''' </summary>
    Private Sub ShowHideUtbTools(ByVal bShow As Boolean)
        If Veloxdongle.GbOptTransfertAffaire = False Then
            ' mode transfert affaire OFF
            UtbAffaire.Tools("id_exporteraffaires").SharedProps.Visible = bShow
            UtbAffaire.Tools("id_importeraffaires").SharedProps.Visible = Not bShow
        Else
            ' mode transfert affaire ON
            UtbAffaire.Tools("id_exporteraffaires").SharedProps.Visible = Not bShow
            If Veloxdongle.GbOptTransfertAffaireSite0 = False Then
                UtbAffaire.Tools("id_importeraffaires").SharedProps.Visible = bShow
            Else
                UtbAffaire.Tools("id_importeraffaires").SharedProps.Visible = Not bShow
            End If

        End If
    End Sub


    ''' <summary>
    ''' Public entry point for leaving the form; it delegates to Quitter with False.
    ''' </summary>
    Public Sub FrmMajAffaireQuitter()
        Quitter(False)
    End Sub


    ''' <summary>
    ''' Task Manager closes skip every check. If AnnulerDeplacement for the job tab returns True,
    ''' the close is always cancelled. Otherwise the user must confirm, except during a Windows
    ''' shutdown, and answering No cancels.
    ''' </summary>
    Private Sub v_frm_MajAffaires_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.TaskManagerClosing Then Exit Sub

        If Not AnnulerDeplacement(Onglet.Affaire) Then
            If Not e.CloseReason = CloseReason.WindowsShutDown Then
                If d_Message(d_TraduitTexte("ConfirmerSortie?"), "", Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button2, Msg_Style.Application) = vbNo Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        Else
            e.Cancel = True
        End If
    End Sub


    ''' <summary>
    ''' Ends exclusive access before deleting, then removes each file at the top level of the temp
    ''' folder; subfolders are left alone. An IOException on one file is caught so the loop moves on
    ''' to the rest, and its message is shown only when GbVisualBasic is set. Other exception types
    ''' are not caught.
    ''' </summary>
    Private Sub CleanUpTmpDir()
        Dim iFile As Integer
        Dim tSub() As String

        AccesExclusif_Fin()
        tSub = IO.Directory.GetFiles(g_mod_VLX_VarSubs.GtCheminTmp, "*.*")

        For iFile = 0 To tSub.Length - 1
            Try
                IO.File.Delete(tSub(iFile))
            Catch Exc As IO.IOException
                If GbVisualBasic Then MessageBox.Show(Exc.Message)
            End Try
        Next
    End Sub


    ''' <summary>
    ''' MbImportation must be set before ShowDialog so the dialog opens in the right direction.
    ''' Disposing afterwards makes the next My.Forms access build a fresh instance.
    ''' </summary>
    Private Sub FrmImpExpAffaires(ByVal bImportation As Boolean)
        My.Forms.FrmImportExportAffaires.MbImportation = bImportation
        My.Forms.FrmImportExportAffaires.ShowDialog(Me)
        My.Forms.FrmImportExportAffaires.Dispose()
    End Sub


    ''' <summary>
    ''' The first tree node is activated before the range dialog opens; the dialog is disposed
    ''' afterwards so a later access gets a new instance.
    ''' </summary>
    Private Sub FrmTraiterGammes()
        zActiverPremierNode()
        My.Forms.FrmTraiterGamme.ShowDialog(Me)
        My.Forms.FrmTraiterGamme.Dispose()
    End Sub


    ''' <summary>
    ''' Routes each toolbar tool key to its action; unknown keys do nothing. "id_check" runs
    ''' zCheckPrix normally, but opens Form1 when GbVisualBasic is set. "id_quitter" goes through
    ''' Me.Close, so the FormClosing confirmation still applies.
    ''' </summary>
    Private Sub UtbAffaire_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UtbAffaire.ToolClick
        Select Case e.Tool.Key
            Case "id_menu" : ShowMenu()
            Case "id_newaffaire" : InitNouvelleAffaire()
            Case "id_openaffaire" : OuvrirAffaire()
            Case "id_saveaffaire" : InitSauverAffaire()
            Case "id_sauversous" : SauverSous()
            Case "id_deleteaffaire" : SupprimerAffaire()
            Case "id_debut" : zDebut()
            Case "id_fin" : zFin()

            Case "id_imprimer" : Impression(False)
            Case "id_imprapide" : Impression(True)
            Case "id_traitergammes" : FrmTraiterGammes()

            Case "id_exporteraffaires" : FrmImpExpAffaires(False)
            Case "id_importeraffaires" : FrmImpExpAffaires(True)

            Case "id_check"
                If Not GbVisualBasic Then
                    zCheckPrix()
                Else
                    Form1.ShowDialog()
                End If

            Case "id_newclient" : NewClient()
            Case "id_quitter" : Me.Close()
        End Select
    End Sub



End Class
