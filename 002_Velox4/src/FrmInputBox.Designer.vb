<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmInputBox
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents txtReponse As System.Windows.Forms.TextBox
	Public WithEvents cmdOk As System.Windows.Forms.Button
	Public WithEvents cmdAnnuler As System.Windows.Forms.Button
	Public WithEvents imaMessage As System.Windows.Forms.PictureBox
	Public WithEvents lblMessage As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim ComponentResourceManager1 As New System.ComponentModel.ComponentResourceManager(GetType(FrmInputBox))
        Me.txtReponse = New System.Windows.Forms.TextBox
        Me.cmdOk = New System.Windows.Forms.Button
        Me.cmdAnnuler = New System.Windows.Forms.Button
        Me.imaMessage = New System.Windows.Forms.PictureBox
        Me.lblMessage = New System.Windows.Forms.Label
        CType(Me.imaMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtReponse
        '
        Me.txtReponse.AcceptsReturn = True
        Me.txtReponse.BackColor = System.Drawing.SystemColors.Window
        Me.txtReponse.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtReponse.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReponse.Location = New System.Drawing.Point(65, 55)
        Me.txtReponse.MaxLength = 0
        Me.txtReponse.Name = "txtReponse"
        Me.txtReponse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtReponse.Size = New System.Drawing.Size(321, 20)
        Me.txtReponse.TabIndex = 8
        '
        'cmdOk
        '
        Me.cmdOk.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOk.Location = New System.Drawing.Point(177, 87)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOk.Size = New System.Drawing.Size(88, 24)
        Me.cmdOk.TabIndex = 7
        Me.cmdOk.Text = "Ok"
        Me.cmdOk.UseVisualStyleBackColor = False
        '
        'cmdAnnuler
        '
        Me.cmdAnnuler.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAnnuler.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAnnuler.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAnnuler.Location = New System.Drawing.Point(276, 87)
        Me.cmdAnnuler.Name = "cmdAnnuler"
        Me.cmdAnnuler.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAnnuler.Size = New System.Drawing.Size(88, 24)
        Me.cmdAnnuler.TabIndex = 6
        Me.cmdAnnuler.Text = "Annuler"
        Me.cmdAnnuler.UseVisualStyleBackColor = False
        '
        'imaMessage
        '
        Me.imaMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.imaMessage.Image = CType(ComponentResourceManager1.GetObject("imaMessage.Image"), System.Drawing.Image)
        Me.imaMessage.Location = New System.Drawing.Point(17, 31)
        Me.imaMessage.Name = "imaMessage"
        Me.imaMessage.Size = New System.Drawing.Size(32, 32)
        Me.imaMessage.TabIndex = 9
        Me.imaMessage.TabStop = False
        '
        'lblMessage
        '
        Me.lblMessage.BackColor = System.Drawing.SystemColors.Control
        Me.lblMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMessage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMessage.Location = New System.Drawing.Point(65, 23)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMessage.Size = New System.Drawing.Size(321, 17)
        Me.lblMessage.TabIndex = 5
        Me.lblMessage.Text = "*Message"
        '
        'FrmInputBox
        '
        Me.AcceptButton = Me.cmdOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdAnnuler
        Me.ClientSize = New System.Drawing.Size(400, 120)
        Me.Controls.Add(Me.txtReponse)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.cmdAnnuler)
        Me.Controls.Add(Me.imaMessage)
        Me.Controls.Add(Me.lblMessage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInputBox"
        Me.ShowIcon = False
        Me.Text = "*frmInputBox"
        CType(Me.imaMessage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
