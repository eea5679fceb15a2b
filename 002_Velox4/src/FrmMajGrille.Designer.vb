<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMajGrille
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMajGrille))
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ouvrir")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ok")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annuler")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_calculer")
        Dim ComboBoxTool1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("id_cboformat")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_importer")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ok")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annuler")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_calculer")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ouvrir")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ComboBoxTool3 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("id_cboformat")
        Dim ValueList1 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ButtonTool46 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_importer")
        Dim StatusBarPanel2 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim StatusBarPanel1 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Me.Iml = New System.Windows.Forms.ImageList(Me.components)
        Me._FrmMajGrille_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Utb = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._FrmMajGrille_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmMajGrille_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmMajGrille_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Usb = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar()
        Me.Pnl = New System.Windows.Forms.Panel()
        Me.FgGrille = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Ofd = New System.Windows.Forms.OpenFileDialog()
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Usb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl.SuspendLayout()
        CType(Me.FgGrille, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Iml
        '
        Me.Iml.ImageStream = CType(resources.GetObject("Iml.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Iml.TransparentColor = System.Drawing.Color.Transparent
        Me.Iml.Images.SetKeyName(0, "Open.ico")
        Me.Iml.Images.SetKeyName(1, "Save.ico")
        Me.Iml.Images.SetKeyName(2, "Undo.ico")
        '
        '_FrmMajGrille_Toolbars_Dock_Area_Left
        '
        Me._FrmMajGrille_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMajGrille_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmMajGrille_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmMajGrille_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMajGrille_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._FrmMajGrille_Toolbars_Dock_Area_Left.Name = "_FrmMajGrille_Toolbars_Dock_Area_Left"
        Me._FrmMajGrille_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 250)
        Me._FrmMajGrille_Toolbars_Dock_Area_Left.ToolbarsManager = Me.Utb
        '
        'Utb
        '
        Me.Utb.DesignerFlags = 0
        Me.Utb.DockWithinContainer = Me
        Me.Utb.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.Utb.ImageListSmall = Me.Iml
        Me.Utb.LockToolbars = True
        Me.Utb.MenuAnimationStyle = Infragistics.Win.UltraWinToolbars.MenuAnimationStyle.Slide
        Me.Utb.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.Utb.ShowFullMenusDelay = 500
        Me.Utb.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool5.InstanceProps.IsFirstInGroup = True
        ComboBoxTool1.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool12, ButtonTool2, ButtonTool1, ButtonTool5, ComboBoxTool1, ButtonTool7})
        UltraToolbar1.Text = "Toolbar"
        Me.Utb.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.Utb.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[True]
        Me.Utb.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.Utb.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.NotPresent
        Appearance3.Image = "Save.ico"
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool4.SharedPropsInternal.Caption = "Sauver"
        Appearance4.Image = "Undo.ico"
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool6.SharedPropsInternal.Caption = "Annuler"
        ButtonTool8.SharedPropsInternal.Caption = "Calculer"
        ButtonTool8.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance22.Image = "Open.ico"
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance22
        ButtonTool9.SharedPropsInternal.Caption = "Ouvrir"
        ComboBoxTool3.SharedPropsInternal.Caption = "Format"
        ComboBoxTool3.ValueList = ValueList1
        ButtonTool46.SharedPropsInternal.Caption = "Importer"
        ButtonTool46.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Me.Utb.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, ButtonTool6, ButtonTool8, ButtonTool9, ComboBoxTool3, ButtonTool46})
        '
        '_FrmMajGrille_Toolbars_Dock_Area_Right
        '
        Me._FrmMajGrille_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMajGrille_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmMajGrille_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmMajGrille_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMajGrille_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(709, 28)
        Me._FrmMajGrille_Toolbars_Dock_Area_Right.Name = "_FrmMajGrille_Toolbars_Dock_Area_Right"
        Me._FrmMajGrille_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 250)
        Me._FrmMajGrille_Toolbars_Dock_Area_Right.ToolbarsManager = Me.Utb
        '
        '_FrmMajGrille_Toolbars_Dock_Area_Top
        '
        Me._FrmMajGrille_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMajGrille_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmMajGrille_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmMajGrille_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMajGrille_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmMajGrille_Toolbars_Dock_Area_Top.Name = "_FrmMajGrille_Toolbars_Dock_Area_Top"
        Me._FrmMajGrille_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(709, 28)
        Me._FrmMajGrille_Toolbars_Dock_Area_Top.ToolbarsManager = Me.Utb
        '
        '_FrmMajGrille_Toolbars_Dock_Area_Bottom
        '
        Me._FrmMajGrille_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMajGrille_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmMajGrille_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmMajGrille_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMajGrille_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 278)
        Me._FrmMajGrille_Toolbars_Dock_Area_Bottom.Name = "_FrmMajGrille_Toolbars_Dock_Area_Bottom"
        Me._FrmMajGrille_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(709, 0)
        Me._FrmMajGrille_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Utb
        '
        'Usb
        '
        Me.Usb.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Usb.BorderStylePanel = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Usb.ImageList = Me.Iml
        Me.Usb.Location = New System.Drawing.Point(0, 278)
        Me.Usb.Name = "Usb"
        StatusBarPanel2.Key = "id_format"
        StatusBarPanel2.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        StatusBarPanel1.Key = "id_fichier"
        StatusBarPanel1.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        Me.Usb.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {StatusBarPanel2, StatusBarPanel1})
        Me.Usb.Size = New System.Drawing.Size(709, 23)
        Me.Usb.TabIndex = 9
        Me.Usb.Text = "UltraStatusBar1"
        Me.Usb.ViewStyle = Infragistics.Win.UltraWinStatusBar.ViewStyle.Windows7
        '
        'Pnl
        '
        Me.Pnl.Controls.Add(Me.FgGrille)
        Me.Pnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl.Location = New System.Drawing.Point(0, 28)
        Me.Pnl.Name = "Pnl"
        Me.Pnl.Padding = New System.Windows.Forms.Padding(4)
        Me.Pnl.Size = New System.Drawing.Size(709, 250)
        Me.Pnl.TabIndex = 10
        '
        'FgGrille
        '
        Me.FgGrille.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.FgGrille.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.None
        Me.FgGrille.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.FgGrille.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.FgGrille.ColumnInfo = resources.GetString("FgGrille.ColumnInfo")
        Me.FgGrille.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FgGrille.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.FgGrille.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FgGrille.Location = New System.Drawing.Point(4, 4)
        Me.FgGrille.Name = "FgGrille"
        Me.FgGrille.Rows.Count = 1
        Me.FgGrille.Rows.DefaultSize = 20
        Me.FgGrille.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.FgGrille.Size = New System.Drawing.Size(701, 242)
        Me.FgGrille.StyleInfo = resources.GetString("FgGrille.StyleInfo")
        Me.FgGrille.TabIndex = 0
        Me.FgGrille.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
        '
        'FrmMajGrille
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(709, 301)
        Me.Controls.Add(Me.Pnl)
        Me.Controls.Add(Me._FrmMajGrille_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmMajGrille_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmMajGrille_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me.Usb)
        Me.Controls.Add(Me._FrmMajGrille_Toolbars_Dock_Area_Top)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(725, 339)
        Me.Name = "FrmMajGrille"
        Me.ShowInTaskbar = False
        Me.Text = "Grille de Prix"
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Usb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl.ResumeLayout(False)
        CType(Me.FgGrille, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Utb As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _FrmMajGrille_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmMajGrille_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmMajGrille_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmMajGrille_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Iml As System.Windows.Forms.ImageList
    Friend WithEvents Usb As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Friend WithEvents Pnl As System.Windows.Forms.Panel
    Friend WithEvents FgGrille As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Ofd As System.Windows.Forms.OpenFileDialog
End Class
