Partial Class FrmMajDocument
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form.
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_popupnouveau")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ouvrir")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_sauvegarder")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_supprimer")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_actualiser")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_editer")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_modele")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_miseenpgav")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Menu")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_fichier")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_edition")
        Dim PopupMenuTool1_F As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_fichier")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_assnouveau")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouveau")
        Dim ButtonTool2_F As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ouvrir")
        Dim ButtonTool3_F As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_sauvegarder")
        Dim ButtonTool4_F As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_sauversous")
        Dim ButtonTool5_F As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_supprimer")
        Dim ButtonTool8_F As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fermer")
        Dim PopupMenuTool2_F As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_edition")
        Dim ButtonTool11_F As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_actualiser")
        Dim ButtonTool10_F As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_miseenpgav")
        Dim ButtonTool11_F_C1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouveau")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMajDocument))
        Dim ButtonTool1_F As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_sauvegarder")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool2_F_C1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_sauversous")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool3_F_C1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_supprimer")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool4_F_C1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fermer")
        Dim ButtonTool5_F_C1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_actualiser")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6_F_C1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ouvrir")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7_F_C1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_miseenpgav")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8_F_C1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_modele")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool14_F As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_assnouveau")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool1_F_C1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_popupnouveau")
        Dim ButtonTool24_C1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_assnouveau")
        Dim ButtonTool25_C1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouveau")
        Dim ButtonTool9_F_C1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_editer")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraStatusPanel9 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me._Form1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Utb = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Form1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Form1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Form1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.PnlContainer = New System.Windows.Forms.Panel
        Me.SplitContainer = New System.Windows.Forms.SplitContainer
        Me.UpropDoc = New Velox4.d_ctrl_Properties
        Me.StiViewerCtrl = New Stimulsoft.Report.Viewer.StiViewerControl
        Me.StiRapport = New Stimulsoft.Report.StiReport
        Me.Usb = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar
        Me.Ofd = New System.Windows.Forms.OpenFileDialog
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlContainer.SuspendLayout()
        Me.SplitContainer.Panel1.SuspendLayout()
        Me.SplitContainer.Panel2.SuspendLayout()
        Me.SplitContainer.SuspendLayout()
        CType(Me.Usb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_Form1_Toolbars_Dock_Area_Top
        '
        Me._Form1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Form1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Form1_Toolbars_Dock_Area_Top.Name = "_Form1_Toolbars_Dock_Area_Top"
        Me._Form1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(883, 50)
        Me._Form1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.Utb
        '
        'Utb
        '
        Me.Utb.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Me.Utb.DesignerFlags = 1
        Me.Utb.DockWithinContainer = Me
        Me.Utb.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.Utb.LockToolbars = True
        Me.Utb.MenuAnimationStyle = Infragistics.Win.UltraWinToolbars.MenuAnimationStyle.Unfold
        Me.Utb.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.Utb.SettingsKey = "FrmMajDocument.Utb"
        Me.Utb.ShowFullMenusDelay = 500
        Me.Utb.ShowShortcutsInToolTips = True
        Me.Utb.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 1
        ButtonTool11.InstanceProps.IsFirstInGroup = True
        ButtonTool10.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, ButtonTool2, ButtonTool3, ButtonTool7, ButtonTool11, ButtonTool10, ButtonTool14, ButtonTool18})
        UltraToolbar1.Text = "Toolbar"
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 0
        UltraToolbar2.IsMainMenuBar = True
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool2, PopupMenuTool3})
        UltraToolbar2.Text = "Menu"
        Me.Utb.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2})
        Me.Utb.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[True]
        Me.Utb.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.Utb.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        PopupMenuTool1_F.SharedPropsInternal.Caption = "Fichier"
        PopupMenuTool1_F.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool24, ButtonTool25, ButtonTool2_F, ButtonTool3_F, ButtonTool4_F, ButtonTool5_F, ButtonTool8_F})
        PopupMenuTool2_F.SharedPropsInternal.Caption = "Edition"
        PopupMenuTool2_F.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool11_F, ButtonTool10_F})
        Appearance9.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        ButtonTool11_F_C1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        ButtonTool11_F_C1.SharedPropsInternal.Caption = "Document"
        ButtonTool11_F_C1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Appearance10.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        ButtonTool1_F.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10
        ButtonTool1_F.SharedPropsInternal.Caption = "Sauver"
        ButtonTool1_F.SharedPropsInternal.Enabled = False
        ButtonTool1_F.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Appearance11.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        ButtonTool2_F_C1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        ButtonTool2_F_C1.SharedPropsInternal.Caption = "Sauver sous"
        ButtonTool2_F_C1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance7.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        ButtonTool3_F_C1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool3_F_C1.SharedPropsInternal.Caption = "Supprimer"
        ButtonTool4_F_C1.SharedPropsInternal.Caption = "Fermer"
        ButtonTool4_F_C1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.AltF4
        Appearance8.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        ButtonTool5_F_C1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        ButtonTool5_F_C1.SharedPropsInternal.Caption = "Apercu"
        ButtonTool5_F_C1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F5
        Appearance5.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        ButtonTool6_F_C1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool6_F_C1.SharedPropsInternal.Caption = "Ouvrir"
        ButtonTool6_F_C1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Appearance6.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        ButtonTool7_F_C1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool7_F_C1.SharedPropsInternal.Caption = "MiseEnPageAvance"
        ButtonTool7_F_C1.SharedPropsInternal.Visible = False
        Appearance4.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        ButtonTool8_F_C1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool8_F_C1.SharedPropsInternal.Caption = "SaveModeleMiseEnPage"
        ButtonTool8_F_C1.SharedPropsInternal.Enabled = False
        Appearance2.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        ButtonTool14_F.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool14_F.SharedPropsInternal.Caption = "Assistant creation"
        ButtonTool14_F.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftN
        PopupMenuTool1_F_C1.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.None
        PopupMenuTool1_F_C1.SharedPropsInternal.Caption = "Nouveau"
        PopupMenuTool1_F_C1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool24_C1, ButtonTool25_C1})
        Appearance1.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        ButtonTool9_F_C1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool9_F_C1.SharedPropsInternal.Caption = "Editer"
        ButtonTool9_F_C1.SharedPropsInternal.Visible = False
        Me.Utb.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1_F, PopupMenuTool2_F, ButtonTool11_F_C1, ButtonTool1_F, ButtonTool2_F_C1, ButtonTool3_F_C1, ButtonTool4_F_C1, ButtonTool5_F_C1, ButtonTool6_F_C1, ButtonTool7_F_C1, ButtonTool8_F_C1, ButtonTool14_F, PopupMenuTool1_F_C1, ButtonTool9_F_C1})
        '
        '_Form1_Toolbars_Dock_Area_Bottom
        '
        Me._Form1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Form1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 535)
        Me._Form1_Toolbars_Dock_Area_Bottom.Name = "_Form1_Toolbars_Dock_Area_Bottom"
        Me._Form1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(883, 0)
        Me._Form1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Utb
        '
        '_Form1_Toolbars_Dock_Area_Left
        '
        Me._Form1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Form1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 50)
        Me._Form1_Toolbars_Dock_Area_Left.Name = "_Form1_Toolbars_Dock_Area_Left"
        Me._Form1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 485)
        Me._Form1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.Utb
        '
        '_Form1_Toolbars_Dock_Area_Right
        '
        Me._Form1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Form1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(883, 50)
        Me._Form1_Toolbars_Dock_Area_Right.Name = "_Form1_Toolbars_Dock_Area_Right"
        Me._Form1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 485)
        Me._Form1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.Utb
        '
        'PnlContainer
        '
        Me.PnlContainer.Controls.Add(Me.SplitContainer)
        Me.PnlContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlContainer.Location = New System.Drawing.Point(0, 50)
        Me.PnlContainer.Name = "PnlContainer"
        Me.PnlContainer.Padding = New System.Windows.Forms.Padding(4)
        Me.PnlContainer.Size = New System.Drawing.Size(883, 485)
        Me.PnlContainer.TabIndex = 8
        '
        'SplitContainer
        '
        Me.SplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer.Location = New System.Drawing.Point(4, 4)
        Me.SplitContainer.Name = "SplitContainer"
        '
        'SplitContainer.Panel1
        '
        Me.SplitContainer.Panel1.Controls.Add(Me.UpropDoc)
        Me.SplitContainer.Panel1.Padding = New System.Windows.Forms.Padding(4, 4, 0, 4)
        Me.SplitContainer.Panel1MinSize = 250
        '
        'SplitContainer.Panel2
        '
        Me.SplitContainer.Panel2.Controls.Add(Me.StiViewerCtrl)
        Me.SplitContainer.Panel2.Padding = New System.Windows.Forms.Padding(0, 4, 4, 4)
        Me.SplitContainer.Size = New System.Drawing.Size(875, 477)
        Me.SplitContainer.SplitterDistance = 417
        Me.SplitContainer.TabIndex = 0
        '
        'UpropDoc
        '
        Me.UpropDoc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UpropDoc.Location = New System.Drawing.Point(4, 4)
        Me.UpropDoc.Name = "UpropDoc"
        Me.UpropDoc.Size = New System.Drawing.Size(413, 469)
        Me.UpropDoc.TabIndex = 0
        Me.UpropDoc.Tag = "*NoTrad*"
        '
        'StiViewerCtrl
        '
        Me.StiViewerCtrl.AllowDrop = True
        Me.StiViewerCtrl.BackColor = System.Drawing.SystemColors.Window
        Me.StiViewerCtrl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiViewerCtrl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StiViewerCtrl.IgnoreApplyStyle = False
        Me.StiViewerCtrl.Location = New System.Drawing.Point(0, 4)
        Me.StiViewerCtrl.Name = "StiViewerCtrl"
        Me.StiViewerCtrl.Report = Me.StiRapport
        Me.StiViewerCtrl.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.StiViewerCtrl.ShowCloseButton = False
        Me.StiViewerCtrl.ShowContextMenu = False
        Me.StiViewerCtrl.ShowSave = False
        Me.StiViewerCtrl.ShowFullScreen = False
        Me.StiViewerCtrl.ShowPageControl = False
        Me.StiViewerCtrl.ShowPageDelete = False
        Me.StiViewerCtrl.ShowPageViewMode = False
        Me.StiViewerCtrl.ShowSave = False
        Me.StiViewerCtrl.ShowStatusBar = False
        Me.StiViewerCtrl.ShowToolbar = False
        Me.StiViewerCtrl.ShowViewModeContinuous = False
        Me.StiViewerCtrl.ShowViewModeMultiplePages = False
        Me.StiViewerCtrl.ShowViewModeSinglePage = False
        Me.StiViewerCtrl.ShowZoom = False
        Me.StiViewerCtrl.ShowZoomMultiplePages = False
        Me.StiViewerCtrl.ShowZoomOnePage = False
        Me.StiViewerCtrl.ShowZoomPageWidth = False
        Me.StiViewerCtrl.ShowZoomTwoPages = False
        Me.StiViewerCtrl.Size = New System.Drawing.Size(450, 469)
        Me.StiViewerCtrl.TabIndex = 0
        '
        'StiRapport
        '
        Me.StiRapport.EngineVersion = Stimulsoft.Report.Engine.StiEngineVersion.EngineV2
        Me.StiRapport.ReferencedAssemblies = New String() {"System.Dll", "System.Drawing.Dll", "System.Windows.Forms.Dll", "System.Data.Dll", "System.Xml.Dll", "Stimulsoft.Controls.Dll", "Stimulsoft.Base.Dll", "Stimulsoft.Report.Dll"}
        Me.StiRapport.ReportAlias = "StiRapport"
        Me.StiRapport.ReportGuid = "ff9dc228dad145e284c587379a56ff40"
        Me.StiRapport.ReportName = "StiRapport"
        Me.StiRapport.ReportSource = Nothing
        Me.StiRapport.ReportUnit = Stimulsoft.Report.StiReportUnitType.Centimeters
        Me.StiRapport.ScriptLanguage = Stimulsoft.Report.StiReportLanguageType.VB
        Me.StiRapport.UseProgressInThread = False
        '
        'Usb
        '
        Me.Usb.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Usb.BorderStylePanel = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.Usb.Location = New System.Drawing.Point(0, 535)
        Me.Usb.Name = "Usb"
        Appearance3.Image = "Access.ico"
        UltraStatusPanel9.Appearance = Appearance3
        UltraStatusPanel9.Key = "id_info"
        UltraStatusPanel9.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        UltraStatusPanel9.Visible = False
        Me.Usb.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {UltraStatusPanel9})
        Me.Usb.Size = New System.Drawing.Size(883, 23)
        Me.Usb.TabIndex = 13
        Me.Usb.ViewStyle = Infragistics.Win.UltraWinStatusBar.ViewStyle.Office2007
        Me.Usb.Visible = False
        '
        'Ofd
        '
        Me.Ofd.FileName = "OpenFileDialog1"
        '
        'FrmMajDocument
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(883, 558)
        Me.Controls.Add(Me.PnlContainer)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me.Usb)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Top)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(640, 480)
        Me.Name = "FrmMajDocument"
        Me.ShowInTaskbar = False
        Me.Text = "Document"
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlContainer.ResumeLayout(False)
        Me.SplitContainer.Panel1.ResumeLayout(False)
        Me.SplitContainer.Panel2.ResumeLayout(False)
        Me.SplitContainer.ResumeLayout(False)
        CType(Me.Usb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
