<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMiseEnPage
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
        Dim Toolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim id_nouveau As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouveau")
        Dim id_supprimer As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_supprimer")
        Dim id_renommer As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_renommer")
        Dim id_editer As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_editer")
        Dim id_nouveau1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_nouveau")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim id_supprimer1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_supprimer")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim id_editer1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_editer")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim id_renommer1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_renommer")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMiseEnPage))
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Utb = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Pnl = New System.Windows.Forms.Panel
        Me.FgListe = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.Iml = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl.SuspendLayout()
        CType(Me.FgListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_FrmMiseEnPage_Toolbars_Dock_Area_Left
        '
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Left.Name = "_FrmMiseEnPage_Toolbars_Dock_Area_Left"
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 387)
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Left.ToolbarsManager = Me.Utb
        '
        'Utb
        '
        Me.Utb.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Me.Utb.DesignerFlags = 0
        Me.Utb.DockWithinContainer = Me
        Me.Utb.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.Utb.LockToolbars = True
        Me.Utb.MenuAnimationStyle = CType(2, Infragistics.Win.UltraWinToolbars.MenuAnimationStyle)
        Me.Utb.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.Utb.ShowFullMenusDelay = 500
        Me.Utb.ShowShortcutsInToolTips = True
        Me.Utb.Style = CType(5, Infragistics.Win.UltraWinToolbars.ToolbarStyle)
        Toolbar1.DockedColumn = 0
        Toolbar1.DockedRow = 0
        Toolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {id_nouveau, id_supprimer, id_renommer, id_editer})
        Toolbar1.Text = "Toolbar"
        Me.Utb.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {Toolbar1})
        Me.Utb.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.Utb.ToolbarSettings.GrabHandleStyle = CType(1, Infragistics.Win.UltraWinToolbars.GrabHandleStyle)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        id_nouveau1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        id_nouveau1.SharedPropsInternal.Caption = "Nouveau"
        id_nouveau1.SharedPropsInternal.Enabled = False
        id_nouveau1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        id_supprimer1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        id_supprimer1.SharedPropsInternal.Caption = "Supprimer"
        id_supprimer1.SharedPropsInternal.Enabled = False
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        id_editer1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        id_editer1.SharedPropsInternal.Caption = "Editer"
        id_editer1.SharedPropsInternal.Enabled = False
        id_editer1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F5
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        id_renommer1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        id_renommer1.SharedPropsInternal.Caption = "Renommer"
        id_renommer1.SharedPropsInternal.Enabled = False
        id_renommer1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.Utb.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {id_nouveau1, id_supprimer1, id_editer1, id_renommer1})
        '
        '_FrmMiseEnPage_Toolbars_Dock_Area_Right
        '
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(757, 28)
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Right.Name = "_FrmMiseEnPage_Toolbars_Dock_Area_Right"
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 387)
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Right.ToolbarsManager = Me.Utb
        '
        '_FrmMiseEnPage_Toolbars_Dock_Area_Top
        '
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Top.Name = "_FrmMiseEnPage_Toolbars_Dock_Area_Top"
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(757, 28)
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Top.ToolbarsManager = Me.Utb
        '
        '_FrmMiseEnPage_Toolbars_Dock_Area_Bottom
        '
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 415)
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Bottom.Name = "_FrmMiseEnPage_Toolbars_Dock_Area_Bottom"
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(757, 0)
        Me._FrmMiseEnPage_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Utb
        '
        'Pnl
        '
        Me.Pnl.BackColor = System.Drawing.SystemColors.Window
        Me.Pnl.Controls.Add(Me.FgListe)
        Me.Pnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl.Location = New System.Drawing.Point(0, 28)
        Me.Pnl.Name = "Pnl"
        Me.Pnl.Padding = New System.Windows.Forms.Padding(4)
        Me.Pnl.Size = New System.Drawing.Size(757, 387)
        Me.Pnl.TabIndex = 4
        '
        'FgListe
        '
        Me.FgListe.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.FgListe.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.FgListe.ColumnInfo = resources.GetString("FgListe.ColumnInfo")
        Me.FgListe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FgListe.ExtendLastCol = True
        Me.FgListe.FocusRect = CType(3, C1.Win.C1FlexGrid.FocusRectEnum)
        Me.FgListe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FgListe.Location = New System.Drawing.Point(4, 4)
        Me.FgListe.Name = "FgListe"
        Me.FgListe.Rows.Count = 1
        Me.FgListe.Rows.DefaultSize = 20
        Me.FgListe.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.FgListe.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
        Me.FgListe.Size = New System.Drawing.Size(749, 379)
        Me.FgListe.StyleInfo = resources.GetString("FgListe.StyleInfo")
        Me.FgListe.TabIndex = 1
        Me.FgListe.VisualStyle = CType(3, C1.Win.C1FlexGrid.VisualStyle)
        '
        'Iml
        '
        Me.Iml.ImageStream = CType(resources.GetObject("Iml.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Iml.TransparentColor = System.Drawing.Color.Transparent
        Me.Iml.Images.SetKeyName(0, "Lock0")
        Me.Iml.Images.SetKeyName(1, "Lock1")
        '
        'FrmMiseEnPage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(757, 415)
        Me.Controls.Add(Me.Pnl)
        Me.Controls.Add(Me._FrmMiseEnPage_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmMiseEnPage_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmMiseEnPage_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmMiseEnPage_Toolbars_Dock_Area_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(640, 400)
        Me.Name = "FrmMiseEnPage"
        Me.ShowInTaskbar = False
        Me.Text = "Mise en page"
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl.ResumeLayout(False)
        CType(Me.FgListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Utb As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _FrmMiseEnPage_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmMiseEnPage_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmMiseEnPage_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmMiseEnPage_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Pnl As System.Windows.Forms.Panel
    Friend WithEvents FgListe As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Iml As System.Windows.Forms.ImageList
End Class
