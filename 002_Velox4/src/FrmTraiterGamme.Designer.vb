<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTraiterGamme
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
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_traiter")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_voir")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_traiter")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_voir")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTraiterGamme))
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.PanelBtn = New System.Windows.Forms.Panel()
        Me.BtnGarder = New System.Windows.Forms.Button()
        Me.BtnFermer = New System.Windows.Forms.Button()
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Utb = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.Iml = New System.Windows.Forms.ImageList(Me.components)
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Split = New System.Windows.Forms.SplitContainer()
        Me.PnlOrigine = New System.Windows.Forms.Panel()
        Me.txtPlusValueCouleurOrigine = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtPlusValueGammeOrigine = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtRemiseGamme = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtCoursGamme = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.GrpOrigine = New Infragistics.Win.Misc.UltraGroupBox()
        Me.LblOrgTtcCAN = New System.Windows.Forms.Label()
        Me.TxtTTCCAN = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtTauxTVQ = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblOrgTtc = New System.Windows.Forms.Label()
        Me.LblOrgTva = New System.Windows.Forms.Label()
        Me.LblOrgNet = New System.Windows.Forms.Label()
        Me.LblOrgRemise = New System.Windows.Forms.Label()
        Me.LblOrgRemisable = New System.Windows.Forms.Label()
        Me.LblOrgBrut = New System.Windows.Forms.Label()
        Me.TxtTauxTVA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtTauxRemise = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtPrixBrut = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtTTC = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtTVA = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtNet = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtRemise = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtRemisable = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.CboCouleurOrigine = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboOrigine = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblGamOrg = New System.Windows.Forms.Label()
        Me.PnlDestination = New System.Windows.Forms.Panel()
        Me.TxtPlusValueCouleurDestination = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtPlusValueGammeDestination = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.GrpDest = New Infragistics.Win.Misc.UltraGroupBox()
        Me.LblDestTtcCAN = New System.Windows.Forms.Label()
        Me.TxtTTCBisCAN = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtTauxTVQBis = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblDestTtc = New System.Windows.Forms.Label()
        Me.LblDestTva = New System.Windows.Forms.Label()
        Me.LblDestNet = New System.Windows.Forms.Label()
        Me.LblDestRemise = New System.Windows.Forms.Label()
        Me.LblDestRemisable = New System.Windows.Forms.Label()
        Me.LblDestBrut = New System.Windows.Forms.Label()
        Me.TxtTauxTVABis = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtTauxRemiseBis = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtPrixBrutBis = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtTTCBis = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtTVABis = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtNetBis = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtRemiseBis = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtRemisableBis = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.CboCouleurDestination = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblGamDest = New System.Windows.Forms.Label()
        Me.CboDestination = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.PanelBtn.SuspendLayout()
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Split.Panel1.SuspendLayout()
        Me.Split.Panel2.SuspendLayout()
        Me.Split.SuspendLayout()
        Me.PnlOrigine.SuspendLayout()
        CType(Me.txtPlusValueCouleurOrigine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlusValueGammeOrigine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRemiseGamme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCoursGamme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpOrigine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpOrigine.SuspendLayout()
        CType(Me.TxtTTCCAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTauxTVQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTauxTVA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTauxRemise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPrixBrut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTTC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTVA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRemise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRemisable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboCouleurOrigine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboOrigine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlDestination.SuspendLayout()
        CType(Me.TxtPlusValueCouleurDestination, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPlusValueGammeDestination, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpDest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpDest.SuspendLayout()
        CType(Me.TxtTTCBisCAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTauxTVQBis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTauxTVABis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTauxRemiseBis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPrixBrutBis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTTCBis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTVABis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNetBis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRemiseBis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtRemisableBis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboCouleurDestination, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDestination, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelBtn
        '
        Me.PanelBtn.BackColor = System.Drawing.Color.Transparent
        Me.PanelBtn.Controls.Add(Me.BtnGarder)
        Me.PanelBtn.Controls.Add(Me.BtnFermer)
        Me.PanelBtn.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBtn.Location = New System.Drawing.Point(0, 347)
        Me.PanelBtn.Name = "PanelBtn"
        Me.PanelBtn.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.PanelBtn.Size = New System.Drawing.Size(678, 48)
        Me.PanelBtn.TabIndex = 16
        '
        'BtnGarder
        '
        Me.BtnGarder.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnGarder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGarder.Location = New System.Drawing.Point(515, 14)
        Me.BtnGarder.Name = "BtnGarder"
        Me.BtnGarder.Size = New System.Drawing.Size(75, 23)
        Me.BtnGarder.TabIndex = 1
        Me.BtnGarder.Text = "Garder"
        Me.BtnGarder.UseVisualStyleBackColor = True
        '
        'BtnFermer
        '
        Me.BtnFermer.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnFermer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnFermer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFermer.Location = New System.Drawing.Point(596, 14)
        Me.BtnFermer.Name = "BtnFermer"
        Me.BtnFermer.Size = New System.Drawing.Size(75, 23)
        Me.BtnFermer.TabIndex = 0
        Me.BtnFermer.Text = "Annuler"
        Me.BtnFermer.UseVisualStyleBackColor = True
        '
        '_FrmTraiterGamme_Toolbars_Dock_Area_Left
        '
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Left.Name = "_FrmTraiterGamme_Toolbars_Dock_Area_Left"
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 367)
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Left.ToolbarsManager = Me.Utb
        '
        'Utb
        '
        Me.Utb.DesignerFlags = 0
        Me.Utb.DockWithinContainer = Me
        Me.Utb.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.Utb.ImageListSmall = Me.Iml
        Me.Utb.LockToolbars = True
        Me.Utb.MenuAnimationStyle = Infragistics.Win.UltraWinToolbars.MenuAnimationStyle.System
        Me.Utb.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.Utb.ShowFullMenusDelay = 500
        Me.Utb.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 0
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, ButtonTool3})
        UltraToolbar2.Text = "Toolbar"
        Me.Utb.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar2})
        Me.Utb.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[True]
        Me.Utb.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.Utb.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Appearance2.Image = "Play.ico"
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool6.SharedPropsInternal.Caption = "Traiter"
        ButtonTool6.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance3.Image = "View.ico"
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool7.SharedPropsInternal.Caption = "Voir"
        ButtonTool7.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Me.Utb.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7})
        '
        'Iml
        '
        Me.Iml.ImageStream = CType(resources.GetObject("Iml.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Iml.TransparentColor = System.Drawing.Color.Transparent
        Me.Iml.Images.SetKeyName(0, "View.ico")
        Me.Iml.Images.SetKeyName(1, "Play.ico")
        '
        '_FrmTraiterGamme_Toolbars_Dock_Area_Right
        '
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(678, 28)
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Right.Name = "_FrmTraiterGamme_Toolbars_Dock_Area_Right"
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 367)
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Right.ToolbarsManager = Me.Utb
        '
        '_FrmTraiterGamme_Toolbars_Dock_Area_Top
        '
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Top.Name = "_FrmTraiterGamme_Toolbars_Dock_Area_Top"
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(678, 28)
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Top.ToolbarsManager = Me.Utb
        '
        '_FrmTraiterGamme_Toolbars_Dock_Area_Bottom
        '
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 395)
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Bottom.Name = "_FrmTraiterGamme_Toolbars_Dock_Area_Bottom"
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(678, 0)
        Me._FrmTraiterGamme_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Utb
        '
        'Split
        '
        Me.Split.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Split.IsSplitterFixed = True
        Me.Split.Location = New System.Drawing.Point(0, 28)
        Me.Split.Name = "Split"
        '
        'Split.Panel1
        '
        Me.Split.Panel1.Controls.Add(Me.PnlOrigine)
        Me.Split.Panel1.Padding = New System.Windows.Forms.Padding(4, 4, 0, 4)
        '
        'Split.Panel2
        '
        Me.Split.Panel2.Controls.Add(Me.PnlDestination)
        Me.Split.Panel2.Padding = New System.Windows.Forms.Padding(0, 4, 4, 4)
        Me.Split.Size = New System.Drawing.Size(678, 319)
        Me.Split.SplitterDistance = 342
        Me.Split.TabIndex = 21
        '
        'PnlOrigine
        '
        Me.PnlOrigine.BackColor = System.Drawing.SystemColors.Window
        Me.PnlOrigine.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlOrigine.Controls.Add(Me.txtPlusValueCouleurOrigine)
        Me.PnlOrigine.Controls.Add(Me.txtPlusValueGammeOrigine)
        Me.PnlOrigine.Controls.Add(Me.TxtRemiseGamme)
        Me.PnlOrigine.Controls.Add(Me.TxtCoursGamme)
        Me.PnlOrigine.Controls.Add(Me.GrpOrigine)
        Me.PnlOrigine.Controls.Add(Me.CboCouleurOrigine)
        Me.PnlOrigine.Controls.Add(Me.CboOrigine)
        Me.PnlOrigine.Controls.Add(Me.LblGamOrg)
        Me.PnlOrigine.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlOrigine.Location = New System.Drawing.Point(4, 4)
        Me.PnlOrigine.Name = "PnlOrigine"
        Me.PnlOrigine.Padding = New System.Windows.Forms.Padding(4)
        Me.PnlOrigine.Size = New System.Drawing.Size(338, 311)
        Me.PnlOrigine.TabIndex = 0
        '
        'txtPlusValueCouleurOrigine
        '
        Me.txtPlusValueCouleurOrigine.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtPlusValueCouleurOrigine.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlusValueCouleurOrigine.FormatString = "0.00"
        Me.txtPlusValueCouleurOrigine.Location = New System.Drawing.Point(253, 57)
        Me.txtPlusValueCouleurOrigine.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.txtPlusValueCouleurOrigine.MaskInput = "{LOC}nnnnnnn.nn"
        Me.txtPlusValueCouleurOrigine.Name = "txtPlusValueCouleurOrigine"
        Me.txtPlusValueCouleurOrigine.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtPlusValueCouleurOrigine.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPlusValueCouleurOrigine.ReadOnly = True
        Me.txtPlusValueCouleurOrigine.Size = New System.Drawing.Size(30, 21)
        Me.txtPlusValueCouleurOrigine.TabIndex = 33
        Me.txtPlusValueCouleurOrigine.Visible = False
        '
        'txtPlusValueGammeOrigine
        '
        Me.txtPlusValueGammeOrigine.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtPlusValueGammeOrigine.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlusValueGammeOrigine.FormatString = "0.00"
        Me.txtPlusValueGammeOrigine.Location = New System.Drawing.Point(253, 30)
        Me.txtPlusValueGammeOrigine.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.txtPlusValueGammeOrigine.MaskInput = "{LOC}nnnnnnn.nn"
        Me.txtPlusValueGammeOrigine.Name = "txtPlusValueGammeOrigine"
        Me.txtPlusValueGammeOrigine.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtPlusValueGammeOrigine.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPlusValueGammeOrigine.ReadOnly = True
        Me.txtPlusValueGammeOrigine.Size = New System.Drawing.Size(30, 21)
        Me.txtPlusValueGammeOrigine.TabIndex = 32
        Me.txtPlusValueGammeOrigine.Visible = False
        '
        'TxtRemiseGamme
        '
        Me.TxtRemiseGamme.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtRemiseGamme.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRemiseGamme.FormatString = "0.00"
        Me.TxtRemiseGamme.Location = New System.Drawing.Point(241, 7)
        Me.TxtRemiseGamme.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtRemiseGamme.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtRemiseGamme.Name = "TxtRemiseGamme"
        Me.TxtRemiseGamme.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtRemiseGamme.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtRemiseGamme.ReadOnly = True
        Me.TxtRemiseGamme.Size = New System.Drawing.Size(30, 21)
        Me.TxtRemiseGamme.TabIndex = 31
        Me.TxtRemiseGamme.Visible = False
        '
        'TxtCoursGamme
        '
        Me.TxtCoursGamme.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtCoursGamme.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCoursGamme.FormatString = "0.00"
        Me.TxtCoursGamme.Location = New System.Drawing.Point(205, 7)
        Me.TxtCoursGamme.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtCoursGamme.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtCoursGamme.Name = "TxtCoursGamme"
        Me.TxtCoursGamme.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtCoursGamme.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtCoursGamme.ReadOnly = True
        Me.TxtCoursGamme.Size = New System.Drawing.Size(30, 21)
        Me.TxtCoursGamme.TabIndex = 30
        Me.TxtCoursGamme.Visible = False
        '
        'GrpOrigine
        '
        Me.GrpOrigine.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Me.GrpOrigine.Controls.Add(Me.LblOrgTtcCAN)
        Me.GrpOrigine.Controls.Add(Me.TxtTTCCAN)
        Me.GrpOrigine.Controls.Add(Me.TxtTauxTVQ)
        Me.GrpOrigine.Controls.Add(Me.LblOrgTtc)
        Me.GrpOrigine.Controls.Add(Me.LblOrgTva)
        Me.GrpOrigine.Controls.Add(Me.LblOrgNet)
        Me.GrpOrigine.Controls.Add(Me.LblOrgRemise)
        Me.GrpOrigine.Controls.Add(Me.LblOrgRemisable)
        Me.GrpOrigine.Controls.Add(Me.LblOrgBrut)
        Me.GrpOrigine.Controls.Add(Me.TxtTauxTVA)
        Me.GrpOrigine.Controls.Add(Me.TxtTauxRemise)
        Me.GrpOrigine.Controls.Add(Me.TxtPrixBrut)
        Me.GrpOrigine.Controls.Add(Me.TxtTTC)
        Me.GrpOrigine.Controls.Add(Me.TxtTVA)
        Me.GrpOrigine.Controls.Add(Me.TxtNet)
        Me.GrpOrigine.Controls.Add(Me.TxtRemise)
        Me.GrpOrigine.Controls.Add(Me.TxtRemisable)
        Me.GrpOrigine.Location = New System.Drawing.Point(2, 84)
        Me.GrpOrigine.Name = "GrpOrigine"
        Me.GrpOrigine.Size = New System.Drawing.Size(332, 223)
        Me.GrpOrigine.TabIndex = 4
        Me.GrpOrigine.Text = "Prix Origine"
        '
        'LblOrgTtcCAN
        '
        Me.LblOrgTtcCAN.BackColor = System.Drawing.Color.Transparent
        Me.LblOrgTtcCAN.Location = New System.Drawing.Point(5, 194)
        Me.LblOrgTtcCAN.Name = "LblOrgTtcCAN"
        Me.LblOrgTtcCAN.Size = New System.Drawing.Size(77, 21)
        Me.LblOrgTtcCAN.TabIndex = 32
        Me.LblOrgTtcCAN.Text = "TTC"
        Me.LblOrgTtcCAN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtTTCCAN
        '
        Me.TxtTTCCAN.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtTTCCAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTTCCAN.FormatString = "0.00"
        Me.TxtTTCCAN.Location = New System.Drawing.Point(88, 194)
        Me.TxtTTCCAN.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtTTCCAN.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtTTCCAN.Name = "TxtTTCCAN"
        Me.TxtTTCCAN.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtTTCCAN.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtTTCCAN.ReadOnly = True
        Me.TxtTTCCAN.Size = New System.Drawing.Size(157, 21)
        Me.TxtTTCCAN.TabIndex = 31
        '
        'TxtTauxTVQ
        '
        Me.TxtTauxTVQ.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtTauxTVQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTauxTVQ.FormatString = "0.00"
        Me.TxtTauxTVQ.Location = New System.Drawing.Point(251, 167)
        Me.TxtTauxTVQ.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtTauxTVQ.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtTauxTVQ.Name = "TxtTauxTVQ"
        Me.TxtTauxTVQ.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtTauxTVQ.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtTauxTVQ.ReadOnly = True
        Me.TxtTauxTVQ.Size = New System.Drawing.Size(62, 21)
        Me.TxtTauxTVQ.TabIndex = 30
        '
        'LblOrgTtc
        '
        Me.LblOrgTtc.BackColor = System.Drawing.Color.Transparent
        Me.LblOrgTtc.Location = New System.Drawing.Point(5, 167)
        Me.LblOrgTtc.Name = "LblOrgTtc"
        Me.LblOrgTtc.Size = New System.Drawing.Size(77, 21)
        Me.LblOrgTtc.TabIndex = 29
        Me.LblOrgTtc.Text = "TTC"
        Me.LblOrgTtc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOrgTva
        '
        Me.LblOrgTva.BackColor = System.Drawing.Color.Transparent
        Me.LblOrgTva.Location = New System.Drawing.Point(5, 140)
        Me.LblOrgTva.Name = "LblOrgTva"
        Me.LblOrgTva.Size = New System.Drawing.Size(77, 21)
        Me.LblOrgTva.TabIndex = 28
        Me.LblOrgTva.Text = "TVA"
        Me.LblOrgTva.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOrgNet
        '
        Me.LblOrgNet.BackColor = System.Drawing.Color.Transparent
        Me.LblOrgNet.Location = New System.Drawing.Point(5, 113)
        Me.LblOrgNet.Name = "LblOrgNet"
        Me.LblOrgNet.Size = New System.Drawing.Size(77, 21)
        Me.LblOrgNet.TabIndex = 27
        Me.LblOrgNet.Text = "Net"
        Me.LblOrgNet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOrgRemise
        '
        Me.LblOrgRemise.BackColor = System.Drawing.Color.Transparent
        Me.LblOrgRemise.Location = New System.Drawing.Point(5, 86)
        Me.LblOrgRemise.Name = "LblOrgRemise"
        Me.LblOrgRemise.Size = New System.Drawing.Size(77, 21)
        Me.LblOrgRemise.TabIndex = 26
        Me.LblOrgRemise.Text = "Remise"
        Me.LblOrgRemise.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOrgRemisable
        '
        Me.LblOrgRemisable.BackColor = System.Drawing.Color.Transparent
        Me.LblOrgRemisable.Location = New System.Drawing.Point(5, 59)
        Me.LblOrgRemisable.Name = "LblOrgRemisable"
        Me.LblOrgRemisable.Size = New System.Drawing.Size(77, 21)
        Me.LblOrgRemisable.TabIndex = 25
        Me.LblOrgRemisable.Text = "Remisable"
        Me.LblOrgRemisable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblOrgBrut
        '
        Me.LblOrgBrut.BackColor = System.Drawing.Color.Transparent
        Me.LblOrgBrut.Location = New System.Drawing.Point(5, 32)
        Me.LblOrgBrut.Name = "LblOrgBrut"
        Me.LblOrgBrut.Size = New System.Drawing.Size(77, 21)
        Me.LblOrgBrut.TabIndex = 5
        Me.LblOrgBrut.Text = "Brut"
        Me.LblOrgBrut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtTauxTVA
        '
        Me.TxtTauxTVA.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtTauxTVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTauxTVA.FormatString = "0.00"
        Me.TxtTauxTVA.Location = New System.Drawing.Point(251, 140)
        Me.TxtTauxTVA.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtTauxTVA.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtTauxTVA.Name = "TxtTauxTVA"
        Me.TxtTauxTVA.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtTauxTVA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtTauxTVA.ReadOnly = True
        Me.TxtTauxTVA.Size = New System.Drawing.Size(62, 21)
        Me.TxtTauxTVA.TabIndex = 24
        '
        'TxtTauxRemise
        '
        Me.TxtTauxRemise.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtTauxRemise.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTauxRemise.FormatString = "0.00"
        Me.TxtTauxRemise.Location = New System.Drawing.Point(251, 86)
        Me.TxtTauxRemise.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtTauxRemise.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtTauxRemise.Name = "TxtTauxRemise"
        Me.TxtTauxRemise.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtTauxRemise.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtTauxRemise.ReadOnly = True
        Me.TxtTauxRemise.Size = New System.Drawing.Size(62, 21)
        Me.TxtTauxRemise.TabIndex = 23
        '
        'TxtPrixBrut
        '
        Me.TxtPrixBrut.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtPrixBrut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrixBrut.FormatString = "0.00"
        Me.TxtPrixBrut.Location = New System.Drawing.Point(88, 32)
        Me.TxtPrixBrut.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtPrixBrut.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtPrixBrut.Name = "TxtPrixBrut"
        Me.TxtPrixBrut.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtPrixBrut.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtPrixBrut.ReadOnly = True
        Me.TxtPrixBrut.Size = New System.Drawing.Size(157, 21)
        Me.TxtPrixBrut.TabIndex = 22
        '
        'TxtTTC
        '
        Me.TxtTTC.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtTTC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTTC.FormatString = "0.00"
        Me.TxtTTC.Location = New System.Drawing.Point(88, 167)
        Me.TxtTTC.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtTTC.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtTTC.Name = "TxtTTC"
        Me.TxtTTC.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtTTC.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtTTC.ReadOnly = True
        Me.TxtTTC.Size = New System.Drawing.Size(157, 21)
        Me.TxtTTC.TabIndex = 21
        '
        'TxtTVA
        '
        Me.TxtTVA.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtTVA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTVA.FormatString = "0.00"
        Me.TxtTVA.Location = New System.Drawing.Point(88, 140)
        Me.TxtTVA.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtTVA.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtTVA.Name = "TxtTVA"
        Me.TxtTVA.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtTVA.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtTVA.ReadOnly = True
        Me.TxtTVA.Size = New System.Drawing.Size(157, 21)
        Me.TxtTVA.TabIndex = 20
        '
        'TxtNet
        '
        Me.TxtNet.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtNet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNet.FormatString = "0.00"
        Me.TxtNet.Location = New System.Drawing.Point(88, 113)
        Me.TxtNet.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtNet.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtNet.Name = "TxtNet"
        Me.TxtNet.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtNet.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtNet.ReadOnly = True
        Me.TxtNet.Size = New System.Drawing.Size(157, 21)
        Me.TxtNet.TabIndex = 19
        '
        'TxtRemise
        '
        Me.TxtRemise.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtRemise.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRemise.FormatString = "0.00"
        Me.TxtRemise.Location = New System.Drawing.Point(88, 86)
        Me.TxtRemise.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtRemise.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtRemise.Name = "TxtRemise"
        Me.TxtRemise.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtRemise.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtRemise.ReadOnly = True
        Me.TxtRemise.Size = New System.Drawing.Size(157, 21)
        Me.TxtRemise.TabIndex = 18
        '
        'TxtRemisable
        '
        Me.TxtRemisable.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtRemisable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRemisable.FormatString = "0.00"
        Me.TxtRemisable.Location = New System.Drawing.Point(88, 59)
        Me.TxtRemisable.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtRemisable.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtRemisable.Name = "TxtRemisable"
        Me.TxtRemisable.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtRemisable.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtRemisable.ReadOnly = True
        Me.TxtRemisable.Size = New System.Drawing.Size(157, 21)
        Me.TxtRemisable.TabIndex = 17
        '
        'CboCouleurOrigine
        '
        Appearance5.BackColor = System.Drawing.Color.White
        Me.CboCouleurOrigine.Appearance = Appearance5
        Me.CboCouleurOrigine.BackColor = System.Drawing.Color.White
        Me.CboCouleurOrigine.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.CboCouleurOrigine.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboCouleurOrigine.Location = New System.Drawing.Point(90, 57)
        Me.CboCouleurOrigine.Name = "CboCouleurOrigine"
        Me.CboCouleurOrigine.Size = New System.Drawing.Size(157, 21)
        Me.CboCouleurOrigine.TabIndex = 3
        '
        'CboOrigine
        '
        Appearance8.BackColor = System.Drawing.Color.White
        Me.CboOrigine.Appearance = Appearance8
        Me.CboOrigine.BackColor = System.Drawing.Color.White
        Me.CboOrigine.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.CboOrigine.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboOrigine.Location = New System.Drawing.Point(90, 30)
        Me.CboOrigine.Name = "CboOrigine"
        Me.CboOrigine.Size = New System.Drawing.Size(157, 21)
        Me.CboOrigine.TabIndex = 2
        '
        'LblGamOrg
        '
        Me.LblGamOrg.Location = New System.Drawing.Point(70, 4)
        Me.LblGamOrg.Name = "LblGamOrg"
        Me.LblGamOrg.Size = New System.Drawing.Size(197, 23)
        Me.LblGamOrg.TabIndex = 0
        Me.LblGamOrg.Text = "Gamme Origine"
        Me.LblGamOrg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlDestination
        '
        Me.PnlDestination.BackColor = System.Drawing.SystemColors.Window
        Me.PnlDestination.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlDestination.Controls.Add(Me.TxtPlusValueCouleurDestination)
        Me.PnlDestination.Controls.Add(Me.TxtPlusValueGammeDestination)
        Me.PnlDestination.Controls.Add(Me.GrpDest)
        Me.PnlDestination.Controls.Add(Me.CboCouleurDestination)
        Me.PnlDestination.Controls.Add(Me.LblGamDest)
        Me.PnlDestination.Controls.Add(Me.CboDestination)
        Me.PnlDestination.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlDestination.Location = New System.Drawing.Point(0, 4)
        Me.PnlDestination.Name = "PnlDestination"
        Me.PnlDestination.Padding = New System.Windows.Forms.Padding(4)
        Me.PnlDestination.Size = New System.Drawing.Size(328, 311)
        Me.PnlDestination.TabIndex = 1
        '
        'TxtPlusValueCouleurDestination
        '
        Me.TxtPlusValueCouleurDestination.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtPlusValueCouleurDestination.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPlusValueCouleurDestination.FormatString = "0.00"
        Me.TxtPlusValueCouleurDestination.Location = New System.Drawing.Point(248, 57)
        Me.TxtPlusValueCouleurDestination.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtPlusValueCouleurDestination.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtPlusValueCouleurDestination.Name = "TxtPlusValueCouleurDestination"
        Me.TxtPlusValueCouleurDestination.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtPlusValueCouleurDestination.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtPlusValueCouleurDestination.ReadOnly = True
        Me.TxtPlusValueCouleurDestination.Size = New System.Drawing.Size(30, 21)
        Me.TxtPlusValueCouleurDestination.TabIndex = 35
        Me.TxtPlusValueCouleurDestination.Visible = False
        '
        'TxtPlusValueGammeDestination
        '
        Me.TxtPlusValueGammeDestination.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtPlusValueGammeDestination.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPlusValueGammeDestination.FormatString = "0.00"
        Me.TxtPlusValueGammeDestination.Location = New System.Drawing.Point(248, 30)
        Me.TxtPlusValueGammeDestination.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtPlusValueGammeDestination.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtPlusValueGammeDestination.Name = "TxtPlusValueGammeDestination"
        Me.TxtPlusValueGammeDestination.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtPlusValueGammeDestination.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtPlusValueGammeDestination.ReadOnly = True
        Me.TxtPlusValueGammeDestination.Size = New System.Drawing.Size(30, 21)
        Me.TxtPlusValueGammeDestination.TabIndex = 34
        Me.TxtPlusValueGammeDestination.Visible = False
        '
        'GrpDest
        '
        Me.GrpDest.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Me.GrpDest.Controls.Add(Me.LblDestTtcCAN)
        Me.GrpDest.Controls.Add(Me.TxtTTCBisCAN)
        Me.GrpDest.Controls.Add(Me.TxtTauxTVQBis)
        Me.GrpDest.Controls.Add(Me.LblDestTtc)
        Me.GrpDest.Controls.Add(Me.LblDestTva)
        Me.GrpDest.Controls.Add(Me.LblDestNet)
        Me.GrpDest.Controls.Add(Me.LblDestRemise)
        Me.GrpDest.Controls.Add(Me.LblDestRemisable)
        Me.GrpDest.Controls.Add(Me.LblDestBrut)
        Me.GrpDest.Controls.Add(Me.TxtTauxTVABis)
        Me.GrpDest.Controls.Add(Me.TxtTauxRemiseBis)
        Me.GrpDest.Controls.Add(Me.TxtPrixBrutBis)
        Me.GrpDest.Controls.Add(Me.TxtTTCBis)
        Me.GrpDest.Controls.Add(Me.TxtTVABis)
        Me.GrpDest.Controls.Add(Me.TxtNetBis)
        Me.GrpDest.Controls.Add(Me.TxtRemiseBis)
        Me.GrpDest.Controls.Add(Me.TxtRemisableBis)
        Me.GrpDest.Location = New System.Drawing.Point(2, 84)
        Me.GrpDest.Name = "GrpDest"
        Me.GrpDest.Size = New System.Drawing.Size(322, 223)
        Me.GrpDest.TabIndex = 30
        Me.GrpDest.Text = "Nouveau Prix"
        '
        'LblDestTtcCAN
        '
        Me.LblDestTtcCAN.BackColor = System.Drawing.Color.Transparent
        Me.LblDestTtcCAN.Location = New System.Drawing.Point(5, 194)
        Me.LblDestTtcCAN.Name = "LblDestTtcCAN"
        Me.LblDestTtcCAN.Size = New System.Drawing.Size(77, 21)
        Me.LblDestTtcCAN.TabIndex = 32
        Me.LblDestTtcCAN.Text = "TTC"
        Me.LblDestTtcCAN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtTTCBisCAN
        '
        Me.TxtTTCBisCAN.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtTTCBisCAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTTCBisCAN.FormatString = "0.00"
        Me.TxtTTCBisCAN.Location = New System.Drawing.Point(88, 194)
        Me.TxtTTCBisCAN.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtTTCBisCAN.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtTTCBisCAN.Name = "TxtTTCBisCAN"
        Me.TxtTTCBisCAN.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtTTCBisCAN.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtTTCBisCAN.ReadOnly = True
        Me.TxtTTCBisCAN.Size = New System.Drawing.Size(157, 21)
        Me.TxtTTCBisCAN.TabIndex = 31
        '
        'TxtTauxTVQBis
        '
        Me.TxtTauxTVQBis.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtTauxTVQBis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTauxTVQBis.FormatString = "0.00"
        Me.TxtTauxTVQBis.Location = New System.Drawing.Point(251, 167)
        Me.TxtTauxTVQBis.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtTauxTVQBis.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtTauxTVQBis.Name = "TxtTauxTVQBis"
        Me.TxtTauxTVQBis.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtTauxTVQBis.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtTauxTVQBis.ReadOnly = True
        Me.TxtTauxTVQBis.Size = New System.Drawing.Size(62, 21)
        Me.TxtTauxTVQBis.TabIndex = 30
        '
        'LblDestTtc
        '
        Me.LblDestTtc.BackColor = System.Drawing.Color.Transparent
        Me.LblDestTtc.Location = New System.Drawing.Point(5, 167)
        Me.LblDestTtc.Name = "LblDestTtc"
        Me.LblDestTtc.Size = New System.Drawing.Size(77, 21)
        Me.LblDestTtc.TabIndex = 29
        Me.LblDestTtc.Text = "TTC"
        Me.LblDestTtc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDestTva
        '
        Me.LblDestTva.BackColor = System.Drawing.Color.Transparent
        Me.LblDestTva.Location = New System.Drawing.Point(5, 140)
        Me.LblDestTva.Name = "LblDestTva"
        Me.LblDestTva.Size = New System.Drawing.Size(77, 21)
        Me.LblDestTva.TabIndex = 28
        Me.LblDestTva.Text = "TVA"
        Me.LblDestTva.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDestNet
        '
        Me.LblDestNet.BackColor = System.Drawing.Color.Transparent
        Me.LblDestNet.Location = New System.Drawing.Point(5, 113)
        Me.LblDestNet.Name = "LblDestNet"
        Me.LblDestNet.Size = New System.Drawing.Size(77, 21)
        Me.LblDestNet.TabIndex = 27
        Me.LblDestNet.Text = "Net"
        Me.LblDestNet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDestRemise
        '
        Me.LblDestRemise.BackColor = System.Drawing.Color.Transparent
        Me.LblDestRemise.Location = New System.Drawing.Point(5, 86)
        Me.LblDestRemise.Name = "LblDestRemise"
        Me.LblDestRemise.Size = New System.Drawing.Size(77, 21)
        Me.LblDestRemise.TabIndex = 26
        Me.LblDestRemise.Text = "Remise"
        Me.LblDestRemise.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDestRemisable
        '
        Me.LblDestRemisable.BackColor = System.Drawing.Color.Transparent
        Me.LblDestRemisable.Location = New System.Drawing.Point(5, 59)
        Me.LblDestRemisable.Name = "LblDestRemisable"
        Me.LblDestRemisable.Size = New System.Drawing.Size(77, 21)
        Me.LblDestRemisable.TabIndex = 25
        Me.LblDestRemisable.Text = "Remisable"
        Me.LblDestRemisable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDestBrut
        '
        Me.LblDestBrut.BackColor = System.Drawing.Color.Transparent
        Me.LblDestBrut.Location = New System.Drawing.Point(5, 32)
        Me.LblDestBrut.Name = "LblDestBrut"
        Me.LblDestBrut.Size = New System.Drawing.Size(77, 21)
        Me.LblDestBrut.TabIndex = 5
        Me.LblDestBrut.Text = "Brut"
        Me.LblDestBrut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtTauxTVABis
        '
        Me.TxtTauxTVABis.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtTauxTVABis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTauxTVABis.FormatString = "0.00"
        Me.TxtTauxTVABis.Location = New System.Drawing.Point(251, 140)
        Me.TxtTauxTVABis.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtTauxTVABis.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtTauxTVABis.Name = "TxtTauxTVABis"
        Me.TxtTauxTVABis.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtTauxTVABis.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtTauxTVABis.ReadOnly = True
        Me.TxtTauxTVABis.Size = New System.Drawing.Size(62, 21)
        Me.TxtTauxTVABis.TabIndex = 24
        '
        'TxtTauxRemiseBis
        '
        Me.TxtTauxRemiseBis.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtTauxRemiseBis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTauxRemiseBis.FormatString = "0.00"
        Me.TxtTauxRemiseBis.Location = New System.Drawing.Point(251, 86)
        Me.TxtTauxRemiseBis.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtTauxRemiseBis.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtTauxRemiseBis.Name = "TxtTauxRemiseBis"
        Me.TxtTauxRemiseBis.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtTauxRemiseBis.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtTauxRemiseBis.ReadOnly = True
        Me.TxtTauxRemiseBis.Size = New System.Drawing.Size(62, 21)
        Me.TxtTauxRemiseBis.TabIndex = 23
        '
        'TxtPrixBrutBis
        '
        Me.TxtPrixBrutBis.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtPrixBrutBis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrixBrutBis.FormatString = "0.00"
        Me.TxtPrixBrutBis.Location = New System.Drawing.Point(88, 32)
        Me.TxtPrixBrutBis.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtPrixBrutBis.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtPrixBrutBis.Name = "TxtPrixBrutBis"
        Me.TxtPrixBrutBis.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtPrixBrutBis.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtPrixBrutBis.ReadOnly = True
        Me.TxtPrixBrutBis.Size = New System.Drawing.Size(157, 21)
        Me.TxtPrixBrutBis.TabIndex = 22
        '
        'TxtTTCBis
        '
        Me.TxtTTCBis.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtTTCBis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTTCBis.FormatString = "0.00"
        Me.TxtTTCBis.Location = New System.Drawing.Point(88, 167)
        Me.TxtTTCBis.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtTTCBis.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtTTCBis.Name = "TxtTTCBis"
        Me.TxtTTCBis.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtTTCBis.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtTTCBis.ReadOnly = True
        Me.TxtTTCBis.Size = New System.Drawing.Size(157, 21)
        Me.TxtTTCBis.TabIndex = 21
        '
        'TxtTVABis
        '
        Me.TxtTVABis.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtTVABis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTVABis.FormatString = "0.00"
        Me.TxtTVABis.Location = New System.Drawing.Point(88, 140)
        Me.TxtTVABis.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtTVABis.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtTVABis.Name = "TxtTVABis"
        Me.TxtTVABis.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtTVABis.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtTVABis.ReadOnly = True
        Me.TxtTVABis.Size = New System.Drawing.Size(157, 21)
        Me.TxtTVABis.TabIndex = 20
        '
        'TxtNetBis
        '
        Me.TxtNetBis.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtNetBis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNetBis.FormatString = "0.00"
        Me.TxtNetBis.Location = New System.Drawing.Point(88, 113)
        Me.TxtNetBis.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtNetBis.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtNetBis.Name = "TxtNetBis"
        Me.TxtNetBis.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtNetBis.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtNetBis.ReadOnly = True
        Me.TxtNetBis.Size = New System.Drawing.Size(157, 21)
        Me.TxtNetBis.TabIndex = 19
        '
        'TxtRemiseBis
        '
        Me.TxtRemiseBis.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtRemiseBis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRemiseBis.FormatString = "0.00"
        Me.TxtRemiseBis.Location = New System.Drawing.Point(88, 86)
        Me.TxtRemiseBis.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtRemiseBis.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtRemiseBis.Name = "TxtRemiseBis"
        Me.TxtRemiseBis.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtRemiseBis.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtRemiseBis.ReadOnly = True
        Me.TxtRemiseBis.Size = New System.Drawing.Size(157, 21)
        Me.TxtRemiseBis.TabIndex = 18
        '
        'TxtRemisableBis
        '
        Me.TxtRemisableBis.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtRemisableBis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRemisableBis.FormatString = "0.00"
        Me.TxtRemisableBis.Location = New System.Drawing.Point(88, 59)
        Me.TxtRemisableBis.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtRemisableBis.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtRemisableBis.Name = "TxtRemisableBis"
        Me.TxtRemisableBis.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtRemisableBis.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtRemisableBis.ReadOnly = True
        Me.TxtRemisableBis.Size = New System.Drawing.Size(157, 21)
        Me.TxtRemisableBis.TabIndex = 17
        '
        'CboCouleurDestination
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Me.CboCouleurDestination.Appearance = Appearance1
        Me.CboCouleurDestination.BackColor = System.Drawing.Color.White
        Me.CboCouleurDestination.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.CboCouleurDestination.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboCouleurDestination.Location = New System.Drawing.Point(85, 57)
        Me.CboCouleurDestination.Name = "CboCouleurDestination"
        Me.CboCouleurDestination.Size = New System.Drawing.Size(157, 21)
        Me.CboCouleurDestination.TabIndex = 5
        '
        'LblGamDest
        '
        Me.LblGamDest.Location = New System.Drawing.Point(65, 4)
        Me.LblGamDest.Name = "LblGamDest"
        Me.LblGamDest.Size = New System.Drawing.Size(197, 23)
        Me.LblGamDest.TabIndex = 1
        Me.LblGamDest.Text = "Gamme Destination"
        Me.LblGamDest.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CboDestination
        '
        Appearance4.BackColor = System.Drawing.Color.White
        Me.CboDestination.Appearance = Appearance4
        Me.CboDestination.BackColor = System.Drawing.Color.White
        Me.CboDestination.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.CboDestination.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDestination.Location = New System.Drawing.Point(85, 30)
        Me.CboDestination.Name = "CboDestination"
        Me.CboDestination.Size = New System.Drawing.Size(157, 21)
        Me.CboDestination.TabIndex = 4
        '
        'FrmTraiterGamme
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(678, 395)
        Me.Controls.Add(Me.Split)
        Me.Controls.Add(Me.PanelBtn)
        Me.Controls.Add(Me._FrmTraiterGamme_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmTraiterGamme_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmTraiterGamme_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmTraiterGamme_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmTraiterGamme"
        Me.ShowInTaskbar = False
        Me.Text = "Transformation Gamme"
        Me.PanelBtn.ResumeLayout(False)
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Split.Panel1.ResumeLayout(False)
        Me.Split.Panel2.ResumeLayout(False)
        Me.Split.ResumeLayout(False)
        Me.PnlOrigine.ResumeLayout(False)
        Me.PnlOrigine.PerformLayout()
        CType(Me.txtPlusValueCouleurOrigine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPlusValueGammeOrigine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRemiseGamme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCoursGamme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpOrigine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpOrigine.ResumeLayout(False)
        Me.GrpOrigine.PerformLayout()
        CType(Me.TxtTTCCAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTauxTVQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTauxTVA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTauxRemise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPrixBrut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTTC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTVA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRemise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRemisable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboCouleurOrigine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboOrigine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlDestination.ResumeLayout(False)
        Me.PnlDestination.PerformLayout()
        CType(Me.TxtPlusValueCouleurDestination, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPlusValueGammeDestination, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpDest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpDest.ResumeLayout(False)
        Me.GrpDest.PerformLayout()
        CType(Me.TxtTTCBisCAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTauxTVQBis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTauxTVABis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTauxRemiseBis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPrixBrutBis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTTCBis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTVABis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNetBis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRemiseBis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtRemisableBis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboCouleurDestination, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDestination, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBtn As System.Windows.Forms.Panel
    Friend WithEvents BtnGarder As System.Windows.Forms.Button
    Friend WithEvents BtnFermer As System.Windows.Forms.Button
    Friend WithEvents Utb As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _FrmTraiterGamme_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmTraiterGamme_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmTraiterGamme_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmTraiterGamme_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Split As System.Windows.Forms.SplitContainer
    Friend WithEvents PnlOrigine As System.Windows.Forms.Panel
    Friend WithEvents PnlDestination As System.Windows.Forms.Panel
    Friend WithEvents LblGamOrg As System.Windows.Forms.Label
    Friend WithEvents LblGamDest As System.Windows.Forms.Label
    Friend WithEvents CboCouleurOrigine As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboOrigine As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboCouleurDestination As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboDestination As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents GrpOrigine As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TxtTauxTVA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtTauxRemise As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtPrixBrut As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtTTC As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtTVA As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtNet As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtRemise As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtRemisable As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblOrgBrut As System.Windows.Forms.Label
    Friend WithEvents LblOrgTtc As System.Windows.Forms.Label
    Friend WithEvents LblOrgTva As System.Windows.Forms.Label
    Friend WithEvents LblOrgNet As System.Windows.Forms.Label
    Friend WithEvents LblOrgRemise As System.Windows.Forms.Label
    Friend WithEvents LblOrgRemisable As System.Windows.Forms.Label
    Friend WithEvents GrpDest As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents LblDestTtc As System.Windows.Forms.Label
    Friend WithEvents LblDestTva As System.Windows.Forms.Label
    Friend WithEvents LblDestNet As System.Windows.Forms.Label
    Friend WithEvents LblDestRemise As System.Windows.Forms.Label
    Friend WithEvents LblDestRemisable As System.Windows.Forms.Label
    Friend WithEvents LblDestBrut As System.Windows.Forms.Label
    Friend WithEvents TxtTauxTVABis As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtTauxRemiseBis As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtPrixBrutBis As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtTTCBis As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtTVABis As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtNetBis As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtRemiseBis As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtRemisableBis As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Iml As System.Windows.Forms.ImageList
    Friend WithEvents txtPlusValueCouleurOrigine As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtPlusValueGammeOrigine As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtRemiseGamme As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtCoursGamme As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtPlusValueCouleurDestination As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtPlusValueGammeDestination As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblOrgTtcCAN As System.Windows.Forms.Label
    Friend WithEvents TxtTTCCAN As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtTauxTVQ As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblDestTtcCAN As System.Windows.Forms.Label
    Friend WithEvents TxtTTCBisCAN As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtTauxTVQBis As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
