<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMenu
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMenu))
        Dim UltraStatusPanel1 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraStatusPanel2 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraStatusPanel3 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraStatusPanel4 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraStatusPanel5 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Me.PnlBackGround = New Infragistics.Win.Misc.UltraPanel()
        Me.PnlTransparent = New System.Windows.Forms.Panel()
        Me.Utab = New Infragistics.Win.UltraWinTabControl.UltraTabStripControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Umenu = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.Iml = New System.Windows.Forms.ImageList(Me.components)
        Me.Usb = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar()
        Me.PnlBackGround.ClientArea.SuspendLayout()
        Me.PnlBackGround.SuspendLayout()
        Me.PnlTransparent.SuspendLayout()
        CType(Me.Utab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Utab.SuspendLayout()
        Me.UltraTabSharedControlsPage1.SuspendLayout()
        CType(Me.Umenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Usb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnlBackGround
        '
        Appearance1.BackColor = System.Drawing.Color.Gray
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.PnlBackGround.Appearance = Appearance1
        '
        'PnlBackGround.ClientArea
        '
        Me.PnlBackGround.ClientArea.Controls.Add(Me.PnlTransparent)
        Me.PnlBackGround.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBackGround.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlBackGround.Location = New System.Drawing.Point(0, 0)
        Me.PnlBackGround.Name = "PnlBackGround"
        Me.PnlBackGround.Size = New System.Drawing.Size(816, 408)
        Me.PnlBackGround.TabIndex = 0
        '
        'PnlTransparent
        '
        Me.PnlTransparent.BackColor = System.Drawing.Color.Transparent
        Me.PnlTransparent.Controls.Add(Me.Utab)
        Me.PnlTransparent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlTransparent.Location = New System.Drawing.Point(0, 0)
        Me.PnlTransparent.Name = "PnlTransparent"
        Me.PnlTransparent.Padding = New System.Windows.Forms.Padding(20)
        Me.PnlTransparent.Size = New System.Drawing.Size(816, 408)
        Me.PnlTransparent.TabIndex = 1
        '
        'Utab
        '
        Me.Utab.AllowTabClosing = False
        Appearance9.TextHAlignAsString = "Left"
        Me.Utab.Appearance = Appearance9
        Me.Utab.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.Utab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Utab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Utab.ImageList = Me.Iml
        Me.Utab.ImageSize = New System.Drawing.Size(32, 32)
        Me.Utab.Location = New System.Drawing.Point(20, 20)
        Me.Utab.Name = "Utab"
        Me.Utab.NavigationStyle = Infragistics.Win.UltraWinTabControl.NavigationStyle.Popup
        Me.Utab.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.Umenu})
        Me.Utab.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.Utab.ShowPartialTabs = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utab.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utab.Size = New System.Drawing.Size(776, 368)
        Me.Utab.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007
        Me.Utab.TabIndex = 1
        Me.Utab.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        Me.Utab.TabPadding = New System.Drawing.Size(10, 8)
        Me.Utab.TabPageMargins.Bottom = 0
        Me.Utab.TabPageMargins.Left = 0
        Me.Utab.TabPageMargins.Right = 0
        Me.Utab.TabPageMargins.Top = 0
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        UltraTab1.Appearance = Appearance3
        UltraTab1.Key = "id_client"
        UltraTab1.Tag = CType(0, Short)
        UltraTab1.Text = "Clients"
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        UltraTab2.Appearance = Appearance4
        UltraTab2.Key = "id_article"
        UltraTab2.Tag = CType(1, Short)
        UltraTab2.Text = "Articles"
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        UltraTab3.Appearance = Appearance5
        UltraTab3.Key = "id_divers"
        UltraTab3.Tag = CType(2, Short)
        UltraTab3.Text = "Divers"
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        UltraTab4.Appearance = Appearance6
        UltraTab4.Key = "id_donnees"
        UltraTab4.Tag = CType(3, Short)
        UltraTab4.Text = "Donnees"
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        UltraTab5.Appearance = Appearance7
        UltraTab5.Key = "id_option"
        UltraTab5.Tag = CType(4, Short)
        UltraTab5.Text = "Options"
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        UltraTab6.Appearance = Appearance8
        UltraTab6.Key = "id_infos"
        UltraTab6.Tag = CType(5, Short)
        UltraTab6.Text = "Info"
        Me.Utab.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6})
        Me.Utab.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal
        Me.Utab.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.Umenu)
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(116, 1)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(659, 366)
        '
        'Umenu
        '
        Me.Umenu.AcceptsFocus = Infragistics.Win.DefaultableBoolean.[True]
        Me.Umenu.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Umenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Umenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraExplorerBarItem1.Settings.ShowToolTips = Infragistics.Win.DefaultableBoolean.[False]
        UltraExplorerBarItem1.Text = "New Item"
        UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1})
        UltraExplorerBarGroup1.Settings.AllowDrag = Infragistics.Win.DefaultableBoolean.[False]
        UltraExplorerBarGroup1.Settings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        UltraExplorerBarGroup1.Settings.AllowItemDrop = Infragistics.Win.DefaultableBoolean.[False]
        UltraExplorerBarGroup1.Settings.AllowItemUncheck = Infragistics.Win.DefaultableBoolean.[False]
        UltraExplorerBarGroup1.Settings.BorderStyleItemArea = Infragistics.Win.UIElementBorderStyle.InsetSoft
        UltraExplorerBarGroup1.Settings.HotTracking = Infragistics.Win.DefaultableBoolean.[False]
        UltraExplorerBarGroup1.Settings.ShowExpansionIndicator = Infragistics.Win.DefaultableBoolean.[False]
        UltraExplorerBarGroup1.Text = "New Group"
        Me.Umenu.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1})
        Me.Umenu.GroupSettings.AllowDrag = Infragistics.Win.DefaultableBoolean.[False]
        Me.Umenu.GroupSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.Umenu.GroupSettings.AllowItemDrop = Infragistics.Win.DefaultableBoolean.[False]
        Me.Umenu.GroupSettings.AllowItemUncheck = Infragistics.Win.DefaultableBoolean.[False]
        Me.Umenu.GroupSettings.BorderStyleItemArea = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.Umenu.GroupSettings.ShowToolTips = Infragistics.Win.DefaultableBoolean.[False]
        Me.Umenu.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.LargeImages
        Me.Umenu.ImageListSmall = Me.Iml
        Me.Umenu.ImageSizeSmall = New System.Drawing.Size(32, 32)
        Me.Umenu.ItemSettings.AllowDragCopy = Infragistics.Win.UltraWinExplorerBar.ItemDragStyle.None
        Me.Umenu.ItemSettings.AllowDragMove = Infragistics.Win.UltraWinExplorerBar.ItemDragStyle.None
        Me.Umenu.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.Umenu.ItemSettings.HotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.Umenu.ItemSettings.HotTrackStyle = Infragistics.Win.UltraWinExplorerBar.ItemHotTrackStyle.HighlightEntireItem
        Me.Umenu.ItemSettings.MaxLines = 2
        Me.Umenu.ItemSettings.ShowToolTips = Infragistics.Win.DefaultableBoolean.[False]
        Me.Umenu.Location = New System.Drawing.Point(0, 0)
        Me.Umenu.Name = "Umenu"
        Me.Umenu.NavigationAllowGroupReorder = False
        Me.Umenu.NavigationOverflowButtonAreaVisible = False
        Me.Umenu.NavigationPaneExpandedState = Infragistics.Win.UltraWinExplorerBar.NavigationPaneExpandedState.Expanded
        Me.Umenu.ShowDefaultContextMenu = False
        Me.Umenu.Size = New System.Drawing.Size(659, 366)
        Me.Umenu.TabIndex = 19
        Me.Umenu.ViewStyle = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarViewStyle.Office2007
        '
        'Iml
        '
        Me.Iml.ImageStream = CType(resources.GetObject("Iml.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Iml.TransparentColor = System.Drawing.Color.Transparent
        Me.Iml.Images.SetKeyName(0, "Aide")
        Me.Iml.Images.SetKeyName(1, "EVRALIXWeb")
        Me.Iml.Images.SetKeyName(2, "EVRALIXSupport")
        Me.Iml.Images.SetKeyName(3, "EVRALIXInfo")
        Me.Iml.Images.SetKeyName(4, "Tools")
        Me.Iml.Images.SetKeyName(5, "AProposDe")
        Me.Iml.Images.SetKeyName(6, "OptionsEntreprise")
        Me.Iml.Images.SetKeyName(7, "OptionsStation")
        Me.Iml.Images.SetKeyName(8, "Commentaires")
        Me.Iml.Images.SetKeyName(9, "TVA")
        Me.Iml.Images.SetKeyName(10, "Utilisateurs")
        Me.Iml.Images.SetKeyName(11, "Traductions")
        Me.Iml.Images.SetKeyName(12, "Mes documents")
        Me.Iml.Images.SetKeyName(13, "Styles de documents")
        Me.Iml.Images.SetKeyName(14, "ExporterDonnees")
        Me.Iml.Images.SetKeyName(15, "ImporterDonnees")
        Me.Iml.Images.SetKeyName(16, "FichierArticles")
        Me.Iml.Images.SetKeyName(17, "Associations")
        Me.Iml.Images.SetKeyName(18, "AugmentationPrix")
        Me.Iml.Images.SetKeyName(19, "Dessins")
        Me.Iml.Images.SetKeyName(20, "Regroupements")
        Me.Iml.Images.SetKeyName(21, "Associations")
        Me.Iml.Images.SetKeyName(22, "Classification")
        Me.Iml.Images.SetKeyName(23, "ImportationGrilles")
        Me.Iml.Images.SetKeyName(24, "FormatsImport")
        Me.Iml.Images.SetKeyName(25, "FichierClients")
        Me.Iml.Images.SetKeyName(26, "Divers2")
        Me.Iml.Images.SetKeyName(27, "Divers4")
        Me.Iml.Images.SetKeyName(28, "Divers3")
        Me.Iml.Images.SetKeyName(29, "Divers1")
        Me.Iml.Images.SetKeyName(30, "Appellations")
        '
        'Usb
        '
        Me.Usb.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Usb.BorderStylePanel = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Usb.Location = New System.Drawing.Point(0, 408)
        Me.Usb.Name = "Usb"
        Appearance2.Image = "Access.ico"
        UltraStatusPanel1.Appearance = Appearance2
        UltraStatusPanel1.Key = "DataPath"
        UltraStatusPanel1.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
        UltraStatusPanel2.Key = "Version"
        UltraStatusPanel2.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
        UltraStatusPanel3.Key = "TmpPath"
        UltraStatusPanel3.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
        UltraStatusPanel4.Key = "User"
        UltraStatusPanel4.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
        UltraStatusPanel5.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        Me.Usb.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {UltraStatusPanel1, UltraStatusPanel2, UltraStatusPanel3, UltraStatusPanel4, UltraStatusPanel5})
        Me.Usb.Size = New System.Drawing.Size(816, 23)
        Me.Usb.TabIndex = 5
        Me.Usb.Text = "UltraStatusBar1"
        Me.Usb.ViewStyle = Infragistics.Win.UltraWinStatusBar.ViewStyle.Office2007
        '
        'FrmMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(816, 431)
        Me.Controls.Add(Me.PnlBackGround)
        Me.Controls.Add(Me.Usb)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(832, 469)
        Me.Name = "FrmMenu"
        Me.ShowInTaskbar = False
        Me.Text = "Menu"
        Me.PnlBackGround.ClientArea.ResumeLayout(False)
        Me.PnlBackGround.ResumeLayout(False)
        Me.PnlTransparent.ResumeLayout(False)
        CType(Me.Utab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Utab.ResumeLayout(False)
        Me.UltraTabSharedControlsPage1.ResumeLayout(False)
        CType(Me.Umenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Usb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlBackGround As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents PnlTransparent As System.Windows.Forms.Panel
    Friend WithEvents Usb As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Friend WithEvents Iml As System.Windows.Forms.ImageList
    Friend WithEvents Utab As Infragistics.Win.UltraWinTabControl.UltraTabStripControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents Umenu As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
End Class
