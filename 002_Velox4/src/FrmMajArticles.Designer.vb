Partial Class FrmMajArticles
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMajArticles))
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("ToolBar")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_newgrp")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_rengrp")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_delgrp")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_newgrp")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_rengrp")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_delgrp")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Menu")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_fichier")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_edition")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_atteindre")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_?")
        Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("ToolBar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_newgrp")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_rengrp")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_delgrp")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouveau")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ouvrir")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_sauver")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_supprimer")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_debut")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_precedent")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_suivant")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fin")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_fichier")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouveau")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ouvrir")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_sauver")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_sauversous")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_supprimer")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fermer")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_edition")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annuler")
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_?")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_aide")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouveau")
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ouvrir")
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_sauver")
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_sauversous")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_supprimer")
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fermer")
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annuler")
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_atteindre")
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_debut")
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_precedent")
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_suivant")
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fin")
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_debut")
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_precedent")
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_suivant")
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fin")
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_aide")
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_newgrp")
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_rengrp")
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_delgrp")
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraStatusPanel1 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraStatusPanel2 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraStatusPanel3 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Me.TabPageUtilisation = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GrpDessin = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TxtDessin = New System.Windows.Forms.TextBox()
        Me.BtnEffacerDessin = New Infragistics.Win.Misc.UltraButton()
        Me.BtnListeDessin = New Infragistics.Win.Misc.UltraButton()
        Me.DessinArticle = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.GrpComplement = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TxtComplementH = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtComplementL = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblHauteur = New Infragistics.Win.Misc.UltraLabel()
        Me.LblLargeur = New Infragistics.Win.Misc.UltraLabel()
        Me.GrpRegroupement = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TxtRegroupement = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.CboRegroupement = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.GrpImprDev = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TxtImprDev = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.optImprDev2 = New System.Windows.Forms.RadioButton()
        Me.optImprDev1 = New System.Windows.Forms.RadioButton()
        Me.optImprDev0 = New System.Windows.Forms.RadioButton()
        Me.GrpClassification = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TxtFamilleCompatible = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtMatiereCompatible = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtGammeCompatible = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtDecor = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtFamille = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtMatiere = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtGamme = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtDimension = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblFamilleCompatible = New Infragistics.Win.Misc.UltraLabel()
        Me.LblMatiereCompatible = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGammeCompatible = New Infragistics.Win.Misc.UltraLabel()
        Me.LblCompatible = New Infragistics.Win.Misc.UltraLabel()
        Me.CboFamilleCompatible = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboMatiereCompatible = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboGammeCompatible = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblDecor = New Infragistics.Win.Misc.UltraLabel()
        Me.LblFamille = New Infragistics.Win.Misc.UltraLabel()
        Me.LblMatiere = New Infragistics.Win.Misc.UltraLabel()
        Me.CboDecor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboFamille = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboMatiere = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboGamme = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblGamme = New Infragistics.Win.Misc.UltraLabel()
        Me.LblDimension = New Infragistics.Win.Misc.UltraLabel()
        Me.CboDimension = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.GBoxUtilisation = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TxtOption = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.OptArticle7 = New System.Windows.Forms.RadioButton()
        Me.OptArticle6 = New System.Windows.Forms.RadioButton()
        Me.OptArticle5 = New System.Windows.Forms.RadioButton()
        Me.OptArticle3 = New System.Windows.Forms.RadioButton()
        Me.OptArticle2 = New System.Windows.Forms.RadioButton()
        Me.OptArticle0 = New System.Windows.Forms.RadioButton()
        Me.OptArticle4 = New System.Windows.Forms.RadioButton()
        Me.OptArticle1 = New System.Windows.Forms.RadioButton()
        Me.PnlUtilisation = New System.Windows.Forms.Panel()
        Me.GrpGroupe = New Infragistics.Win.Misc.UltraGroupBox()
        Me.PnlGroupe = New System.Windows.Forms.Panel()
        Me.PnlSousGroupe = New System.Windows.Forms.Panel()
        Me.PnlTvw = New System.Windows.Forms.Panel()
        Me.Tvw = New System.Windows.Forms.TreeView()
        Me.ImlGrp = New System.Windows.Forms.ImageList(Me.components)
        Me._PnlSousGroupe_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UtbGrp = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._PnlSousGroupe_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._PnlSousGroupe_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._PnlSousGroupe_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.GrpImage = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TxtImage = New System.Windows.Forms.TextBox()
        Me.BtnEffacerImage = New Infragistics.Win.Misc.UltraButton()
        Me.BtnListeImage = New Infragistics.Win.Misc.UltraButton()
        Me.ImageArticle = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.TabPagePrix = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TxtGrille = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.GrpGrille = New Infragistics.Win.Misc.UltraGroupBox()
        Me.BtnGrille = New Infragistics.Win.Misc.UltraButton()
        Me.FgInitGrille = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.GrpValidite = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txtHauteurMaximum = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtHauteurMinimum = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtLargeurMaximum = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtLargeurMinimum = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblMax = New Infragistics.Win.Misc.UltraLabel()
        Me.LblMin = New Infragistics.Win.Misc.UltraLabel()
        Me.lblValidite1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblValidite0 = New Infragistics.Win.Misc.UltraLabel()
        Me.ChkPasExact = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.GrpPrix = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TxtPrixSurface = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtPrixPerimetre = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtPrixLongueur = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtPrixHauteur = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtPrixLargeur = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtPrixForfait = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblPrixSurface = New Infragistics.Win.Misc.UltraLabel()
        Me.LblPrixPerimetre = New Infragistics.Win.Misc.UltraLabel()
        Me.LblPrixLongueur = New Infragistics.Win.Misc.UltraLabel()
        Me.LblPrixHauteur = New Infragistics.Win.Misc.UltraLabel()
        Me.LblPrixLargeur = New Infragistics.Win.Misc.UltraLabel()
        Me.LblPrixForfait = New Infragistics.Win.Misc.UltraLabel()
        Me.ChkGrille = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ChkNonRemise = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.PnlPrix = New System.Windows.Forms.Panel()
        Me.LblFichierImport = New Infragistics.Win.Misc.UltraLabel()
        Me.LblFormatImport = New Infragistics.Win.Misc.UltraLabel()
        Me.TabPageLiaison = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.GrpLier = New Infragistics.Win.Misc.UltraGroupBox()
        Me.BtnSupprimer = New Infragistics.Win.Misc.UltraButton()
        Me.Iml = New System.Windows.Forms.ImageList(Me.components)
        Me.BtnAjouter = New Infragistics.Win.Misc.UltraButton()
        Me.LstDestination = New Infragistics.Win.UltraWinListView.UltraListView()
        Me.LstOrigine = New Infragistics.Win.UltraWinListView.UltraListView()
        Me.PnlLiaison = New System.Windows.Forms.Panel()
        Me._FrmMajArticles_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Utb = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._FrmMajArticles_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmMajArticles_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmMajArticles_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.PnlGbl = New System.Windows.Forms.Panel()
        Me.SplitGbl = New System.Windows.Forms.SplitContainer()
        Me.SplitArticles = New System.Windows.Forms.SplitContainer()
        Me.PnlRef = New System.Windows.Forms.Panel()
        Me.TxtDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblDescription = New Infragistics.Win.Misc.UltraLabel()
        Me.LblReference = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtReference = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Onglets = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TmrDemarrage = New System.Windows.Forms.Timer(Me.components)
        Me.Ofd = New System.Windows.Forms.OpenFileDialog()
        Me.Usb = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar()
        Me.TabPageUtilisation.SuspendLayout()
        CType(Me.GrpDessin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpDessin.SuspendLayout()
        CType(Me.GrpComplement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpComplement.SuspendLayout()
        CType(Me.TxtComplementH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtComplementL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpRegroupement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpRegroupement.SuspendLayout()
        CType(Me.TxtRegroupement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboRegroupement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpImprDev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpImprDev.SuspendLayout()
        CType(Me.TxtImprDev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpClassification, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpClassification.SuspendLayout()
        CType(Me.TxtFamilleCompatible, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMatiereCompatible, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGammeCompatible, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDecor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFamille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMatiere, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGamme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDimension, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboFamilleCompatible, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMatiereCompatible, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboGammeCompatible, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDecor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboFamille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMatiere, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboGamme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDimension, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GBoxUtilisation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBoxUtilisation.SuspendLayout()
        CType(Me.TxtOption, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlUtilisation.SuspendLayout()
        CType(Me.GrpGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpGroupe.SuspendLayout()
        Me.PnlGroupe.SuspendLayout()
        Me.PnlSousGroupe.SuspendLayout()
        Me.PnlTvw.SuspendLayout()
        CType(Me.UtbGrp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpImage.SuspendLayout()
        Me.TabPagePrix.SuspendLayout()
        CType(Me.TxtGrille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpGrille, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpGrille.SuspendLayout()
        CType(Me.FgInitGrille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpValidite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpValidite.SuspendLayout()
        CType(Me.txtHauteurMaximum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHauteurMinimum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLargeurMaximum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLargeurMinimum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkPasExact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpPrix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpPrix.SuspendLayout()
        CType(Me.TxtPrixSurface, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPrixPerimetre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPrixLongueur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPrixHauteur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPrixLargeur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPrixForfait, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkGrille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkNonRemise, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlPrix.SuspendLayout()
        Me.TabPageLiaison.SuspendLayout()
        CType(Me.GrpLier, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpLier.SuspendLayout()
        CType(Me.LstDestination, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LstOrigine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlGbl.SuspendLayout()
        Me.SplitGbl.Panel2.SuspendLayout()
        Me.SplitGbl.SuspendLayout()
        Me.SplitArticles.Panel1.SuspendLayout()
        Me.SplitArticles.Panel2.SuspendLayout()
        Me.SplitArticles.SuspendLayout()
        Me.PnlRef.SuspendLayout()
        CType(Me.TxtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Onglets, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Onglets.SuspendLayout()
        CType(Me.Usb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabPageUtilisation
        '
        Me.TabPageUtilisation.Controls.Add(Me.GrpDessin)
        Me.TabPageUtilisation.Controls.Add(Me.GrpComplement)
        Me.TabPageUtilisation.Controls.Add(Me.GrpRegroupement)
        Me.TabPageUtilisation.Controls.Add(Me.GrpImprDev)
        Me.TabPageUtilisation.Controls.Add(Me.GrpClassification)
        Me.TabPageUtilisation.Controls.Add(Me.GBoxUtilisation)
        Me.TabPageUtilisation.Controls.Add(Me.PnlUtilisation)
        Me.TabPageUtilisation.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageUtilisation.Name = "TabPageUtilisation"
        Me.TabPageUtilisation.Size = New System.Drawing.Size(950, 434)
        '
        'GrpDessin
        '
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Me.GrpDessin.Appearance = Appearance1
        Me.GrpDessin.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
        Me.GrpDessin.Controls.Add(Me.TxtDessin)
        Me.GrpDessin.Controls.Add(Me.BtnEffacerDessin)
        Me.GrpDessin.Controls.Add(Me.BtnListeDessin)
        Me.GrpDessin.Controls.Add(Me.DessinArticle)
        Me.GrpDessin.Location = New System.Drawing.Point(524, 4)
        Me.GrpDessin.Name = "GrpDessin"
        Me.GrpDessin.Size = New System.Drawing.Size(167, 210)
        Me.GrpDessin.TabIndex = 6
        Me.GrpDessin.Text = "Dessin"
        '
        'TxtDessin
        '
        Me.TxtDessin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDessin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDessin.Location = New System.Drawing.Point(62, 85)
        Me.TxtDessin.Name = "TxtDessin"
        Me.TxtDessin.Size = New System.Drawing.Size(39, 21)
        Me.TxtDessin.TabIndex = 11
        Me.TxtDessin.Visible = False
        '
        'BtnEffacerDessin
        '
        Me.BtnEffacerDessin.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.BtnEffacerDessin.Location = New System.Drawing.Point(46, 179)
        Me.BtnEffacerDessin.Name = "BtnEffacerDessin"
        Me.BtnEffacerDessin.Size = New System.Drawing.Size(75, 23)
        Me.BtnEffacerDessin.TabIndex = 2
        Me.BtnEffacerDessin.Text = "Effacer"
        '
        'BtnListeDessin
        '
        Me.BtnListeDessin.Location = New System.Drawing.Point(46, 150)
        Me.BtnListeDessin.Name = "BtnListeDessin"
        Me.BtnListeDessin.Size = New System.Drawing.Size(75, 23)
        Me.BtnListeDessin.TabIndex = 1
        Me.BtnListeDessin.Text = "Liste"
        '
        'DessinArticle
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.BackColor2 = System.Drawing.Color.Transparent
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor2 = System.Drawing.SystemColors.Window
        Appearance2.BorderColor3DBase = System.Drawing.SystemColors.Window
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.DessinArticle.Appearance = Appearance2
        Me.DessinArticle.BackColor = System.Drawing.SystemColors.Window
        Me.DessinArticle.BorderShadowColor = System.Drawing.Color.Empty
        Me.DessinArticle.BorderStyle = Infragistics.Win.UIElementBorderStyle.Inset
        Me.DessinArticle.Location = New System.Drawing.Point(13, 22)
        Me.DessinArticle.Name = "DessinArticle"
        Me.DessinArticle.Size = New System.Drawing.Size(140, 122)
        Me.DessinArticle.TabIndex = 0
        '
        'GrpComplement
        '
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Me.GrpComplement.Appearance = Appearance3
        Me.GrpComplement.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
        Me.GrpComplement.Controls.Add(Me.TxtComplementH)
        Me.GrpComplement.Controls.Add(Me.TxtComplementL)
        Me.GrpComplement.Controls.Add(Me.LblHauteur)
        Me.GrpComplement.Controls.Add(Me.LblLargeur)
        Me.GrpComplement.Location = New System.Drawing.Point(337, 105)
        Me.GrpComplement.Name = "GrpComplement"
        Me.GrpComplement.Size = New System.Drawing.Size(181, 108)
        Me.GrpComplement.TabIndex = 5
        Me.GrpComplement.Text = "Complement"
        '
        'TxtComplementH
        '
        Me.TxtComplementH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtComplementH.Location = New System.Drawing.Point(84, 59)
        Me.TxtComplementH.MaxValue = 32000
        Me.TxtComplementH.MinValue = -32000
        Me.TxtComplementH.Name = "TxtComplementH"
        Me.TxtComplementH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtComplementH.Size = New System.Drawing.Size(80, 23)
        Me.TxtComplementH.TabIndex = 24
        '
        'TxtComplementL
        '
        Me.TxtComplementL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtComplementL.Location = New System.Drawing.Point(84, 33)
        Me.TxtComplementL.MaxValue = 32000
        Me.TxtComplementL.MinValue = -32000
        Me.TxtComplementL.Name = "TxtComplementL"
        Me.TxtComplementL.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtComplementL.Size = New System.Drawing.Size(80, 23)
        Me.TxtComplementL.TabIndex = 23
        '
        'LblHauteur
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblHauteur.Appearance = Appearance4
        Me.LblHauteur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblHauteur.Location = New System.Drawing.Point(6, 59)
        Me.LblHauteur.Name = "LblHauteur"
        Me.LblHauteur.Size = New System.Drawing.Size(71, 23)
        Me.LblHauteur.TabIndex = 2
        Me.LblHauteur.Text = "Hauteur"
        '
        'LblLargeur
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblLargeur.Appearance = Appearance5
        Me.LblLargeur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblLargeur.Location = New System.Drawing.Point(6, 33)
        Me.LblLargeur.Name = "LblLargeur"
        Me.LblLargeur.Size = New System.Drawing.Size(72, 23)
        Me.LblLargeur.TabIndex = 1
        Me.LblLargeur.Text = "Largeur"
        '
        'GrpRegroupement
        '
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Me.GrpRegroupement.Appearance = Appearance6
        Me.GrpRegroupement.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
        Me.GrpRegroupement.Controls.Add(Me.TxtRegroupement)
        Me.GrpRegroupement.Controls.Add(Me.CboRegroupement)
        Me.GrpRegroupement.Location = New System.Drawing.Point(185, 105)
        Me.GrpRegroupement.Name = "GrpRegroupement"
        Me.GrpRegroupement.Size = New System.Drawing.Size(146, 108)
        Me.GrpRegroupement.TabIndex = 4
        Me.GrpRegroupement.Text = "Regroupement"
        '
        'TxtRegroupement
        '
        Me.TxtRegroupement.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRegroupement.Location = New System.Drawing.Point(56, 20)
        Me.TxtRegroupement.MinValue = -1
        Me.TxtRegroupement.Name = "TxtRegroupement"
        Me.TxtRegroupement.NullText = "-1"
        Me.TxtRegroupement.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtRegroupement.Size = New System.Drawing.Size(24, 23)
        Me.TxtRegroupement.TabIndex = 9
        Me.TxtRegroupement.Value = -1
        Me.TxtRegroupement.Visible = False
        '
        'CboRegroupement
        '
        Appearance7.BackColor = System.Drawing.Color.White
        Appearance7.BackColor2 = System.Drawing.Color.White
        Me.CboRegroupement.Appearance = Appearance7
        Me.CboRegroupement.BackColor = System.Drawing.Color.White
        Me.CboRegroupement.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.CboRegroupement.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboRegroupement.Location = New System.Drawing.Point(8, 44)
        Me.CboRegroupement.MaxDropDownItems = 10
        Me.CboRegroupement.Name = "CboRegroupement"
        Me.CboRegroupement.Size = New System.Drawing.Size(131, 21)
        Me.CboRegroupement.TabIndex = 10
        '
        'GrpImprDev
        '
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Me.GrpImprDev.Appearance = Appearance8
        Me.GrpImprDev.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
        Me.GrpImprDev.Controls.Add(Me.TxtImprDev)
        Me.GrpImprDev.Controls.Add(Me.optImprDev2)
        Me.GrpImprDev.Controls.Add(Me.optImprDev1)
        Me.GrpImprDev.Controls.Add(Me.optImprDev0)
        Me.GrpImprDev.Location = New System.Drawing.Point(185, 4)
        Me.GrpImprDev.Name = "GrpImprDev"
        Me.GrpImprDev.Size = New System.Drawing.Size(333, 95)
        Me.GrpImprDev.TabIndex = 3
        Me.GrpImprDev.Text = "ImprDev"
        '
        'TxtImprDev
        '
        Me.TxtImprDev.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImprDev.Location = New System.Drawing.Point(249, 37)
        Me.TxtImprDev.MinValue = -1
        Me.TxtImprDev.Name = "TxtImprDev"
        Me.TxtImprDev.NullText = "-1"
        Me.TxtImprDev.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtImprDev.Size = New System.Drawing.Size(24, 23)
        Me.TxtImprDev.TabIndex = 9
        Me.TxtImprDev.Value = -1
        Me.TxtImprDev.Visible = False
        '
        'optImprDev2
        '
        Me.optImprDev2.AutoSize = True
        Me.optImprDev2.BackColor = System.Drawing.Color.Transparent
        Me.optImprDev2.Location = New System.Drawing.Point(6, 66)
        Me.optImprDev2.Name = "optImprDev2"
        Me.optImprDev2.Size = New System.Drawing.Size(123, 17)
        Me.optImprDev2.TabIndex = 3
        Me.optImprDev2.TabStop = True
        Me.optImprDev2.Text = "SansTexte Sans Prix"
        Me.optImprDev2.UseVisualStyleBackColor = False
        '
        'optImprDev1
        '
        Me.optImprDev1.AutoSize = True
        Me.optImprDev1.BackColor = System.Drawing.Color.Transparent
        Me.optImprDev1.Location = New System.Drawing.Point(6, 43)
        Me.optImprDev1.Name = "optImprDev1"
        Me.optImprDev1.Size = New System.Drawing.Size(99, 17)
        Me.optImprDev1.TabIndex = 2
        Me.optImprDev1.TabStop = True
        Me.optImprDev1.Text = "Texte Sans Prix"
        Me.optImprDev1.UseVisualStyleBackColor = False
        '
        'optImprDev0
        '
        Me.optImprDev0.AutoSize = True
        Me.optImprDev0.BackColor = System.Drawing.Color.Transparent
        Me.optImprDev0.Location = New System.Drawing.Point(6, 20)
        Me.optImprDev0.Name = "optImprDev0"
        Me.optImprDev0.Size = New System.Drawing.Size(84, 17)
        Me.optImprDev0.TabIndex = 1
        Me.optImprDev0.TabStop = True
        Me.optImprDev0.Text = "Texte et Prix"
        Me.optImprDev0.UseVisualStyleBackColor = False
        '
        'GrpClassification
        '
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Me.GrpClassification.Appearance = Appearance9
        Me.GrpClassification.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
        Me.GrpClassification.Controls.Add(Me.TxtFamilleCompatible)
        Me.GrpClassification.Controls.Add(Me.TxtMatiereCompatible)
        Me.GrpClassification.Controls.Add(Me.TxtGammeCompatible)
        Me.GrpClassification.Controls.Add(Me.TxtDecor)
        Me.GrpClassification.Controls.Add(Me.TxtFamille)
        Me.GrpClassification.Controls.Add(Me.TxtMatiere)
        Me.GrpClassification.Controls.Add(Me.TxtGamme)
        Me.GrpClassification.Controls.Add(Me.TxtDimension)
        Me.GrpClassification.Controls.Add(Me.LblFamilleCompatible)
        Me.GrpClassification.Controls.Add(Me.LblMatiereCompatible)
        Me.GrpClassification.Controls.Add(Me.LblGammeCompatible)
        Me.GrpClassification.Controls.Add(Me.LblCompatible)
        Me.GrpClassification.Controls.Add(Me.CboFamilleCompatible)
        Me.GrpClassification.Controls.Add(Me.CboMatiereCompatible)
        Me.GrpClassification.Controls.Add(Me.CboGammeCompatible)
        Me.GrpClassification.Controls.Add(Me.LblDecor)
        Me.GrpClassification.Controls.Add(Me.LblFamille)
        Me.GrpClassification.Controls.Add(Me.LblMatiere)
        Me.GrpClassification.Controls.Add(Me.CboDecor)
        Me.GrpClassification.Controls.Add(Me.CboFamille)
        Me.GrpClassification.Controls.Add(Me.CboMatiere)
        Me.GrpClassification.Controls.Add(Me.CboGamme)
        Me.GrpClassification.Controls.Add(Me.LblGamme)
        Me.GrpClassification.Controls.Add(Me.LblDimension)
        Me.GrpClassification.Controls.Add(Me.CboDimension)
        Me.GrpClassification.Location = New System.Drawing.Point(4, 220)
        Me.GrpClassification.Name = "GrpClassification"
        Me.GrpClassification.Size = New System.Drawing.Size(514, 210)
        Me.GrpClassification.TabIndex = 2
        Me.GrpClassification.Text = "Classification"
        '
        'TxtFamilleCompatible
        '
        Me.TxtFamilleCompatible.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFamilleCompatible.Location = New System.Drawing.Point(510, 119)
        Me.TxtFamilleCompatible.MinValue = -1
        Me.TxtFamilleCompatible.Name = "TxtFamilleCompatible"
        Me.TxtFamilleCompatible.NullText = "-1"
        Me.TxtFamilleCompatible.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtFamilleCompatible.Size = New System.Drawing.Size(24, 23)
        Me.TxtFamilleCompatible.TabIndex = 22
        Me.TxtFamilleCompatible.Value = -1
        Me.TxtFamilleCompatible.Visible = False
        '
        'TxtMatiereCompatible
        '
        Me.TxtMatiereCompatible.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMatiereCompatible.Location = New System.Drawing.Point(510, 95)
        Me.TxtMatiereCompatible.MinValue = -1
        Me.TxtMatiereCompatible.Name = "TxtMatiereCompatible"
        Me.TxtMatiereCompatible.NullText = "-1"
        Me.TxtMatiereCompatible.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtMatiereCompatible.Size = New System.Drawing.Size(24, 23)
        Me.TxtMatiereCompatible.TabIndex = 21
        Me.TxtMatiereCompatible.Value = -1
        Me.TxtMatiereCompatible.Visible = False
        '
        'TxtGammeCompatible
        '
        Me.TxtGammeCompatible.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGammeCompatible.Location = New System.Drawing.Point(510, 71)
        Me.TxtGammeCompatible.MinValue = -1
        Me.TxtGammeCompatible.Name = "TxtGammeCompatible"
        Me.TxtGammeCompatible.NullText = "-1"
        Me.TxtGammeCompatible.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtGammeCompatible.Size = New System.Drawing.Size(24, 23)
        Me.TxtGammeCompatible.TabIndex = 20
        Me.TxtGammeCompatible.Value = -1
        Me.TxtGammeCompatible.Visible = False
        '
        'TxtDecor
        '
        Me.TxtDecor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDecor.Location = New System.Drawing.Point(240, 143)
        Me.TxtDecor.MinValue = -1
        Me.TxtDecor.Name = "TxtDecor"
        Me.TxtDecor.NullText = "-1"
        Me.TxtDecor.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtDecor.Size = New System.Drawing.Size(24, 23)
        Me.TxtDecor.TabIndex = 19
        Me.TxtDecor.Value = -1
        Me.TxtDecor.Visible = False
        '
        'TxtFamille
        '
        Me.TxtFamille.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFamille.Location = New System.Drawing.Point(240, 119)
        Me.TxtFamille.MinValue = -1
        Me.TxtFamille.Name = "TxtFamille"
        Me.TxtFamille.NullText = "-1"
        Me.TxtFamille.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtFamille.Size = New System.Drawing.Size(24, 23)
        Me.TxtFamille.TabIndex = 18
        Me.TxtFamille.Value = -1
        Me.TxtFamille.Visible = False
        '
        'TxtMatiere
        '
        Me.TxtMatiere.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMatiere.Location = New System.Drawing.Point(240, 95)
        Me.TxtMatiere.MinValue = -1
        Me.TxtMatiere.Name = "TxtMatiere"
        Me.TxtMatiere.NullText = "-1"
        Me.TxtMatiere.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtMatiere.Size = New System.Drawing.Size(24, 23)
        Me.TxtMatiere.TabIndex = 17
        Me.TxtMatiere.Value = -1
        Me.TxtMatiere.Visible = False
        '
        'TxtGamme
        '
        Me.TxtGamme.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGamme.Location = New System.Drawing.Point(240, 70)
        Me.TxtGamme.MinValue = -1
        Me.TxtGamme.Name = "TxtGamme"
        Me.TxtGamme.NullText = "-1"
        Me.TxtGamme.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtGamme.Size = New System.Drawing.Size(24, 23)
        Me.TxtGamme.TabIndex = 16
        Me.TxtGamme.Value = -1
        Me.TxtGamme.Visible = False
        '
        'TxtDimension
        '
        Me.TxtDimension.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDimension.Location = New System.Drawing.Point(240, 45)
        Me.TxtDimension.MinValue = -1
        Me.TxtDimension.Name = "TxtDimension"
        Me.TxtDimension.NullText = "-1"
        Me.TxtDimension.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtDimension.Size = New System.Drawing.Size(24, 23)
        Me.TxtDimension.TabIndex = 11
        Me.TxtDimension.Value = -1
        Me.TxtDimension.Visible = False
        '
        'LblFamilleCompatible
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Appearance10.TextHAlignAsString = "Left"
        Appearance10.TextVAlignAsString = "Middle"
        Me.LblFamilleCompatible.Appearance = Appearance10
        Me.LblFamilleCompatible.AutoSize = True
        Me.LblFamilleCompatible.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblFamilleCompatible.Location = New System.Drawing.Point(306, 119)
        Me.LblFamilleCompatible.Name = "LblFamilleCompatible"
        Me.LblFamilleCompatible.Size = New System.Drawing.Size(45, 16)
        Me.LblFamilleCompatible.TabIndex = 15
        Me.LblFamilleCompatible.Text = "Famille"
        '
        'LblMatiereCompatible
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextVAlignAsString = "Middle"
        Me.LblMatiereCompatible.Appearance = Appearance11
        Me.LblMatiereCompatible.AutoSize = True
        Me.LblMatiereCompatible.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblMatiereCompatible.Location = New System.Drawing.Point(305, 95)
        Me.LblMatiereCompatible.Name = "LblMatiereCompatible"
        Me.LblMatiereCompatible.Size = New System.Drawing.Size(46, 16)
        Me.LblMatiereCompatible.TabIndex = 14
        Me.LblMatiereCompatible.Text = "Matiere"
        '
        'LblGammeCompatible
        '
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Appearance12.TextHAlignAsString = "Left"
        Appearance12.TextVAlignAsString = "Middle"
        Me.LblGammeCompatible.Appearance = Appearance12
        Me.LblGammeCompatible.AutoSize = True
        Me.LblGammeCompatible.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblGammeCompatible.Location = New System.Drawing.Point(303, 71)
        Me.LblGammeCompatible.Name = "LblGammeCompatible"
        Me.LblGammeCompatible.Size = New System.Drawing.Size(48, 16)
        Me.LblGammeCompatible.TabIndex = 13
        Me.LblGammeCompatible.Text = "Gamme"
        '
        'LblCompatible
        '
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Appearance13.TextHAlignAsString = "Center"
        Appearance13.TextVAlignAsString = "Middle"
        Me.LblCompatible.Appearance = Appearance13
        Me.LblCompatible.AutoSize = True
        Me.LblCompatible.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblCompatible.Location = New System.Drawing.Point(395, 47)
        Me.LblCompatible.Name = "LblCompatible"
        Me.LblCompatible.Size = New System.Drawing.Size(67, 16)
        Me.LblCompatible.TabIndex = 5
        Me.LblCompatible.Text = "Compatible"
        '
        'CboFamilleCompatible
        '
        Appearance14.BackColor = System.Drawing.Color.White
        Appearance14.BackColor2 = System.Drawing.Color.White
        Me.CboFamilleCompatible.Appearance = Appearance14
        Me.CboFamilleCompatible.BackColor = System.Drawing.Color.White
        Me.CboFamilleCompatible.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.CboFamilleCompatible.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboFamilleCompatible.Location = New System.Drawing.Point(360, 117)
        Me.CboFamilleCompatible.Name = "CboFamilleCompatible"
        Me.CboFamilleCompatible.Size = New System.Drawing.Size(144, 21)
        Me.CboFamilleCompatible.TabIndex = 12
        '
        'CboMatiereCompatible
        '
        Appearance15.BackColor = System.Drawing.Color.White
        Appearance15.BackColor2 = System.Drawing.Color.White
        Me.CboMatiereCompatible.Appearance = Appearance15
        Me.CboMatiereCompatible.BackColor = System.Drawing.Color.White
        Me.CboMatiereCompatible.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.CboMatiereCompatible.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboMatiereCompatible.Location = New System.Drawing.Point(360, 93)
        Me.CboMatiereCompatible.Name = "CboMatiereCompatible"
        Me.CboMatiereCompatible.Size = New System.Drawing.Size(144, 21)
        Me.CboMatiereCompatible.TabIndex = 11
        '
        'CboGammeCompatible
        '
        Appearance16.BackColor = System.Drawing.Color.White
        Appearance16.BackColor2 = System.Drawing.Color.White
        Me.CboGammeCompatible.Appearance = Appearance16
        Me.CboGammeCompatible.BackColor = System.Drawing.Color.White
        Me.CboGammeCompatible.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.CboGammeCompatible.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboGammeCompatible.Location = New System.Drawing.Point(360, 69)
        Me.CboGammeCompatible.Name = "CboGammeCompatible"
        Me.CboGammeCompatible.Size = New System.Drawing.Size(144, 21)
        Me.CboGammeCompatible.TabIndex = 10
        '
        'LblDecor
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Appearance17.TextHAlignAsString = "Left"
        Appearance17.TextVAlignAsString = "Middle"
        Me.LblDecor.Appearance = Appearance17
        Me.LblDecor.AutoSize = True
        Me.LblDecor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblDecor.Location = New System.Drawing.Point(11, 143)
        Me.LblDecor.Name = "LblDecor"
        Me.LblDecor.Size = New System.Drawing.Size(37, 16)
        Me.LblDecor.TabIndex = 9
        Me.LblDecor.Text = "Decor"
        '
        'LblFamille
        '
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Appearance18.TextHAlignAsString = "Left"
        Appearance18.TextVAlignAsString = "Middle"
        Me.LblFamille.Appearance = Appearance18
        Me.LblFamille.AutoSize = True
        Me.LblFamille.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblFamille.Location = New System.Drawing.Point(11, 119)
        Me.LblFamille.Name = "LblFamille"
        Me.LblFamille.Size = New System.Drawing.Size(45, 16)
        Me.LblFamille.TabIndex = 8
        Me.LblFamille.Text = "Famille"
        '
        'LblMatiere
        '
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Appearance19.TextHAlignAsString = "Left"
        Appearance19.TextVAlignAsString = "Middle"
        Me.LblMatiere.Appearance = Appearance19
        Me.LblMatiere.AutoSize = True
        Me.LblMatiere.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblMatiere.Location = New System.Drawing.Point(11, 95)
        Me.LblMatiere.Name = "LblMatiere"
        Me.LblMatiere.Size = New System.Drawing.Size(46, 16)
        Me.LblMatiere.TabIndex = 7
        Me.LblMatiere.Text = "Matiere"
        '
        'CboDecor
        '
        Appearance20.BackColor = System.Drawing.Color.White
        Me.CboDecor.Appearance = Appearance20
        Me.CboDecor.BackColor = System.Drawing.Color.White
        Me.CboDecor.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.CboDecor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDecor.Location = New System.Drawing.Point(90, 141)
        Me.CboDecor.Name = "CboDecor"
        Me.CboDecor.Size = New System.Drawing.Size(144, 21)
        Me.CboDecor.TabIndex = 6
        '
        'CboFamille
        '
        Appearance21.BackColor = System.Drawing.Color.White
        Me.CboFamille.Appearance = Appearance21
        Me.CboFamille.BackColor = System.Drawing.Color.White
        Me.CboFamille.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.CboFamille.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboFamille.Location = New System.Drawing.Point(90, 117)
        Me.CboFamille.Name = "CboFamille"
        Me.CboFamille.Size = New System.Drawing.Size(144, 21)
        Me.CboFamille.TabIndex = 5
        '
        'CboMatiere
        '
        Appearance22.BackColor = System.Drawing.Color.White
        Me.CboMatiere.Appearance = Appearance22
        Me.CboMatiere.BackColor = System.Drawing.Color.White
        Me.CboMatiere.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.CboMatiere.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboMatiere.Enabled = False
        Me.CboMatiere.Location = New System.Drawing.Point(90, 93)
        Me.CboMatiere.Name = "CboMatiere"
        Me.CboMatiere.Size = New System.Drawing.Size(144, 21)
        Me.CboMatiere.TabIndex = 4
        '
        'CboGamme
        '
        Appearance23.BackColor = System.Drawing.Color.White
        Me.CboGamme.Appearance = Appearance23
        Me.CboGamme.BackColor = System.Drawing.Color.White
        Me.CboGamme.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.CboGamme.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboGamme.Location = New System.Drawing.Point(90, 69)
        Me.CboGamme.Name = "CboGamme"
        Me.CboGamme.Size = New System.Drawing.Size(144, 21)
        Me.CboGamme.TabIndex = 3
        '
        'LblGamme
        '
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Appearance24.TextHAlignAsString = "Left"
        Appearance24.TextVAlignAsString = "Middle"
        Me.LblGamme.Appearance = Appearance24
        Me.LblGamme.AutoSize = True
        Me.LblGamme.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblGamme.Location = New System.Drawing.Point(11, 73)
        Me.LblGamme.Name = "LblGamme"
        Me.LblGamme.Size = New System.Drawing.Size(48, 16)
        Me.LblGamme.TabIndex = 2
        Me.LblGamme.Text = "Gamme"
        '
        'LblDimension
        '
        Appearance25.BackColor = System.Drawing.Color.Transparent
        Appearance25.TextHAlignAsString = "Left"
        Appearance25.TextVAlignAsString = "Middle"
        Me.LblDimension.Appearance = Appearance25
        Me.LblDimension.AutoSize = True
        Me.LblDimension.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblDimension.Location = New System.Drawing.Point(11, 47)
        Me.LblDimension.Name = "LblDimension"
        Me.LblDimension.Size = New System.Drawing.Size(69, 16)
        Me.LblDimension.TabIndex = 0
        Me.LblDimension.Text = "Dimensions"
        '
        'CboDimension
        '
        Appearance26.BackColor = System.Drawing.Color.White
        Me.CboDimension.Appearance = Appearance26
        Me.CboDimension.BackColor = System.Drawing.Color.White
        Me.CboDimension.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.CboDimension.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDimension.Location = New System.Drawing.Point(90, 45)
        Me.CboDimension.Name = "CboDimension"
        Me.CboDimension.Size = New System.Drawing.Size(144, 21)
        Me.CboDimension.TabIndex = 1
        '
        'GBoxUtilisation
        '
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Me.GBoxUtilisation.Appearance = Appearance27
        Me.GBoxUtilisation.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
        Me.GBoxUtilisation.Controls.Add(Me.TxtOption)
        Me.GBoxUtilisation.Controls.Add(Me.OptArticle7)
        Me.GBoxUtilisation.Controls.Add(Me.OptArticle6)
        Me.GBoxUtilisation.Controls.Add(Me.OptArticle5)
        Me.GBoxUtilisation.Controls.Add(Me.OptArticle3)
        Me.GBoxUtilisation.Controls.Add(Me.OptArticle2)
        Me.GBoxUtilisation.Controls.Add(Me.OptArticle0)
        Me.GBoxUtilisation.Controls.Add(Me.OptArticle4)
        Me.GBoxUtilisation.Controls.Add(Me.OptArticle1)
        Me.GBoxUtilisation.Location = New System.Drawing.Point(4, 4)
        Me.GBoxUtilisation.Name = "GBoxUtilisation"
        Me.GBoxUtilisation.Size = New System.Drawing.Size(175, 210)
        Me.GBoxUtilisation.TabIndex = 0
        Me.GBoxUtilisation.Text = "Utilisation"
        '
        'TxtOption
        '
        Me.TxtOption.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOption.Location = New System.Drawing.Point(111, 98)
        Me.TxtOption.MinValue = -1
        Me.TxtOption.Name = "TxtOption"
        Me.TxtOption.NullText = "-1"
        Me.TxtOption.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtOption.Size = New System.Drawing.Size(24, 23)
        Me.TxtOption.TabIndex = 8
        Me.TxtOption.Value = -1
        Me.TxtOption.Visible = False
        '
        'OptArticle7
        '
        Me.OptArticle7.AutoSize = True
        Me.OptArticle7.BackColor = System.Drawing.Color.Transparent
        Me.OptArticle7.Location = New System.Drawing.Point(7, 181)
        Me.OptArticle7.Name = "OptArticle7"
        Me.OptArticle7.Size = New System.Drawing.Size(101, 17)
        Me.OptArticle7.TabIndex = 7
        Me.OptArticle7.TabStop = True
        Me.OptArticle7.Text = "Option en %Age"
        Me.OptArticle7.UseVisualStyleBackColor = False
        '
        'OptArticle6
        '
        Me.OptArticle6.AutoSize = True
        Me.OptArticle6.BackColor = System.Drawing.Color.Transparent
        Me.OptArticle6.Location = New System.Drawing.Point(7, 158)
        Me.OptArticle6.Name = "OptArticle6"
        Me.OptArticle6.Size = New System.Drawing.Size(104, 17)
        Me.OptArticle6.TabIndex = 6
        Me.OptArticle6.TabStop = True
        Me.OptArticle6.Text = "Remarque Apres"
        Me.OptArticle6.UseVisualStyleBackColor = False
        '
        'OptArticle5
        '
        Me.OptArticle5.AutoSize = True
        Me.OptArticle5.BackColor = System.Drawing.Color.Transparent
        Me.OptArticle5.Location = New System.Drawing.Point(7, 135)
        Me.OptArticle5.Name = "OptArticle5"
        Me.OptArticle5.Size = New System.Drawing.Size(74, 17)
        Me.OptArticle5.TabIndex = 5
        Me.OptArticle5.TabStop = True
        Me.OptArticle5.Text = "Remarque"
        Me.OptArticle5.UseVisualStyleBackColor = False
        '
        'OptArticle3
        '
        Me.OptArticle3.AutoSize = True
        Me.OptArticle3.BackColor = System.Drawing.Color.Transparent
        Me.OptArticle3.Location = New System.Drawing.Point(7, 112)
        Me.OptArticle3.Name = "OptArticle3"
        Me.OptArticle3.Size = New System.Drawing.Size(58, 17)
        Me.OptArticle3.TabIndex = 4
        Me.OptArticle3.TabStop = True
        Me.OptArticle3.Text = "Vitrage"
        Me.OptArticle3.UseVisualStyleBackColor = False
        '
        'OptArticle2
        '
        Me.OptArticle2.AutoSize = True
        Me.OptArticle2.BackColor = System.Drawing.Color.Transparent
        Me.OptArticle2.Location = New System.Drawing.Point(7, 89)
        Me.OptArticle2.Name = "OptArticle2"
        Me.OptArticle2.Size = New System.Drawing.Size(56, 17)
        Me.OptArticle2.TabIndex = 3
        Me.OptArticle2.TabStop = True
        Me.OptArticle2.Text = "Option"
        Me.OptArticle2.UseVisualStyleBackColor = False
        '
        'OptArticle0
        '
        Me.OptArticle0.AutoSize = True
        Me.OptArticle0.BackColor = System.Drawing.Color.Transparent
        Me.OptArticle0.Location = New System.Drawing.Point(6, 66)
        Me.OptArticle0.Name = "OptArticle0"
        Me.OptArticle0.Size = New System.Drawing.Size(61, 17)
        Me.OptArticle0.TabIndex = 2
        Me.OptArticle0.TabStop = True
        Me.OptArticle0.Text = "Chassis"
        Me.OptArticle0.UseVisualStyleBackColor = False
        '
        'OptArticle4
        '
        Me.OptArticle4.AutoSize = True
        Me.OptArticle4.BackColor = System.Drawing.Color.Transparent
        Me.OptArticle4.Location = New System.Drawing.Point(7, 43)
        Me.OptArticle4.Name = "OptArticle4"
        Me.OptArticle4.Size = New System.Drawing.Size(142, 17)
        Me.OptArticle4.TabIndex = 1
        Me.OptArticle4.TabStop = True
        Me.OptArticle4.Text = "LignePrincipaleOuOption"
        Me.OptArticle4.UseVisualStyleBackColor = False
        '
        'OptArticle1
        '
        Me.OptArticle1.AutoSize = True
        Me.OptArticle1.BackColor = System.Drawing.Color.Transparent
        Me.OptArticle1.Location = New System.Drawing.Point(7, 20)
        Me.OptArticle1.Name = "OptArticle1"
        Me.OptArticle1.Size = New System.Drawing.Size(97, 17)
        Me.OptArticle1.TabIndex = 0
        Me.OptArticle1.TabStop = True
        Me.OptArticle1.Text = "LignePrincipale"
        Me.OptArticle1.UseVisualStyleBackColor = False
        '
        'PnlUtilisation
        '
        Me.PnlUtilisation.BackColor = System.Drawing.SystemColors.Window
        Me.PnlUtilisation.Controls.Add(Me.GrpGroupe)
        Me.PnlUtilisation.Controls.Add(Me.GrpImage)
        Me.PnlUtilisation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlUtilisation.Location = New System.Drawing.Point(0, 0)
        Me.PnlUtilisation.Name = "PnlUtilisation"
        Me.PnlUtilisation.Size = New System.Drawing.Size(950, 434)
        Me.PnlUtilisation.TabIndex = 7
        '
        'GrpGroupe
        '
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Me.GrpGroupe.Appearance = Appearance28
        Me.GrpGroupe.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
        Me.GrpGroupe.Controls.Add(Me.PnlGroupe)
        Me.GrpGroupe.Location = New System.Drawing.Point(697, 4)
        Me.GrpGroupe.Name = "GrpGroupe"
        Me.GrpGroupe.Size = New System.Drawing.Size(246, 426)
        Me.GrpGroupe.TabIndex = 12
        Me.GrpGroupe.Text = "Groupe"
        '
        'PnlGroupe
        '
        Me.PnlGroupe.Controls.Add(Me.PnlSousGroupe)
        Me.PnlGroupe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlGroupe.Location = New System.Drawing.Point(3, 16)
        Me.PnlGroupe.Name = "PnlGroupe"
        Me.PnlGroupe.Padding = New System.Windows.Forms.Padding(4)
        Me.PnlGroupe.Size = New System.Drawing.Size(240, 407)
        Me.PnlGroupe.TabIndex = 1
        '
        'PnlSousGroupe
        '
        Me.PnlSousGroupe.Controls.Add(Me.PnlTvw)
        Me.PnlSousGroupe.Controls.Add(Me._PnlSousGroupe_Toolbars_Dock_Area_Left)
        Me.PnlSousGroupe.Controls.Add(Me._PnlSousGroupe_Toolbars_Dock_Area_Right)
        Me.PnlSousGroupe.Controls.Add(Me._PnlSousGroupe_Toolbars_Dock_Area_Bottom)
        Me.PnlSousGroupe.Controls.Add(Me._PnlSousGroupe_Toolbars_Dock_Area_Top)
        Me.PnlSousGroupe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlSousGroupe.Location = New System.Drawing.Point(4, 4)
        Me.PnlSousGroupe.Name = "PnlSousGroupe"
        Me.PnlSousGroupe.Size = New System.Drawing.Size(232, 399)
        Me.PnlSousGroupe.TabIndex = 2
        '
        'PnlTvw
        '
        Me.PnlTvw.Controls.Add(Me.Tvw)
        Me.PnlTvw.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlTvw.Location = New System.Drawing.Point(0, 28)
        Me.PnlTvw.Name = "PnlTvw"
        Me.PnlTvw.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.PnlTvw.Size = New System.Drawing.Size(232, 371)
        Me.PnlTvw.TabIndex = 5
        '
        'Tvw
        '
        Me.Tvw.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tvw.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tvw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tvw.HideSelection = False
        Me.Tvw.ImageIndex = 0
        Me.Tvw.ImageList = Me.ImlGrp
        Me.Tvw.Location = New System.Drawing.Point(0, 4)
        Me.Tvw.Name = "Tvw"
        Me.Tvw.SelectedImageIndex = 0
        Me.Tvw.Size = New System.Drawing.Size(232, 367)
        Me.Tvw.TabIndex = 0
        '
        'ImlGrp
        '
        Me.ImlGrp.ImageStream = CType(resources.GetObject("ImlGrp.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImlGrp.TransparentColor = System.Drawing.Color.Transparent
        Me.ImlGrp.Images.SetKeyName(0, "Closed")
        Me.ImlGrp.Images.SetKeyName(1, "Open")
        '
        '_PnlSousGroupe_Toolbars_Dock_Area_Left
        '
        Me._PnlSousGroupe_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PnlSousGroupe_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PnlSousGroupe_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._PnlSousGroupe_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PnlSousGroupe_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._PnlSousGroupe_Toolbars_Dock_Area_Left.Name = "_PnlSousGroupe_Toolbars_Dock_Area_Left"
        Me._PnlSousGroupe_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 371)
        Me._PnlSousGroupe_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UtbGrp
        '
        'UtbGrp
        '
        Me.UtbGrp.DesignerFlags = 1
        Me.UtbGrp.DockWithinContainer = Me.PnlSousGroupe
        Me.UtbGrp.LockToolbars = True
        Me.UtbGrp.MenuAnimationStyle = Infragistics.Win.UltraWinToolbars.MenuAnimationStyle.None
        Me.UtbGrp.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UtbGrp.ShowFullMenusDelay = 500
        Me.UtbGrp.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.VisualStudio2005
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 0
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7, ButtonTool8, ButtonTool9})
        UltraToolbar2.Text = "ToolBar"
        Me.UtbGrp.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar2})
        Me.UtbGrp.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UtbGrp.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.UtbGrp.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.UtbGrp.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.UtbGrp.ToolbarSettings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[True]
        Me.UtbGrp.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UtbGrp.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.UtbGrp.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UtbGrp.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Appearance29.Image = resources.GetObject("Appearance29.Image")
        ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance29
        ButtonTool10.SharedPropsInternal.Caption = "NouveauGroupe"
        Appearance30.Image = resources.GetObject("Appearance30.Image")
        ButtonTool11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance30
        ButtonTool11.SharedPropsInternal.Caption = "RennomerGroupe"
        Appearance31.Image = resources.GetObject("Appearance31.Image")
        ButtonTool12.SharedPropsInternal.AppearancesSmall.Appearance = Appearance31
        ButtonTool12.SharedPropsInternal.Caption = "SupprimerGroupe"
        Me.UtbGrp.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool10, ButtonTool11, ButtonTool12})
        '
        '_PnlSousGroupe_Toolbars_Dock_Area_Right
        '
        Me._PnlSousGroupe_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PnlSousGroupe_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PnlSousGroupe_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._PnlSousGroupe_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PnlSousGroupe_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(232, 28)
        Me._PnlSousGroupe_Toolbars_Dock_Area_Right.Name = "_PnlSousGroupe_Toolbars_Dock_Area_Right"
        Me._PnlSousGroupe_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 371)
        Me._PnlSousGroupe_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UtbGrp
        '
        '_PnlSousGroupe_Toolbars_Dock_Area_Bottom
        '
        Me._PnlSousGroupe_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PnlSousGroupe_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PnlSousGroupe_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._PnlSousGroupe_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PnlSousGroupe_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 399)
        Me._PnlSousGroupe_Toolbars_Dock_Area_Bottom.Name = "_PnlSousGroupe_Toolbars_Dock_Area_Bottom"
        Me._PnlSousGroupe_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(232, 0)
        Me._PnlSousGroupe_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UtbGrp
        '
        '_PnlSousGroupe_Toolbars_Dock_Area_Top
        '
        Me._PnlSousGroupe_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._PnlSousGroupe_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._PnlSousGroupe_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._PnlSousGroupe_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._PnlSousGroupe_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._PnlSousGroupe_Toolbars_Dock_Area_Top.Name = "_PnlSousGroupe_Toolbars_Dock_Area_Top"
        Me._PnlSousGroupe_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(232, 28)
        Me._PnlSousGroupe_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UtbGrp
        '
        'GrpImage
        '
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Me.GrpImage.Appearance = Appearance32
        Me.GrpImage.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
        Me.GrpImage.Controls.Add(Me.TxtImage)
        Me.GrpImage.Controls.Add(Me.BtnEffacerImage)
        Me.GrpImage.Controls.Add(Me.BtnListeImage)
        Me.GrpImage.Controls.Add(Me.ImageArticle)
        Me.GrpImage.Location = New System.Drawing.Point(524, 220)
        Me.GrpImage.Name = "GrpImage"
        Me.GrpImage.Size = New System.Drawing.Size(167, 210)
        Me.GrpImage.TabIndex = 12
        Me.GrpImage.Text = "Image"
        '
        'TxtImage
        '
        Me.TxtImage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtImage.Location = New System.Drawing.Point(62, 85)
        Me.TxtImage.Name = "TxtImage"
        Me.TxtImage.Size = New System.Drawing.Size(39, 21)
        Me.TxtImage.TabIndex = 11
        Me.TxtImage.Visible = False
        '
        'BtnEffacerImage
        '
        Me.BtnEffacerImage.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.BtnEffacerImage.Location = New System.Drawing.Point(46, 179)
        Me.BtnEffacerImage.Name = "BtnEffacerImage"
        Me.BtnEffacerImage.Size = New System.Drawing.Size(75, 23)
        Me.BtnEffacerImage.TabIndex = 2
        Me.BtnEffacerImage.Text = "Effacer"
        '
        'BtnListeImage
        '
        Me.BtnListeImage.Location = New System.Drawing.Point(46, 150)
        Me.BtnListeImage.Name = "BtnListeImage"
        Me.BtnListeImage.Size = New System.Drawing.Size(75, 23)
        Me.BtnListeImage.TabIndex = 1
        Me.BtnListeImage.Text = "Liste"
        '
        'ImageArticle
        '
        Appearance33.BackColor = System.Drawing.Color.Transparent
        Appearance33.BackColor2 = System.Drawing.Color.Transparent
        Appearance33.BorderColor = System.Drawing.SystemColors.Window
        Appearance33.BorderColor2 = System.Drawing.SystemColors.Window
        Appearance33.BorderColor3DBase = System.Drawing.SystemColors.Window
        Appearance33.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.ImageArticle.Appearance = Appearance33
        Me.ImageArticle.BackColor = System.Drawing.SystemColors.Window
        Me.ImageArticle.BorderShadowColor = System.Drawing.Color.Empty
        Me.ImageArticle.BorderStyle = Infragistics.Win.UIElementBorderStyle.Inset
        Me.ImageArticle.Location = New System.Drawing.Point(13, 22)
        Me.ImageArticle.Name = "ImageArticle"
        Me.ImageArticle.Size = New System.Drawing.Size(140, 122)
        Me.ImageArticle.TabIndex = 0
        '
        'TabPagePrix
        '
        Me.TabPagePrix.Controls.Add(Me.TxtGrille)
        Me.TabPagePrix.Controls.Add(Me.GrpGrille)
        Me.TabPagePrix.Controls.Add(Me.GrpValidite)
        Me.TabPagePrix.Controls.Add(Me.GrpPrix)
        Me.TabPagePrix.Controls.Add(Me.PnlPrix)
        Me.TabPagePrix.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPagePrix.Name = "TabPagePrix"
        Me.TabPagePrix.Size = New System.Drawing.Size(950, 434)
        '
        'TxtGrille
        '
        Appearance34.BackColor = System.Drawing.Color.White
        Appearance34.BackColor2 = System.Drawing.Color.White
        Me.TxtGrille.Appearance = Appearance34
        Me.TxtGrille.BackColor = System.Drawing.Color.White
        Me.TxtGrille.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.TxtGrille.Location = New System.Drawing.Point(331, 338)
        Me.TxtGrille.Name = "TxtGrille"
        Me.TxtGrille.Size = New System.Drawing.Size(64, 21)
        Me.TxtGrille.TabIndex = 13
        Me.TxtGrille.Text = "*TxtGrille"
        Me.TxtGrille.Visible = False
        '
        'GrpGrille
        '
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Me.GrpGrille.Appearance = Appearance35
        Me.GrpGrille.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
        Me.GrpGrille.Controls.Add(Me.BtnGrille)
        Me.GrpGrille.Controls.Add(Me.FgInitGrille)
        Me.GrpGrille.Location = New System.Drawing.Point(459, 188)
        Me.GrpGrille.Name = "GrpGrille"
        Me.GrpGrille.Size = New System.Drawing.Size(296, 121)
        Me.GrpGrille.TabIndex = 2
        Me.GrpGrille.Text = "Grille"
        '
        'BtnGrille
        '
        Me.BtnGrille.Location = New System.Drawing.Point(213, 90)
        Me.BtnGrille.Name = "BtnGrille"
        Me.BtnGrille.Size = New System.Drawing.Size(75, 23)
        Me.BtnGrille.TabIndex = 2
        Me.BtnGrille.Text = "Grille"
        '
        'FgInitGrille
        '
        Me.FgInitGrille.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.FgInitGrille.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.FgInitGrille.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.FgInitGrille.ColumnInfo = resources.GetString("FgInitGrille.ColumnInfo")
        Me.FgInitGrille.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.FgInitGrille.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FgInitGrille.Location = New System.Drawing.Point(6, 21)
        Me.FgInitGrille.Name = "FgInitGrille"
        Me.FgInitGrille.Rows.Count = 3
        Me.FgInitGrille.Rows.DefaultSize = 20
        Me.FgInitGrille.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.FgInitGrille.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Cell
        Me.FgInitGrille.Size = New System.Drawing.Size(282, 62)
        Me.FgInitGrille.StyleInfo = resources.GetString("FgInitGrille.StyleInfo")
        Me.FgInitGrille.TabIndex = 0
        Me.FgInitGrille.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Disabled
        '
        'GrpValidite
        '
        Appearance36.BackColor = System.Drawing.SystemColors.Window
        Me.GrpValidite.Appearance = Appearance36
        Me.GrpValidite.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
        Me.GrpValidite.Controls.Add(Me.txtHauteurMaximum)
        Me.GrpValidite.Controls.Add(Me.txtHauteurMinimum)
        Me.GrpValidite.Controls.Add(Me.txtLargeurMaximum)
        Me.GrpValidite.Controls.Add(Me.txtLargeurMinimum)
        Me.GrpValidite.Controls.Add(Me.LblMax)
        Me.GrpValidite.Controls.Add(Me.LblMin)
        Me.GrpValidite.Controls.Add(Me.lblValidite1)
        Me.GrpValidite.Controls.Add(Me.lblValidite0)
        Me.GrpValidite.Controls.Add(Me.ChkPasExact)
        Me.GrpValidite.Location = New System.Drawing.Point(459, 53)
        Me.GrpValidite.Name = "GrpValidite"
        Me.GrpValidite.Size = New System.Drawing.Size(242, 129)
        Me.GrpValidite.TabIndex = 1
        Me.GrpValidite.Text = "Validite"
        '
        'txtHauteurMaximum
        '
        Me.txtHauteurMaximum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHauteurMaximum.Location = New System.Drawing.Point(164, 64)
        Me.txtHauteurMaximum.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.txtHauteurMaximum.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.txtHauteurMaximum.MaxValue = 100000
        Me.txtHauteurMaximum.MinValue = 0
        Me.txtHauteurMaximum.Name = "txtHauteurMaximum"
        Me.txtHauteurMaximum.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtHauteurMaximum.Size = New System.Drawing.Size(57, 23)
        Me.txtHauteurMaximum.TabIndex = 33
        '
        'txtHauteurMinimum
        '
        Me.txtHauteurMinimum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHauteurMinimum.Location = New System.Drawing.Point(101, 63)
        Me.txtHauteurMinimum.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.txtHauteurMinimum.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.txtHauteurMinimum.MaxValue = 100000
        Me.txtHauteurMinimum.MinValue = 0
        Me.txtHauteurMinimum.Name = "txtHauteurMinimum"
        Me.txtHauteurMinimum.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtHauteurMinimum.Size = New System.Drawing.Size(57, 23)
        Me.txtHauteurMinimum.TabIndex = 32
        '
        'txtLargeurMaximum
        '
        Me.txtLargeurMaximum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLargeurMaximum.Location = New System.Drawing.Point(164, 34)
        Me.txtLargeurMaximum.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.txtLargeurMaximum.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.txtLargeurMaximum.MaxValue = 100000
        Me.txtLargeurMaximum.MinValue = 0
        Me.txtLargeurMaximum.Name = "txtLargeurMaximum"
        Me.txtLargeurMaximum.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtLargeurMaximum.Size = New System.Drawing.Size(57, 23)
        Me.txtLargeurMaximum.TabIndex = 31
        '
        'txtLargeurMinimum
        '
        Me.txtLargeurMinimum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLargeurMinimum.Location = New System.Drawing.Point(101, 34)
        Me.txtLargeurMinimum.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.txtLargeurMinimum.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.txtLargeurMinimum.MaxValue = 100000
        Me.txtLargeurMinimum.MinValue = 0
        Me.txtLargeurMinimum.Name = "txtLargeurMinimum"
        Me.txtLargeurMinimum.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtLargeurMinimum.Size = New System.Drawing.Size(57, 23)
        Me.txtLargeurMinimum.TabIndex = 30
        '
        'LblMax
        '
        Appearance37.BackColor = System.Drawing.Color.Transparent
        Appearance37.TextHAlignAsString = "Center"
        Appearance37.TextVAlignAsString = "Middle"
        Me.LblMax.Appearance = Appearance37
        Me.LblMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblMax.Location = New System.Drawing.Point(164, 16)
        Me.LblMax.Name = "LblMax"
        Me.LblMax.Size = New System.Drawing.Size(57, 16)
        Me.LblMax.TabIndex = 15
        Me.LblMax.Text = "Max"
        '
        'LblMin
        '
        Appearance38.BackColor = System.Drawing.Color.Transparent
        Appearance38.TextHAlignAsString = "Center"
        Appearance38.TextVAlignAsString = "Middle"
        Me.LblMin.Appearance = Appearance38
        Me.LblMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblMin.Location = New System.Drawing.Point(101, 16)
        Me.LblMin.Name = "LblMin"
        Me.LblMin.Size = New System.Drawing.Size(57, 16)
        Me.LblMin.TabIndex = 14
        Me.LblMin.Text = "Min"
        '
        'lblValidite1
        '
        Appearance39.BackColor = System.Drawing.Color.Transparent
        Appearance39.TextHAlignAsString = "Left"
        Appearance39.TextVAlignAsString = "Middle"
        Me.lblValidite1.Appearance = Appearance39
        Me.lblValidite1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblValidite1.Location = New System.Drawing.Point(6, 64)
        Me.lblValidite1.Name = "lblValidite1"
        Me.lblValidite1.Size = New System.Drawing.Size(89, 23)
        Me.lblValidite1.TabIndex = 13
        Me.lblValidite1.Text = "Hauteur"
        '
        'lblValidite0
        '
        Appearance40.BackColor = System.Drawing.Color.Transparent
        Appearance40.TextHAlignAsString = "Left"
        Appearance40.TextVAlignAsString = "Middle"
        Me.lblValidite0.Appearance = Appearance40
        Me.lblValidite0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblValidite0.Location = New System.Drawing.Point(6, 34)
        Me.lblValidite0.Name = "lblValidite0"
        Me.lblValidite0.Size = New System.Drawing.Size(89, 23)
        Me.lblValidite0.TabIndex = 12
        Me.lblValidite0.Text = "Largeur"
        '
        'ChkPasExact
        '
        Me.ChkPasExact.BackColor = System.Drawing.Color.Transparent
        Me.ChkPasExact.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkPasExact.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.ChkPasExact.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkPasExact.Location = New System.Drawing.Point(6, 93)
        Me.ChkPasExact.Name = "ChkPasExact"
        Me.ChkPasExact.Size = New System.Drawing.Size(215, 30)
        Me.ChkPasExact.TabIndex = 8
        Me.ChkPasExact.Text = "Positionnement exact sur PAS"
        '
        'GrpPrix
        '
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.BorderColor = System.Drawing.Color.Transparent
        Me.GrpPrix.Appearance = Appearance41
        Me.GrpPrix.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
        Me.GrpPrix.Controls.Add(Me.TxtPrixSurface)
        Me.GrpPrix.Controls.Add(Me.TxtPrixPerimetre)
        Me.GrpPrix.Controls.Add(Me.TxtPrixLongueur)
        Me.GrpPrix.Controls.Add(Me.TxtPrixHauteur)
        Me.GrpPrix.Controls.Add(Me.TxtPrixLargeur)
        Me.GrpPrix.Controls.Add(Me.TxtPrixForfait)
        Me.GrpPrix.Controls.Add(Me.LblPrixSurface)
        Me.GrpPrix.Controls.Add(Me.LblPrixPerimetre)
        Me.GrpPrix.Controls.Add(Me.LblPrixLongueur)
        Me.GrpPrix.Controls.Add(Me.LblPrixHauteur)
        Me.GrpPrix.Controls.Add(Me.LblPrixLargeur)
        Me.GrpPrix.Controls.Add(Me.LblPrixForfait)
        Me.GrpPrix.Controls.Add(Me.ChkGrille)
        Me.GrpPrix.Controls.Add(Me.ChkNonRemise)
        Me.GrpPrix.Location = New System.Drawing.Point(196, 53)
        Me.GrpPrix.Name = "GrpPrix"
        Me.GrpPrix.Size = New System.Drawing.Size(257, 256)
        Me.GrpPrix.TabIndex = 0
        Me.GrpPrix.Text = "Prix"
        '
        'TxtPrixSurface
        '
        Me.TxtPrixSurface.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrixSurface.Location = New System.Drawing.Point(126, 163)
        Me.TxtPrixSurface.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtPrixSurface.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtPrixSurface.Name = "TxtPrixSurface"
        Me.TxtPrixSurface.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Single]
        Me.TxtPrixSurface.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtPrixSurface.Size = New System.Drawing.Size(122, 23)
        Me.TxtPrixSurface.TabIndex = 29
        '
        'TxtPrixPerimetre
        '
        Me.TxtPrixPerimetre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrixPerimetre.Location = New System.Drawing.Point(126, 134)
        Me.TxtPrixPerimetre.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtPrixPerimetre.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtPrixPerimetre.Name = "TxtPrixPerimetre"
        Me.TxtPrixPerimetre.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Single]
        Me.TxtPrixPerimetre.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtPrixPerimetre.Size = New System.Drawing.Size(122, 23)
        Me.TxtPrixPerimetre.TabIndex = 28
        '
        'TxtPrixLongueur
        '
        Me.TxtPrixLongueur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrixLongueur.Location = New System.Drawing.Point(126, 105)
        Me.TxtPrixLongueur.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtPrixLongueur.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtPrixLongueur.Name = "TxtPrixLongueur"
        Me.TxtPrixLongueur.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Single]
        Me.TxtPrixLongueur.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtPrixLongueur.Size = New System.Drawing.Size(122, 23)
        Me.TxtPrixLongueur.TabIndex = 27
        '
        'TxtPrixHauteur
        '
        Me.TxtPrixHauteur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrixHauteur.Location = New System.Drawing.Point(126, 76)
        Me.TxtPrixHauteur.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtPrixHauteur.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtPrixHauteur.Name = "TxtPrixHauteur"
        Me.TxtPrixHauteur.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Single]
        Me.TxtPrixHauteur.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtPrixHauteur.Size = New System.Drawing.Size(122, 23)
        Me.TxtPrixHauteur.TabIndex = 26
        '
        'TxtPrixLargeur
        '
        Me.TxtPrixLargeur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrixLargeur.Location = New System.Drawing.Point(126, 47)
        Me.TxtPrixLargeur.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtPrixLargeur.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtPrixLargeur.Name = "TxtPrixLargeur"
        Me.TxtPrixLargeur.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Single]
        Me.TxtPrixLargeur.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtPrixLargeur.Size = New System.Drawing.Size(122, 23)
        Me.TxtPrixLargeur.TabIndex = 25
        '
        'TxtPrixForfait
        '
        Me.TxtPrixForfait.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrixForfait.Location = New System.Drawing.Point(126, 18)
        Me.TxtPrixForfait.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtPrixForfait.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtPrixForfait.Name = "TxtPrixForfait"
        Me.TxtPrixForfait.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Single]
        Me.TxtPrixForfait.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtPrixForfait.Size = New System.Drawing.Size(122, 23)
        Me.TxtPrixForfait.TabIndex = 24
        '
        'LblPrixSurface
        '
        Appearance42.BackColor = System.Drawing.Color.Transparent
        Appearance42.TextHAlignAsString = "Left"
        Appearance42.TextVAlignAsString = "Middle"
        Me.LblPrixSurface.Appearance = Appearance42
        Me.LblPrixSurface.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblPrixSurface.Location = New System.Drawing.Point(6, 163)
        Me.LblPrixSurface.Name = "LblPrixSurface"
        Me.LblPrixSurface.Size = New System.Drawing.Size(114, 23)
        Me.LblPrixSurface.TabIndex = 12
        Me.LblPrixSurface.Text = "Surface"
        '
        'LblPrixPerimetre
        '
        Appearance43.BackColor = System.Drawing.Color.Transparent
        Appearance43.TextHAlignAsString = "Left"
        Appearance43.TextVAlignAsString = "Middle"
        Me.LblPrixPerimetre.Appearance = Appearance43
        Me.LblPrixPerimetre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblPrixPerimetre.Location = New System.Drawing.Point(6, 134)
        Me.LblPrixPerimetre.Name = "LblPrixPerimetre"
        Me.LblPrixPerimetre.Size = New System.Drawing.Size(114, 23)
        Me.LblPrixPerimetre.TabIndex = 11
        Me.LblPrixPerimetre.Text = "Perimetre"
        '
        'LblPrixLongueur
        '
        Appearance44.BackColor = System.Drawing.Color.Transparent
        Appearance44.TextHAlignAsString = "Left"
        Appearance44.TextVAlignAsString = "Middle"
        Me.LblPrixLongueur.Appearance = Appearance44
        Me.LblPrixLongueur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblPrixLongueur.Location = New System.Drawing.Point(6, 105)
        Me.LblPrixLongueur.Name = "LblPrixLongueur"
        Me.LblPrixLongueur.Size = New System.Drawing.Size(114, 23)
        Me.LblPrixLongueur.TabIndex = 10
        Me.LblPrixLongueur.Text = "Longueur"
        '
        'LblPrixHauteur
        '
        Appearance45.BackColor = System.Drawing.Color.Transparent
        Appearance45.TextHAlignAsString = "Left"
        Appearance45.TextVAlignAsString = "Middle"
        Me.LblPrixHauteur.Appearance = Appearance45
        Me.LblPrixHauteur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblPrixHauteur.Location = New System.Drawing.Point(6, 76)
        Me.LblPrixHauteur.Name = "LblPrixHauteur"
        Me.LblPrixHauteur.Size = New System.Drawing.Size(114, 23)
        Me.LblPrixHauteur.TabIndex = 9
        Me.LblPrixHauteur.Text = "Hauteur"
        '
        'LblPrixLargeur
        '
        Appearance46.BackColor = System.Drawing.Color.Transparent
        Appearance46.TextHAlignAsString = "Left"
        Appearance46.TextVAlignAsString = "Middle"
        Me.LblPrixLargeur.Appearance = Appearance46
        Me.LblPrixLargeur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblPrixLargeur.Location = New System.Drawing.Point(6, 47)
        Me.LblPrixLargeur.Name = "LblPrixLargeur"
        Me.LblPrixLargeur.Size = New System.Drawing.Size(114, 23)
        Me.LblPrixLargeur.TabIndex = 8
        Me.LblPrixLargeur.Text = "Largeur"
        '
        'LblPrixForfait
        '
        Appearance47.BackColor = System.Drawing.Color.Transparent
        Appearance47.TextHAlignAsString = "Left"
        Appearance47.TextVAlignAsString = "Middle"
        Me.LblPrixForfait.Appearance = Appearance47
        Me.LblPrixForfait.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblPrixForfait.Location = New System.Drawing.Point(6, 18)
        Me.LblPrixForfait.Name = "LblPrixForfait"
        Me.LblPrixForfait.Size = New System.Drawing.Size(114, 23)
        Me.LblPrixForfait.TabIndex = 5
        Me.LblPrixForfait.Text = "Forfait"
        '
        'ChkGrille
        '
        Me.ChkGrille.BackColor = System.Drawing.Color.Transparent
        Me.ChkGrille.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkGrille.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkGrille.Location = New System.Drawing.Point(6, 218)
        Me.ChkGrille.Name = "ChkGrille"
        Me.ChkGrille.Size = New System.Drawing.Size(242, 20)
        Me.ChkGrille.TabIndex = 7
        Me.ChkGrille.Text = "Grille de Prix"
        '
        'ChkNonRemise
        '
        Me.ChkNonRemise.BackColor = System.Drawing.Color.Transparent
        Me.ChkNonRemise.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkNonRemise.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkNonRemise.Location = New System.Drawing.Point(6, 192)
        Me.ChkNonRemise.Name = "ChkNonRemise"
        Me.ChkNonRemise.Size = New System.Drawing.Size(242, 20)
        Me.ChkNonRemise.TabIndex = 6
        Me.ChkNonRemise.Text = "Article Non Remise"
        '
        'PnlPrix
        '
        Me.PnlPrix.BackColor = System.Drawing.SystemColors.Window
        Me.PnlPrix.Controls.Add(Me.LblFichierImport)
        Me.PnlPrix.Controls.Add(Me.LblFormatImport)
        Me.PnlPrix.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlPrix.Location = New System.Drawing.Point(0, 0)
        Me.PnlPrix.Name = "PnlPrix"
        Me.PnlPrix.Size = New System.Drawing.Size(950, 434)
        Me.PnlPrix.TabIndex = 14
        '
        'LblFichierImport
        '
        Appearance48.BackColor = System.Drawing.Color.Transparent
        Appearance48.TextHAlignAsString = "Left"
        Appearance48.TextVAlignAsString = "Middle"
        Me.LblFichierImport.Appearance = Appearance48
        Me.LblFichierImport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblFichierImport.Location = New System.Drawing.Point(68, 379)
        Me.LblFichierImport.Name = "LblFichierImport"
        Me.LblFichierImport.Size = New System.Drawing.Size(282, 16)
        Me.LblFichierImport.TabIndex = 4
        Me.LblFichierImport.Text = "*lblFichierImport"
        Me.LblFichierImport.Visible = False
        '
        'LblFormatImport
        '
        Appearance49.BackColor = System.Drawing.Color.Transparent
        Appearance49.TextHAlignAsString = "Center"
        Appearance49.TextVAlignAsString = "Middle"
        Me.LblFormatImport.Appearance = Appearance49
        Me.LblFormatImport.AutoSize = True
        Me.LblFormatImport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblFormatImport.Location = New System.Drawing.Point(68, 357)
        Me.LblFormatImport.Name = "LblFormatImport"
        Me.LblFormatImport.Size = New System.Drawing.Size(96, 16)
        Me.LblFormatImport.TabIndex = 3
        Me.LblFormatImport.Text = "*lblFormatImport"
        Me.LblFormatImport.Visible = False
        '
        'TabPageLiaison
        '
        Me.TabPageLiaison.Controls.Add(Me.GrpLier)
        Me.TabPageLiaison.Controls.Add(Me.PnlLiaison)
        Me.TabPageLiaison.Location = New System.Drawing.Point(1, 20)
        Me.TabPageLiaison.Name = "TabPageLiaison"
        Me.TabPageLiaison.Size = New System.Drawing.Size(950, 434)
        '
        'GrpLier
        '
        Appearance50.BackColor = System.Drawing.SystemColors.Window
        Me.GrpLier.Appearance = Appearance50
        Me.GrpLier.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.StandardInset
        Me.GrpLier.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
        Me.GrpLier.Controls.Add(Me.BtnSupprimer)
        Me.GrpLier.Controls.Add(Me.BtnAjouter)
        Me.GrpLier.Controls.Add(Me.LstDestination)
        Me.GrpLier.Controls.Add(Me.LstOrigine)
        Me.GrpLier.Location = New System.Drawing.Point(234, 46)
        Me.GrpLier.Name = "GrpLier"
        Me.GrpLier.Size = New System.Drawing.Size(482, 353)
        Me.GrpLier.TabIndex = 0
        Me.GrpLier.Text = "Lier"
        '
        'BtnSupprimer
        '
        Appearance51.Image = "mm-Previous.ico"
        Appearance51.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.BtnSupprimer.Appearance = Appearance51
        Me.BtnSupprimer.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.BtnSupprimer.ImageList = Me.Iml
        Me.BtnSupprimer.Location = New System.Drawing.Point(204, 85)
        Me.BtnSupprimer.Name = "BtnSupprimer"
        Me.BtnSupprimer.Size = New System.Drawing.Size(75, 26)
        Me.BtnSupprimer.TabIndex = 3
        '
        'Iml
        '
        Me.Iml.ImageStream = CType(resources.GetObject("Iml.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Iml.TransparentColor = System.Drawing.Color.Transparent
        Me.Iml.Images.SetKeyName(0, "Close Button.ico")
        Me.Iml.Images.SetKeyName(1, "db-first.ico")
        Me.Iml.Images.SetKeyName(2, "db-last.ico")
        Me.Iml.Images.SetKeyName(3, "db-next.ico")
        Me.Iml.Images.SetKeyName(4, "db-previous.ico")
        Me.Iml.Images.SetKeyName(5, "Delete.ico")
        Me.Iml.Images.SetKeyName(6, "New2.ico")
        Me.Iml.Images.SetKeyName(7, "Open.ico")
        Me.Iml.Images.SetKeyName(8, "Save.ico")
        Me.Iml.Images.SetKeyName(9, "Undo.ico")
        Me.Iml.Images.SetKeyName(10, "Help-2.ico")
        Me.Iml.Images.SetKeyName(11, "mm-Play.ico")
        Me.Iml.Images.SetKeyName(12, "mm-Previous.ico")
        '
        'BtnAjouter
        '
        Appearance52.Image = "mm-Play.ico"
        Appearance52.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.BtnAjouter.Appearance = Appearance52
        Me.BtnAjouter.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.BtnAjouter.ImageList = Me.Iml
        Me.BtnAjouter.Location = New System.Drawing.Point(204, 53)
        Me.BtnAjouter.Name = "BtnAjouter"
        Me.BtnAjouter.Size = New System.Drawing.Size(75, 26)
        Me.BtnAjouter.TabIndex = 2
        '
        'LstDestination
        '
        Me.LstDestination.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstDestination.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.LstDestination.ItemSettings.DefaultImage = CType(resources.GetObject("LstDestination.ItemSettings.DefaultImage"), System.Drawing.Image)
        Me.LstDestination.ItemSettings.SelectionType = Infragistics.Win.UltraWinListView.SelectionType.Multi
        Me.LstDestination.Location = New System.Drawing.Point(323, 19)
        Me.LstDestination.Name = "LstDestination"
        Me.LstDestination.Size = New System.Drawing.Size(153, 321)
        Me.LstDestination.TabIndex = 1
        Me.LstDestination.Text = "UltraListView1"
        Me.LstDestination.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.List
        '
        'LstOrigine
        '
        Me.LstOrigine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstOrigine.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.LstOrigine.ItemSettings.DefaultImage = CType(resources.GetObject("LstOrigine.ItemSettings.DefaultImage"), System.Drawing.Image)
        Me.LstOrigine.ItemSettings.SelectionType = Infragistics.Win.UltraWinListView.SelectionType.Multi
        Me.LstOrigine.Location = New System.Drawing.Point(6, 19)
        Me.LstOrigine.Name = "LstOrigine"
        Me.LstOrigine.Size = New System.Drawing.Size(153, 321)
        Me.LstOrigine.TabIndex = 0
        Me.LstOrigine.Text = "UltraListView1"
        Me.LstOrigine.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.List
        '
        'PnlLiaison
        '
        Me.PnlLiaison.BackColor = System.Drawing.SystemColors.Window
        Me.PnlLiaison.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlLiaison.Location = New System.Drawing.Point(0, 0)
        Me.PnlLiaison.Name = "PnlLiaison"
        Me.PnlLiaison.Size = New System.Drawing.Size(950, 434)
        Me.PnlLiaison.TabIndex = 1
        '
        '_FrmMajArticles_Toolbars_Dock_Area_Left
        '
        Me._FrmMajArticles_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMajArticles_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmMajArticles_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmMajArticles_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMajArticles_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 50)
        Me._FrmMajArticles_Toolbars_Dock_Area_Left.Name = "_FrmMajArticles_Toolbars_Dock_Area_Left"
        Me._FrmMajArticles_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 538)
        Me._FrmMajArticles_Toolbars_Dock_Area_Left.ToolbarsManager = Me.Utb
        '
        'Utb
        '
        Me.Utb.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Me.Utb.DesignerFlags = 0
        Me.Utb.DockWithinContainer = Me
        Me.Utb.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.Utb.ImageListSmall = Me.Iml
        Me.Utb.LockToolbars = True
        Me.Utb.MenuAnimationStyle = Infragistics.Win.UltraWinToolbars.MenuAnimationStyle.None
        Me.Utb.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.Utb.ShowFullMenusDelay = 500
        Me.Utb.ShowShortcutsInToolTips = True
        Me.Utb.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.VisualStudio2005
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2, PopupMenuTool4, PopupMenuTool5})
        UltraToolbar1.Text = "Menu"
        UltraToolbar3.DockedColumn = 0
        UltraToolbar3.DockedRow = 1
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        ButtonTool15.InstanceProps.IsFirstInGroup = True
        UltraToolbar3.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18})
        UltraToolbar3.Text = "ToolBar"
        Me.Utb.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar3})
        Me.Utb.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[True]
        Me.Utb.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.Utb.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        PopupMenuTool3.SharedPropsInternal.Caption = "Fichier"
        ButtonTool24.InstanceProps.IsFirstInGroup = True
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23, ButtonTool24})
        PopupMenuTool6.SharedPropsInternal.Caption = "Edition"
        PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool25})
        PopupMenuTool8.SharedPropsInternal.Caption = "*?"
        PopupMenuTool8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool26})
        Appearance53.Image = "New2.ico"
        ButtonTool27.SharedPropsInternal.AppearancesSmall.Appearance = Appearance53
        ButtonTool27.SharedPropsInternal.Caption = "Nouveau"
        ButtonTool27.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Appearance54.Image = "Open.ico"
        ButtonTool28.SharedPropsInternal.AppearancesSmall.Appearance = Appearance54
        ButtonTool28.SharedPropsInternal.Caption = "Ouvrir"
        ButtonTool28.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Appearance55.Image = "Save.ico"
        ButtonTool29.SharedPropsInternal.AppearancesSmall.Appearance = Appearance55
        ButtonTool29.SharedPropsInternal.Caption = "Enregistrer"
        ButtonTool29.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        ButtonTool30.SharedPropsInternal.Caption = "Enregistrer sous"
        Appearance56.Image = "Delete.ico"
        ButtonTool31.SharedPropsInternal.AppearancesSmall.Appearance = Appearance56
        ButtonTool31.SharedPropsInternal.Caption = "Supprimer"
        Appearance57.Image = "Close Button.ico"
        ButtonTool32.SharedPropsInternal.AppearancesSmall.Appearance = Appearance57
        ButtonTool32.SharedPropsInternal.Caption = "Fermer"
        ButtonTool32.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.AltF4
        Appearance58.Image = "Undo.ico"
        ButtonTool33.SharedPropsInternal.AppearancesSmall.Appearance = Appearance58
        ButtonTool33.SharedPropsInternal.Caption = "Annuler"
        ButtonTool33.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
        PopupMenuTool7.SharedPropsInternal.Caption = "Atteindre"
        PopupMenuTool7.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool34, ButtonTool35, ButtonTool36, ButtonTool37})
        Appearance59.Image = "db-first.ico"
        ButtonTool38.SharedPropsInternal.AppearancesSmall.Appearance = Appearance59
        ButtonTool38.SharedPropsInternal.Caption = "Debut"
        Appearance60.Image = "db-previous.ico"
        ButtonTool39.SharedPropsInternal.AppearancesSmall.Appearance = Appearance60
        ButtonTool39.SharedPropsInternal.Caption = "Precedent"
        Appearance61.Image = "db-next.ico"
        ButtonTool40.SharedPropsInternal.AppearancesSmall.Appearance = Appearance61
        ButtonTool40.SharedPropsInternal.Caption = "Suivant"
        Appearance62.Image = "db-last.ico"
        ButtonTool41.SharedPropsInternal.AppearancesSmall.Appearance = Appearance62
        ButtonTool41.SharedPropsInternal.Caption = "Fin"
        Appearance63.Image = "Help-2.ico"
        ButtonTool42.SharedPropsInternal.AppearancesSmall.Appearance = Appearance63
        ButtonTool42.SharedPropsInternal.Caption = "Aide"
        Appearance64.Image = resources.GetObject("Appearance69.Image")
        ButtonTool43.SharedPropsInternal.AppearancesSmall.Appearance = Appearance64
        ButtonTool43.SharedPropsInternal.Caption = "NouveauGroupe"
        ButtonTool43.SharedPropsInternal.Visible = False
        Appearance65.Image = resources.GetObject("Appearance70.Image")
        ButtonTool44.SharedPropsInternal.AppearancesSmall.Appearance = Appearance65
        ButtonTool44.SharedPropsInternal.Caption = "RennomerGroupe"
        ButtonTool44.SharedPropsInternal.Visible = False
        Appearance66.Image = resources.GetObject("Appearance71.Image")
        ButtonTool45.SharedPropsInternal.AppearancesSmall.Appearance = Appearance66
        ButtonTool45.SharedPropsInternal.Caption = "SupprimerGroupe"
        ButtonTool45.SharedPropsInternal.Visible = False
        Me.Utb.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool3, PopupMenuTool6, PopupMenuTool8, ButtonTool27, ButtonTool28, ButtonTool29, ButtonTool30, ButtonTool31, ButtonTool32, ButtonTool33, PopupMenuTool7, ButtonTool38, ButtonTool39, ButtonTool40, ButtonTool41, ButtonTool42, ButtonTool43, ButtonTool44, ButtonTool45})
        '
        '_FrmMajArticles_Toolbars_Dock_Area_Right
        '
        Me._FrmMajArticles_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMajArticles_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmMajArticles_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmMajArticles_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMajArticles_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(960, 50)
        Me._FrmMajArticles_Toolbars_Dock_Area_Right.Name = "_FrmMajArticles_Toolbars_Dock_Area_Right"
        Me._FrmMajArticles_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 538)
        Me._FrmMajArticles_Toolbars_Dock_Area_Right.ToolbarsManager = Me.Utb
        '
        '_FrmMajArticles_Toolbars_Dock_Area_Top
        '
        Me._FrmMajArticles_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMajArticles_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmMajArticles_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmMajArticles_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMajArticles_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmMajArticles_Toolbars_Dock_Area_Top.Name = "_FrmMajArticles_Toolbars_Dock_Area_Top"
        Me._FrmMajArticles_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(960, 50)
        Me._FrmMajArticles_Toolbars_Dock_Area_Top.ToolbarsManager = Me.Utb
        '
        '_FrmMajArticles_Toolbars_Dock_Area_Bottom
        '
        Me._FrmMajArticles_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMajArticles_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmMajArticles_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmMajArticles_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMajArticles_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 588)
        Me._FrmMajArticles_Toolbars_Dock_Area_Bottom.Name = "_FrmMajArticles_Toolbars_Dock_Area_Bottom"
        Me._FrmMajArticles_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(960, 0)
        Me._FrmMajArticles_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Utb
        '
        'PnlGbl
        '
        Me.PnlGbl.BackColor = System.Drawing.SystemColors.Window
        Me.PnlGbl.Controls.Add(Me.SplitGbl)
        Me.PnlGbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlGbl.Location = New System.Drawing.Point(0, 50)
        Me.PnlGbl.Name = "PnlGbl"
        Me.PnlGbl.Padding = New System.Windows.Forms.Padding(4)
        Me.PnlGbl.Size = New System.Drawing.Size(960, 538)
        Me.PnlGbl.TabIndex = 4
        '
        'SplitGbl
        '
        Me.SplitGbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitGbl.IsSplitterFixed = True
        Me.SplitGbl.Location = New System.Drawing.Point(4, 4)
        Me.SplitGbl.Name = "SplitGbl"
        Me.SplitGbl.Panel1Collapsed = True
        Me.SplitGbl.Panel1MinSize = 250
        '
        'SplitGbl.Panel2
        '
        Me.SplitGbl.Panel2.Controls.Add(Me.SplitArticles)
        Me.SplitGbl.Size = New System.Drawing.Size(952, 530)
        Me.SplitGbl.SplitterDistance = 250
        Me.SplitGbl.TabIndex = 5
        '
        'SplitArticles
        '
        Me.SplitArticles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitArticles.IsSplitterFixed = True
        Me.SplitArticles.Location = New System.Drawing.Point(0, 0)
        Me.SplitArticles.Name = "SplitArticles"
        Me.SplitArticles.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitArticles.Panel1
        '
        Me.SplitArticles.Panel1.Controls.Add(Me.PnlRef)
        '
        'SplitArticles.Panel2
        '
        Me.SplitArticles.Panel2.Controls.Add(Me.Onglets)
        Me.SplitArticles.Size = New System.Drawing.Size(952, 530)
        Me.SplitArticles.SplitterDistance = 71
        Me.SplitArticles.TabIndex = 0
        '
        'PnlRef
        '
        Me.PnlRef.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlRef.Controls.Add(Me.TxtDescription)
        Me.PnlRef.Controls.Add(Me.LblDescription)
        Me.PnlRef.Controls.Add(Me.LblReference)
        Me.PnlRef.Controls.Add(Me.TxtReference)
        Me.PnlRef.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlRef.Location = New System.Drawing.Point(0, 0)
        Me.PnlRef.Name = "PnlRef"
        Me.PnlRef.Size = New System.Drawing.Size(952, 71)
        Me.PnlRef.TabIndex = 4
        '
        'TxtDescription
        '
        Appearance67.BackColor = System.Drawing.Color.White
        Appearance67.BackColor2 = System.Drawing.Color.White
        Me.TxtDescription.Appearance = Appearance67
        Me.TxtDescription.BackColor = System.Drawing.Color.White
        Me.TxtDescription.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.TxtDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDescription.Location = New System.Drawing.Point(100, 30)
        Me.TxtDescription.Multiline = True
        Me.TxtDescription.Name = "TxtDescription"
        Me.TxtDescription.Scrollbars = System.Windows.Forms.ScrollBars.Both
        Me.TxtDescription.Size = New System.Drawing.Size(843, 34)
        Me.TxtDescription.TabIndex = 3
        '
        'LblDescription
        '
        Me.LblDescription.AutoSize = True
        Me.LblDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblDescription.Location = New System.Drawing.Point(5, 32)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(66, 16)
        Me.LblDescription.TabIndex = 2
        Me.LblDescription.Text = "Description"
        '
        'LblReference
        '
        Me.LblReference.AutoSize = True
        Me.LblReference.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblReference.Location = New System.Drawing.Point(4, 7)
        Me.LblReference.Name = "LblReference"
        Me.LblReference.Size = New System.Drawing.Size(62, 16)
        Me.LblReference.TabIndex = 0
        Me.LblReference.Text = "Reference"
        '
        'TxtReference
        '
        Appearance68.BackColor = System.Drawing.Color.White
        Appearance68.BackColor2 = System.Drawing.Color.White
        Me.TxtReference.Appearance = Appearance68
        Me.TxtReference.BackColor = System.Drawing.Color.White
        Me.TxtReference.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.TxtReference.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtReference.Location = New System.Drawing.Point(100, 5)
        Me.TxtReference.MaxLength = 16
        Me.TxtReference.Name = "TxtReference"
        Me.TxtReference.Size = New System.Drawing.Size(264, 23)
        Me.TxtReference.TabIndex = 1
        '
        'Onglets
        '
        Appearance69.BackColor = System.Drawing.Color.White
        Appearance69.BackColor2 = System.Drawing.Color.Silver
        Appearance69.BorderColor = System.Drawing.Color.Black
        Appearance69.BorderColor2 = System.Drawing.SystemColors.ActiveBorder
        Appearance69.BorderColor3DBase = System.Drawing.SystemColors.ActiveBorder
        Me.Onglets.Appearance = Appearance69
        Appearance70.BorderColor = System.Drawing.Color.Black
        Me.Onglets.ClientAreaAppearance = Appearance70
        Me.Onglets.CloseButtonLocation = Infragistics.Win.UltraWinTabs.TabCloseButtonLocation.Left
        Me.Onglets.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.Onglets.Controls.Add(Me.TabPageUtilisation)
        Me.Onglets.Controls.Add(Me.TabPagePrix)
        Me.Onglets.Controls.Add(Me.TabPageLiaison)
        Me.Onglets.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Onglets.Location = New System.Drawing.Point(0, 0)
        Me.Onglets.MinTabWidth = 100
        Me.Onglets.Name = "Onglets"
        Me.Onglets.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.Onglets.Size = New System.Drawing.Size(952, 455)
        Me.Onglets.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2003
        Me.Onglets.TabIndex = 4
        UltraTab1.Key = "TabDef"
        UltraTab1.TabPage = Me.TabPageUtilisation
        UltraTab1.Text = "Definition"
        UltraTab2.Key = "TabPrix"
        UltraTab2.TabPage = Me.TabPagePrix
        UltraTab2.Text = "Prix"
        UltraTab3.Key = "TabLiaisons"
        UltraTab3.TabPage = Me.TabPageLiaison
        UltraTab3.Text = "Liaisons"
        Me.Onglets.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.Onglets.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(950, 434)
        '
        'Usb
        '
        Me.Usb.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        Me.Usb.BorderStylePanel = Infragistics.Win.UIElementBorderStyle.Default
        Me.Usb.Location = New System.Drawing.Point(0, 588)
        Me.Usb.Name = "Usb"
        Appearance71.Image = "Access.ico"
        UltraStatusPanel1.Appearance = Appearance71
        UltraStatusPanel1.Key = "id_grp"
        UltraStatusPanel1.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
        UltraStatusPanel2.Key = "id_format"
        UltraStatusPanel2.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
        UltraStatusPanel3.Key = "id_fichier"
        UltraStatusPanel3.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
        Me.Usb.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {UltraStatusPanel1, UltraStatusPanel2, UltraStatusPanel3})
        Me.Usb.Size = New System.Drawing.Size(960, 23)
        Me.Usb.TabIndex = 14
        Me.Usb.ViewStyle = Infragistics.Win.UltraWinStatusBar.ViewStyle.VisualStudio2005
        '
        'FrmMajArticles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(960, 611)
        Me.Controls.Add(Me.PnlGbl)
        Me.Controls.Add(Me._FrmMajArticles_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmMajArticles_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmMajArticles_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me.Usb)
        Me.Controls.Add(Me._FrmMajArticles_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMajArticles"
        Me.ShowInTaskbar = False
        Me.Text = "Mise a jour Articles"
        Me.TabPageUtilisation.ResumeLayout(False)
        CType(Me.GrpDessin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpDessin.ResumeLayout(False)
        Me.GrpDessin.PerformLayout()
        CType(Me.GrpComplement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpComplement.ResumeLayout(False)
        Me.GrpComplement.PerformLayout()
        CType(Me.TxtComplementH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtComplementL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpRegroupement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpRegroupement.ResumeLayout(False)
        Me.GrpRegroupement.PerformLayout()
        CType(Me.TxtRegroupement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboRegroupement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpImprDev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpImprDev.ResumeLayout(False)
        Me.GrpImprDev.PerformLayout()
        CType(Me.TxtImprDev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpClassification, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpClassification.ResumeLayout(False)
        Me.GrpClassification.PerformLayout()
        CType(Me.TxtFamilleCompatible, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMatiereCompatible, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGammeCompatible, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDecor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFamille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMatiere, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGamme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDimension, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboFamilleCompatible, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMatiereCompatible, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboGammeCompatible, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDecor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboFamille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMatiere, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboGamme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDimension, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GBoxUtilisation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBoxUtilisation.ResumeLayout(False)
        Me.GBoxUtilisation.PerformLayout()
        CType(Me.TxtOption, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlUtilisation.ResumeLayout(False)
        CType(Me.GrpGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpGroupe.ResumeLayout(False)
        Me.PnlGroupe.ResumeLayout(False)
        Me.PnlSousGroupe.ResumeLayout(False)
        Me.PnlTvw.ResumeLayout(False)
        CType(Me.UtbGrp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpImage.ResumeLayout(False)
        Me.GrpImage.PerformLayout()
        Me.TabPagePrix.ResumeLayout(False)
        Me.TabPagePrix.PerformLayout()
        CType(Me.TxtGrille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpGrille, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpGrille.ResumeLayout(False)
        CType(Me.FgInitGrille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpValidite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpValidite.ResumeLayout(False)
        Me.GrpValidite.PerformLayout()
        CType(Me.txtHauteurMaximum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHauteurMinimum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLargeurMaximum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLargeurMinimum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkPasExact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpPrix, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpPrix.ResumeLayout(False)
        Me.GrpPrix.PerformLayout()
        CType(Me.TxtPrixSurface, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPrixPerimetre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPrixLongueur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPrixHauteur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPrixLargeur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPrixForfait, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkGrille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkNonRemise, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlPrix.ResumeLayout(False)
        Me.PnlPrix.PerformLayout()
        Me.TabPageLiaison.ResumeLayout(False)
        CType(Me.GrpLier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpLier.ResumeLayout(False)
        CType(Me.LstDestination, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LstOrigine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlGbl.ResumeLayout(False)
        Me.SplitGbl.Panel2.ResumeLayout(False)
        Me.SplitGbl.ResumeLayout(False)
        Me.SplitArticles.Panel1.ResumeLayout(False)
        Me.SplitArticles.Panel2.ResumeLayout(False)
        Me.SplitArticles.ResumeLayout(False)
        Me.PnlRef.ResumeLayout(False)
        Me.PnlRef.PerformLayout()
        CType(Me.TxtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Onglets, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Onglets.ResumeLayout(False)
        CType(Me.Usb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
