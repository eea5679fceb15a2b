<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class d_frm_TransferFTP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(d_frm_TransferFTP))
        Me.lst = New System.Windows.Forms.ListBox
        Me.tmr = New System.Windows.Forms.Timer(Me.components)
        Me.InputpanelTexte = New C1.Win.C1InputPanel.C1InputPanel
        Me.GrpFTP = New C1.Win.C1InputPanel.InputGroupHeader
        Me.txtFileName = New C1.Win.C1InputPanel.InputTextBox
        Me.txtRemoteFileName = New C1.Win.C1InputPanel.InputTextBox
        Me.txtHost = New C1.Win.C1InputPanel.InputTextBox
        Me.txtVitesse = New C1.Win.C1InputPanel.InputTextBox
        Me.Pgb = New C1.Win.C1InputPanel.InputProgressBar
        Me.Pic = New System.Windows.Forms.PictureBox
        Me.fg = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.Iml16 = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.InputpanelTexte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lst
        '
        Me.lst.FormattingEnabled = True
        Me.lst.Location = New System.Drawing.Point(551, 42)
        Me.lst.Name = "lst"
        Me.lst.Size = New System.Drawing.Size(63, 160)
        Me.lst.TabIndex = 4
        '
        'tmr
        '
        Me.tmr.Interval = 500
        '
        'InputpanelTexte
        '
        Me.InputpanelTexte.BackColor = System.Drawing.SystemColors.Window
        Me.InputpanelTexte.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.InputpanelTexte.BorderThickness = 1
        Me.InputpanelTexte.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.InputpanelTexte.ForeColor = System.Drawing.SystemColors.WindowText
        Me.InputpanelTexte.Items.Add(Me.GrpFTP)
        Me.InputpanelTexte.Items.Add(Me.txtFileName)
        Me.InputpanelTexte.Items.Add(Me.txtRemoteFileName)
        Me.InputpanelTexte.Items.Add(Me.txtHost)
        Me.InputpanelTexte.Items.Add(Me.txtVitesse)
        Me.InputpanelTexte.Items.Add(Me.Pgb)
        Me.InputpanelTexte.Location = New System.Drawing.Point(2, 0)
        Me.InputpanelTexte.Name = "InputpanelTexte"
        Me.InputpanelTexte.Size = New System.Drawing.Size(428, 450)
        Me.InputpanelTexte.SmoothScrolling = True
        Me.InputpanelTexte.TabIndex = 8
        Me.InputpanelTexte.VisualStyle = C1.Win.C1InputPanel.VisualStyle.Custom
        '
        'GrpFTP
        '
        Me.GrpFTP.Name = "GrpFTP"
        Me.GrpFTP.Text = "FTP"
        '
        'txtFileName
        '
        Me.txtFileName.Enabled = False
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Padding = New System.Windows.Forms.Padding(60, 7, 0, 0)
        Me.txtFileName.Width = 404
        '
        'txtRemoteFileName
        '
        Me.txtRemoteFileName.Enabled = False
        Me.txtRemoteFileName.Name = "txtRemoteFileName"
        Me.txtRemoteFileName.Padding = New System.Windows.Forms.Padding(0, 7, 0, 0)
        Me.txtRemoteFileName.Width = 402
        '
        'txtHost
        '
        Me.txtHost.Break = C1.Win.C1InputPanel.BreakType.None
        Me.txtHost.Enabled = False
        Me.txtHost.Name = "txtHost"
        Me.txtHost.Padding = New System.Windows.Forms.Padding(0, 7, 0, 0)
        Me.txtHost.Width = 287
        '
        'txtVitesse
        '
        Me.txtVitesse.Enabled = False
        Me.txtVitesse.Name = "txtVitesse"
        Me.txtVitesse.Padding = New System.Windows.Forms.Padding(0, 7, 0, 0)
        Me.txtVitesse.Width = 110
        '
        'Pgb
        '
        Me.Pgb.Height = 27
        Me.Pgb.Name = "Pgb"
        Me.Pgb.Padding = New System.Windows.Forms.Padding(2, 7, 2, 2)
        Me.Pgb.Width = 401
        '
        'Pic
        '
        Me.Pic.BackColor = System.Drawing.SystemColors.Window
        Me.Pic.Image = CType(resources.GetObject("Pic.Image"), System.Drawing.Image)
        Me.Pic.InitialImage = CType(resources.GetObject("Pic.InitialImage"), System.Drawing.Image)
        Me.Pic.Location = New System.Drawing.Point(12, 30)
        Me.Pic.Name = "Pic"
        Me.Pic.Size = New System.Drawing.Size(39, 36)
        Me.Pic.TabIndex = 9
        Me.Pic.TabStop = False
        '
        'fg
        '
        Me.fg.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.fg.AllowEditing = False
        Me.fg.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.fg.ColumnInfo = "2,0,0,0,0,95,Columns:0{Width:35;AllowDragging:False;AllowEditing:False;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.fg.EditOptions = CType(97, C1.Win.C1FlexGrid.EditFlags)
        Me.fg.Enabled = False
        Me.fg.ExtendLastCol = True
        Me.fg.HighLight = C1.Win.C1FlexGrid.HighLightEnum.Never
        Me.fg.Location = New System.Drawing.Point(12, 161)
        Me.fg.Name = "fg"
        Me.fg.Rows.Count = 14
        Me.fg.Rows.DefaultSize = 19
        Me.fg.Rows.Fixed = 0
        Me.fg.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Cell
        Me.fg.Size = New System.Drawing.Size(405, 278)
        Me.fg.StyleInfo = resources.GetString("fg.StyleInfo")
        Me.fg.TabIndex = 10
        '
        'Iml16
        '
        Me.Iml16.ImageStream = CType(resources.GetObject("Iml16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Iml16.TransparentColor = System.Drawing.Color.Transparent
        Me.Iml16.Images.SetKeyName(0, "Delete")
        Me.Iml16.Images.SetKeyName(1, "Ok")
        Me.Iml16.Images.SetKeyName(2, "Task")
        '
        'd_frm_TransferFTP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 456)
        Me.Controls.Add(Me.fg)
        Me.Controls.Add(Me.Pic)
        Me.Controls.Add(Me.InputpanelTexte)
        Me.Controls.Add(Me.lst)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "d_frm_TransferFTP"
        Me.ShowInTaskbar = False
        Me.Text = "FTP"
        CType(Me.InputpanelTexte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lst As System.Windows.Forms.ListBox
    Friend WithEvents tmr As System.Windows.Forms.Timer
    Friend WithEvents InputpanelTexte As C1.Win.C1InputPanel.C1InputPanel
    Friend WithEvents GrpFTP As C1.Win.C1InputPanel.InputGroupHeader
    Friend WithEvents txtFileName As C1.Win.C1InputPanel.InputTextBox
    Friend WithEvents txtRemoteFileName As C1.Win.C1InputPanel.InputTextBox
    Friend WithEvents Pic As System.Windows.Forms.PictureBox
    Friend WithEvents txtHost As C1.Win.C1InputPanel.InputTextBox
    Friend WithEvents txtVitesse As C1.Win.C1InputPanel.InputTextBox
    Friend WithEvents Pgb As C1.Win.C1InputPanel.InputProgressBar
    Friend WithEvents fg As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents Iml16 As System.Windows.Forms.ImageList
End Class
