<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUtilisateur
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmUtilisateur))
        Me.chkChanger = New System.Windows.Forms.CheckBox
        Me.cmdAnnule = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.txtMotDePasse = New System.Windows.Forms.TextBox
        Me.txtInitiales = New System.Windows.Forms.TextBox
        Me.lblLabel0 = New System.Windows.Forms.Label
        Me.lblLabel2 = New System.Windows.Forms.Label
        Me.lblLabel1 = New System.Windows.Forms.Label
        Me.pnlBackGround = New System.Windows.Forms.Panel
        Me.lblImage = New System.Windows.Forms.Label
        Me.iml = New System.Windows.Forms.ImageList(Me.components)
        Me.ttip = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlBackGround.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkChanger
        '
        Me.chkChanger.BackColor = System.Drawing.SystemColors.Window
        Me.chkChanger.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkChanger.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkChanger.Location = New System.Drawing.Point(126, 120)
        Me.chkChanger.Name = "chkChanger"
        Me.chkChanger.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkChanger.Size = New System.Drawing.Size(179, 17)
        Me.chkChanger.TabIndex = 14
        Me.chkChanger.Text = "Changer"
        Me.ttip.SetToolTip(Me.chkChanger, "Cochez cette case pour changer le mot de passe")
        Me.chkChanger.UseVisualStyleBackColor = False
        '
        'cmdAnnule
        '
        Me.cmdAnnule.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAnnule.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAnnule.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAnnule.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAnnule.Location = New System.Drawing.Point(235, 154)
        Me.cmdAnnule.Name = "cmdAnnule"
        Me.cmdAnnule.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAnnule.Size = New System.Drawing.Size(78, 24)
        Me.cmdAnnule.TabIndex = 9
        Me.cmdAnnule.Text = "Annuler"
        Me.cmdAnnule.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Enabled = False
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(148, 154)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(78, 24)
        Me.cmdOK.TabIndex = 8
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'txtMotDePasse
        '
        Me.txtMotDePasse.AcceptsReturn = True
        Me.txtMotDePasse.BackColor = System.Drawing.SystemColors.Window
        Me.txtMotDePasse.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMotDePasse.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMotDePasse.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMotDePasse.Location = New System.Drawing.Point(126, 94)
        Me.txtMotDePasse.MaxLength = 0
        Me.txtMotDePasse.Name = "txtMotDePasse"
        Me.txtMotDePasse.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtMotDePasse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMotDePasse.Size = New System.Drawing.Size(182, 20)
        Me.txtMotDePasse.TabIndex = 13
        '
        'txtInitiales
        '
        Me.txtInitiales.AcceptsReturn = True
        Me.txtInitiales.BackColor = System.Drawing.SystemColors.Window
        Me.txtInitiales.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInitiales.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInitiales.Location = New System.Drawing.Point(126, 62)
        Me.txtInitiales.MaxLength = 0
        Me.txtInitiales.Name = "txtInitiales"
        Me.txtInitiales.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInitiales.Size = New System.Drawing.Size(182, 20)
        Me.txtInitiales.TabIndex = 11
        '
        'lblLabel0
        '
        Me.lblLabel0.BackColor = System.Drawing.SystemColors.Window
        Me.lblLabel0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabel0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabel0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabel0.Location = New System.Drawing.Point(69, 11)
        Me.lblLabel0.Name = "lblLabel0"
        Me.lblLabel0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabel0.Size = New System.Drawing.Size(236, 37)
        Me.lblLabel0.TabIndex = 15
        Me.lblLabel0.Text = "Vous devez vous identifier :"
        Me.lblLabel0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLabel2
        '
        Me.lblLabel2.BackColor = System.Drawing.SystemColors.Window
        Me.lblLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabel2.Location = New System.Drawing.Point(7, 99)
        Me.lblLabel2.Name = "lblLabel2"
        Me.lblLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabel2.Size = New System.Drawing.Size(113, 13)
        Me.lblLabel2.TabIndex = 12
        Me.lblLabel2.Text = "Mot de passe :"
        Me.lblLabel2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLabel1
        '
        Me.lblLabel1.BackColor = System.Drawing.SystemColors.Window
        Me.lblLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabel1.Location = New System.Drawing.Point(7, 66)
        Me.lblLabel1.Name = "lblLabel1"
        Me.lblLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLabel1.Size = New System.Drawing.Size(113, 13)
        Me.lblLabel1.TabIndex = 10
        Me.lblLabel1.Text = "Initiales :"
        Me.lblLabel1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pnlBackGround
        '
        Me.pnlBackGround.BackColor = System.Drawing.SystemColors.Window
        Me.pnlBackGround.Controls.Add(Me.lblImage)
        Me.pnlBackGround.Controls.Add(Me.chkChanger)
        Me.pnlBackGround.Controls.Add(Me.lblLabel0)
        Me.pnlBackGround.Controls.Add(Me.txtInitiales)
        Me.pnlBackGround.Controls.Add(Me.lblLabel1)
        Me.pnlBackGround.Controls.Add(Me.txtMotDePasse)
        Me.pnlBackGround.Controls.Add(Me.lblLabel2)
        Me.pnlBackGround.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBackGround.Location = New System.Drawing.Point(0, 0)
        Me.pnlBackGround.Name = "pnlBackGround"
        Me.pnlBackGround.Size = New System.Drawing.Size(319, 145)
        Me.pnlBackGround.TabIndex = 17
        '
        'lblImage
        '
        Me.lblImage.ImageKey = "Password_Intro.ico"
        Me.lblImage.ImageList = Me.iml
        Me.lblImage.Location = New System.Drawing.Point(16, 11)
        Me.lblImage.Name = "lblImage"
        Me.lblImage.Size = New System.Drawing.Size(48, 48)
        Me.lblImage.TabIndex = 0
        '
        'iml
        '
        Me.iml.ImageStream = CType(resources.GetObject("iml.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.iml.TransparentColor = System.Drawing.Color.Transparent
        Me.iml.Images.SetKeyName(0, "Password_Intro.ico")
        '
        'FrmUtilisateur
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdAnnule
        Me.ClientSize = New System.Drawing.Size(319, 182)
        Me.Controls.Add(Me.pnlBackGround)
        Me.Controls.Add(Me.cmdAnnule)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmUtilisateur"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Saisie mot de passe"
        Me.pnlBackGround.ResumeLayout(False)
        Me.pnlBackGround.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents chkChanger As System.Windows.Forms.CheckBox
    Public WithEvents cmdAnnule As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents txtMotDePasse As System.Windows.Forms.TextBox
    Public WithEvents txtInitiales As System.Windows.Forms.TextBox
    Public WithEvents lblLabel0 As System.Windows.Forms.Label
    Public WithEvents lblLabel2 As System.Windows.Forms.Label
    Public WithEvents lblLabel1 As System.Windows.Forms.Label
    Friend WithEvents pnlBackGround As System.Windows.Forms.Panel
    Friend WithEvents lblImage As System.Windows.Forms.Label
    Friend WithEvents iml As System.Windows.Forms.ImageList
    Friend WithEvents ttip As System.Windows.Forms.ToolTip
End Class
