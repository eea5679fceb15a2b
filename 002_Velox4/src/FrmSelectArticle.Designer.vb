<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSelectArticle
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSelectArticle))
        Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("Voir")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("ToolBar")
        Dim TextBoxTool3 As Infragistics.Win.UltraWinToolbars.TextBoxTool = New Infragistics.Win.UltraWinToolbars.TextBoxTool("id_txtsearch")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_close")
        Dim StateButtonTool6 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_tous", "Voir")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_chassis", "Voir")
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_vitrages", "Voir")
        Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_remarques", "Voir")
        Dim StateButtonTool4 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_toutsaufvitrages", "Voir")
        Dim TextBoxTool1 As Infragistics.Win.UltraWinToolbars.TextBoxTool = New Infragistics.Win.UltraWinToolbars.TextBoxTool("id_txtsearch")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_close")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim StateButtonTool5 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_tous", "Voir")
        Dim StateButtonTool10 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_chassis", "Voir")
        Dim StateButtonTool9 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_vitrages", "Voir")
        Dim StateButtonTool8 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_remarques", "Voir")
        Dim StateButtonTool7 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_toutsaufvitrages", "Voir")
        Me._FrmSelectArticle_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmSelectArticle_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmSelectArticle_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmSelectArticle_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.SplitGbl = New System.Windows.Forms.SplitContainer()
        Me.Tvw = New System.Windows.Forms.TreeView()
        Me.Iml = New System.Windows.Forms.ImageList(Me.components)
        Me.FgArticle = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.PanelBtn = New System.Windows.Forms.Panel()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnFermer = New System.Windows.Forms.Button()
        Me.Utb = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.SplitGbl.Panel1.SuspendLayout()
        Me.SplitGbl.Panel2.SuspendLayout()
        Me.SplitGbl.SuspendLayout()
        CType(Me.FgArticle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBtn.SuspendLayout()
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_FrmSelectArticle_Toolbars_Dock_Area_Left
        '
        Me._FrmSelectArticle_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSelectArticle_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmSelectArticle_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmSelectArticle_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSelectArticle_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 30)
        Me._FrmSelectArticle_Toolbars_Dock_Area_Left.Name = "_FrmSelectArticle_Toolbars_Dock_Area_Left"
        Me._FrmSelectArticle_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 478)
        Me._FrmSelectArticle_Toolbars_Dock_Area_Left.ToolbarsManager = Me.Utb
        '
        '_FrmSelectArticle_Toolbars_Dock_Area_Right
        '
        Me._FrmSelectArticle_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSelectArticle_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmSelectArticle_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmSelectArticle_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSelectArticle_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(907, 30)
        Me._FrmSelectArticle_Toolbars_Dock_Area_Right.Name = "_FrmSelectArticle_Toolbars_Dock_Area_Right"
        Me._FrmSelectArticle_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 478)
        Me._FrmSelectArticle_Toolbars_Dock_Area_Right.ToolbarsManager = Me.Utb
        '
        '_FrmSelectArticle_Toolbars_Dock_Area_Top
        '
        Me._FrmSelectArticle_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSelectArticle_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmSelectArticle_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmSelectArticle_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSelectArticle_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmSelectArticle_Toolbars_Dock_Area_Top.Name = "_FrmSelectArticle_Toolbars_Dock_Area_Top"
        Me._FrmSelectArticle_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(907, 30)
        Me._FrmSelectArticle_Toolbars_Dock_Area_Top.ToolbarsManager = Me.Utb
        '
        '_FrmSelectArticle_Toolbars_Dock_Area_Bottom
        '
        Me._FrmSelectArticle_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmSelectArticle_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmSelectArticle_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmSelectArticle_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmSelectArticle_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 508)
        Me._FrmSelectArticle_Toolbars_Dock_Area_Bottom.Name = "_FrmSelectArticle_Toolbars_Dock_Area_Bottom"
        Me._FrmSelectArticle_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(907, 0)
        Me._FrmSelectArticle_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Utb
        '
        'SplitGbl
        '
        Me.SplitGbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitGbl.Location = New System.Drawing.Point(0, 30)
        Me.SplitGbl.Name = "SplitGbl"
        '
        'SplitGbl.Panel1
        '
        Me.SplitGbl.Panel1.Controls.Add(Me.Tvw)
        Me.SplitGbl.Panel1.Padding = New System.Windows.Forms.Padding(4, 4, 0, 4)
        Me.SplitGbl.Panel1MinSize = 250
        '
        'SplitGbl.Panel2
        '
        Me.SplitGbl.Panel2.Controls.Add(Me.FgArticle)
        Me.SplitGbl.Panel2.Padding = New System.Windows.Forms.Padding(0, 4, 4, 4)
        Me.SplitGbl.Size = New System.Drawing.Size(907, 430)
        Me.SplitGbl.SplitterDistance = 250
        Me.SplitGbl.TabIndex = 4
        '
        'Tvw
        '
        Me.Tvw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tvw.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tvw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tvw.ImageIndex = 0
        Me.Tvw.ImageList = Me.Iml
        Me.Tvw.Location = New System.Drawing.Point(4, 4)
        Me.Tvw.Name = "Tvw"
        Me.Tvw.SelectedImageIndex = 0
        Me.Tvw.Size = New System.Drawing.Size(246, 422)
        Me.Tvw.TabIndex = 0
        '
        'Iml
        '
        Me.Iml.ImageStream = CType(resources.GetObject("Iml.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Iml.TransparentColor = System.Drawing.Color.Transparent
        Me.Iml.Images.SetKeyName(0, "Closed")
        Me.Iml.Images.SetKeyName(1, "Open")
        '
        'FgArticle
        '
        Me.FgArticle.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.FgArticle.AllowEditing = False
        Me.FgArticle.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.FgArticle.ColumnInfo = resources.GetString("FgArticle.ColumnInfo")
        Me.FgArticle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FgArticle.ExtendLastCol = True
        Me.FgArticle.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.FgArticle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FgArticle.Location = New System.Drawing.Point(0, 4)
        Me.FgArticle.Name = "FgArticle"
        Me.FgArticle.Rows.Count = 1
        Me.FgArticle.Rows.DefaultSize = 20
        Me.FgArticle.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.FgArticle.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.FgArticle.Size = New System.Drawing.Size(649, 422)
        Me.FgArticle.StyleInfo = resources.GetString("FgArticle.StyleInfo")
        Me.FgArticle.TabIndex = 1
        Me.FgArticle.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
        '
        'PanelBtn
        '
        Me.PanelBtn.BackColor = System.Drawing.SystemColors.Control
        Me.PanelBtn.Controls.Add(Me.BtnOk)
        Me.PanelBtn.Controls.Add(Me.BtnFermer)
        Me.PanelBtn.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBtn.Location = New System.Drawing.Point(0, 460)
        Me.PanelBtn.Name = "PanelBtn"
        Me.PanelBtn.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.PanelBtn.Size = New System.Drawing.Size(907, 48)
        Me.PanelBtn.TabIndex = 12
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOk.Location = New System.Drawing.Point(739, 14)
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
        Me.BtnFermer.Location = New System.Drawing.Point(820, 14)
        Me.BtnFermer.Name = "BtnFermer"
        Me.BtnFermer.Size = New System.Drawing.Size(75, 23)
        Me.BtnFermer.TabIndex = 0
        Me.BtnFermer.Text = "Fermer"
        Me.BtnFermer.UseVisualStyleBackColor = True
        '
        'Utb
        '
        Me.Utb.DesignerFlags = 1
        Me.Utb.DockWithinContainer = Me
        Me.Utb.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.Utb.LockToolbars = True
        Me.Utb.MenuAnimationStyle = Infragistics.Win.UltraWinToolbars.MenuAnimationStyle.Fade
        OptionSet1.AllowAllUp = False
        Me.Utb.OptionSets.Add(OptionSet1)
        Me.Utb.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.Utb.ShowFullMenusDelay = 500
        Me.Utb.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        TextBoxTool3.InstanceProps.Width = 180
        StateButtonTool6.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {TextBoxTool3, ButtonTool1, StateButtonTool6, StateButtonTool1, StateButtonTool2, StateButtonTool3, StateButtonTool4})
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
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        TextBoxTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        TextBoxTool1.SharedPropsInternal.Caption = "Rechercher"
        TextBoxTool1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.Image
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool2.SharedPropsInternal.Caption = "Fermer rechercher"
        StateButtonTool5.OptionSetKey = "Voir"
        StateButtonTool5.SharedPropsInternal.Caption = "Tous"
        StateButtonTool5.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        StateButtonTool5.Tag = CType(0S, Short)
        StateButtonTool10.OptionSetKey = "Voir"
        StateButtonTool10.SharedPropsInternal.Caption = "Chassis"
        StateButtonTool10.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        StateButtonTool10.Tag = CType(1S, Short)
        StateButtonTool9.OptionSetKey = "Voir"
        StateButtonTool9.SharedPropsInternal.Caption = "Vitrages"
        StateButtonTool9.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        StateButtonTool9.Tag = CType(2S, Short)
        StateButtonTool8.OptionSetKey = "Voir"
        StateButtonTool8.SharedPropsInternal.Caption = "Remarques"
        StateButtonTool8.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        StateButtonTool8.Tag = CType(4S, Short)
        StateButtonTool7.OptionSetKey = "Voir"
        StateButtonTool7.SharedPropsInternal.Caption = "ToutSaufVitrages"
        StateButtonTool7.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        StateButtonTool7.Tag = CType(3S, Short)
        Me.Utb.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {TextBoxTool1, ButtonTool2, StateButtonTool5, StateButtonTool10, StateButtonTool9, StateButtonTool8, StateButtonTool7})
        '
        'FrmSelectArticle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(907, 508)
        Me.Controls.Add(Me.SplitGbl)
        Me.Controls.Add(Me.PanelBtn)
        Me.Controls.Add(Me._FrmSelectArticle_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmSelectArticle_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmSelectArticle_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmSelectArticle_Toolbars_Dock_Area_Top)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(923, 546)
        Me.Name = "FrmSelectArticle"
        Me.ShowInTaskbar = False
        Me.Text = "Liste des articles"
        Me.SplitGbl.Panel1.ResumeLayout(False)
        Me.SplitGbl.Panel2.ResumeLayout(False)
        Me.SplitGbl.ResumeLayout(False)
        CType(Me.FgArticle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBtn.ResumeLayout(False)
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Utb As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _FrmSelectArticle_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmSelectArticle_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmSelectArticle_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmSelectArticle_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents SplitGbl As System.Windows.Forms.SplitContainer
    Friend WithEvents Tvw As System.Windows.Forms.TreeView
    Friend WithEvents FgArticle As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Iml As System.Windows.Forms.ImageList
    Friend WithEvents PanelBtn As System.Windows.Forms.Panel
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnFermer As System.Windows.Forms.Button
End Class
