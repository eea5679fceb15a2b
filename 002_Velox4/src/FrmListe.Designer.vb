<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmListe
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmListe))
        Dim ToolBar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("ToolBar")
        Dim id_creerclient As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_creerclient")
        Dim id_cbovoir1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("id_cbovoir")
        Dim id_reference1 As Infragistics.Win.UltraWinToolbars.TextBoxTool = New Infragistics.Win.UltraWinToolbars.TextBoxTool("id_reference")
        Dim id_numero1 As Infragistics.Win.UltraWinToolbars.MaskedEditTool = New Infragistics.Win.UltraWinToolbars.MaskedEditTool("id_numero")
        Dim id_cbovoir As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("id_cbovoir")
        Dim ValueList4 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim id_reference As Infragistics.Win.UltraWinToolbars.TextBoxTool = New Infragistics.Win.UltraWinToolbars.TextBoxTool("id_reference")
        Dim id_creerclient1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_creerclient")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim id_numero As Infragistics.Win.UltraWinToolbars.MaskedEditTool = New Infragistics.Win.UltraWinToolbars.MaskedEditTool("id_numero")
        Me.Pnl = New System.Windows.Forms.Panel()
        Me.FgListe = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.PanelBtn = New System.Windows.Forms.Panel()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnFermer = New System.Windows.Forms.Button()
        Me._FrmListe_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmListe_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmListe_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmListe_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Utb = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.Pnl.SuspendLayout()
        CType(Me.FgListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBtn.SuspendLayout()
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Pnl
        '
        Me.Pnl.Controls.Add(Me.FgListe)
        Me.Pnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl.Location = New System.Drawing.Point(0, 28)
        Me.Pnl.Name = "Pnl"
        Me.Pnl.Padding = New System.Windows.Forms.Padding(4)
        Me.Pnl.Size = New System.Drawing.Size(921, 381)
        Me.Pnl.TabIndex = 4
        '
        'FgListe
        '
        Me.FgListe.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.FgListe.AllowEditing = False
        Me.FgListe.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.FgListe.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.FgListe.ColumnInfo = "3,0,0,0,0,100,Columns:"
        Me.FgListe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FgListe.ExtendLastCol = True
        Me.FgListe.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.[Solid]
        Me.FgListe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FgListe.Location = New System.Drawing.Point(4, 4)
        Me.FgListe.Name = "FgListe"
        Me.FgListe.Rows.Count = 1
        Me.FgListe.Rows.DefaultSize = 20
        Me.FgListe.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.FgListe.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.Rotated
        Me.FgListe.Size = New System.Drawing.Size(913, 373)
        Me.FgListe.StyleInfo = resources.GetString("FgListe.StyleInfo")
        Me.FgListe.TabIndex = 0
        Me.FgListe.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
        '
        'PanelBtn
        '
        Me.PanelBtn.BackColor = System.Drawing.Color.Transparent
        Me.PanelBtn.Controls.Add(Me.BtnOk)
        Me.PanelBtn.Controls.Add(Me.BtnFermer)
        Me.PanelBtn.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBtn.Location = New System.Drawing.Point(0, 409)
        Me.PanelBtn.Name = "PanelBtn"
        Me.PanelBtn.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.PanelBtn.Size = New System.Drawing.Size(921, 48)
        Me.PanelBtn.TabIndex = 11
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOk.Location = New System.Drawing.Point(753, 14)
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
        Me.BtnFermer.Location = New System.Drawing.Point(834, 14)
        Me.BtnFermer.Name = "BtnFermer"
        Me.BtnFermer.Size = New System.Drawing.Size(75, 23)
        Me.BtnFermer.TabIndex = 0
        Me.BtnFermer.Text = "Fermer"
        Me.BtnFermer.UseVisualStyleBackColor = True
        '
        '_FrmListe_Toolbars_Dock_Area_Right
        '
        Me._FrmListe_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmListe_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmListe_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmListe_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmListe_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(921, 28)
        Me._FrmListe_Toolbars_Dock_Area_Right.Name = "_FrmListe_Toolbars_Dock_Area_Right"
        Me._FrmListe_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 429)
        Me._FrmListe_Toolbars_Dock_Area_Right.ToolbarsManager = Me.Utb
        '
        '_FrmListe_Toolbars_Dock_Area_Left
        '
        Me._FrmListe_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmListe_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmListe_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmListe_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmListe_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._FrmListe_Toolbars_Dock_Area_Left.Name = "_FrmListe_Toolbars_Dock_Area_Left"
        Me._FrmListe_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 429)
        Me._FrmListe_Toolbars_Dock_Area_Left.ToolbarsManager = Me.Utb
        '
        '_FrmListe_Toolbars_Dock_Area_Bottom
        '
        Me._FrmListe_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmListe_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmListe_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmListe_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmListe_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 457)
        Me._FrmListe_Toolbars_Dock_Area_Bottom.Name = "_FrmListe_Toolbars_Dock_Area_Bottom"
        Me._FrmListe_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(921, 0)
        Me._FrmListe_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Utb
        '
        '_FrmListe_Toolbars_Dock_Area_Top
        '
        Me._FrmListe_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmListe_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmListe_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmListe_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmListe_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmListe_Toolbars_Dock_Area_Top.Name = "_FrmListe_Toolbars_Dock_Area_Top"
        Me._FrmListe_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(921, 28)
        Me._FrmListe_Toolbars_Dock_Area_Top.ToolbarsManager = Me.Utb
        '
        'Utb
        '
        Me.Utb.DesignerFlags = 1
        Me.Utb.DockWithinContainer = Me
        Me.Utb.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.Utb.LockToolbars = True
        Me.Utb.MenuAnimationStyle = Infragistics.Win.UltraWinToolbars.MenuAnimationStyle.Fade
        Me.Utb.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.Utb.ShowFullMenusDelay = 500
        Me.Utb.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        ToolBar.DockedColumn = 0
        ToolBar.DockedRow = 0
        id_cbovoir1.InstanceProps.Width = 152
        id_reference1.InstanceProps.IsFirstInGroup = True
        id_reference1.InstanceProps.Width = 262
        ToolBar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {id_creerclient, id_cbovoir1, id_reference1, id_numero1})
        ToolBar.Text = "ToolBar"
        Me.Utb.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {ToolBar})
        Me.Utb.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[True]
        Me.Utb.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.Utb.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        id_cbovoir.SharedPropsInternal.Caption = "Voir"
        id_cbovoir.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ValueListItem16.DataValue = 0
        ValueListItem16.DisplayText = "Tous"
        ValueListItem17.DataValue = 1
        ValueListItem17.DisplayText = "Chassis"
        ValueListItem18.DataValue = 2
        ValueListItem18.DisplayText = "Vitrages"
        ValueListItem19.DataValue = 3
        ValueListItem19.DisplayText = "Tout sauf vitrages"
        ValueListItem20.DataValue = 4
        ValueListItem20.DisplayText = "Remarques"
        ValueList4.ValueListItems.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem16, ValueListItem17, ValueListItem18, ValueListItem19, ValueListItem20})
        id_cbovoir.ValueList = ValueList4
        id_reference.MaxLength = 16
        id_reference.SharedPropsInternal.Caption = "Reference"
        id_reference.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        id_creerclient1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        id_creerclient1.SharedPropsInternal.Caption = "CreerClient"
        id_creerclient1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        id_numero.MaskInput = "99/999999"
        id_numero.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        id_numero.SharedPropsInternal.Caption = "Numero"
        id_numero.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        id_numero.SharedPropsInternal.Visible = False
        Me.Utb.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {id_cbovoir, id_reference, id_creerclient1, id_numero})
        '
        'FrmListe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(921, 457)
        Me.Controls.Add(Me.Pnl)
        Me.Controls.Add(Me.PanelBtn)
        Me.Controls.Add(Me._FrmListe_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmListe_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmListe_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmListe_Toolbars_Dock_Area_Top)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(500, 300)
        Me.Name = "FrmListe"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "*Liste"
        Me.Pnl.ResumeLayout(False)
        CType(Me.FgListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBtn.ResumeLayout(False)
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Pnl As System.Windows.Forms.Panel
    Friend WithEvents FgListe As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents PanelBtn As System.Windows.Forms.Panel
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnFermer As System.Windows.Forms.Button
    Friend WithEvents _FrmListe_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Utb As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _FrmListe_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmListe_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmListe_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

End Class
