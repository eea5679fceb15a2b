Partial Class FrmMajArticlesUtilisation3
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMajArticlesUtilisation3))
        Dim ToolBar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("ToolBar")
        Dim id_nouveau5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_nouveau")
        Dim id_savemat10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_savemat")
        Dim id_savegam11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_savegam")
        Dim id_savefam12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_savefam")
        Dim id_savedec13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_savedec")
        Dim id_delmat14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_delmat")
        Dim id_delgam15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_delgam")
        Dim id_delfam16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_delfam")
        Dim id_deldec17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_deldec")
        Dim id_annulmat18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annulmat")
        Dim id_annulgam19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annulgam")
        Dim id_annulfam20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annulfam")
        Dim id_annuldec21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annuldec")
        Dim id_voir22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_voir")
        Dim Menu As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Menu")
        Dim Fichier6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Fichier")
        Dim id_edition6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_edition")
        Dim Fichier As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Fichier")
        Dim id_nouveau As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_nouveau")
        Dim id_savemat4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_savemat")
        Dim id_savegam4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_savegam")
        Dim id_savefam4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_savefam")
        Dim id_savedec4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_savedec")
        Dim id_delmat5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_delmat")
        Dim id_delgam5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_delgam")
        Dim id_delfam5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_delfam")
        Dim id_deldec5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_deldec")
        Dim id_close5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_close")
        Dim id_edition As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_edition")
        Dim id_annulmat4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annulmat")
        Dim id_annulgam4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annulgam")
        Dim id_annulfam4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annulfam")
        Dim id_annuldec4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annuldec")
        Dim id_voir As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_voir")
        Dim id_nouveau3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("id_nouveau")
        Dim id_newmat As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_newmat")
        Dim id_newgam As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_newgam")
        Dim id_newfam As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_newfam")
        Dim id_newdec As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_newdec")
        Dim id_newmat2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_newmat")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim id_newgam2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_newgam")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim id_newdec2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_newdec")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim id_newfam2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_newfam")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim id_savemat2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_savemat")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim id_delmat2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_delmat")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim id_annulmat2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annulmat")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim id_voir2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_voir")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim id_close2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_close")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim id_savegam2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_savegam")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim id_delgam2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_delgam")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim id_annulgam2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annulgam")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim id_savefam2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_savefam")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim id_delfam2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_delfam")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim id_annulfam2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annulfam")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim id_savedec2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_savedec")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim id_deldec2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_deldec")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim id_annuldec2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("id_annuldec")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Id_matiere As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Id_gamme As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim Id_famille As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim Id_decors As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim Id_empty As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Me.C1SplitCtner = New C1.Win.C1SplitContainer.C1SplitContainer()
        Me.C1SplitterPanel1 = New C1.Win.C1SplitContainer.C1SplitterPanel()
        Me.FgMatieres = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.C1SplitterPanel2 = New C1.Win.C1SplitContainer.C1SplitterPanel()
        Me.FgGammes = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.C1SplitterPanel3 = New C1.Win.C1SplitContainer.C1SplitterPanel()
        Me.FgFamilles = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.C1SplitterPanel4 = New C1.Win.C1SplitContainer.C1SplitterPanel()
        Me.FgDecors = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Utb = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Iml = New System.Windows.Forms.ImageList(Me.components)
        Me.Usb = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar()
        CType(Me.C1SplitCtner, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1SplitCtner.SuspendLayout()
        Me.C1SplitterPanel1.SuspendLayout()
        CType(Me.FgMatieres, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1SplitterPanel2.SuspendLayout()
        CType(Me.FgGammes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1SplitterPanel3.SuspendLayout()
        CType(Me.FgFamilles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1SplitterPanel4.SuspendLayout()
        CType(Me.FgDecors, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Usb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1SplitCtner
        '
        Me.C1SplitCtner.BackColor = System.Drawing.SystemColors.Window
        Me.C1SplitCtner.CollapsingCueColor = System.Drawing.Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.C1SplitCtner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1SplitCtner.FixedLineColor = System.Drawing.SystemColors.Window
        Me.C1SplitCtner.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.C1SplitCtner.Location = New System.Drawing.Point(0, 50)
        Me.C1SplitCtner.Name = "C1SplitCtner"
        Me.C1SplitCtner.Panels.Add(Me.C1SplitterPanel1)
        Me.C1SplitCtner.Panels.Add(Me.C1SplitterPanel2)
        Me.C1SplitCtner.Panels.Add(Me.C1SplitterPanel3)
        Me.C1SplitCtner.Panels.Add(Me.C1SplitterPanel4)
        Me.C1SplitCtner.Size = New System.Drawing.Size(1095, 489)
        Me.C1SplitCtner.SplitterColor = System.Drawing.SystemColors.Window
        Me.C1SplitCtner.TabIndex = 0
        Me.C1SplitCtner.UseParentVisualStyle = False
        '
        'C1SplitterPanel1
        '
        Me.C1SplitterPanel1.BackColor = System.Drawing.SystemColors.Window
        Me.C1SplitterPanel1.Controls.Add(Me.FgMatieres)
        Me.C1SplitterPanel1.Dock = C1.Win.C1SplitContainer.PanelDockStyle.Left
        Me.C1SplitterPanel1.Location = New System.Drawing.Point(0, 0)
        Me.C1SplitterPanel1.Name = "C1SplitterPanel1"
        Me.C1SplitterPanel1.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.C1SplitterPanel1.Size = New System.Drawing.Size(230, 489)
        Me.C1SplitterPanel1.SizeRatio = 21.048R
        Me.C1SplitterPanel1.TabIndex = 0
        Me.C1SplitterPanel1.Width = 230
        '
        'FgMatieres
        '
        Me.FgMatieres.AllowAddNew = True
        Me.FgMatieres.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.FgMatieres.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.FgMatieres.AutoResize = True
        Me.FgMatieres.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.FgMatieres.ColumnInfo = resources.GetString("FgMatieres.ColumnInfo")
        Me.FgMatieres.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FgMatieres.ExtendLastCol = True
        Me.FgMatieres.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.FgMatieres.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FgMatieres.Location = New System.Drawing.Point(3, 3)
        Me.FgMatieres.Name = "FgMatieres"
        Me.FgMatieres.Rows.Count = 1
        Me.FgMatieres.Rows.DefaultSize = 20
        Me.FgMatieres.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Cell
        Me.FgMatieres.Size = New System.Drawing.Size(227, 483)
        Me.FgMatieres.StyleInfo = resources.GetString("FgMatieres.StyleInfo")
        Me.FgMatieres.TabIndex = 1
        Me.FgMatieres.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
        '
        'C1SplitterPanel2
        '
        Me.C1SplitterPanel2.Controls.Add(Me.FgGammes)
        Me.C1SplitterPanel2.Dock = C1.Win.C1SplitContainer.PanelDockStyle.Left
        Me.C1SplitterPanel2.Location = New System.Drawing.Point(234, 0)
        Me.C1SplitterPanel2.Name = "C1SplitterPanel2"
        Me.C1SplitterPanel2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.C1SplitterPanel2.Size = New System.Drawing.Size(424, 489)
        Me.C1SplitterPanel2.SizeRatio = 49.436R
        Me.C1SplitterPanel2.TabIndex = 1
        Me.C1SplitterPanel2.Width = 424
        '
        'FgGammes
        '
        Me.FgGammes.AllowAddNew = True
        Me.FgGammes.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.FgGammes.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.FgGammes.AutoResize = True
        Me.FgGammes.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.FgGammes.ColumnInfo = resources.GetString("FgGammes.ColumnInfo")
        Me.FgGammes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FgGammes.ExtendLastCol = True
        Me.FgGammes.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.FgGammes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FgGammes.Location = New System.Drawing.Point(0, 3)
        Me.FgGammes.Name = "FgGammes"
        Me.FgGammes.Rows.Count = 1
        Me.FgGammes.Rows.DefaultSize = 20
        Me.FgGammes.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.FgGammes.Size = New System.Drawing.Size(424, 483)
        Me.FgGammes.StyleInfo = resources.GetString("FgGammes.StyleInfo")
        Me.FgGammes.TabIndex = 2
        Me.FgGammes.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
        '
        'C1SplitterPanel3
        '
        Me.C1SplitterPanel3.Controls.Add(Me.FgFamilles)
        Me.C1SplitterPanel3.Dock = C1.Win.C1SplitContainer.PanelDockStyle.Left
        Me.C1SplitterPanel3.Location = New System.Drawing.Point(662, 0)
        Me.C1SplitterPanel3.Name = "C1SplitterPanel3"
        Me.C1SplitterPanel3.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.C1SplitterPanel3.Size = New System.Drawing.Size(197, 489)
        Me.C1SplitterPanel3.SizeRatio = 45.808R
        Me.C1SplitterPanel3.TabIndex = 2
        Me.C1SplitterPanel3.Width = 197
        '
        'FgFamilles
        '
        Me.FgFamilles.AllowAddNew = True
        Me.FgFamilles.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.FgFamilles.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.FgFamilles.AutoResize = True
        Me.FgFamilles.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.FgFamilles.ColumnInfo = resources.GetString("FgFamilles.ColumnInfo")
        Me.FgFamilles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FgFamilles.ExtendLastCol = True
        Me.FgFamilles.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.FgFamilles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FgFamilles.Location = New System.Drawing.Point(0, 3)
        Me.FgFamilles.Name = "FgFamilles"
        Me.FgFamilles.Rows.Count = 1
        Me.FgFamilles.Rows.DefaultSize = 20
        Me.FgFamilles.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.FgFamilles.Size = New System.Drawing.Size(197, 483)
        Me.FgFamilles.StyleInfo = resources.GetString("FgFamilles.StyleInfo")
        Me.FgFamilles.TabIndex = 3
        Me.FgFamilles.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
        '
        'C1SplitterPanel4
        '
        Me.C1SplitterPanel4.Controls.Add(Me.FgDecors)
        Me.C1SplitterPanel4.Height = 100
        Me.C1SplitterPanel4.Location = New System.Drawing.Point(863, 0)
        Me.C1SplitterPanel4.Name = "C1SplitterPanel4"
        Me.C1SplitterPanel4.Padding = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.C1SplitterPanel4.Size = New System.Drawing.Size(232, 489)
        Me.C1SplitterPanel4.TabIndex = 3
        '
        'FgDecors
        '
        Me.FgDecors.AllowAddNew = True
        Me.FgDecors.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.FgDecors.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.FgDecors.AutoResize = True
        Me.FgDecors.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.FgDecors.ColumnInfo = resources.GetString("FgDecors.ColumnInfo")
        Me.FgDecors.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FgDecors.ExtendLastCol = True
        Me.FgDecors.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.FgDecors.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FgDecors.Location = New System.Drawing.Point(0, 3)
        Me.FgDecors.Name = "FgDecors"
        Me.FgDecors.Rows.Count = 1
        Me.FgDecors.Rows.DefaultSize = 20
        Me.FgDecors.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.FgDecors.Size = New System.Drawing.Size(229, 483)
        Me.FgDecors.StyleInfo = resources.GetString("FgDecors.StyleInfo")
        Me.FgDecors.TabIndex = 4
        Me.FgDecors.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
        '
        '_FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Left
        '
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 50)
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Left.Name = "_FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Left"
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 489)
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Left.ToolbarsManager = Me.Utb
        '
        'Utb
        '
        Me.Utb.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Me.Utb.DesignerFlags = 1
        Me.Utb.DockWithinContainer = Me
        Me.Utb.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.Utb.LockToolbars = True
        Me.Utb.MenuAnimationStyle = CType(2, Infragistics.Win.UltraWinToolbars.MenuAnimationStyle)
        Me.Utb.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.Utb.ShowFullMenusDelay = 500
        Me.Utb.ShowShortcutsInToolTips = True
        Me.Utb.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        ToolBar.DockedColumn = 0
        ToolBar.DockedRow = 1
        ToolBar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {id_nouveau5, id_savemat10, id_savegam11, id_savefam12, id_savedec13, id_delmat14, id_delgam15, id_delfam16, id_deldec17, id_annulmat18, id_annulgam19, id_annulfam20, id_annuldec21, id_voir22})
        ToolBar.Text = "ToolBar"
        Menu.DockedColumn = 0
        Menu.DockedRow = 0
        Menu.IsMainMenuBar = True
        Menu.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Fichier6, id_edition6})
        Menu.Text = "Menu"
        Me.Utb.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {ToolBar, Menu})
        Me.Utb.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[True]
        Me.Utb.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.Utb.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.Utb.ToolbarSettings.GrabHandleStyle = CType(1, Infragistics.Win.UltraWinToolbars.GrabHandleStyle)
        Fichier.SharedPropsInternal.Caption = "Fichier"
        Fichier.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {id_nouveau, id_savemat4, id_savegam4, id_savefam4, id_savedec4, id_delmat5, id_delgam5, id_delfam5, id_deldec5, id_close5})
        id_edition.SharedPropsInternal.Caption = "Edition"
        id_edition.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {id_annulmat4, id_annulgam4, id_annulfam4, id_annuldec4, id_voir})
        id_nouveau3.SharedPropsInternal.Caption = "Nouveau"
        id_nouveau3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {id_newmat, id_newgam, id_newfam, id_newdec})
        Appearance2.Image = resources.GetObject("Appearance2.Image")
        id_newmat2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        id_newmat2.SharedPropsInternal.Caption = "Matiere"
        id_newmat2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlM
        id_newmat2.Tag = 0
        Appearance3.Image = resources.GetObject("Appearance3.Image")
        id_newgam2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        id_newgam2.SharedPropsInternal.Caption = "Gamme"
        id_newgam2.SharedPropsInternal.Enabled = False
        id_newgam2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlG
        id_newgam2.Tag = 1
        Appearance4.Image = resources.GetObject("Appearance4.Image")
        id_newdec2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        id_newdec2.SharedPropsInternal.Caption = "Decor"
        id_newdec2.SharedPropsInternal.Enabled = False
        id_newdec2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlD
        id_newdec2.Tag = 1
        Appearance5.Image = resources.GetObject("Appearance5.Image")
        id_newfam2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        id_newfam2.SharedPropsInternal.Caption = "Famille"
        id_newfam2.SharedPropsInternal.Enabled = False
        id_newfam2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlF
        id_newfam2.Tag = 1
        Appearance6.Image = resources.GetObject("Appearance6.Image")
        id_savemat2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        id_savemat2.SharedPropsInternal.Caption = "Sauver matiere"
        id_savemat2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        id_savemat2.Tag = 1
        Appearance7.Image = resources.GetObject("Appearance7.Image")
        id_delmat2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        id_delmat2.SharedPropsInternal.Caption = "Supprimer matiere"
        id_delmat2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlDel
        id_delmat2.Tag = 1
        Appearance8.Image = resources.GetObject("Appearance8.Image")
        id_annulmat2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        id_annulmat2.SharedPropsInternal.Caption = "Annuler modif matiere"
        id_annulmat2.SharedPropsInternal.Enabled = False
        id_annulmat2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
        id_annulmat2.Tag = 1
        Appearance9.Image = resources.GetObject("Appearance9.Image")
        id_voir2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        id_voir2.SharedPropsInternal.Caption = "Voir"
        id_voir2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance10.Image = resources.GetObject("Appearance10.Image")
        id_close2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10
        id_close2.SharedPropsInternal.Caption = "Fermer"
        id_close2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.AltF4
        Appearance11.Image = resources.GetObject("Appearance11.Image")
        id_savegam2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        id_savegam2.SharedPropsInternal.Caption = "Sauver gamme"
        id_savegam2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        id_savegam2.Tag = 1
        Appearance12.Image = resources.GetObject("Appearance12.Image")
        id_delgam2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance12
        id_delgam2.SharedPropsInternal.Caption = "Supprimer gamme"
        id_delgam2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlDel
        id_delgam2.Tag = 1
        Appearance13.Image = resources.GetObject("Appearance13.Image")
        id_annulgam2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
        id_annulgam2.SharedPropsInternal.Caption = "Annuler modif gam"
        id_annulgam2.SharedPropsInternal.Enabled = False
        id_annulgam2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
        id_annulgam2.Tag = 1
        Appearance14.Image = resources.GetObject("Appearance14.Image")
        id_savefam2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
        id_savefam2.SharedPropsInternal.Caption = "Sauver famille"
        id_savefam2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        id_savefam2.Tag = 1
        Appearance15.Image = resources.GetObject("Appearance15.Image")
        id_delfam2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
        id_delfam2.SharedPropsInternal.Caption = "Supprimer famille"
        id_delfam2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlDel
        id_delfam2.Tag = 1
        Appearance16.Image = resources.GetObject("Appearance16.Image")
        id_annulfam2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16
        id_annulfam2.SharedPropsInternal.Caption = "Annuler modif fam"
        id_annulfam2.SharedPropsInternal.Enabled = False
        id_annulfam2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
        id_annulfam2.Tag = 1
        Appearance17.Image = resources.GetObject("Appearance17.Image")
        id_savedec2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance17
        id_savedec2.SharedPropsInternal.Caption = "Sauver decor"
        id_savedec2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        id_savedec2.Tag = 1
        Appearance18.Image = resources.GetObject("Appearance18.Image")
        id_deldec2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance18
        id_deldec2.SharedPropsInternal.Caption = "Supprimer decor"
        id_deldec2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlDel
        id_deldec2.Tag = 1
        Appearance19.Image = resources.GetObject("Appearance19.Image")
        id_annuldec2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance19
        id_annuldec2.SharedPropsInternal.Caption = "Annuler modif decor"
        id_annuldec2.SharedPropsInternal.Enabled = False
        id_annuldec2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
        id_annuldec2.Tag = 1
        Me.Utb.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Fichier, id_edition, id_nouveau3, id_newmat2, id_newgam2, id_newdec2, id_newfam2, id_savemat2, id_delmat2, id_annulmat2, id_voir2, id_close2, id_savegam2, id_delgam2, id_annulgam2, id_savefam2, id_delfam2, id_annulfam2, id_savedec2, id_deldec2, id_annuldec2})
        '
        '_FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Right
        '
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1095, 50)
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Right.Name = "_FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Right"
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 489)
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Right.ToolbarsManager = Me.Utb
        '
        '_FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Top
        '
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Top.Name = "_FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Top"
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1095, 50)
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Top.ToolbarsManager = Me.Utb
        '
        '_FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Bottom
        '
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 539)
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Bottom.Name = "_FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Bottom"
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1095, 0)
        Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Utb
        '
        'Iml
        '
        Me.Iml.ImageStream = CType(resources.GetObject("Iml.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Iml.TransparentColor = System.Drawing.Color.Transparent
        Me.Iml.Images.SetKeyName(0, "Arrow")
        '
        'Usb
        '
        Me.Usb.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Usb.BorderStylePanel = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Usb.Location = New System.Drawing.Point(0, 539)
        Me.Usb.Name = "Usb"
        Appearance22.Image = "Access.ico"
        Id_matiere.Appearance = Appearance22
        Id_matiere.Key = "id_matiere"
        Id_matiere.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        Id_gamme.Key = "id_gamme"
        Id_gamme.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        Id_famille.Key = "id_famille"
        Id_famille.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        Id_decors.Key = "id_decors"
        Id_decors.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        Id_empty.Key = "id_empty"
        Id_empty.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
        Me.Usb.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {Id_matiere, Id_gamme, Id_famille, Id_decors, Id_empty})
        Me.Usb.Size = New System.Drawing.Size(1095, 23)
        Me.Usb.TabIndex = 6
        Me.Usb.Text = "UltraStatusBar1"
        Me.Usb.ViewStyle = Infragistics.Win.UltraWinStatusBar.ViewStyle.Office2007
        '
        'FrmMajArticlesUtilisation3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(1095, 562)
        Me.Controls.Add(Me.C1SplitCtner)
        Me.Controls.Add(Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me.Usb)
        Me.Controls.Add(Me._FrmMajArticlesUtilisation3_Toolbars_Dock_Area_Top)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "FrmMajArticlesUtilisation3"
        Me.ShowInTaskbar = False
        Me.Text = "Classification"
        CType(Me.C1SplitCtner, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1SplitCtner.ResumeLayout(False)
        Me.C1SplitterPanel1.ResumeLayout(False)
        CType(Me.FgMatieres, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1SplitterPanel2.ResumeLayout(False)
        CType(Me.FgGammes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1SplitterPanel3.ResumeLayout(False)
        CType(Me.FgFamilles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1SplitterPanel4.ResumeLayout(False)
        CType(Me.FgDecors, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Utb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Usb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
