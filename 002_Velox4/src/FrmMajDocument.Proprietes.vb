' Builds and drives the editor form for document layouts: a property grid describing each report
' section and a report viewer for previewing the result. On Load, the toolbar buttons are looked
' up first, then their enabled states are set and the grid rows are built, and the grid is
' disabled before the wait cursor ends. The shared button fields and the property grid are reused
' by the other parts of the partial class. Closing goes through AnnulerDeplacement, which can veto
' it. NewDic gives each typed section its own empty integer-keyed text map.
Option Strict Off
Option Explicit On
Imports Velox4_DAO


Partial Public Class FrmMajDocument
    Inherits System.Windows.Forms.Form

#Region "Declaration des constantes pour le Grid des proprietes"

#Region "Les Constatates du document"

#End Region

#Region "Les Constatates de la Societe"
#End Region

#Region "Les Constatates de l'entete page 1"
#End Region

#Region "Les Constatates de l'entete pages suivantes"
#End Region

#Region "Les Constatates de l'introduction"
#End Region

#Region "Les Constatates du resume du debut"
#End Region

#Region "Les Constatates du corps"
#End Region

#Region "Les Constatates de cloture"
#End Region

#Region "Les Constatates des dessin anexe"
#End Region

#Region "Les Constatates de l'Attestation"
#End Region


#Region "Les Constatates du bas de page 1"
#End Region

#Region "Les Constatates du bas de page suivante"
#End Region

#End Region


