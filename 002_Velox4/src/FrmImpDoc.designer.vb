<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmImpDoc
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
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmImpDoc))
        Me.SplitCtner = New System.Windows.Forms.SplitContainer()
        Me.PnlPrint = New System.Windows.Forms.Panel()
        Me.CboDocument = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblDocument = New System.Windows.Forms.Label()
        Me.CboImp = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblImp = New System.Windows.Forms.Label()
        Me.NumCopie = New C1.Win.C1Input.C1NumericEdit()
        Me.LblCopie = New System.Windows.Forms.Label()
        Me.BtnPrint = New System.Windows.Forms.Button()
        Me.StiViewerCtrl = New Stimulsoft.Report.Viewer.StiViewerControl()
        Me.StiRapport = New Stimulsoft.Report.StiReport()
        Me.SplitCtner.Panel1.SuspendLayout()
        Me.SplitCtner.Panel2.SuspendLayout()
        Me.SplitCtner.SuspendLayout()
        Me.PnlPrint.SuspendLayout()
        CType(Me.CboDocument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboImp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumCopie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitCtner
        '
        Me.SplitCtner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitCtner.Location = New System.Drawing.Point(0, 0)
        Me.SplitCtner.Name = "SplitCtner"
        '
        'SplitCtner.Panel1
        '
        Me.SplitCtner.Panel1.Controls.Add(Me.PnlPrint)
        Me.SplitCtner.Panel1MinSize = 340
        '
        'SplitCtner.Panel2
        '
        Me.SplitCtner.Panel2.Controls.Add(Me.StiViewerCtrl)
        Me.SplitCtner.Size = New System.Drawing.Size(1030, 623)
        Me.SplitCtner.SplitterDistance = 343
        Me.SplitCtner.TabIndex = 0
        '
        'PnlPrint
        '
        Me.PnlPrint.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlPrint.Controls.Add(Me.CboDocument)
        Me.PnlPrint.Controls.Add(Me.LblDocument)
        Me.PnlPrint.Controls.Add(Me.CboImp)
        Me.PnlPrint.Controls.Add(Me.LblImp)
        Me.PnlPrint.Controls.Add(Me.NumCopie)
        Me.PnlPrint.Controls.Add(Me.LblCopie)
        Me.PnlPrint.Controls.Add(Me.BtnPrint)
        Me.PnlPrint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlPrint.Location = New System.Drawing.Point(0, 0)
        Me.PnlPrint.Name = "PnlPrint"
        Me.PnlPrint.Size = New System.Drawing.Size(343, 623)
        Me.PnlPrint.TabIndex = 0
        '
        'CboDocument
        '
        Appearance20.BackColor = System.Drawing.Color.White
        Appearance20.BackColor2 = System.Drawing.Color.White
        Me.CboDocument.Appearance = Appearance20
        Me.CboDocument.BackColor = System.Drawing.Color.White
        Me.CboDocument.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.CboDocument.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboDocument.Location = New System.Drawing.Point(117, 63)
        Me.CboDocument.Name = "CboDocument"
        Me.CboDocument.Size = New System.Drawing.Size(198, 21)
        Me.CboDocument.TabIndex = 13
        '
        'LblDocument
        '
        Me.LblDocument.Location = New System.Drawing.Point(12, 63)
        Me.LblDocument.Name = "LblDocument"
        Me.LblDocument.Size = New System.Drawing.Size(99, 21)
        Me.LblDocument.TabIndex = 12
        Me.LblDocument.Text = "Document"
        Me.LblDocument.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CboImp
        '
        Appearance14.BackColor = System.Drawing.Color.White
        Appearance14.BackColor2 = System.Drawing.Color.White
        Me.CboImp.Appearance = Appearance14
        Me.CboImp.BackColor = System.Drawing.Color.White
        Me.CboImp.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.CboImp.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboImp.Location = New System.Drawing.Point(117, 36)
        Me.CboImp.Name = "CboImp"
        Me.CboImp.Size = New System.Drawing.Size(198, 21)
        Me.CboImp.TabIndex = 11
        '
        'LblImp
        '
        Me.LblImp.Location = New System.Drawing.Point(12, 36)
        Me.LblImp.Name = "LblImp"
        Me.LblImp.Size = New System.Drawing.Size(99, 21)
        Me.LblImp.TabIndex = 3
        Me.LblImp.Text = "Imprimante"
        Me.LblImp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumCopie
        '
        Me.NumCopie.AutoSize = False
        Me.NumCopie.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.NumCopie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NumCopie.Calculator.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.NumCopie.Calculator.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.NumCopie.Calculator.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.NumCopie.DataType = GetType(Byte)
        Me.NumCopie.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumCopie.Label = Me.LblCopie
        Me.NumCopie.Location = New System.Drawing.Point(117, 9)
        Me.NumCopie.Name = "NumCopie"
        Me.NumCopie.NullText = "1"
        Me.NumCopie.Size = New System.Drawing.Size(93, 21)
        Me.NumCopie.TabIndex = 2
        Me.NumCopie.Tag = Nothing
        Me.NumCopie.TrimStart = True
        Me.NumCopie.Value = CType(1, Byte)
        Me.NumCopie.VerticalAlign = C1.Win.C1Input.VerticalAlignEnum.Center
        Me.NumCopie.VisibleButtons = C1.Win.C1Input.DropDownControlButtonFlags.UpDown
        Me.NumCopie.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.NumCopie.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'LblCopie
        '
        Me.LblCopie.Location = New System.Drawing.Point(12, 9)
        Me.LblCopie.Name = "LblCopie"
        Me.LblCopie.Size = New System.Drawing.Size(99, 21)
        Me.LblCopie.TabIndex = 1
        Me.LblCopie.Text = "Copies"
        Me.LblCopie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnPrint
        '
        Me.BtnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPrint.Image = CType(resources.GetObject("BtnPrint.Image"), System.Drawing.Image)
        Me.BtnPrint.Location = New System.Drawing.Point(186, 90)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(129, 43)
        Me.BtnPrint.TabIndex = 0
        Me.BtnPrint.Text = "Imprimer"
        Me.BtnPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnPrint.UseVisualStyleBackColor = True
        '
        'StiViewerCtrl
        '
        Me.StiViewerCtrl.AllowDrop = True
        Me.StiViewerCtrl.BackColor = System.Drawing.SystemColors.Window
        Me.StiViewerCtrl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiViewerCtrl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StiViewerCtrl.Location = New System.Drawing.Point(0, 0)
        Me.StiViewerCtrl.Name = "StiViewerCtrl"
        Me.StiViewerCtrl.Report = Me.StiRapport
        Me.StiViewerCtrl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StiViewerCtrl.ShowBookmarksPanel = False
        Me.StiViewerCtrl.ShowCloseButton = False
        Me.StiViewerCtrl.ShowContextMenu = False
        Me.StiViewerCtrl.ShowEditor = False
        Me.StiViewerCtrl.ShowFullScreen = False
        Me.StiViewerCtrl.ShowOpen = False
        Me.StiViewerCtrl.ShowPageDelete = False
        Me.StiViewerCtrl.ShowPageDesign = False
        Me.StiViewerCtrl.ShowPageNew = False
        Me.StiViewerCtrl.ShowPageViewMode = False
        Me.StiViewerCtrl.ShowSaveDocumentFile = False
        Me.StiViewerCtrl.ShowSendEMailDocumentFile = False
        Me.StiViewerCtrl.ShowViewModeContinuous = False
        Me.StiViewerCtrl.ShowViewModeMultiplePages = False
        Me.StiViewerCtrl.ShowViewModeSinglePage = False
        Me.StiViewerCtrl.ShowZoom = True
        Me.StiViewerCtrl.ShowZoomMultiplePages = False
        Me.StiViewerCtrl.ShowZoomTwoPages = False
        Me.StiViewerCtrl.Size = New System.Drawing.Size(683, 623)
        Me.StiViewerCtrl.TabIndex = 2
        '
        'StiRapport
        '
        Me.StiRapport.EngineVersion = Stimulsoft.Report.Engine.StiEngineVersion.EngineV2
        Me.StiRapport.ReferencedAssemblies = New String() {"System.Dll", "System.Drawing.Dll", "System.Windows.Forms.Dll", "System.Data.Dll", "System.Xml.Dll", "Stimulsoft.Controls.Dll", "Stimulsoft.Base.Dll", "Stimulsoft.Report.Dll"}
        Me.StiRapport.ReportAlias = "StiRapport"
        Me.StiRapport.ReportGuid = "db07aff3f9c44f0f8d803d5398cf2a84"
        Me.StiRapport.ReportName = "StiRapport"
        Me.StiRapport.ReportSource = Nothing
        Me.StiRapport.ReportUnit = Stimulsoft.Report.StiReportUnitType.Centimeters
        Me.StiRapport.ScriptLanguage = Stimulsoft.Report.StiReportLanguageType.VB
        Me.StiRapport.UseProgressInThread = False
        '
        'FrmImpDoc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(1030, 623)
        Me.Controls.Add(Me.SplitCtner)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1046, 661)
        Me.Name = "FrmImpDoc"
        Me.ShowInTaskbar = False
        Me.Text = "Imprimer"
        Me.SplitCtner.Panel1.ResumeLayout(False)
        Me.SplitCtner.Panel2.ResumeLayout(False)
        Me.SplitCtner.ResumeLayout(False)
        Me.PnlPrint.ResumeLayout(False)
        Me.PnlPrint.PerformLayout()
        CType(Me.CboDocument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboImp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumCopie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitCtner As System.Windows.Forms.SplitContainer
    Friend WithEvents PnlPrint As System.Windows.Forms.Panel
    Friend WithEvents StiViewerCtrl As Stimulsoft.Report.Viewer.StiViewerControl
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents LblCopie As System.Windows.Forms.Label
    Friend WithEvents NumCopie As C1.Win.C1Input.C1NumericEdit
    Friend WithEvents LblImp As System.Windows.Forms.Label
    Friend WithEvents CboImp As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboDocument As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblDocument As System.Windows.Forms.Label
    Friend WithEvents StiRapport As Stimulsoft.Report.StiReport
End Class
