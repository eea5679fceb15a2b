<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMajUtilisateurs
    Inherits System.Windows.Forms.Form

    'La méthode substituée Dispose du formulaire pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMajUtilisateurs))
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Menu")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_fichier")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_edition")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_?")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("ToolBar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouveau")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ouvrir")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_sauver")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_supprimer")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_debut")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_precedent")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_suivant")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fin")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annuler")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_fichier")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouveau")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ouvrir")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_sauver")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_sauversous")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_supprimer")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fermer")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_edition")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annuler")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_atteindre")
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_?")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_aide")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouveau")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ouvrir")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_sauver")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_sauversous")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_supprimer")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fermer")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annuler")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_atteindre")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_debut")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_precedent")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_suivant")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fin")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_debut")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_precedent")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_suivant")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fin")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_aide")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Iml = New System.Windows.Forms.ImageList(Me.components)
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Utb = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Split = New System.Windows.Forms.SplitContainer()
        Me.Liste = New Infragistics.Win.UltraWinListView.UltraListView()
        Me.ChkAdmin = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.TxtPassword = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblMdp = New Infragistics.Win.Misc.UltraLabel()
        Me.LblNom = New Infragistics.Win.Misc.UltraLabel()
        Me.LblInitiales = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtNom = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.TxtInitiales = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.PnlGlobal = New System.Windows.Forms.Panel()
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Split.Panel1.SuspendLayout()
        Me.Split.Panel2.SuspendLayout()
        Me.Split.SuspendLayout()
        CType(Me.Liste, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkAdmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtInitiales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.Iml.Images.SetKeyName(13, "Lock.ico")
        Me.Iml.Images.SetKeyName(14, "Unlock.ico")
        '
        '_FrmMajUtilisateurs_Toolbars_Dock_Area_Top
        '
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Top.Name = "_FrmMajUtilisateurs_Toolbars_Dock_Area_Top"
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(523, 50)
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Top.ToolbarsManager = Me.Utb
        '
        'Utb
        '
        Me.Utb.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Me.Utb.DesignerFlags = 0
        Me.Utb.DockWithinContainer = Me
        Me.Utb.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.Utb.ImageListSmall = Me.Iml
        Me.Utb.LockToolbars = True
        Me.Utb.MenuAnimationStyle = CType(2, Infragistics.Win.UltraWinToolbars.MenuAnimationStyle)
        Me.Utb.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.Utb.ShowFullMenusDelay = 500
        Me.Utb.ShowShortcutsInToolTips = True
        Me.Utb.Style = CType(5, Infragistics.Win.UltraWinToolbars.ToolbarStyle)
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.FloatingLocation = New System.Drawing.Point(124, 239)
        UltraToolbar1.FloatingSize = New System.Drawing.Size(110, 20)
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2, PopupMenuTool3})
        UltraToolbar1.Text = "Menu"
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 1
        ButtonTool5.InstanceProps.IsFirstInGroup = True
        ButtonTool9.InstanceProps.IsFirstInGroup = True
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9})
        UltraToolbar2.Text = "ToolBar"
        Me.Utb.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2})
        Me.Utb.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[True]
        Me.Utb.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.Utb.ToolbarSettings.GrabHandleStyle = CType(1, Infragistics.Win.UltraWinToolbars.GrabHandleStyle)
        PopupMenuTool4.SharedPropsInternal.Caption = "Fichier"
        ButtonTool15.InstanceProps.IsFirstInGroup = True
        PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15})
        PopupMenuTool5.SharedPropsInternal.Caption = "Edition"
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool16, PopupMenuTool6})
        PopupMenuTool7.SharedPropsInternal.Caption = "?"
        PopupMenuTool7.SharedPropsInternal.Visible = False
        PopupMenuTool7.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool17})
        Appearance26.Image = "New2.ico"
        ButtonTool18.SharedPropsInternal.AppearancesSmall.Appearance = Appearance26
        ButtonTool18.SharedPropsInternal.Caption = "Nouveau"
        ButtonTool18.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Appearance27.Image = "Open.ico"
        ButtonTool19.SharedPropsInternal.AppearancesSmall.Appearance = Appearance27
        ButtonTool19.SharedPropsInternal.Caption = "Ouvrir"
        ButtonTool19.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        ButtonTool19.SharedPropsInternal.Visible = False
        Appearance28.Image = "Save.ico"
        ButtonTool20.SharedPropsInternal.AppearancesSmall.Appearance = Appearance28
        ButtonTool20.SharedPropsInternal.Caption = "Enregistrer"
        ButtonTool20.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        ButtonTool21.SharedPropsInternal.Caption = "Enregistrer sous"
        ButtonTool21.SharedPropsInternal.Visible = False
        Appearance29.Image = "Delete.ico"
        ButtonTool22.SharedPropsInternal.AppearancesSmall.Appearance = Appearance29
        ButtonTool22.SharedPropsInternal.Caption = "Supprimer"
        ButtonTool22.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.Del
        Appearance30.Image = "Close Button.ico"
        ButtonTool23.SharedPropsInternal.AppearancesSmall.Appearance = Appearance30
        ButtonTool23.SharedPropsInternal.Caption = "Fermer"
        ButtonTool23.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.AltF4
        Appearance31.Image = "Undo.ico"
        ButtonTool24.SharedPropsInternal.AppearancesSmall.Appearance = Appearance31
        ButtonTool24.SharedPropsInternal.Caption = "Annuler"
        ButtonTool24.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
        PopupMenuTool8.SharedPropsInternal.Caption = "Atteindre"
        PopupMenuTool8.SharedPropsInternal.Visible = False
        PopupMenuTool8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool25, ButtonTool26, ButtonTool27, ButtonTool28})
        Appearance32.Image = "db-first.ico"
        ButtonTool29.SharedPropsInternal.AppearancesSmall.Appearance = Appearance32
        ButtonTool29.SharedPropsInternal.Caption = "Debut"
        ButtonTool29.SharedPropsInternal.Visible = False
        Appearance33.Image = "db-previous.ico"
        ButtonTool30.SharedPropsInternal.AppearancesSmall.Appearance = Appearance33
        ButtonTool30.SharedPropsInternal.Caption = "Precedent"
        ButtonTool30.SharedPropsInternal.Visible = False
        Appearance34.Image = "db-next.ico"
        ButtonTool31.SharedPropsInternal.AppearancesSmall.Appearance = Appearance34
        ButtonTool31.SharedPropsInternal.Caption = "Suivant"
        ButtonTool31.SharedPropsInternal.Visible = False
        Appearance35.Image = "db-last.ico"
        ButtonTool32.SharedPropsInternal.AppearancesSmall.Appearance = Appearance35
        ButtonTool32.SharedPropsInternal.Caption = "Fin"
        ButtonTool32.SharedPropsInternal.Visible = False
        Appearance36.Image = "Help-2.ico"
        ButtonTool33.SharedPropsInternal.AppearancesSmall.Appearance = Appearance36
        ButtonTool33.SharedPropsInternal.Caption = "Aide"
        Me.Utb.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool4, PopupMenuTool5, PopupMenuTool7, ButtonTool18, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23, ButtonTool24, PopupMenuTool8, ButtonTool29, ButtonTool30, ButtonTool31, ButtonTool32, ButtonTool33})
        '
        '_FrmMajUtilisateurs_Toolbars_Dock_Area_Bottom
        '
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 322)
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Bottom.Name = "_FrmMajUtilisateurs_Toolbars_Dock_Area_Bottom"
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(523, 0)
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Utb
        '
        '_FrmMajUtilisateurs_Toolbars_Dock_Area_Left
        '
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 50)
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Left.Name = "_FrmMajUtilisateurs_Toolbars_Dock_Area_Left"
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 272)
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Left.ToolbarsManager = Me.Utb
        '
        '_FrmMajUtilisateurs_Toolbars_Dock_Area_Right
        '
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(523, 50)
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Right.Name = "_FrmMajUtilisateurs_Toolbars_Dock_Area_Right"
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 272)
        Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Right.ToolbarsManager = Me.Utb
        '
        'Split
        '
        Me.Split.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Split.IsSplitterFixed = True
        Me.Split.Location = New System.Drawing.Point(0, 50)
        Me.Split.Name = "Split"
        '
        'Split.Panel1
        '
        Me.Split.Panel1.Controls.Add(Me.Liste)
        Me.Split.Panel1.Padding = New System.Windows.Forms.Padding(4, 4, 0, 4)
        '
        'Split.Panel2
        '
        Me.Split.Panel2.BackColor = System.Drawing.SystemColors.Window
        Me.Split.Panel2.Controls.Add(Me.ChkAdmin)
        Me.Split.Panel2.Controls.Add(Me.TxtPassword)
        Me.Split.Panel2.Controls.Add(Me.LblMdp)
        Me.Split.Panel2.Controls.Add(Me.LblNom)
        Me.Split.Panel2.Controls.Add(Me.LblInitiales)
        Me.Split.Panel2.Controls.Add(Me.TxtNom)
        Me.Split.Panel2.Controls.Add(Me.TxtInitiales)
        Me.Split.Panel2.Padding = New System.Windows.Forms.Padding(0, 4, 4, 4)
        Me.Split.Size = New System.Drawing.Size(523, 272)
        Me.Split.SplitterDistance = 140
        Me.Split.TabIndex = 8
        '
        'Liste
        '
        Me.Liste.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Liste.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Liste.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.Liste.ItemSettings.HideSelection = False
        Me.Liste.ItemSettings.SelectionType = CType(2, Infragistics.Win.UltraWinListView.SelectionType)
        Me.Liste.Location = New System.Drawing.Point(4, 4)
        Me.Liste.Name = "Liste"
        Me.Liste.Size = New System.Drawing.Size(136, 264)
        Me.Liste.TabIndex = 0
        Me.Liste.Text = "UltraListView1"
        Me.Liste.View = CType(2, Infragistics.Win.UltraWinListView.UltraListViewStyle)
        Me.Liste.ViewSettingsDetails.ImageList = Me.Iml
        Me.Liste.ViewSettingsIcons.ImageList = Me.Iml
        Me.Liste.ViewSettingsIcons.ImageSize = New System.Drawing.Size(16, 16)
        Me.Liste.ViewSettingsList.ImageList = Me.Iml
        Me.Liste.ViewSettingsList.ImageSize = New System.Drawing.Size(16, 16)
        Me.Liste.ViewSettingsThumbnails.ImageList = Me.Iml
        Me.Liste.ViewSettingsTiles.ImageList = Me.Iml
        '
        'ChkAdmin
        '
        Me.ChkAdmin.ButtonStyle = CType(17, Infragistics.Win.UIElementButtonStyle)
        Me.ChkAdmin.Location = New System.Drawing.Point(16, 210)
        Me.ChkAdmin.Name = "ChkAdmin"
        Me.ChkAdmin.Size = New System.Drawing.Size(120, 20)
        Me.ChkAdmin.TabIndex = 6
        Me.ChkAdmin.Text = "Administrateur"
        '
        'TxtPassword
        '
        Me.TxtPassword.DisplayStyle = CType(6, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPassword.Location = New System.Drawing.Point(16, 183)
        Me.TxtPassword.MaxLength = 20
        Me.TxtPassword.Name = "TxtPassword"
        Me.TxtPassword.Size = New System.Drawing.Size(199, 23)
        Me.TxtPassword.TabIndex = 5
        '
        'LblMdp
        '
        Me.LblMdp.AutoSize = True
        Me.LblMdp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblMdp.Location = New System.Drawing.Point(16, 161)
        Me.LblMdp.Name = "LblMdp"
        Me.LblMdp.Size = New System.Drawing.Size(78, 16)
        Me.LblMdp.TabIndex = 4
        Me.LblMdp.Text = "Mot de passe"
        '
        'LblNom
        '
        Me.LblNom.AutoSize = True
        Me.LblNom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblNom.Location = New System.Drawing.Point(16, 102)
        Me.LblNom.Name = "LblNom"
        Me.LblNom.Size = New System.Drawing.Size(31, 16)
        Me.LblNom.TabIndex = 2
        Me.LblNom.Text = "Nom"
        '
        'LblInitiales
        '
        Me.LblInitiales.AutoSize = True
        Me.LblInitiales.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblInitiales.Location = New System.Drawing.Point(16, 43)
        Me.LblInitiales.Name = "LblInitiales"
        Me.LblInitiales.Size = New System.Drawing.Size(47, 16)
        Me.LblInitiales.TabIndex = 0
        Me.LblInitiales.Text = "Initiales"
        '
        'TxtNom
        '
        Me.TxtNom.DisplayStyle = CType(6, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtNom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNom.Location = New System.Drawing.Point(16, 124)
        Me.TxtNom.MaxLength = 64
        Me.TxtNom.Name = "TxtNom"
        Me.TxtNom.Size = New System.Drawing.Size(336, 23)
        Me.TxtNom.TabIndex = 3
        '
        'TxtInitiales
        '
        Me.TxtInitiales.DisplayStyle = CType(6, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtInitiales.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInitiales.Location = New System.Drawing.Point(16, 65)
        Me.TxtInitiales.MaxLength = 8
        Me.TxtInitiales.Name = "TxtInitiales"
        Me.TxtInitiales.Size = New System.Drawing.Size(100, 23)
        Me.TxtInitiales.TabIndex = 1
        '
        'PnlGlobal
        '
        Me.PnlGlobal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlGlobal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlGlobal.Location = New System.Drawing.Point(0, 50)
        Me.PnlGlobal.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlGlobal.Name = "PnlGlobal"
        Me.PnlGlobal.Padding = New System.Windows.Forms.Padding(4)
        Me.PnlGlobal.Size = New System.Drawing.Size(523, 272)
        Me.PnlGlobal.TabIndex = 7
        '
        'FrmMajUtilisateurs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(523, 322)
        Me.Controls.Add(Me.Split)
        Me.Controls.Add(Me.PnlGlobal)
        Me.Controls.Add(Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmMajUtilisateurs_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMajUtilisateurs"
        Me.ShowInTaskbar = False
        Me.Text = "Utilisateurs"
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Split.Panel1.ResumeLayout(False)
        Me.Split.Panel2.ResumeLayout(False)
        Me.Split.Panel2.PerformLayout()
        Me.Split.ResumeLayout(False)
        CType(Me.Liste, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkAdmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtInitiales, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Utb As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _FrmMajUtilisateurs_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmMajUtilisateurs_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmMajUtilisateurs_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmMajUtilisateurs_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Iml As System.Windows.Forms.ImageList
    Friend WithEvents Split As System.Windows.Forms.SplitContainer
    Friend WithEvents Liste As Infragistics.Win.UltraWinListView.UltraListView
    Friend WithEvents LblInitiales As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtInitiales As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtNom As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblNom As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ChkAdmin As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents TxtPassword As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblMdp As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PnlGlobal As System.Windows.Forms.Panel
End Class