#Region "Gestion du formulaire"

    ''' <summary>
    ''' The load flag becomes True only when the form is first displayed, after Load has finished,
    ''' so it stays False while the grid and toolbar are being set up.
    ''' </summary>
    Private Sub FrmMajDocument_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        MbloadOk = True
    End Sub

    ''' <summary>
    ''' AnnulerDeplacement decides the outcome: a True return cancels the close and keeps the form
    ''' open. Only when the close goes ahead is the modal unload helper called, so a vetoed close
    ''' leaves the form registered as open.
    ''' </summary>
    Private Sub FrmMajDocument_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = AnnulerDeplacement()
        If e.Cancel = False Then d_mod_TrtForms.d_FrmModalUnLoad(Me)
    End Sub

#End Region

    ''' <summary>
    ''' The wait indicator brackets the whole setup, so every step between d_DebutAttente and
    ''' d_FinAttente runs with it shown.
    ''' </summary>
    Private Sub FrmMajDocument_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '=====================================================================================================
        'Objet  : Chargement du formulaire
        '=====================================================================================================        
        d_mod_TrtForms.d_DebutAttente(False)
        ' Takes the icon from the FrmMajAffaires form instance, so both windows show the same
        ' icon.
        Me.Icon = FrmMajAffaires.Icon

        'Module d'apercu du document
        StiViewerCtrl.SetZoomPageWidth()
        ' The preview fits the page width and starts with the thumbnail pane switched off.
        StiViewerCtrl.SetThumbsButtonChecked(False)

        ' InitBtnTools must run first: StateUtbTools and the Ctrl+Del shortcut below use the
        ' button fields it assigns, and those would be Nothing without it.
        InitBtnTools()
        ' Only New and Open start enabled; Save, Save As, Delete and Preview stay disabled.
        StateUtbTools(True, True, False, False, False, False)

        ' The grid rows must exist before EnableDisableGrid is called on them a few lines further
        ' down.
        InitUpropDocument()

        '-- Centrage du formulaire
        d_mod_TrtForms.d_FrmModalLoad(Me)
        ' The grid is built in full but starts disabled.
        EnableDisableGrid(False)

        ' Clearing the report leaves the viewer empty when the form opens.
        StiViewerCtrl.Report = Nothing

        'donner une valeur minimal au panel2 du SplitContainer
        SplitContainer.Panel2MinSize = SplitContainer.Panel1MinSize

        ' Binds Ctrl+Del to the Delete button through its shared properties, which needs MBtnDel
        ' from InitBtnTools.
        MBtnDel.SharedPropsInternal.Shortcut = Shortcut.CtrlDel

        d_mod_TrtForms.d_FinAttente()
    End Sub

    ''' <summary>
    ''' Each button is found in the Utb toolbar by its string key and cast to ButtonTool. If a key
    ''' is not found in the toolbar, the lookup or the cast fails here instead of later.
    ''' </summary>
    Private Sub InitBtnTools()
        '=====================================================================================================
        'Objet  : Initialiser les boutons depuis la toolbars Utb
        '=====================================================================================================
        MBtnNew = CType(Utb.Tools("id_nouveau"), Infragistics.Win.UltraWinToolbars.ButtonTool)
        MBtnOpen = CType(Utb.Tools("id_ouvrir"), Infragistics.Win.UltraWinToolbars.ButtonTool)
        MBtnSave = CType(Utb.Tools("id_sauvegarder"), Infragistics.Win.UltraWinToolbars.ButtonTool)
        MBtnSaveSous = CType(Utb.Tools("id_sauversous"), Infragistics.Win.UltraWinToolbars.ButtonTool)
        MBtnDel = CType(Utb.Tools("id_supprimer"), Infragistics.Win.UltraWinToolbars.ButtonTool)
        MBtnPreview = CType(Utb.Tools("id_actualiser"), Infragistics.Win.UltraWinToolbars.ButtonTool)
        MBtnModele = CType(Utb.Tools("id_modele"), Infragistics.Win.UltraWinToolbars.ButtonTool)
        MBtnMiseEnPage = CType(Utb.Tools("id_miseenpgav"), Infragistics.Win.UltraWinToolbars.ButtonTool)

        MBtnEditer = CType(Utb.Tools("id_editer"), Infragistics.Win.UltraWinToolbars.ButtonTool)
    End Sub


    ''' <summary>
    ''' The flag works inversely on the model button: True hides it, False shows it. The layout-type
    ''' row follows the button, so it is editable only while the button is visible.
    ''' </summary>
    Private Sub HideBtnSaveModele(ByVal bShow As Boolean)
        MBtnModele.SharedProps.Visible = Not bShow

        If MBtnModele.SharedProps.Visible Then
            UpropDoc.prop_Enable(Mt_Grid_TypeMiseEnPage, 0)
        Else
            UpropDoc.prop_Disable(Mt_Grid_TypeMiseEnPage, 0, False)
        End If
    End Sub

    ''' <summary>
    ''' Save goes through StateBtnSave instead of setting its button directly. All other buttons
    ''' take their flag as is.
    ''' </summary>
    Private Sub StateUtbTools(ByVal bNew As Boolean, ByVal bOpen As Boolean, ByVal bSave As Boolean, ByVal bSaveSous As Boolean, ByVal bDel As Boolean, ByVal bPreview As Boolean)
        MBtnNew.SharedProps.Enabled = bNew
        MBtnOpen.SharedProps.Enabled = bOpen
        StateBtnSave(bSave)

        MBtnSaveSous.SharedProps.Enabled = bSaveSous
        MBtnDel.SharedProps.Enabled = bDel
        MBtnPreview.SharedProps.Enabled = bPreview

    End Sub

    ''' <summary>
    ''' Builds the whole grid in one pass. Each prop_AddTitle opens a section, and the rows added
    ''' after it belong to that section until the next title. prop_End closes the build and
    ''' prop_AutoCollapse folds the sections, so no row may be added after those two calls.
    ''' </summary>
    Private Sub InitUpropDocument()
        ' Both captions are translated once and kept in fields, so the scale label rebuilt at the
        ' end of this section uses the same translated word.
        MtPoliceDefault = d_TraduitTexte("Defaut")
        MtTxtEchelleDefaut = d_TraduitTexte("Echelle")

        ' Sets up a single-column grid before any row is added; every prop_Add call depends on
        ' this.
        UpropDoc.prop_Init(d_ctrl_Properties.evralixProp_TypeAffichage.Autre, False, False, True, d_ctrl_Properties.evralixProp_ViewMode.OneCol)

