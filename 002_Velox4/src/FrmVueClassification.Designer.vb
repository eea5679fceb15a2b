<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmVueClassification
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmVueClassification))
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_collapseall")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_expandall")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_collapseall")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_expandall")
        Me.PnlBtn = New System.Windows.Forms.Panel
        Me.BtnFermer = New System.Windows.Forms.Button
        Me.Split = New System.Windows.Forms.SplitContainer
        Me.TvwMGF = New System.Windows.Forms.TreeView
        Me.Iml = New System.Windows.Forms.ImageList(Me.components)
        Me.TvwMGD = New System.Windows.Forms.TreeView
        Me._FrmVueClassification_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Utb = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._FrmVueClassification_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmVueClassification_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmVueClassification_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.PnlBtn.SuspendLayout()
        Me.Split.Panel1.SuspendLayout()
        Me.Split.Panel2.SuspendLayout()
        Me.Split.SuspendLayout()
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnlBtn
        '
        Me.PnlBtn.BackColor = System.Drawing.SystemColors.Control
        Me.PnlBtn.Controls.Add(Me.BtnFermer)
        Me.PnlBtn.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlBtn.Location = New System.Drawing.Point(0, 374)
        Me.PnlBtn.Name = "PnlBtn"
        Me.PnlBtn.Size = New System.Drawing.Size(594, 55)
        Me.PnlBtn.TabIndex = 0
        '
        'BtnFermer
        '
        Me.BtnFermer.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnFermer.Location = New System.Drawing.Point(507, 16)
        Me.BtnFermer.Name = "BtnFermer"
        Me.BtnFermer.Size = New System.Drawing.Size(75, 23)
        Me.BtnFermer.TabIndex = 0
        Me.BtnFermer.Text = "Fermer"
        Me.BtnFermer.UseVisualStyleBackColor = True
        '
        'Split
        '
        Me.Split.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Split.Location = New System.Drawing.Point(0, 28)
        Me.Split.Name = "Split"
        '
        'Split.Panel1
        '
        Me.Split.Panel1.Controls.Add(Me.TvwMGF)
        Me.Split.Panel1.Padding = New System.Windows.Forms.Padding(4, 4, 0, 4)
        '
        'Split.Panel2
        '
        Me.Split.Panel2.Controls.Add(Me.TvwMGD)
        Me.Split.Panel2.Padding = New System.Windows.Forms.Padding(0, 4, 4, 4)
        Me.Split.Size = New System.Drawing.Size(594, 346)
        Me.Split.SplitterDistance = 300
        Me.Split.TabIndex = 1
        '
        'TvwMGF
        '
        Me.TvwMGF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TvwMGF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TvwMGF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TvwMGF.ImageIndex = 0
        Me.TvwMGF.ImageList = Me.Iml
        Me.TvwMGF.Location = New System.Drawing.Point(4, 4)
        Me.TvwMGF.Name = "TvwMGF"
        Me.TvwMGF.SelectedImageIndex = 0
        Me.TvwMGF.Size = New System.Drawing.Size(296, 338)
        Me.TvwMGF.TabIndex = 0
        '
        'Iml
        '
        Me.Iml.ImageStream = CType(resources.GetObject("Iml.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Iml.TransparentColor = System.Drawing.Color.Transparent
        Me.Iml.Images.SetKeyName(0, "Couleur")
        Me.Iml.Images.SetKeyName(1, "Famille")
        Me.Iml.Images.SetKeyName(2, "Gamme")
        Me.Iml.Images.SetKeyName(3, "Dossier")
        Me.Iml.Images.SetKeyName(4, "Matiere")
        '
        'TvwMGD
        '
        Me.TvwMGD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TvwMGD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TvwMGD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TvwMGD.ImageIndex = 0
        Me.TvwMGD.ImageList = Me.Iml
        Me.TvwMGD.Location = New System.Drawing.Point(0, 4)
        Me.TvwMGD.Name = "TvwMGD"
        Me.TvwMGD.SelectedImageIndex = 0
        Me.TvwMGD.Size = New System.Drawing.Size(286, 338)
        Me.TvwMGD.TabIndex = 0
        '
        '_FrmVueClassification_Toolbars_Dock_Area_Left
        '
        Me._FrmVueClassification_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmVueClassification_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmVueClassification_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmVueClassification_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmVueClassification_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._FrmVueClassification_Toolbars_Dock_Area_Left.Name = "_FrmVueClassification_Toolbars_Dock_Area_Left"
        Me._FrmVueClassification_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 401)
        Me._FrmVueClassification_Toolbars_Dock_Area_Left.ToolbarsManager = Me.Utb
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
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, ButtonTool4})
        UltraToolbar1.Text = "Toolbar"
        Me.Utb.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.Utb.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockTop = Infragistics.Win.DefaultableBoolean.True
        Me.Utb.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.True
        Me.Utb.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Prefix
        ButtonTool5.SharedPropsInternal.Caption = "CollapseAll"
        ButtonTool5.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool6.SharedPropsInternal.Caption = "ExpandAll"
        ButtonTool6.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Me.Utb.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6})
        '
        '_FrmVueClassification_Toolbars_Dock_Area_Right
        '
        Me._FrmVueClassification_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmVueClassification_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmVueClassification_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmVueClassification_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmVueClassification_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(594, 28)
        Me._FrmVueClassification_Toolbars_Dock_Area_Right.Name = "_FrmVueClassification_Toolbars_Dock_Area_Right"
        Me._FrmVueClassification_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 401)
        Me._FrmVueClassification_Toolbars_Dock_Area_Right.ToolbarsManager = Me.Utb
        '
        '_FrmVueClassification_Toolbars_Dock_Area_Top
        '
        Me._FrmVueClassification_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmVueClassification_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmVueClassification_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmVueClassification_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmVueClassification_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmVueClassification_Toolbars_Dock_Area_Top.Name = "_FrmVueClassification_Toolbars_Dock_Area_Top"
        Me._FrmVueClassification_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(594, 28)
        Me._FrmVueClassification_Toolbars_Dock_Area_Top.ToolbarsManager = Me.Utb
        '
        '_FrmVueClassification_Toolbars_Dock_Area_Bottom
        '
        Me._FrmVueClassification_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmVueClassification_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmVueClassification_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmVueClassification_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmVueClassification_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 429)
        Me._FrmVueClassification_Toolbars_Dock_Area_Bottom.Name = "_FrmVueClassification_Toolbars_Dock_Area_Bottom"
        Me._FrmVueClassification_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(594, 0)
        Me._FrmVueClassification_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Utb
        '
        'FrmVueClassification
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(594, 429)
        Me.Controls.Add(Me.Split)
        Me.Controls.Add(Me.PnlBtn)
        Me.Controls.Add(Me._FrmVueClassification_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmVueClassification_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmVueClassification_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmVueClassification_Toolbars_Dock_Area_Top)
        Me.MinimumSize = New System.Drawing.Size(610, 467)
        Me.Name = "FrmVueClassification"
        Me.ShowInTaskbar = False
        Me.Text = "Classification"
        Me.PnlBtn.ResumeLayout(False)
        Me.Split.Panel1.ResumeLayout(False)
        Me.Split.Panel2.ResumeLayout(False)
        Me.Split.ResumeLayout(False)
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlBtn As System.Windows.Forms.Panel
    Friend WithEvents BtnFermer As System.Windows.Forms.Button
    Friend WithEvents Split As System.Windows.Forms.SplitContainer
    Friend WithEvents TvwMGF As System.Windows.Forms.TreeView
    Friend WithEvents TvwMGD As System.Windows.Forms.TreeView
    Friend WithEvents Utb As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _FrmVueClassification_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmVueClassification_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmVueClassification_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmVueClassification_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Iml As System.Windows.Forms.ImageList
End Class
