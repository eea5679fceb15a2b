<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmAProposDe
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAProposDe))
        Me.picPUB = New System.Windows.Forms.PictureBox
        Me.cmdOk = New System.Windows.Forms.Button
        Me.lblCopyRight = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.lblNomLogiciel = New System.Windows.Forms.Label
        Me.gp1 = New System.Windows.Forms.GroupBox
        Me.LblCle = New System.Windows.Forms.Label
        Me.LblContactServer = New System.Windows.Forms.Label
        Me.LblTsName = New System.Windows.Forms.Label
        Me.gp2 = New System.Windows.Forms.GroupBox
        Me.lblEmail = New System.Windows.Forms.Label
        Me.lblFax = New System.Windows.Forms.Label
        Me.lblTel = New System.Windows.Forms.Label
        Me.lblCommune = New System.Windows.Forms.Label
        Me.lblRue = New System.Windows.Forms.Label
        Me.lblDSI = New System.Windows.Forms.Label
        Me.lblPUB = New System.Windows.Forms.Label
        Me.btnLP = New System.Windows.Forms.Button
        Me.lblTRF = New System.Windows.Forms.Label
        Me.lblNET = New System.Windows.Forms.Label
        CType(Me.picPUB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gp1.SuspendLayout()
        Me.gp2.SuspendLayout()
        Me.SuspendLayout()
        '
        'picPUB
        '
        Me.picPUB.BackColor = System.Drawing.SystemColors.Window
        Me.picPUB.Dock = System.Windows.Forms.DockStyle.Left
        Me.picPUB.Image = CType(resources.GetObject("picPUB.Image"), System.Drawing.Image)
        Me.picPUB.Location = New System.Drawing.Point(0, 0)
        Me.picPUB.Name = "picPUB"
        Me.picPUB.Size = New System.Drawing.Size(242, 290)
        Me.picPUB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPUB.TabIndex = 1
        Me.picPUB.TabStop = False
        '
        'cmdOk
        '
        Me.cmdOk.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOk.Location = New System.Drawing.Point(522, 10)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOk.Size = New System.Drawing.Size(96, 22)
        Me.cmdOk.TabIndex = 20
        Me.cmdOk.Text = "Ok"
        Me.cmdOk.UseVisualStyleBackColor = False
        '
        'lblCopyRight
        '
        Me.lblCopyRight.AutoSize = True
        Me.lblCopyRight.BackColor = System.Drawing.Color.Transparent
        Me.lblCopyRight.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCopyRight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCopyRight.Location = New System.Drawing.Point(276, 39)
        Me.lblCopyRight.Name = "lblCopyRight"
        Me.lblCopyRight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCopyRight.Size = New System.Drawing.Size(60, 13)
        Me.lblCopyRight.TabIndex = 23
        Me.lblCopyRight.Text = "*CopyRight"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.BackColor = System.Drawing.SystemColors.Control
        Me.lblVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVersion.Location = New System.Drawing.Point(435, 19)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVersion.Size = New System.Drawing.Size(46, 13)
        Me.lblVersion.TabIndex = 22
        Me.lblVersion.Text = "*Version"
        '
        'lblNomLogiciel
        '
        Me.lblNomLogiciel.AutoSize = True
        Me.lblNomLogiciel.BackColor = System.Drawing.SystemColors.Control
        Me.lblNomLogiciel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNomLogiciel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomLogiciel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNomLogiciel.Location = New System.Drawing.Point(277, 14)
        Me.lblNomLogiciel.Name = "lblNomLogiciel"
        Me.lblNomLogiciel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNomLogiciel.Size = New System.Drawing.Size(120, 19)
        Me.lblNomLogiciel.TabIndex = 21
        Me.lblNomLogiciel.Text = "*Nom_Logiciel"
        '
        'gp1
        '
        Me.gp1.Controls.Add(Me.lblNET)
        Me.gp1.Controls.Add(Me.lblTRF)
        Me.gp1.Controls.Add(Me.LblCle)
        Me.gp1.Controls.Add(Me.LblContactServer)
        Me.gp1.Controls.Add(Me.LblTsName)
        Me.gp1.Location = New System.Drawing.Point(275, 116)
        Me.gp1.Name = "gp1"
        Me.gp1.Size = New System.Drawing.Size(348, 98)
        Me.gp1.TabIndex = 25
        Me.gp1.TabStop = False
        '
        'LblCle
        '
        Me.LblCle.BackColor = System.Drawing.SystemColors.Control
        Me.LblCle.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCle.Location = New System.Drawing.Point(6, 13)
        Me.LblCle.Name = "LblCle"
        Me.LblCle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCle.Size = New System.Drawing.Size(336, 16)
        Me.LblCle.TabIndex = 16
        Me.LblCle.Text = "*Cle"
        '
        'LblContactServer
        '
        Me.LblContactServer.AutoEllipsis = True
        Me.LblContactServer.BackColor = System.Drawing.SystemColors.Control
        Me.LblContactServer.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblContactServer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblContactServer.Location = New System.Drawing.Point(6, 33)
        Me.LblContactServer.Name = "LblContactServer"
        Me.LblContactServer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblContactServer.Size = New System.Drawing.Size(336, 20)
        Me.LblContactServer.TabIndex = 15
        Me.LblContactServer.Text = "*Contact Server"
        '
        'LblTsName
        '
        Me.LblTsName.AutoSize = True
        Me.LblTsName.BackColor = System.Drawing.SystemColors.Control
        Me.LblTsName.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTsName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTsName.Location = New System.Drawing.Point(6, 79)
        Me.LblTsName.Name = "LblTsName"
        Me.LblTsName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTsName.Size = New System.Drawing.Size(53, 13)
        Me.LblTsName.TabIndex = 14
        Me.LblTsName.Text = "*TSName"
        '
        'gp2
        '
        Me.gp2.Controls.Add(Me.lblEmail)
        Me.gp2.Controls.Add(Me.lblFax)
        Me.gp2.Controls.Add(Me.lblTel)
        Me.gp2.Controls.Add(Me.lblCommune)
        Me.gp2.Controls.Add(Me.lblRue)
        Me.gp2.Controls.Add(Me.lblDSI)
        Me.gp2.Location = New System.Drawing.Point(275, 220)
        Me.gp2.Name = "gp2"
        Me.gp2.Size = New System.Drawing.Size(348, 63)
        Me.gp2.TabIndex = 26
        Me.gp2.TabStop = False
        Me.gp2.Text = "APROPOS_Consultez :"
        '
        'lblEmail
        '
        Me.lblEmail.BackColor = System.Drawing.SystemColors.Control
        Me.lblEmail.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmail.Location = New System.Drawing.Point(178, 16)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEmail.Size = New System.Drawing.Size(166, 13)
        Me.lblEmail.TabIndex = 23
        Me.lblEmail.Text = "DSI_Email"
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblFax
        '
        Me.lblFax.BackColor = System.Drawing.SystemColors.Control
        Me.lblFax.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFax.Location = New System.Drawing.Point(178, 45)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFax.Size = New System.Drawing.Size(166, 13)
        Me.lblFax.TabIndex = 22
        Me.lblFax.Text = "DSI_Fax"
        Me.lblFax.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTel
        '
        Me.lblTel.BackColor = System.Drawing.SystemColors.Control
        Me.lblTel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTel.Location = New System.Drawing.Point(178, 30)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTel.Size = New System.Drawing.Size(166, 13)
        Me.lblTel.TabIndex = 21
        Me.lblTel.Text = "DSI_Tel"
        Me.lblTel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCommune
        '
        Me.lblCommune.BackColor = System.Drawing.SystemColors.Control
        Me.lblCommune.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCommune.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCommune.Location = New System.Drawing.Point(5, 45)
        Me.lblCommune.Name = "lblCommune"
        Me.lblCommune.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCommune.Size = New System.Drawing.Size(184, 13)
        Me.lblCommune.TabIndex = 20
        Me.lblCommune.Text = "DSI_Commune"
        '
        'lblRue
        '
        Me.lblRue.BackColor = System.Drawing.SystemColors.Control
        Me.lblRue.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRue.Location = New System.Drawing.Point(5, 30)
        Me.lblRue.Name = "lblRue"
        Me.lblRue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRue.Size = New System.Drawing.Size(184, 13)
        Me.lblRue.TabIndex = 19
        Me.lblRue.Text = "DSI_Rue"
        '
        'lblDSI
        '
        Me.lblDSI.AutoSize = True
        Me.lblDSI.BackColor = System.Drawing.SystemColors.Control
        Me.lblDSI.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDSI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDSI.Location = New System.Drawing.Point(5, 16)
        Me.lblDSI.Name = "lblDSI"
        Me.lblDSI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDSI.Size = New System.Drawing.Size(29, 13)
        Me.lblDSI.TabIndex = 18
        Me.lblDSI.Text = "*DSI"
        '
        'lblPUB
        '
        Me.lblPUB.BackColor = System.Drawing.SystemColors.Window
        Me.lblPUB.Location = New System.Drawing.Point(-3, 0)
        Me.lblPUB.Name = "lblPUB"
        Me.lblPUB.Size = New System.Drawing.Size(245, 302)
        Me.lblPUB.TabIndex = 27
        Me.lblPUB.Text = "*Logo"
        Me.lblPUB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPUB.Visible = False
        '
        'btnLP
        '
        Me.btnLP.BackColor = System.Drawing.SystemColors.Control
        Me.btnLP.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnLP.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnLP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnLP.Image = CType(resources.GetObject("btnLP.Image"), System.Drawing.Image)
        Me.btnLP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLP.Location = New System.Drawing.Point(522, 70)
        Me.btnLP.Name = "btnLP"
        Me.btnLP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnLP.Size = New System.Drawing.Size(96, 40)
        Me.btnLP.TabIndex = 28
        Me.btnLP.Text = "LP"
        Me.btnLP.UseVisualStyleBackColor = False
        '
        'lblTRF
        '
        Me.lblTRF.AutoSize = True
        Me.lblTRF.BackColor = System.Drawing.SystemColors.Control
        Me.lblTRF.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTRF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTRF.Location = New System.Drawing.Point(6, 53)
        Me.lblTRF.Name = "lblTRF"
        Me.lblTRF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTRF.Size = New System.Drawing.Size(47, 13)
        Me.lblTRF.TabIndex = 17
        Me.lblTRF.Text = "*optTRF"
        '
        'lblNET
        '
        Me.lblNET.AutoSize = True
        Me.lblNET.BackColor = System.Drawing.SystemColors.Control
        Me.lblNET.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNET.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNET.Location = New System.Drawing.Point(8, 66)
        Me.lblNET.Name = "lblNET"
        Me.lblNET.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNET.Size = New System.Drawing.Size(48, 13)
        Me.lblNET.TabIndex = 18
        Me.lblNET.Text = "*optNET"
        '
        'frmAProposDe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(633, 290)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnLP)
        Me.Controls.Add(Me.gp2)
        Me.Controls.Add(Me.gp1)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.lblCopyRight)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblNomLogiciel)
        Me.Controls.Add(Me.picPUB)
        Me.Controls.Add(Me.lblPUB)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAProposDe"
        Me.ShowInTaskbar = False
        Me.Text = "*A propos de"
        CType(Me.picPUB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gp1.ResumeLayout(False)
        Me.gp1.PerformLayout()
        Me.gp2.ResumeLayout(False)
        Me.gp2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picPUB As System.Windows.Forms.PictureBox
    Public WithEvents cmdOk As System.Windows.Forms.Button
    Public WithEvents lblCopyRight As System.Windows.Forms.Label
    Public WithEvents lblVersion As System.Windows.Forms.Label
    Public WithEvents lblNomLogiciel As System.Windows.Forms.Label
    Friend WithEvents gp1 As System.Windows.Forms.GroupBox
    Public WithEvents LblCle As System.Windows.Forms.Label
    Public WithEvents LblContactServer As System.Windows.Forms.Label
    Public WithEvents LblTsName As System.Windows.Forms.Label
    Friend WithEvents gp2 As System.Windows.Forms.GroupBox
    Public WithEvents lblEmail As System.Windows.Forms.Label
    Public WithEvents lblFax As System.Windows.Forms.Label
    Public WithEvents lblTel As System.Windows.Forms.Label
    Public WithEvents lblCommune As System.Windows.Forms.Label
    Public WithEvents lblRue As System.Windows.Forms.Label
    Public WithEvents lblDSI As System.Windows.Forms.Label
    Friend WithEvents lblPUB As System.Windows.Forms.Label
    Public WithEvents btnLP As System.Windows.Forms.Button
    Public WithEvents lblNET As System.Windows.Forms.Label
    Public WithEvents lblTRF As System.Windows.Forms.Label
End Class