#Region "Les proprietes principales"
        UpropDoc.prop_AddTitle("Propriete du document", Mt_Grid_TitrePropDoc, Nothing)
        ' The numeric rows pass their upper limit as a typed value: Byte 255 here and for most
        ' rows, Short 32767 for the scale.
        UpropDoc.prop_AddNumeric("Id", Mt_Grid_IdDoc, Nothing, CType(0, Byte), String.Empty, 0, CType(255, Byte))
        ' The Id row is disabled in both branches. Only the third argument to prop_Disable changes
        ' with GbVisualBasic.
        If d_mod_VarSub.GbVisualBasic Then
            UpropDoc.prop_Disable(Mt_Grid_IdDoc, 0, False)
        Else
            UpropDoc.prop_Disable(Mt_Grid_IdDoc, 0, True)
        End If
        UpropDoc.prop_AddAlphanumeric("Nom", Mt_Grid_NomDoc, Nothing, String.Empty, 32)
        UpropDoc.prop_AddCombo("Description", Mt_Grid_DescDoc, Nothing, String.Empty, 0, "...")
        ' Fills the layout-type list from GetAllReportFiles. HideBtnSaveModele later enables or
        ' disables this row.
        UpropDoc.prop_AddCombo("Type de mise en page", Mt_Grid_TypeMiseEnPage, Nothing, String.Empty, 1, v_mod_Report.GetAllReportFiles(Nothing))
        UpropDoc.prop_AddCombo("Langue", Mt_Grid_LangueDoc, Nothing, String.Empty, 0, v_mod_Report.SetIdLangue(1, 4, Nothing))
        UpropDoc.prop_AddNumeric("Nombre Exemplaire", Mt_Grid_NbrExplDoc, Nothing, 1, String.Empty, 1, CType(255, Byte))
        ' The font row starts on the translated "Defaut" text, with the list taken from the system
        ' fonts.
        UpropDoc.prop_AddCombo("Police", Mt_Grid_PoliceDoc, Nothing, MtPoliceDefault, 0, v_mod_Report.GetSystemFont(Nothing))
        UpropDoc.prop_AddNumeric("Marge Haut", Mt_Grid_MargeHDoc, Nothing, 0.5, "0.0", 0.5, CType(255, Byte))
        UpropDoc.prop_AddNumeric("Marge Droite", Mt_Grid_MargeDDoc, Nothing, 0.5, "0.0", 0.5, CType(255, Byte))
        UpropDoc.prop_AddNumeric("Marge Bas", Mt_Grid_MargeBDoc, Nothing, 0.5, "0.0", 0.5, CType(255, Byte))
        UpropDoc.prop_AddNumeric("Marge Gauche", Mt_Grid_MargeGDoc, Nothing, 0.5, "0.0", 0.5, CType(255, Byte))
        ' The scale row uses the translated caption and starts at 50, shown with the "0" format.
        UpropDoc.prop_AddNumeric(MtTxtEchelleDefaut, Mt_Grid_Echelle, Nothing, 50, "0", 1, CType(32767, Short))
        UpropDoc.prop_AddBoolean("Dessin Cote", Mt_Grid_DessCote, Nothing, True)
        UpropDoc.prop_AddNumeric("Largeur Max", Mt_Grid_LargMaxi, Nothing, 9, "0.0", 1, CType(255, Byte))
        UpropDoc.prop_AddNumeric("Hauteur Max", Mt_Grid_HautMaxi, Nothing, 9, "0.0", 1, CType(255, Byte))

        ' Rewrites the scale label with the value just stored, so a scale of 50 displays as the
        ' translated caption followed by " (1/50)".
        UpropDoc.prop_Label_Change(Mt_Grid_Echelle, MtTxtEchelleDefaut & " (1/" & UpropDoc.prop_ReadText(Mt_Grid_Echelle, 0) & ")", False)

#End Region

#Region "Les proprietes de la Societe"
        ' The company section holds the identity, contact, logo and signatory fields used by the
        ' document.
        UpropDoc.prop_AddTitle("Societe", Mt_Grid_TitreSociete, Nothing)
        UpropDoc.prop_AddAlphanumeric("Nom", Mt_Grid_NomSociete, Nothing, String.Empty, 32)
        UpropDoc.prop_AddAlphanumeric("Adresse", Mt_Grid_AdresseSociete, Nothing, String.Empty, 32)
        UpropDoc.prop_AddAlphanumeric("Code Postal", Mt_Grid_CodePostalSociete, Nothing, String.Empty, 64)
        UpropDoc.prop_AddAlphanumeric("Localite", Mt_Grid_LocaliteSociete, Nothing, String.Empty, 32)
        UpropDoc.prop_AddAlphanumeric("Telephone", Mt_Grid_TelSociete, Nothing, String.Empty, 32)
        UpropDoc.prop_AddAlphanumeric("Fax", Mt_Grid_FaxSociete, Nothing, String.Empty, 64)
        UpropDoc.prop_AddAlphanumeric("Email", Mt_Grid_EmailSociete, Nothing, String.Empty, 32)
        UpropDoc.prop_AddAlphanumeric("Site Web", Mt_Grid_SiteWebSociete, Nothing, String.Empty, 32)
        UpropDoc.prop_AddCombo("Logo", Mt_Grid_LogoSociete, Nothing, String.Empty, 0, "...")
        UpropDoc.prop_AddAlphanumeric("Titre Signataire", Mt_Grid_TitreSignataire, Nothing, String.Empty, 64)
        UpropDoc.prop_AddAlphanumeric("Nom Signataire", Mt_Grid_NomSignataire, Nothing, String.Empty, 64)
        UpropDoc.prop_AddBoolean("Utiliser Resp Dossier", Mt_Grid_UseRespDossier, Nothing, False)
