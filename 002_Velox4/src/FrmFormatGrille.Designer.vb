<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFormatGrille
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFormatGrille))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim ComboBoxTool1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("id_cbo")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annuler")
        Dim ComboBoxTool2 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("id_cbo")
        Dim ValueList1 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annuler")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Iml = New System.Windows.Forms.ImageList(Me.components)
        Me._FrmFormatGrille_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmFormatGrille_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmFormatGrille_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmFormatGrille_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Pnl = New System.Windows.Forms.Panel()
        Me.LblEnc = New Infragistics.Win.Misc.UltraLabel()
        Me.LblFinLine = New Infragistics.Win.Misc.UltraLabel()
        Me.LblSep = New Infragistics.Win.Misc.UltraLabel()
        Me.CboEncadrement = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboFinLine = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboSeparateur = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.GrpCellule = New Infragistics.Win.Misc.UltraGroupBox()
        Me.FgCel = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.GrpOption = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ChkImportPrix = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ChkImportDim = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.PanelBtn = New System.Windows.Forms.Panel()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnFermer = New System.Windows.Forms.Button()
        Me.PnlCentral = New System.Windows.Forms.Panel()
        Me.Utb = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.Pnl.SuspendLayout()
        CType(Me.CboEncadrement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboFinLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboSeparateur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpCellule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpCellule.SuspendLayout()
        CType(Me.FgCel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpOption, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpOption.SuspendLayout()
        CType(Me.ChkImportPrix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkImportDim, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBtn.SuspendLayout()
        Me.PnlCentral.SuspendLayout()
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Iml
        '
        Me.Iml.ImageStream = CType(resources.GetObject("Iml.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Iml.TransparentColor = System.Drawing.Color.Transparent
        Me.Iml.Images.SetKeyName(0, "Undo.ico")
        Me.Iml.Images.SetKeyName(1, "Checked")
        Me.Iml.Images.SetKeyName(2, "UnChecked")
        Me.Iml.Images.SetKeyName(3, "Cross.ico")
        '
        '_FrmFormatGrille_Toolbars_Dock_Area_Left
        '
        Me._FrmFormatGrille_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmFormatGrille_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmFormatGrille_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmFormatGrille_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmFormatGrille_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._FrmFormatGrille_Toolbars_Dock_Area_Left.Name = "_FrmFormatGrille_Toolbars_Dock_Area_Left"
        Me._FrmFormatGrille_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 352)
        Me._FrmFormatGrille_Toolbars_Dock_Area_Left.ToolbarsManager = Me.Utb
        '
        '_FrmFormatGrille_Toolbars_Dock_Area_Right
        '
        Me._FrmFormatGrille_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmFormatGrille_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmFormatGrille_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmFormatGrille_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmFormatGrille_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(356, 28)
        Me._FrmFormatGrille_Toolbars_Dock_Area_Right.Name = "_FrmFormatGrille_Toolbars_Dock_Area_Right"
        Me._FrmFormatGrille_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 352)
        Me._FrmFormatGrille_Toolbars_Dock_Area_Right.ToolbarsManager = Me.Utb
        '
        '_FrmFormatGrille_Toolbars_Dock_Area_Top
        '
        Me._FrmFormatGrille_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmFormatGrille_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmFormatGrille_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmFormatGrille_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmFormatGrille_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmFormatGrille_Toolbars_Dock_Area_Top.Name = "_FrmFormatGrille_Toolbars_Dock_Area_Top"
        Me._FrmFormatGrille_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(356, 28)
        Me._FrmFormatGrille_Toolbars_Dock_Area_Top.ToolbarsManager = Me.Utb
        '
        '_FrmFormatGrille_Toolbars_Dock_Area_Bottom
        '
        Me._FrmFormatGrille_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmFormatGrille_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmFormatGrille_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmFormatGrille_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmFormatGrille_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 380)
        Me._FrmFormatGrille_Toolbars_Dock_Area_Bottom.Name = "_FrmFormatGrille_Toolbars_Dock_Area_Bottom"
        Me._FrmFormatGrille_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(356, 0)
        Me._FrmFormatGrille_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Utb
        '
        'Pnl
        '
        Me.Pnl.BackColor = System.Drawing.SystemColors.Window
        Me.Pnl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl.Controls.Add(Me.LblEnc)
        Me.Pnl.Controls.Add(Me.LblFinLine)
        Me.Pnl.Controls.Add(Me.LblSep)
        Me.Pnl.Controls.Add(Me.CboEncadrement)
        Me.Pnl.Controls.Add(Me.CboFinLine)
        Me.Pnl.Controls.Add(Me.CboSeparateur)
        Me.Pnl.Controls.Add(Me.GrpCellule)
        Me.Pnl.Controls.Add(Me.GrpOption)
        Me.Pnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl.Location = New System.Drawing.Point(4, 4)
        Me.Pnl.Name = "Pnl"
        Me.Pnl.Padding = New System.Windows.Forms.Padding(4)
        Me.Pnl.Size = New System.Drawing.Size(348, 296)
        Me.Pnl.TabIndex = 4
        '
        'LblEnc
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.LblEnc.Appearance = Appearance2
        Me.LblEnc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEnc.Location = New System.Drawing.Point(23, 270)
        Me.LblEnc.Name = "LblEnc"
        Me.LblEnc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblEnc.Size = New System.Drawing.Size(210, 23)
        Me.LblEnc.TabIndex = 12
        Me.LblEnc.Text = "Encadrement"
        '
        'LblFinLine
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.LblFinLine.Appearance = Appearance4
        Me.LblFinLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFinLine.Location = New System.Drawing.Point(23, 241)
        Me.LblFinLine.Name = "LblFinLine"
        Me.LblFinLine.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblFinLine.Size = New System.Drawing.Size(210, 23)
        Me.LblFinLine.TabIndex = 11
        Me.LblFinLine.Text = "FinLigne"
        '
        'LblSep
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.LblSep.Appearance = Appearance3
        Me.LblSep.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSep.Location = New System.Drawing.Point(23, 216)
        Me.LblSep.Name = "LblSep"
        Me.LblSep.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblSep.Size = New System.Drawing.Size(210, 23)
        Me.LblSep.TabIndex = 10
        Me.LblSep.Text = "SeparateurChamps"
        '
        'CboEncadrement
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Me.CboEncadrement.Appearance = Appearance1
        Me.CboEncadrement.BackColor = System.Drawing.Color.White
        Me.CboEncadrement.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.CboEncadrement.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboEncadrement.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboEncadrement.Location = New System.Drawing.Point(239, 266)
        Me.CboEncadrement.Name = "CboEncadrement"
        Me.CboEncadrement.Size = New System.Drawing.Size(100, 23)
        Me.CboEncadrement.TabIndex = 5
        '
        'CboFinLine
        '
        Appearance7.BackColor = System.Drawing.Color.White
        Me.CboFinLine.Appearance = Appearance7
        Me.CboFinLine.BackColor = System.Drawing.Color.White
        Me.CboFinLine.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.CboFinLine.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboFinLine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboFinLine.Location = New System.Drawing.Point(239, 237)
        Me.CboFinLine.Name = "CboFinLine"
        Me.CboFinLine.Size = New System.Drawing.Size(100, 23)
        Me.CboFinLine.TabIndex = 4
        '
        'CboSeparateur
        '
        Appearance5.BackColor = System.Drawing.Color.White
        Me.CboSeparateur.Appearance = Appearance5
        Me.CboSeparateur.BackColor = System.Drawing.Color.White
        Me.CboSeparateur.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.CboSeparateur.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboSeparateur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboSeparateur.Location = New System.Drawing.Point(239, 212)
        Me.CboSeparateur.Name = "CboSeparateur"
        Me.CboSeparateur.Size = New System.Drawing.Size(100, 23)
        Me.CboSeparateur.TabIndex = 3
        '
        'GrpCellule
        '
        Me.GrpCellule.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Me.GrpCellule.Controls.Add(Me.FgCel)
        Me.GrpCellule.Location = New System.Drawing.Point(2, 91)
        Me.GrpCellule.Name = "GrpCellule"
        Me.GrpCellule.Size = New System.Drawing.Size(337, 115)
        Me.GrpCellule.TabIndex = 1
        Me.GrpCellule.Text = "Cellules"
        '
        'FgCel
        '
        Me.FgCel.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.None
        Me.FgCel.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.FgCel.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.FgCel.ColumnInfo = resources.GetString("FgCel.ColumnInfo")
        Me.FgCel.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.FgCel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FgCel.Location = New System.Drawing.Point(7, 23)
        Me.FgCel.Name = "FgCel"
        Me.FgCel.Rows.Count = 4
        Me.FgCel.Rows.DefaultSize = 20
        Me.FgCel.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.FgCel.Size = New System.Drawing.Size(324, 82)
        Me.FgCel.StyleInfo = resources.GetString("FgCel.StyleInfo")
        Me.FgCel.TabIndex = 0
        Me.FgCel.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
        '
        'GrpOption
        '
        Me.GrpOption.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Me.GrpOption.Controls.Add(Me.ChkImportPrix)
        Me.GrpOption.Controls.Add(Me.ChkImportDim)
        Me.GrpOption.Location = New System.Drawing.Point(2, 8)
        Me.GrpOption.Name = "GrpOption"
        Me.GrpOption.Size = New System.Drawing.Size(337, 76)
        Me.GrpOption.TabIndex = 0
        Me.GrpOption.Text = "Options"
        '
        'ChkImportPrix
        '
        Me.ChkImportPrix.BackColor = System.Drawing.Color.Transparent
        Me.ChkImportPrix.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkImportPrix.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.ChkImportPrix.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkImportPrix.Location = New System.Drawing.Point(6, 45)
        Me.ChkImportPrix.Name = "ChkImportPrix"
        Me.ChkImportPrix.Size = New System.Drawing.Size(303, 20)
        Me.ChkImportPrix.TabIndex = 2
        Me.ChkImportPrix.Text = "ImporterPrix"
        '
        'ChkImportDim
        '
        Me.ChkImportDim.BackColor = System.Drawing.Color.Transparent
        Me.ChkImportDim.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkImportDim.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.ChkImportDim.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkImportDim.Location = New System.Drawing.Point(6, 19)
        Me.ChkImportDim.Name = "ChkImportDim"
        Me.ChkImportDim.Size = New System.Drawing.Size(303, 20)
        Me.ChkImportDim.TabIndex = 1
        Me.ChkImportDim.Text = "ImporterDimensions"
        '
        'PanelBtn
        '
        Me.PanelBtn.BackColor = System.Drawing.Color.Transparent
        Me.PanelBtn.Controls.Add(Me.BtnOk)
        Me.PanelBtn.Controls.Add(Me.BtnFermer)
        Me.PanelBtn.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBtn.Location = New System.Drawing.Point(0, 332)
        Me.PanelBtn.Name = "PanelBtn"
        Me.PanelBtn.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.PanelBtn.Size = New System.Drawing.Size(356, 48)
        Me.PanelBtn.TabIndex = 13
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOk.Location = New System.Drawing.Point(188, 14)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 1
        Me.BtnOk.Text = "Ok"
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'BtnFermer
        '
        Me.BtnFermer.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnFermer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnFermer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFermer.Location = New System.Drawing.Point(269, 14)
        Me.BtnFermer.Name = "BtnFermer"
        Me.BtnFermer.Size = New System.Drawing.Size(75, 23)
        Me.BtnFermer.TabIndex = 0
        Me.BtnFermer.Text = "Fermer"
        Me.BtnFermer.UseVisualStyleBackColor = True
        '
        'PnlCentral
        '
        Me.PnlCentral.Controls.Add(Me.Pnl)
        Me.PnlCentral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlCentral.Location = New System.Drawing.Point(0, 28)
        Me.PnlCentral.Name = "PnlCentral"
        Me.PnlCentral.Padding = New System.Windows.Forms.Padding(4)
        Me.PnlCentral.Size = New System.Drawing.Size(356, 304)
        Me.PnlCentral.TabIndex = 18
        '
        'Utb
        '
        Me.Utb.DesignerFlags = 0
        Me.Utb.DockWithinContainer = Me
        Me.Utb.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.Utb.ImageListSmall = Me.Iml
        Me.Utb.LockToolbars = True
        Me.Utb.MenuAnimationStyle = Infragistics.Win.UltraWinToolbars.MenuAnimationStyle.Fade
        Me.Utb.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.Utb.ShowFullMenusDelay = 500
        Me.Utb.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ComboBoxTool1.InstanceProps.Width = 132
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ComboBoxTool1, ButtonTool1})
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
        Me.Utb.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        ComboBoxTool2.SharedPropsInternal.Caption = "Grille"
        ComboBoxTool2.ValueList = ValueList1
        Appearance6.Image = "Undo.ico"
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool2.SharedPropsInternal.Caption = "Annuler"
        Me.Utb.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ComboBoxTool2, ButtonTool2})
        '
        'FrmFormatGrille
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(356, 380)
        Me.Controls.Add(Me.PnlCentral)
        Me.Controls.Add(Me.PanelBtn)
        Me.Controls.Add(Me._FrmFormatGrille_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmFormatGrille_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmFormatGrille_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmFormatGrille_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmFormatGrille"
        Me.ShowInTaskbar = False
        Me.Text = "TypeDeGrille"
        Me.Pnl.ResumeLayout(False)
        Me.Pnl.PerformLayout()
        CType(Me.CboEncadrement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboFinLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboSeparateur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpCellule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpCellule.ResumeLayout(False)
        CType(Me.FgCel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpOption, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpOption.ResumeLayout(False)
        CType(Me.ChkImportPrix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkImportDim, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBtn.ResumeLayout(False)
        Me.PnlCentral.ResumeLayout(False)
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Utb As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _FrmFormatGrille_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmFormatGrille_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmFormatGrille_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmFormatGrille_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Pnl As System.Windows.Forms.Panel
    Friend WithEvents PanelBtn As System.Windows.Forms.Panel
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnFermer As System.Windows.Forms.Button
    Friend WithEvents Iml As System.Windows.Forms.ImageList
    Friend WithEvents GrpOption As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents GrpCellule As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ChkImportPrix As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ChkImportDim As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents CboEncadrement As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboFinLine As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboSeparateur As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblEnc As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblFinLine As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblSep As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FgCel As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents PnlCentral As System.Windows.Forms.Panel
End Class
