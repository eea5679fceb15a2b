<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class g_ctrl_ImageToolTip
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim AppearanceA As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lbl = New Infragistics.Win.Misc.UltraLabel
        Me.pic = New System.Windows.Forms.PictureBox
        Me.tmr = New System.Windows.Forms.Timer(Me.components)
        Me.lblFileNotFound = New System.Windows.Forms.Label
        CType(Me.pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl
        '
        AppearanceA.BackColor = System.Drawing.Color.DarkGray
        AppearanceA.BackColor2 = System.Drawing.Color.WhiteSmoke
        AppearanceA.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        AppearanceA.TextHAlignAsString = "Center"
        AppearanceA.TextVAlignAsString = "Middle"
        Me.lbl.Appearance = AppearanceA
        Me.lbl.AutoSize = True
        Me.lbl.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl.InnerBorderPadding = New System.Drawing.Size(0, 2)
        Me.lbl.Location = New System.Drawing.Point(0, 0)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(148, 20)
        Me.lbl.TabIndex = 2
        Me.lbl.Text = "*Image caption"
        Me.lbl.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        '
        'pic
        '
        Me.pic.BackColor = System.Drawing.SystemColors.Window
        Me.pic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic.Location = New System.Drawing.Point(0, 20)
        Me.pic.Name = "pic"
        Me.pic.Size = New System.Drawing.Size(148, 128)
        Me.pic.TabIndex = 3
        Me.pic.TabStop = False
        '
        'tmr
        '
        Me.tmr.Interval = 750
        '
        'lblFileNotFound
        '
        Me.lblFileNotFound.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFileNotFound.Location = New System.Drawing.Point(32, 47)
        Me.lblFileNotFound.Name = "lblFileNotFound"
        Me.lblFileNotFound.Size = New System.Drawing.Size(93, 74)
        Me.lblFileNotFound.TabIndex = 4
        Me.lblFileNotFound.Text = "*File not found"
        Me.lblFileNotFound.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'g_ctrl_ImageToolTip
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.lblFileNotFound)
        Me.Controls.Add(Me.pic)
        Me.Controls.Add(Me.lbl)
        Me.Enabled = False
        Me.Name = "g_ctrl_ImageToolTip"
        Me.Size = New System.Drawing.Size(148, 148)
        CType(Me.pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents pic As System.Windows.Forms.PictureBox
    Friend WithEvents tmr As System.Windows.Forms.Timer
    Friend WithEvents lblFileNotFound As System.Windows.Forms.Label

End Class
