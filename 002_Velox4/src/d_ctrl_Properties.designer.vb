Partial Class d_ctrl_Properties
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(d_ctrl_Properties))
        Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("ViewMode")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbat")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ID_DefineView_SelectAll")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ID_DefineView_DeselectAll")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ID_DefineView_InverseSelection")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ID_DefineView_Save")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ID_DefineView_Close")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ID_DefineView_Save")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ID_DefineView_Close")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ID_DefineView_SelectAll")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ID_DefineView_DeselectAll")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ID_DefineView_InverseSelection")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Id_Popup")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ID_DefineView")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ID_ShowAll")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ID_View1", "ViewMode")
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ID_View1T", "ViewMode")
        Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ID_View2", "ViewMode")
        Dim StateButtonTool4 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ID_ViewAuto", "ViewMode")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ID_ShowAll")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ID_DefineView")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim StateButtonTool5 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ID_View1", "ViewMode")
        Dim StateButtonTool6 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ID_View2", "ViewMode")
        Dim StateButtonTool7 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ID_ViewAuto", "ViewMode")
        Dim StateButtonTool8 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ID_View1T", "ViewMode")
        Me.pnlDefineView = New System.Windows.Forms.Panel()
        Me.pnlDefineView_Back = New System.Windows.Forms.Panel()
        Me.fgDefineView = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me._pnlDefineView_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.utb = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.iml = New System.Windows.Forms.ImageList(Me.components)
        Me._pnlDefineView_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnlDefineView_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnlDefineView_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.fgProp = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.fgTitlebar = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.pnlProp = New System.Windows.Forms.Panel()
        Me.pnlDefineView.SuspendLayout()
        Me.pnlDefineView_Back.SuspendLayout()
        CType(Me.fgDefineView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fgProp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fgTitlebar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlProp.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlDefineView
        '
        Me.pnlDefineView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDefineView.Controls.Add(Me.pnlDefineView_Back)
        Me.pnlDefineView.Controls.Add(Me._pnlDefineView_Toolbars_Dock_Area_Left)
        Me.pnlDefineView.Controls.Add(Me._pnlDefineView_Toolbars_Dock_Area_Right)
        Me.pnlDefineView.Controls.Add(Me._pnlDefineView_Toolbars_Dock_Area_Bottom)
        Me.pnlDefineView.Controls.Add(Me._pnlDefineView_Toolbars_Dock_Area_Top)
        Me.pnlDefineView.Location = New System.Drawing.Point(298, 4)
        Me.pnlDefineView.Name = "pnlDefineView"
        Me.pnlDefineView.Size = New System.Drawing.Size(142, 105)
        Me.pnlDefineView.TabIndex = 3
        Me.pnlDefineView.Visible = False
        '
        'pnlDefineView_Back
        '
        Me.pnlDefineView_Back.Controls.Add(Me.fgDefineView)
        Me.pnlDefineView_Back.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDefineView_Back.Location = New System.Drawing.Point(0, 28)
        Me.pnlDefineView_Back.Name = "pnlDefineView_Back"
        Me.pnlDefineView_Back.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.pnlDefineView_Back.Size = New System.Drawing.Size(140, 75)
        Me.pnlDefineView_Back.TabIndex = 8
        '
        'fgDefineView
        '
        Me.fgDefineView.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.fgDefineView.AllowMerging = C1.Win.C1FlexGrid.AllowMergingEnum.Nodes
        Me.fgDefineView.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.fgDefineView.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.fgDefineView.ColumnInfo = "5,1,0,0,0,90,Columns:"
        Me.fgDefineView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fgDefineView.ExtendLastCol = True
        Me.fgDefineView.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.fgDefineView.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fgDefineView.Location = New System.Drawing.Point(0, 4)
        Me.fgDefineView.Name = "fgDefineView"
        Me.fgDefineView.Rows.Count = 2
        Me.fgDefineView.Rows.DefaultSize = 18
        Me.fgDefineView.Rows.Frozen = 1
        Me.fgDefineView.Size = New System.Drawing.Size(140, 71)
        Me.fgDefineView.StyleInfo = resources.GetString("fgDefineView.StyleInfo")
        Me.fgDefineView.TabIndex = 3
        Me.fgDefineView.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
        '
        '_pnlDefineView_Toolbars_Dock_Area_Left
        '
        Me._pnlDefineView_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnlDefineView_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._pnlDefineView_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._pnlDefineView_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlDefineView_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._pnlDefineView_Toolbars_Dock_Area_Left.Name = "_pnlDefineView_Toolbars_Dock_Area_Left"
        Me._pnlDefineView_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 75)
        Me._pnlDefineView_Toolbars_Dock_Area_Left.ToolbarsManager = Me.utb
        '
        'utb
        '
        Me.utb.DesignerFlags = 0
        Me.utb.DockWithinContainer = Me.pnlDefineView
        Me.utb.ImageListSmall = Me.iml
        OptionSet1.AllowAllUp = False
        Me.utb.OptionSets.Add(OptionSet1)
        Me.utb.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.utb.ShowFullMenusDelay = 500
        Me.utb.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5})
        UltraToolbar1.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.False
        UltraToolbar1.Settings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.False
        UltraToolbar1.Settings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.False
        UltraToolbar1.Settings.AllowDockRight = Infragistics.Win.DefaultableBoolean.False
        UltraToolbar1.Settings.AllowDockTop = Infragistics.Win.DefaultableBoolean.True
        UltraToolbar1.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.False
        UltraToolbar1.Settings.AllowHiding = Infragistics.Win.DefaultableBoolean.False
        UltraToolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.True
        UltraToolbar1.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Solid
        UltraToolbar1.Text = "Toolbar"
        Me.utb.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance1.Image = "save"
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool6.SharedPropsInternal.Caption = "Sauver"
        Appearance2.Image = "close"
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool7.SharedPropsInternal.Caption = "Fermer"
        Appearance3.Image = "checked"
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool8.SharedPropsInternal.Caption = "ToutSelectionner"
        Appearance4.Image = "unchecked"
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool9.SharedPropsInternal.Caption = "ToutDeselectionner"
        Appearance5.Image = "checkedinvert"
        ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool10.SharedPropsInternal.Caption = "InverserSelection"
        PopupMenuTool1.SharedPropsInternal.Caption = "Id_Popup"
        StateButtonTool1.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool11, ButtonTool12, StateButtonTool1, StateButtonTool2, StateButtonTool3, StateButtonTool4})
        Appearance6.Image = "Props_ShowAll"
        ButtonTool13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool13.SharedPropsInternal.Caption = "Afficher tout"
        Appearance7.Image = "Props_Define"
        ButtonTool14.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool14.SharedPropsInternal.Caption = "Definir"
        StateButtonTool5.OptionSetKey = "ViewMode"
        StateButtonTool5.SharedPropsInternal.Caption = "One column"
        StateButtonTool6.OptionSetKey = "ViewMode"
        StateButtonTool6.SharedPropsInternal.Caption = "Two columns"
        StateButtonTool7.OptionSetKey = "ViewMode"
        StateButtonTool7.SharedPropsInternal.Caption = "Automatic"
        StateButtonTool8.OptionSetKey = "ViewMode"
        StateButtonTool8.SharedPropsInternal.Caption = "One column + titlebar"
        Me.utb.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, PopupMenuTool1, ButtonTool13, ButtonTool14, StateButtonTool5, StateButtonTool6, StateButtonTool7, StateButtonTool8})
        '
        'iml
        '
        Me.iml.ImageStream = CType(resources.GetObject("iml.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.iml.TransparentColor = System.Drawing.Color.Transparent
        Me.iml.Images.SetKeyName(0, "Close")
        Me.iml.Images.SetKeyName(1, "Save")
        Me.iml.Images.SetKeyName(2, "Props_Define")
        Me.iml.Images.SetKeyName(3, "Props_ShowAll")
        Me.iml.Images.SetKeyName(4, "UnChecked")
        Me.iml.Images.SetKeyName(5, "Checked")
        Me.iml.Images.SetKeyName(6, "CheckedInvert")
        '
        '_pnlDefineView_Toolbars_Dock_Area_Right
        '
        Me._pnlDefineView_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnlDefineView_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._pnlDefineView_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._pnlDefineView_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlDefineView_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(140, 28)
        Me._pnlDefineView_Toolbars_Dock_Area_Right.Name = "_pnlDefineView_Toolbars_Dock_Area_Right"
        Me._pnlDefineView_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 75)
        Me._pnlDefineView_Toolbars_Dock_Area_Right.ToolbarsManager = Me.utb
        '
        '_pnlDefineView_Toolbars_Dock_Area_Top
        '
        Me._pnlDefineView_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnlDefineView_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._pnlDefineView_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._pnlDefineView_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlDefineView_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._pnlDefineView_Toolbars_Dock_Area_Top.Name = "_pnlDefineView_Toolbars_Dock_Area_Top"
        Me._pnlDefineView_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(140, 28)
        Me._pnlDefineView_Toolbars_Dock_Area_Top.ToolbarsManager = Me.utb
        '
        '_pnlDefineView_Toolbars_Dock_Area_Bottom
        '
        Me._pnlDefineView_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnlDefineView_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._pnlDefineView_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._pnlDefineView_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnlDefineView_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 103)
        Me._pnlDefineView_Toolbars_Dock_Area_Bottom.Name = "_pnlDefineView_Toolbars_Dock_Area_Bottom"
        Me._pnlDefineView_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(140, 0)
        Me._pnlDefineView_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.utb
        '
        'fgProp
        '
        Me.fgProp.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.fgProp.AllowMerging = C1.Win.C1FlexGrid.AllowMergingEnum.Nodes
        Me.fgProp.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.fgProp.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.fgProp.ColumnInfo = "3,1,0,0,0,90,Columns:"
        Me.fgProp.DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw
        Me.fgProp.EditOptions = CType(105, C1.Win.C1FlexGrid.EditFlags)
        Me.fgProp.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.None
        Me.fgProp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fgProp.HighLight = C1.Win.C1FlexGrid.HighLightEnum.Never
        Me.fgProp.KeyActionTab = C1.Win.C1FlexGrid.KeyActionEnum.MoveDown
        Me.fgProp.Location = New System.Drawing.Point(103, 6)
        Me.fgProp.Name = "fgProp"
        Me.fgProp.Rows.Count = 3
        Me.fgProp.Rows.DefaultSize = 18
        Me.fgProp.Rows.Fixed = 0
        Me.fgProp.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Cell
        Me.fgProp.ShowCellLabels = True
        Me.fgProp.Size = New System.Drawing.Size(179, 97)
        Me.fgProp.StyleInfo = resources.GetString("fgProp.StyleInfo")
        Me.fgProp.TabIndex = 4
        Me.fgProp.Tree.Column = 0
        Me.fgProp.Tree.Style = C1.Win.C1FlexGrid.TreeStyleFlags.Symbols
        '
        'fgTitlebar
        '
        Me.fgTitlebar.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.fgTitlebar.AllowEditing = False
        Me.fgTitlebar.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.None
        Me.fgTitlebar.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.fgTitlebar.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.fgTitlebar.ColumnInfo = "1,0,0,0,0,90,Columns:"
        Me.fgTitlebar.DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw
        Me.fgTitlebar.ExtendLastCol = True
        Me.fgTitlebar.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.None
        Me.fgTitlebar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fgTitlebar.Location = New System.Drawing.Point(5, 4)
        Me.fgTitlebar.Name = "fgTitlebar"
        Me.fgTitlebar.Rows.Count = 4
        Me.fgTitlebar.Rows.DefaultSize = 18
        Me.fgTitlebar.Rows.Fixed = 0
        Me.fgTitlebar.Rows.MinSize = 32
        Me.fgTitlebar.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fgTitlebar.Size = New System.Drawing.Size(91, 97)
        Me.fgTitlebar.StyleInfo = resources.GetString("fgTitlebar.StyleInfo")
        Me.fgTitlebar.TabIndex = 0
        '
        'pnlProp
        '
        Me.pnlProp.Controls.Add(Me.fgProp)
        Me.pnlProp.Controls.Add(Me.fgTitlebar)
        Me.pnlProp.Location = New System.Drawing.Point(6, 3)
        Me.pnlProp.Name = "pnlProp"
        Me.pnlProp.Size = New System.Drawing.Size(287, 106)
        Me.pnlProp.TabIndex = 5
        '
        'd_ctrl_Properties
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlProp)
        Me.Controls.Add(Me.pnlDefineView)
        Me.Name = "d_ctrl_Properties"
        Me.Size = New System.Drawing.Size(446, 113)
        Me.Tag = "*NoTrad*"
        Me.pnlDefineView.ResumeLayout(False)
        Me.pnlDefineView_Back.ResumeLayout(False)
        CType(Me.fgDefineView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fgProp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fgTitlebar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlProp.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlDefineView As System.Windows.Forms.Panel
    Friend WithEvents _pnlDefineView_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents utb As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _pnlDefineView_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnlDefineView_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnlDefineView_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents iml As System.Windows.Forms.ImageList
    Private WithEvents fgProp As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents pnlDefineView_Back As System.Windows.Forms.Panel
    Private WithEvents fgDefineView As C1.Win.C1FlexGrid.C1FlexGrid
    Private WithEvents fgTitlebar As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents pnlProp As System.Windows.Forms.Panel

End Class
