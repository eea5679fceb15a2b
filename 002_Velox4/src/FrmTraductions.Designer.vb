<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTraductions
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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
        Me.components = New System.ComponentModel.Container
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("ToolBar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_initialiser")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_appliquer")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_enregistrer")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_fichier")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_initialiser")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_appliquer")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_enregistrer")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fermer")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_initialiser")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_appliquer")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_enregistrer")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_fermer")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraStatusPanel1 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraStatusPanel2 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraStatusPanel3 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTraductions))
        Me._FrmTraductions_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Utb = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.Iml = New System.Windows.Forms.ImageList(Me.components)
        Me._FrmTraductions_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmTraductions_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmTraductions_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Usb = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar
        Me.Pnl = New System.Windows.Forms.Panel
        Me.FgTrad = New C1.Win.C1FlexGrid.C1FlexGrid
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Usb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl.SuspendLayout()
        CType(Me.FgTrad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_FrmTraductions_Toolbars_Dock_Area_Left
        '
        Me._FrmTraductions_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmTraductions_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmTraductions_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmTraductions_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmTraductions_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._FrmTraductions_Toolbars_Dock_Area_Left.Name = "_FrmTraductions_Toolbars_Dock_Area_Left"
        Me._FrmTraductions_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 365)
        Me._FrmTraductions_Toolbars_Dock_Area_Left.ToolbarsManager = Me.Utb
        '
        'Utb
        '
        Me.Utb.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Me.Utb.DesignerFlags = 1
        Me.Utb.DockWithinContainer = Me
        Me.Utb.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.Utb.ImageListSmall = Me.Iml
        Me.Utb.LockToolbars = True
        Me.Utb.MenuAnimationStyle = Infragistics.Win.UltraWinToolbars.MenuAnimationStyle.Random
        Me.Utb.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.Utb.ShowFullMenusDelay = 500
        Me.Utb.ShowShortcutsInToolTips = True
        Me.Utb.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3})
        UltraToolbar1.Text = "ToolBar"
        Me.Utb.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.Utb.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[True]
        Me.Utb.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.Utb.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        PopupMenuTool1.SharedPropsInternal.Caption = "Fichier"
        ButtonTool6.InstanceProps.IsFirstInGroup = True
        ButtonTool7.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7})
        Appearance1.Image = "Synchronise.ico"
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool8.SharedPropsInternal.Caption = "Initialiser"
        Appearance2.Image = "Smudge.ico"
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool9.SharedPropsInternal.Caption = "Appliquer"
        Appearance3.Image = "Save.ico"
        ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool10.SharedPropsInternal.Caption = "Enregistrer"
        ButtonTool10.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Appearance4.Image = "Close Button.ico"
        ButtonTool11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool11.SharedPropsInternal.Caption = "Fermer"
        ButtonTool11.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.AltF4
        Me.Utb.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11})
        '
        'Iml
        '
        Me.Iml.ImageStream = CType(resources.GetObject("Iml.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Iml.TransparentColor = System.Drawing.Color.Transparent
        Me.Iml.Images.SetKeyName(0, "Close Button.ico")
        Me.Iml.Images.SetKeyName(1, "Save.ico")
        Me.Iml.Images.SetKeyName(2, "Synchronise.ico")
        Me.Iml.Images.SetKeyName(3, "Smudge.ico")
        Me.Iml.Images.SetKeyName(4, "HTML-Tag Properties.ico")
        '
        '_FrmTraductions_Toolbars_Dock_Area_Right
        '
        Me._FrmTraductions_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmTraductions_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmTraductions_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmTraductions_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmTraductions_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(850, 28)
        Me._FrmTraductions_Toolbars_Dock_Area_Right.Name = "_FrmTraductions_Toolbars_Dock_Area_Right"
        Me._FrmTraductions_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 365)
        Me._FrmTraductions_Toolbars_Dock_Area_Right.ToolbarsManager = Me.Utb
        '
        '_FrmTraductions_Toolbars_Dock_Area_Top
        '
        Me._FrmTraductions_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmTraductions_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmTraductions_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmTraductions_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmTraductions_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmTraductions_Toolbars_Dock_Area_Top.Name = "_FrmTraductions_Toolbars_Dock_Area_Top"
        Me._FrmTraductions_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(850, 28)
        Me._FrmTraductions_Toolbars_Dock_Area_Top.ToolbarsManager = Me.Utb
        '
        '_FrmTraductions_Toolbars_Dock_Area_Bottom
        '
        Me._FrmTraductions_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmTraductions_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmTraductions_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmTraductions_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmTraductions_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 393)
        Me._FrmTraductions_Toolbars_Dock_Area_Bottom.Name = "_FrmTraductions_Toolbars_Dock_Area_Bottom"
        Me._FrmTraductions_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(850, 0)
        Me._FrmTraductions_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Utb
        '
        'Usb
        '
        Me.Usb.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Usb.BorderStylePanel = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.Usb.ImageList = Me.Iml
        Me.Usb.Location = New System.Drawing.Point(0, 393)
        Me.Usb.Name = "Usb"
        Appearance5.Image = "Access.ico"
        UltraStatusPanel1.Appearance = Appearance5
        UltraStatusPanel1.Key = "Velox300"
        UltraStatusPanel1.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
        Appearance6.Image = "Access.ico"
        UltraStatusPanel2.Appearance = Appearance6
        UltraStatusPanel2.Key = "Trad300"
        UltraStatusPanel2.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
        UltraStatusPanel3.Key = "Pourcent"
        UltraStatusPanel3.ProgressBarInfo.Style = Infragistics.Win.UltraWinProgressBar.ProgressBarStyle.Continuous
        UltraStatusPanel3.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.ProgressBar
        UltraStatusPanel3.Visible = False
        Me.Usb.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {UltraStatusPanel1, UltraStatusPanel2, UltraStatusPanel3})
        Me.Usb.Size = New System.Drawing.Size(850, 23)
        Me.Usb.TabIndex = 4
        Me.Usb.ViewStyle = Infragistics.Win.UltraWinStatusBar.ViewStyle.Office2007
        '
        'Pnl
        '
        Me.Pnl.Controls.Add(Me.FgTrad)
        Me.Pnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl.Location = New System.Drawing.Point(0, 28)
        Me.Pnl.Name = "Pnl"
        Me.Pnl.Padding = New System.Windows.Forms.Padding(4)
        Me.Pnl.Size = New System.Drawing.Size(850, 365)
        Me.Pnl.TabIndex = 5
        '
        'FgTrad
        '
        Me.FgTrad.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.FgTrad.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.None
        Me.FgTrad.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.FgTrad.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.FgTrad.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.FgTrad.ColumnInfo = resources.GetString("FgTrad.ColumnInfo")
        Me.FgTrad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FgTrad.ExtendLastCol = True
        Me.FgTrad.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.FgTrad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FgTrad.Location = New System.Drawing.Point(4, 4)
        Me.FgTrad.Name = "FgTrad"
        Me.FgTrad.Rows.Count = 1
        Me.FgTrad.Rows.DefaultSize = 20
        Me.FgTrad.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.FgTrad.Size = New System.Drawing.Size(842, 357)
        Me.FgTrad.StyleInfo = resources.GetString("FgTrad.StyleInfo")
        Me.FgTrad.TabIndex = 0
        Me.FgTrad.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
        '
        'FrmTraductions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(850, 416)
        Me.Controls.Add(Me.Pnl)
        Me.Controls.Add(Me._FrmTraductions_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmTraductions_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmTraductions_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me.Usb)
        Me.Controls.Add(Me._FrmTraductions_Toolbars_Dock_Area_Top)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(500, 400)
        Me.Name = "FrmTraductions"
        Me.ShowInTaskbar = False
        Me.Text = "Traductions"
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Usb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl.ResumeLayout(False)
        CType(Me.FgTrad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Utb As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _FrmTraductions_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmTraductions_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmTraductions_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmTraductions_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Iml As System.Windows.Forms.ImageList
    Friend WithEvents Usb As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Friend WithEvents Pnl As System.Windows.Forms.Panel
    Friend WithEvents FgTrad As C1.Win.C1FlexGrid.C1FlexGrid
End Class
