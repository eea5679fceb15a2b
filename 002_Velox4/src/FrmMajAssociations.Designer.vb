<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMajAssociations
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
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_visualiser")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_reconcilier")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annuler")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_visualiser")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_reconcilier")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annuler")
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMajAssociations))
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo28 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[True])
        Me.PanelBtn = New System.Windows.Forms.Panel
        Me.BtnOk = New System.Windows.Forms.Button
        Me.BtnFermer = New System.Windows.Forms.Button
        Me._FrmMajAssociations_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Utb = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.Iml = New System.Windows.Forms.ImageList(Me.components)
        Me._FrmMajAssociations_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmMajAssociations_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmMajAssociations_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.BtnTraiter = New System.Windows.Forms.Button
        Me.CboDestination = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboOrigine = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.LblGamDest = New Infragistics.Win.Misc.UltraLabel
        Me.LblGamOrg = New Infragistics.Win.Misc.UltraLabel
        Me.LstDestination = New Infragistics.Win.UltraWinListView.UltraListView
        Me.LstOrigine = New Infragistics.Win.UltraWinListView.UltraListView
        Me.BtnLiaison = New System.Windows.Forms.Button
        Me.TxtDestination = New System.Windows.Forms.TextBox
        Me.TxtOrigine = New System.Windows.Forms.TextBox
        Me.Utt = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.Pnl = New System.Windows.Forms.Panel
        Me.PnlGbl = New System.Windows.Forms.Panel
        Me.PanelBtn.SuspendLayout()
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDestination, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboOrigine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LstDestination, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LstOrigine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl.SuspendLayout()
        Me.PnlGbl.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelBtn
        '
        Me.PanelBtn.BackColor = System.Drawing.Color.Transparent
        Me.PanelBtn.Controls.Add(Me.BtnOk)
        Me.PanelBtn.Controls.Add(Me.BtnFermer)
        Me.PanelBtn.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBtn.Location = New System.Drawing.Point(0, 464)
        Me.PanelBtn.Name = "PanelBtn"
        Me.PanelBtn.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.PanelBtn.Size = New System.Drawing.Size(466, 48)
        Me.PanelBtn.TabIndex = 16
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOk.Location = New System.Drawing.Point(298, 14)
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
        Me.BtnFermer.Location = New System.Drawing.Point(379, 14)
        Me.BtnFermer.Name = "BtnFermer"
        Me.BtnFermer.Size = New System.Drawing.Size(75, 23)
        Me.BtnFermer.TabIndex = 0
        Me.BtnFermer.Text = "Fermer"
        Me.BtnFermer.UseVisualStyleBackColor = True
        '
        '_FrmMajAssociations_Toolbars_Dock_Area_Left
        '
        Me._FrmMajAssociations_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMajAssociations_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmMajAssociations_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmMajAssociations_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMajAssociations_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 28)
        Me._FrmMajAssociations_Toolbars_Dock_Area_Left.Name = "_FrmMajAssociations_Toolbars_Dock_Area_Left"
        Me._FrmMajAssociations_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 484)
        Me._FrmMajAssociations_Toolbars_Dock_Area_Left.ToolbarsManager = Me.Utb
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
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3})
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
        Me.Utb.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.[Single]
        ButtonTool4.SharedPropsInternal.Caption = "Visualiser"
        ButtonTool4.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool5.SharedPropsInternal.Caption = "Reconcilier"
        ButtonTool5.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance118.Image = "Undo.ico"
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance118
        ButtonTool6.SharedPropsInternal.Caption = "Annuler"
        ButtonTool6.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
        Me.Utb.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, ButtonTool5, ButtonTool6})
        '
        'Iml
        '
        Me.Iml.ImageStream = CType(resources.GetObject("Iml.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Iml.TransparentColor = System.Drawing.Color.Transparent
        Me.Iml.Images.SetKeyName(0, "Link")
        Me.Iml.Images.SetKeyName(1, "LinkBreak")
        Me.Iml.Images.SetKeyName(2, "Undo.ico")
        '
        '_FrmMajAssociations_Toolbars_Dock_Area_Right
        '
        Me._FrmMajAssociations_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMajAssociations_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmMajAssociations_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmMajAssociations_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMajAssociations_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(466, 28)
        Me._FrmMajAssociations_Toolbars_Dock_Area_Right.Name = "_FrmMajAssociations_Toolbars_Dock_Area_Right"
        Me._FrmMajAssociations_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 484)
        Me._FrmMajAssociations_Toolbars_Dock_Area_Right.ToolbarsManager = Me.Utb
        '
        '_FrmMajAssociations_Toolbars_Dock_Area_Top
        '
        Me._FrmMajAssociations_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMajAssociations_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmMajAssociations_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmMajAssociations_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMajAssociations_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmMajAssociations_Toolbars_Dock_Area_Top.Name = "_FrmMajAssociations_Toolbars_Dock_Area_Top"
        Me._FrmMajAssociations_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(466, 28)
        Me._FrmMajAssociations_Toolbars_Dock_Area_Top.ToolbarsManager = Me.Utb
        '
        '_FrmMajAssociations_Toolbars_Dock_Area_Bottom
        '
        Me._FrmMajAssociations_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMajAssociations_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmMajAssociations_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmMajAssociations_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMajAssociations_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 512)
        Me._FrmMajAssociations_Toolbars_Dock_Area_Bottom.Name = "_FrmMajAssociations_Toolbars_Dock_Area_Bottom"
        Me._FrmMajAssociations_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(466, 0)
        Me._FrmMajAssociations_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Utb
        '
        'BtnTraiter
        '
        Me.BtnTraiter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTraiter.Location = New System.Drawing.Point(191, 36)
        Me.BtnTraiter.Name = "BtnTraiter"
        Me.BtnTraiter.Size = New System.Drawing.Size(75, 23)
        Me.BtnTraiter.TabIndex = 0
        Me.BtnTraiter.Text = "Traiter"
        Me.BtnTraiter.UseVisualStyleBackColor = True
        '
        'CboDestination
        '
        Appearance45.BackColor = System.Drawing.Color.White
        Me.CboDestination.Appearance = Appearance45
        Me.CboDestination.BackColor = System.Drawing.Color.White
        Me.CboDestination.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.CboDestination.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDestination.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboDestination.Location = New System.Drawing.Point(271, 36)
        Me.CboDestination.Name = "CboDestination"
        Me.CboDestination.Size = New System.Drawing.Size(158, 23)
        Me.CboDestination.TabIndex = 3
        '
        'CboOrigine
        '
        Appearance46.BackColor = System.Drawing.Color.White
        Me.CboOrigine.Appearance = Appearance46
        Me.CboOrigine.BackColor = System.Drawing.Color.White
        Me.CboOrigine.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.CboOrigine.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboOrigine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboOrigine.Location = New System.Drawing.Point(28, 36)
        Me.CboOrigine.Name = "CboOrigine"
        Me.CboOrigine.Size = New System.Drawing.Size(158, 23)
        Me.CboOrigine.TabIndex = 2
        '
        'LblGamDest
        '
        Appearance47.TextHAlignAsString = "Center"
        Appearance47.TextVAlignAsString = "Middle"
        Me.LblGamDest.Appearance = Appearance47
        Me.LblGamDest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblGamDest.Location = New System.Drawing.Point(271, 7)
        Me.LblGamDest.Name = "LblGamDest"
        Me.LblGamDest.Size = New System.Drawing.Size(158, 23)
        Me.LblGamDest.TabIndex = 1
        Me.LblGamDest.Text = "Gamme Destination"
        '
        'LblGamOrg
        '
        Appearance48.TextHAlignAsString = "Center"
        Appearance48.TextVAlignAsString = "Middle"
        Me.LblGamOrg.Appearance = Appearance48
        Me.LblGamOrg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblGamOrg.Location = New System.Drawing.Point(28, 7)
        Me.LblGamOrg.Name = "LblGamOrg"
        Me.LblGamOrg.Size = New System.Drawing.Size(158, 23)
        Me.LblGamOrg.TabIndex = 0
        Me.LblGamOrg.Text = "Gamme Origine"
        '
        'LstDestination
        '
        Me.LstDestination.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstDestination.ItemSettings.SelectionType = Infragistics.Win.UltraWinListView.SelectionType.[Single]
        Me.LstDestination.Location = New System.Drawing.Point(271, 112)
        Me.LstDestination.Name = "LstDestination"
        Me.LstDestination.Size = New System.Drawing.Size(158, 307)
        Me.LstDestination.TabIndex = 7
        Me.LstDestination.Text = "UltraListView1"
        Me.LstDestination.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.LstDestination.ViewSettingsDetails.ImageSize = New System.Drawing.Size(0, 0)
        '
        'LstOrigine
        '
        Me.LstOrigine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstOrigine.ItemSettings.SelectionType = Infragistics.Win.UltraWinListView.SelectionType.[Single]
        Me.LstOrigine.Location = New System.Drawing.Point(28, 112)
        Me.LstOrigine.Name = "LstOrigine"
        Me.LstOrigine.Size = New System.Drawing.Size(158, 307)
        Me.LstOrigine.TabIndex = 6
        Me.LstOrigine.Text = "UltraListView1"
        Me.LstOrigine.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.LstOrigine.ViewSettingsDetails.ImageSize = New System.Drawing.Size(0, 0)
        '
        'BtnLiaison
        '
        Me.BtnLiaison.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnLiaison.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLiaison.Location = New System.Drawing.Point(190, 112)
        Me.BtnLiaison.Name = "BtnLiaison"
        Me.BtnLiaison.Size = New System.Drawing.Size(75, 23)
        Me.BtnLiaison.TabIndex = 4
        UltraToolTipInfo28.Enabled = Infragistics.Win.DefaultableBoolean.[True]
        Me.Utt.SetUltraToolTip(Me.BtnLiaison, UltraToolTipInfo28)
        Me.BtnLiaison.UseVisualStyleBackColor = True
        '
        'TxtDestination
        '
        Me.TxtDestination.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDestination.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDestination.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDestination.Location = New System.Drawing.Point(271, 85)
        Me.TxtDestination.Name = "TxtDestination"
        Me.TxtDestination.ReadOnly = True
        Me.TxtDestination.Size = New System.Drawing.Size(158, 21)
        Me.TxtDestination.TabIndex = 1
        '
        'TxtOrigine
        '
        Me.TxtOrigine.BackColor = System.Drawing.SystemColors.Window
        Me.TxtOrigine.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOrigine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOrigine.Location = New System.Drawing.Point(28, 85)
        Me.TxtOrigine.Name = "TxtOrigine"
        Me.TxtOrigine.ReadOnly = True
        Me.TxtOrigine.Size = New System.Drawing.Size(158, 21)
        Me.TxtOrigine.TabIndex = 0
        '
        'Utt
        '
        Me.Utt.ContainingControl = Me
        Me.Utt.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.BoldText
        Me.Utt.InitialDelay = 0
        '
        'Pnl
        '
        Me.Pnl.BackColor = System.Drawing.SystemColors.Window
        Me.Pnl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl.Controls.Add(Me.LstDestination)
        Me.Pnl.Controls.Add(Me.LstOrigine)
        Me.Pnl.Controls.Add(Me.CboOrigine)
        Me.Pnl.Controls.Add(Me.CboDestination)
        Me.Pnl.Controls.Add(Me.BtnTraiter)
        Me.Pnl.Controls.Add(Me.BtnLiaison)
        Me.Pnl.Controls.Add(Me.TxtDestination)
        Me.Pnl.Controls.Add(Me.LblGamOrg)
        Me.Pnl.Controls.Add(Me.TxtOrigine)
        Me.Pnl.Controls.Add(Me.LblGamDest)
        Me.Pnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl.Location = New System.Drawing.Point(4, 4)
        Me.Pnl.Name = "Pnl"
        Me.Pnl.Padding = New System.Windows.Forms.Padding(4)
        Me.Pnl.Size = New System.Drawing.Size(458, 428)
        Me.Pnl.TabIndex = 27
        '
        'PnlGbl
        '
        Me.PnlGbl.Controls.Add(Me.Pnl)
        Me.PnlGbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlGbl.Location = New System.Drawing.Point(0, 28)
        Me.PnlGbl.Name = "PnlGbl"
        Me.PnlGbl.Padding = New System.Windows.Forms.Padding(4)
        Me.PnlGbl.Size = New System.Drawing.Size(466, 436)
        Me.PnlGbl.TabIndex = 28
        '
        'FrmMajAssociations
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(466, 512)
        Me.Controls.Add(Me.PnlGbl)
        Me.Controls.Add(Me.PanelBtn)
        Me.Controls.Add(Me._FrmMajAssociations_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmMajAssociations_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmMajAssociations_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._FrmMajAssociations_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMajAssociations"
        Me.ShowInTaskbar = False
        Me.Text = "Associations"
        Me.PanelBtn.ResumeLayout(False)
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDestination, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboOrigine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LstDestination, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LstOrigine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl.ResumeLayout(False)
        Me.Pnl.PerformLayout()
        Me.PnlGbl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBtn As System.Windows.Forms.Panel
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnFermer As System.Windows.Forms.Button
    Friend WithEvents Utb As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _FrmMajAssociations_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmMajAssociations_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmMajAssociations_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmMajAssociations_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents LblGamDest As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblGamOrg As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CboOrigine As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BtnTraiter As System.Windows.Forms.Button
    Friend WithEvents CboDestination As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtDestination As System.Windows.Forms.TextBox
    Friend WithEvents TxtOrigine As System.Windows.Forms.TextBox
    Friend WithEvents BtnLiaison As System.Windows.Forms.Button
    Friend WithEvents Iml As System.Windows.Forms.ImageList
    Friend WithEvents LstOrigine As Infragistics.Win.UltraWinListView.UltraListView
    Friend WithEvents LstDestination As Infragistics.Win.UltraWinListView.UltraListView
    Friend WithEvents Utt As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents Pnl As System.Windows.Forms.Panel
    Friend WithEvents PnlGbl As System.Windows.Forms.Panel
End Class
