<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmtrace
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
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Utb")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ID_Label")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ID_Print")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ID_Save")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ID_Label")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ID_Print")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ID_Save")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frmtrace))
        Me.rtfTrace = New System.Windows.Forms.RichTextBox()
        Me.Utb = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.Iml = New System.Windows.Forms.ImageList(Me.components)
        Me._Frmtrace_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Frmtrace_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Frmtrace_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Frmtrace_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.pnl = New System.Windows.Forms.Panel()
        Me.cmdFermer = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'rtfTrace
        '
        Me.rtfTrace.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfTrace.Location = New System.Drawing.Point(0, 0)
        Me.rtfTrace.Name = "rtfTrace"
        Me.rtfTrace.Size = New System.Drawing.Size(556, 342)
        Me.rtfTrace.TabIndex = 0
        Me.rtfTrace.Text = ""
        '
        'Utb
        '
        Me.Utb.DesignerFlags = 1
        Me.Utb.DockWithinContainer = Me
        Me.Utb.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.Utb.ImageListSmall = Me.Iml
        Me.Utb.MenuAnimationStyle = Infragistics.Win.UltraWinToolbars.MenuAnimationStyle.Fade
        Me.Utb.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.Utb.ShowFullMenusDelay = 500
        Me.Utb.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3})
        UltraToolbar1.Text = "Utb"
        Me.Utb.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        ButtonTool4.SharedPropsInternal.Caption = "                                             "
        ButtonTool4.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool4.SharedPropsInternal.Spring = True
        Appearance2.Image = "Print.ico"
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool5.SharedPropsInternal.Caption = "Print"
        Appearance1.Image = "Save.ico"
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool6.SharedPropsInternal.Caption = "Save"
        Me.Utb.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, ButtonTool5, ButtonTool6})
        '
        'Iml
        '
        Me.Iml.ImageStream = CType(resources.GetObject("Iml.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Iml.TransparentColor = System.Drawing.Color.Transparent
        Me.Iml.Images.SetKeyName(0, "Print.ico")
        Me.Iml.Images.SetKeyName(1, "Save.ico")
        '
        '_Frmtrace_Toolbars_Dock_Area_Left
        '
        Me._Frmtrace_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Frmtrace_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Frmtrace_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Frmtrace_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frmtrace_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 26)
        Me._Frmtrace_Toolbars_Dock_Area_Left.Name = "_Frmtrace_Toolbars_Dock_Area_Left"
        Me._Frmtrace_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 384)
        Me._Frmtrace_Toolbars_Dock_Area_Left.ToolbarsManager = Me.Utb
        '
        '_Frmtrace_Toolbars_Dock_Area_Right
        '
        Me._Frmtrace_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Frmtrace_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Frmtrace_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Frmtrace_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frmtrace_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(556, 26)
        Me._Frmtrace_Toolbars_Dock_Area_Right.Name = "_Frmtrace_Toolbars_Dock_Area_Right"
        Me._Frmtrace_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 384)
        Me._Frmtrace_Toolbars_Dock_Area_Right.ToolbarsManager = Me.Utb
        '
        '_Frmtrace_Toolbars_Dock_Area_Top
        '
        Me._Frmtrace_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Frmtrace_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Frmtrace_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Frmtrace_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frmtrace_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Frmtrace_Toolbars_Dock_Area_Top.Name = "_Frmtrace_Toolbars_Dock_Area_Top"
        Me._Frmtrace_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(556, 26)
        Me._Frmtrace_Toolbars_Dock_Area_Top.ToolbarsManager = Me.Utb
        '
        '_Frmtrace_Toolbars_Dock_Area_Bottom
        '
        Me._Frmtrace_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Frmtrace_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Frmtrace_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Frmtrace_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Frmtrace_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 410)
        Me._Frmtrace_Toolbars_Dock_Area_Bottom.Name = "_Frmtrace_Toolbars_Dock_Area_Bottom"
        Me._Frmtrace_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(556, 0)
        Me._Frmtrace_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Utb
        '
        'pnl
        '
        Me.pnl.BackColor = System.Drawing.Color.Transparent
        Me.pnl.Controls.Add(Me.cmdFermer)
        Me.pnl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnl.Location = New System.Drawing.Point(0, 368)
        Me.pnl.Name = "pnl"
        Me.pnl.Size = New System.Drawing.Size(556, 42)
        Me.pnl.TabIndex = 5
        '
        'cmdFermer
        '
        Me.cmdFermer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdFermer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdFermer.Location = New System.Drawing.Point(451, 7)
        Me.cmdFermer.Name = "cmdFermer"
        Me.cmdFermer.Size = New System.Drawing.Size(93, 23)
        Me.cmdFermer.TabIndex = 0
        Me.cmdFermer.Text = "Fermer"
        Me.cmdFermer.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rtfTrace)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 26)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(556, 342)
        Me.Panel1.TabIndex = 6
        '
        'Frmtrace
        '
        Me.AcceptButton = Me.cmdFermer
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(556, 410)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnl)
        Me.Controls.Add(Me._Frmtrace_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Frmtrace_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Frmtrace_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Frmtrace_Toolbars_Dock_Area_Top)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(572, 448)
        Me.Name = "Frmtrace"
        Me.ShowInTaskbar = False
        Me.Text = "x_frm_trace"
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rtfTrace As System.Windows.Forms.RichTextBox
    Friend WithEvents Utb As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Frmtrace_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Frmtrace_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Frmtrace_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Frmtrace_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Iml As System.Windows.Forms.ImageList
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnl As System.Windows.Forms.Panel
    Friend WithEvents cmdFermer As System.Windows.Forms.Button
End Class
