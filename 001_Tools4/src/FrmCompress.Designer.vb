<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCompress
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCompress))
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("ToolBar")
        Dim ComboBoxTool1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("id_cbotransferer")
        Dim ComboBoxTool2 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("id_cbotransferer")
        Dim ValueList1 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Me._FrmCompress_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Utb = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._FrmCompress_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmCompress_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmCompress_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.PanelBtn = New System.Windows.Forms.Panel()
        Me.BtnAjouter = New System.Windows.Forms.Button()
        Me.BtnZip = New System.Windows.Forms.Button()
        Me.PnlGbl = New System.Windows.Forms.Panel()
        Me.FgListe = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.Ofd = New System.Windows.Forms.OpenFileDialog()
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBtn.SuspendLayout()
        Me.PnlGbl.SuspendLayout()
        CType(Me.FgListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_FrmCompress_Toolbars_Dock_Area_Left
        '
        Me._FrmCompress_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompress_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmCompress_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmCompress_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompress_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._FrmCompress_Toolbars_Dock_Area_Left.Name = "_FrmCompress_Toolbars_Dock_Area_Left"
        Me._FrmCompress_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 304)
        Me._FrmCompress_Toolbars_Dock_Area_Left.ToolbarsManager = Me.Utb
        '
        'Utb
        '
        Me.Utb.DesignerFlags = 1
        Me.Utb.DockWithinContainer = Me
        Me.Utb.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.Utb.LockToolbars = True
        Me.Utb.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.Utb.SettingsKey = ""
        Me.Utb.ShowFullMenusDelay = 500
        Me.Utb.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ComboBoxTool1})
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
        ComboBoxTool2.SharedProps.Caption = "Transferer via"
        ComboBoxTool2.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ValueListItem1.DataValue = "ValueListItem0"
        ValueListItem1.DisplayText = "(Aucun)"
        ValueListItem2.DataValue = "ValueListItem1"
        ValueListItem2.DisplayText = "Email"
        ValueListItem3.DataValue = "ValueListItem2"
        ValueListItem3.DisplayText = "FTP"
        ValueList1.ValueListItems.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        ComboBoxTool2.ValueList = ValueList1
        Me.Utb.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ComboBoxTool2})
        '
        '_FrmCompress_Toolbars_Dock_Area_Right
        '
        Me._FrmCompress_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompress_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmCompress_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmCompress_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompress_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(638, 28)
        Me._FrmCompress_Toolbars_Dock_Area_Right.Name = "_FrmCompress_Toolbars_Dock_Area_Right"
        Me._FrmCompress_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 304)
        Me._FrmCompress_Toolbars_Dock_Area_Right.ToolbarsManager = Me.Utb
        '
        '_FrmCompress_Toolbars_Dock_Area_Top
        '
        Me._FrmCompress_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompress_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmCompress_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmCompress_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompress_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmCompress_Toolbars_Dock_Area_Top.Name = "_FrmCompress_Toolbars_Dock_Area_Top"
        Me._FrmCompress_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(638, 28)
        Me._FrmCompress_Toolbars_Dock_Area_Top.ToolbarsManager = Me.Utb
        '
        '_FrmCompress_Toolbars_Dock_Area_Bottom
        '
        Me._FrmCompress_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmCompress_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmCompress_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmCompress_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmCompress_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 332)
        Me._FrmCompress_Toolbars_Dock_Area_Bottom.Name = "_FrmCompress_Toolbars_Dock_Area_Bottom"
        Me._FrmCompress_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(638, 0)
        Me._FrmCompress_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Utb
        '
        'PanelBtn
        '
        Me.PanelBtn.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBtn.Controls.Add(Me.BtnAjouter)
        Me.PanelBtn.Controls.Add(Me.BtnZip)
        Me.PanelBtn.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBtn.Location = New System.Drawing.Point(0, 284)
        Me.PanelBtn.Name = "PanelBtn"
        Me.PanelBtn.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.PanelBtn.Size = New System.Drawing.Size(638, 48)
        Me.PanelBtn.TabIndex = 12
        '
        'BtnAjouter
        '
        Me.BtnAjouter.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnAjouter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAjouter.Location = New System.Drawing.Point(470, 14)
        Me.BtnAjouter.Name = "BtnAjouter"
        Me.BtnAjouter.Size = New System.Drawing.Size(75, 23)
        Me.BtnAjouter.TabIndex = 1
        Me.BtnAjouter.Text = "Ajouter"
        Me.BtnAjouter.UseVisualStyleBackColor = True
        '
        'BtnZip
        '
        Me.BtnZip.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnZip.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnZip.Location = New System.Drawing.Point(551, 14)
        Me.BtnZip.Name = "BtnZip"
        Me.BtnZip.Size = New System.Drawing.Size(75, 23)
        Me.BtnZip.TabIndex = 0
        Me.BtnZip.Text = "Zip"
        Me.BtnZip.UseVisualStyleBackColor = True
        '
        'PnlGbl
        '
        Me.PnlGbl.Controls.Add(Me.FgListe)
        Me.PnlGbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlGbl.Location = New System.Drawing.Point(0, 28)
        Me.PnlGbl.Name = "PnlGbl"
        Me.PnlGbl.Padding = New System.Windows.Forms.Padding(4)
        Me.PnlGbl.Size = New System.Drawing.Size(638, 256)
        Me.PnlGbl.TabIndex = 13
        '
        'FgListe
        '
        Me.FgListe.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.FgListe.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.None
        Me.FgListe.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.FgListe.AutoResize = True
        Me.FgListe.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.FgListe.ColumnInfo = "3,0,0,0,0,100,Columns:0{Style:""DataType:System.Boolean;TextAlign:LeftCenter;ImageAl" & _
            "ign:CenterCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.FgListe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FgListe.ExtendLastCol = True
        Me.FgListe.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.FgListe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FgListe.Location = New System.Drawing.Point(4, 4)
        Me.FgListe.Name = "FgListe"
        Me.FgListe.Rows.Count = 1
        Me.FgListe.Rows.DefaultSize = 20
        Me.FgListe.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.FgListe.Size = New System.Drawing.Size(630, 248)
        Me.FgListe.StyleInfo = resources.GetString("FgListe.StyleInfo")
        Me.FgListe.TabIndex = 0
        Me.FgListe.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
        '
        'Ofd
        '
        Me.Ofd.Filter = "All Files|*.*"""
        '
        'FrmCompress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(638, 332)
        Me.Controls.Add(Me.PnlGbl)
        Me.Controls.Add(Me.PanelBtn)
        Me.Controls.Add(Me._FrmCompress_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmCompress_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmCompress_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmCompress_Toolbars_Dock_Area_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCompress"
        Me.ShowInTaskbar = False
        Me.Text = "Compress ZIP"
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBtn.ResumeLayout(False)
        Me.PnlGbl.ResumeLayout(False)
        CType(Me.FgListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Utb As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents PnlGbl As System.Windows.Forms.Panel
    Friend WithEvents FgListe As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents PanelBtn As System.Windows.Forms.Panel
    Friend WithEvents BtnAjouter As System.Windows.Forms.Button
    Friend WithEvents BtnZip As System.Windows.Forms.Button
    Friend WithEvents Ofd As System.Windows.Forms.OpenFileDialog
    Private WithEvents _FrmCompress_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _FrmCompress_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _FrmCompress_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private WithEvents _FrmCompress_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