#End Region

#Region "Les proprietes de l'entete page 1"
        UpropDoc.prop_AddTitle("Entete Page 1", Mt_Grid_TitreEntetePg1, Nothing)

#Region "Les proprietes de la presentation de l'entete page 1"
        ' The section "Type" combos here and below start with empty lists. The "Texte" combos are
        ' given "..." as their list argument instead.
        UpropDoc.prop_AddCombo("Type d'entete", Mt_Grid_TypeEntetePg1, Nothing, String.Empty, 0, String.Empty)
        UpropDoc.prop_AddBoolean("Bordure en bas", Mt_Grid_BordEntetePg1, Nothing, False)
#End Region

#End Region

#Region "Les proprietes de l'entete page suivante"
        UpropDoc.prop_AddTitle("Entete Pages Suivantes", Mt_Grid_TitreEntetePgNext, Nothing)

#Region "Les proprietes de la presentation de l'entete page suivante"
        UpropDoc.prop_AddCombo("Type d'entete", Mt_Grid_TypeEntetePgNext, Nothing, String.Empty, 0, String.Empty)
        UpropDoc.prop_AddCombo("Texte d'entete", Mt_Grid_EntetePgNextRTF, Nothing, String.Empty, 0, "...")
        UpropDoc.prop_AddBoolean("Bordure en bas", Mt_Grid_BordEntetePgNext, Nothing, False)
#End Region

#End Region

#Region "Les proprietes d'introduction"
        UpropDoc.prop_AddTitle("Introduction", Mt_Grid_TitreIntro, Nothing)

#Region "Les proprietes de la presentation d'introduction"
        UpropDoc.prop_AddCombo("Type d'introduction", Mt_Grid_TypeIntro, Nothing, String.Empty, 0, String.Empty)
        UpropDoc.prop_AddCombo("Texte d'introduction", Mt_Grid_IntroRTF, Nothing, String.Empty, 0, "...")
        UpropDoc.prop_AddBoolean("Bordure en bas", Mt_Grid_BordIntro, Nothing, False)
        UpropDoc.prop_AddBoolean("Saut de page apres", Mt_Grid_IntroSautPgApres, Nothing, False)
#End Region

#End Region

#Region "Les proprietes du resume du debut"
        UpropDoc.prop_AddTitle("Resume au debut", Mt_Grid_TitreResumeDebut, Nothing)

#Region "Les proprietes de la presentation du resume en debut"
        UpropDoc.prop_AddCombo("Type de resume", Mt_Grid_TypeResumeDebut, Nothing, String.Empty, 0, String.Empty)
        UpropDoc.prop_AddCombo("Texte resume au debut", Mt_Grid_ResumeDebutRTF, Nothing, String.Empty, 0, "...")
        UpropDoc.prop_AddBoolean("Bordure en bas", Mt_Grid_BordResumeDebut, Nothing, False)
        UpropDoc.prop_AddBoolean("Saut de page apres", Mt_Grid_ResumeDebutSautPgApres, Nothing, False)
#End Region

#End Region

#Region "Les proprietes du corps du rapport"
        UpropDoc.prop_AddTitle("Corps du devis", Mt_Grid_TitreCorps, Nothing)

#Region "Les proprietes de la presentation du corps du rapport"
        UpropDoc.prop_AddCombo("Type de corps", Mt_Grid_TypeCorps, Nothing, String.Empty, 0, String.Empty)
        UpropDoc.prop_AddBoolean("Bordure en haut", Mt_Grid_BordCorpsH, Nothing, False)
        UpropDoc.prop_AddBoolean("Bordure a droite", Mt_Grid_BordCorpsD, Nothing, False)
        UpropDoc.prop_AddBoolean("Bordure en bas", Mt_Grid_BordCorpsB, Nothing, False)
        UpropDoc.prop_AddBoolean("Bordure a gauche", Mt_Grid_BordCorpsG, Nothing, False)
        UpropDoc.prop_AddBoolean("Saut de page apres", Mt_Grid_CorpsSautPgApres, Nothing, False)
#End Region

#End Region

#Region "Les proprietes de la cloture"
        ' For the closing and attestation sections, the key constant is also passed as the caption
        ' text.
        UpropDoc.prop_AddTitle(Mt_Grid_TitreCloture, Mt_Grid_TitreCloture, Nothing)

