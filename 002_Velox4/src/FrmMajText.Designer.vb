<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMajText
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
        Dim UltraOptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("GrpAlign")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim id_ouvrir1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ouvrir")
        Dim id_police1 As Infragistics.Win.UltraWinToolbars.FontListTool = New Infragistics.Win.UltraWinToolbars.FontListTool("id_police")
        Dim id_fontsize1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("id_fontsize")
        Dim id_gras1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_gras", "")
        Dim id_italique1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_italique", "")
        Dim id_souligne1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_souligne", "")
        Dim id_color1 As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("id_color")
        Dim id_aligng1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_aligng", "GrpAlign")
        Dim id_centre1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_centre", "GrpAlign")
        Dim id_alignd1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_alignd", "GrpAlign")
        Dim id_ouvrir2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_ouvrir")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMajText))
        Dim id_police2 As Infragistics.Win.UltraWinToolbars.FontListTool = New Infragistics.Win.UltraWinToolbars.FontListTool("id_police")
        Dim id_fontsize2 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("id_fontsize")
        Dim id_fontsize3 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim id_aligng2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_aligng", "GrpAlign")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim id_centre2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_centre", "GrpAlign")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim id_alignd2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_alignd", "GrpAlign")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim id_gras2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_gras", "")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim id_italique2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_italique", "")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim id_souligne2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("id_souligne", "")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim id_color2 As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("id_color")
        Me._Form1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Utb = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Form1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Form1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Form1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.PnlBas = New System.Windows.Forms.Panel()
        Me.BtnFermer = New System.Windows.Forms.Button()
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.PnlCentre = New System.Windows.Forms.Panel()
        Me.PnlRichTxt = New System.Windows.Forms.Panel()
        Me.RichTxt = New System.Windows.Forms.RichTextBox()
        Me.Ofd = New System.Windows.Forms.OpenFileDialog()
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlBas.SuspendLayout()
        Me.PnlCentre.SuspendLayout()
        Me.PnlRichTxt.SuspendLayout()
        Me.SuspendLayout()
        '
        '_Form1_Toolbars_Dock_Area_Top
        '
        Me._Form1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Form1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Form1_Toolbars_Dock_Area_Top.Name = "_Form1_Toolbars_Dock_Area_Top"
        Me._Form1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(759, 28)
        Me._Form1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.Utb
        '
        'Utb
        '
        Me.Utb.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Me.Utb.DesignerFlags = 1
        Me.Utb.DockWithinContainer = Me
        Me.Utb.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.Utb.LockToolbars = True
        Me.Utb.MenuAnimationStyle = Infragistics.Win.UltraWinToolbars.MenuAnimationStyle.Slide
        UltraOptionSet1.AllowAllUp = False
        Me.Utb.OptionSets.Add(UltraOptionSet1)
        Me.Utb.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.Utb.ShowFullMenusDelay = 500
        Me.Utb.ShowShortcutsInToolTips = True
        Me.Utb.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        id_police1.InstanceProps.IsFirstInGroup = True
        id_police1.InstanceProps.Width = 172
        id_fontsize1.InstanceProps.Width = 48
        id_gras1.InstanceProps.IsFirstInGroup = True
        id_color1.InstanceProps.IsFirstInGroup = True
        id_aligng1.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {id_ouvrir1, id_police1, id_fontsize1, id_gras1, id_italique1, id_souligne1, id_color1, id_aligng1, id_centre1, id_alignd1})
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
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        id_ouvrir2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        id_ouvrir2.SharedPropsInternal.Caption = "Ouvrir"
        id_ouvrir2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        id_police2.SharedPropsInternal.Caption = "Police"
        id_fontsize2.SharedPropsInternal.Caption = "Taille Police"
        id_fontsize2.ValueList = id_fontsize3
        id_aligng2.OptionSetKey = "GrpAlign"
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        id_aligng2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        id_aligng2.SharedPropsInternal.Caption = "Alignement Gauche"
        id_centre2.OptionSetKey = "GrpAlign"
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        id_centre2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        id_centre2.SharedPropsInternal.Caption = "Centre"
        id_alignd2.OptionSetKey = "GrpAlign"
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        id_alignd2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        id_alignd2.SharedPropsInternal.Caption = "Alignement Droit"
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        id_gras2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        id_gras2.SharedPropsInternal.Caption = "Gras"
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        id_italique2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        id_italique2.SharedPropsInternal.Caption = "Italique"
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        id_souligne2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        id_souligne2.SharedPropsInternal.Caption = "Souligne"
        id_color2.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
        id_color2.SharedPropsInternal.Caption = "Couleur de la Police"
        Me.Utb.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {id_ouvrir2, id_police2, id_fontsize2, id_aligng2, id_centre2, id_alignd2, id_gras2, id_italique2, id_souligne2, id_color2})
        '
        '_Form1_Toolbars_Dock_Area_Bottom
        '
        Me._Form1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Form1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 458)
        Me._Form1_Toolbars_Dock_Area_Bottom.Name = "_Form1_Toolbars_Dock_Area_Bottom"
        Me._Form1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(759, 0)
        Me._Form1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Utb
        '
        '_Form1_Toolbars_Dock_Area_Left
        '
        Me._Form1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Form1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._Form1_Toolbars_Dock_Area_Left.Name = "_Form1_Toolbars_Dock_Area_Left"
        Me._Form1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 430)
        Me._Form1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.Utb
        '
        '_Form1_Toolbars_Dock_Area_Right
        '
        Me._Form1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Form1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(759, 28)
        Me._Form1_Toolbars_Dock_Area_Right.Name = "_Form1_Toolbars_Dock_Area_Right"
        Me._Form1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 430)
        Me._Form1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.Utb
        '
        'PnlBas
        '
        Me.PnlBas.Controls.Add(Me.BtnFermer)
        Me.PnlBas.Controls.Add(Me.BtnOK)
        Me.PnlBas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlBas.Location = New System.Drawing.Point(0, 405)
        Me.PnlBas.Name = "PnlBas"
        Me.PnlBas.Size = New System.Drawing.Size(759, 53)
        Me.PnlBas.TabIndex = 8
        '
        'BtnFermer
        '
        Me.BtnFermer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnFermer.Location = New System.Drawing.Point(668, 18)
        Me.BtnFermer.Name = "BtnFermer"
        Me.BtnFermer.Size = New System.Drawing.Size(75, 23)
        Me.BtnFermer.TabIndex = 1
        Me.BtnFermer.Text = "Fermer"
        Me.BtnFermer.UseVisualStyleBackColor = True
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.Location = New System.Drawing.Point(587, 18)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(75, 23)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Text = "OK"
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'PnlCentre
        '
        Me.PnlCentre.BackColor = System.Drawing.SystemColors.Window
        Me.PnlCentre.Controls.Add(Me.PnlRichTxt)
        Me.PnlCentre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlCentre.Location = New System.Drawing.Point(0, 28)
        Me.PnlCentre.Name = "PnlCentre"
        Me.PnlCentre.Padding = New System.Windows.Forms.Padding(4)
        Me.PnlCentre.Size = New System.Drawing.Size(759, 377)
        Me.PnlCentre.TabIndex = 9
        '
        'PnlRichTxt
        '
        Me.PnlRichTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlRichTxt.Controls.Add(Me.RichTxt)
        Me.PnlRichTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlRichTxt.Location = New System.Drawing.Point(4, 4)
        Me.PnlRichTxt.Name = "PnlRichTxt"
        Me.PnlRichTxt.Size = New System.Drawing.Size(751, 369)
        Me.PnlRichTxt.TabIndex = 1
        '
        'RichTxt
        '
        Me.RichTxt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTxt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTxt.Location = New System.Drawing.Point(0, 0)
        Me.RichTxt.Name = "RichTxt"
        Me.RichTxt.Size = New System.Drawing.Size(749, 367)
        Me.RichTxt.TabIndex = 0
        Me.RichTxt.Text = ""
        '
        'FrmMajText
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(759, 458)
        Me.Controls.Add(Me.PnlCentre)
        Me.Controls.Add(Me.PnlBas)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Top)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(763, 428)
        Me.Name = "FrmMajText"
        Me.ShowInTaskbar = False
        Me.Text = "MajText"
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlBas.ResumeLayout(False)
        Me.PnlCentre.ResumeLayout(False)
        Me.PnlRichTxt.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Utb As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents PnlCentre As System.Windows.Forms.Panel
    Friend WithEvents PnlRichTxt As System.Windows.Forms.Panel
    Friend WithEvents RichTxt As System.Windows.Forms.RichTextBox
    Friend WithEvents PnlBas As System.Windows.Forms.Panel
    Friend WithEvents BtnFermer As System.Windows.Forms.Button
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents _Form1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Ofd As System.Windows.Forms.OpenFileDialog
End Class