#Region "Les proprietes de la presentation de la cloture"
        UpropDoc.prop_AddCombo("Type de cloture", Mt_Grid_TypeCloture, Nothing, String.Empty, 0, String.Empty)
        UpropDoc.prop_AddCombo("Texte de cloture", Mt_Grid_ClotureRTF, Nothing, String.Empty, 0, "...")
        UpropDoc.prop_AddBoolean("Bordure en haut", Mt_Grid_BordCloture, Nothing, False)
        UpropDoc.prop_AddBoolean("Saut de page avant", Mt_Grid_ClotureSautPgApres, Nothing, False)
#End Region

#End Region

#Region "Les proprietes de dessin en ANNEXE"
        UpropDoc.prop_AddTitle("Dessin en Annexe", Mt_Grid_TitreDessinsAnx, Nothing)

#Region "Les proprietes de la presentation du type de dessin"
        UpropDoc.prop_AddCombo("Type de dessin", Mt_Grid_TypeDessinsAnx, Nothing, String.Empty, 0, String.Empty)
        UpropDoc.prop_AddBoolean("Saut de page avant", Mt_Grid_DessinsAnxSautPgApres, Nothing, False)
#End Region

#End Region

#Region "Les proprietes de l'Attestation"
        UpropDoc.prop_AddTitle(Mt_Grid_TitreAttestation, Mt_Grid_TitreAttestation, Nothing)

#Region "Les proprietes de la presentation de l'Attestation"
        UpropDoc.prop_AddCombo("Type Attestation", Mt_Grid_TypeAttestation, Nothing, String.Empty, 0, String.Empty)
        UpropDoc.prop_AddCombo("Texte Attestation", Mt_Grid_AttestationRTF, Nothing, String.Empty, 0, "...")
#End Region

#End Region

#Region "Les proprietes des bas de page 1"
        UpropDoc.prop_AddTitle("Bas de page 1", Mt_Grid_TitreBasPg1, Nothing)

#Region "Les proprietes de la presentation du bas de page 1"
        UpropDoc.prop_AddCombo("Type de bas de page", Mt_Grid_TypeBasPg1, Nothing, String.Empty, 0, String.Empty)
        UpropDoc.prop_AddCombo("Texte bas de page 1", Mt_Grid_BasPg1RTF, Nothing, String.Empty, 0, "...")
        UpropDoc.prop_AddBoolean("Bordure en haut", Mt_Grid_BordHBasPg1, Nothing, False)
#End Region
#End Region

#Region "Les proprietes des pieds de page suivantes"
        UpropDoc.prop_AddTitle("Bas de page Suivante", Mt_Grid_TitreBasPgNext, Nothing)

#Region "Les proprietes de la presentation du bas de page suivantes"
        UpropDoc.prop_AddCombo("Type de bas de page", Mt_Grid_TypeBasPgNext, Nothing, String.Empty, 0, String.Empty)
        UpropDoc.prop_AddCombo("Texte bas de page suivante", Mt_Grid_BasPgNextRTF, Nothing, String.Empty, 0, "...")
        UpropDoc.prop_AddBoolean("Bordure en haut", Mt_Grid_BordHBasPgNext, Nothing, False)
#End Region
#End Region

        ' Must come after the last row is added. Collapsing follows so the grid opens with its
        ' sections folded.
        UpropDoc.prop_End()
        UpropDoc.prop_AutoCollapse()
    End Sub


    ''' <summary>
    ''' Creates one Integer-to-String map for each of nine sections: first-page header, next-page
    ''' header, introduction, body, opening summary, closing, appended drawings, first-page footer
    ''' and next-page footer. The attestation section gets none here. Because new objects are
    ''' assigned, any earlier contents are dropped from these fields, while references taken to the
    ''' old maps keep their old entries.
    ''' </summary>
    Private Sub NewDic()
        MDicEntetePg1 = New Dictionary(Of Integer, String)()
        MDicEntetePgNext = New Dictionary(Of Integer, String)()
        MDicIntro = New Dictionary(Of Integer, String)()
        MDicCorps = New Dictionary(Of Integer, String)()
        MDicResumeDebut = New Dictionary(Of Integer, String)()
        MDicCloture = New Dictionary(Of Integer, String)()
        MDicDessinAnx = New Dictionary(Of Integer, String)()
        MDicBasPg1 = New Dictionary(Of Integer, String)()
        MDicBasPgNext = New Dictionary(Of Integer, String)()
    End Sub

End Class
