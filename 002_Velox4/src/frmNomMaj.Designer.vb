<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNomMaj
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNomMaj))
        Me.pnl = New System.Windows.Forms.Panel()
        Me.lblMax = New System.Windows.Forms.Label()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.Pnlbis = New System.Windows.Forms.Panel()
        Me.PGB = New System.Windows.Forms.ProgressBar()
        Me.lblLabel = New System.Windows.Forms.Label()
        Me.lblIcon = New System.Windows.Forms.Label()
        Me.iml = New System.Windows.Forms.ImageList(Me.components)
        Me.TxtNom = New System.Windows.Forms.TextBox()
        Me.lblNom = New System.Windows.Forms.Label()
        Me.pnl.SuspendLayout()
        Me.Pnlbis.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl
        '
        Me.pnl.BackColor = System.Drawing.Color.Transparent
        Me.pnl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl.Controls.Add(Me.lblMax)
        Me.pnl.Controls.Add(Me.cmdCancel)
        Me.pnl.Controls.Add(Me.cmdOK)
        Me.pnl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnl.Location = New System.Drawing.Point(0, 86)
        Me.pnl.Name = "pnl"
        Me.pnl.Size = New System.Drawing.Size(424, 31)
        Me.pnl.TabIndex = 3
        '
        'lblMax
        '
        Me.lblMax.AutoSize = True
        Me.lblMax.Location = New System.Drawing.Point(3, 8)
        Me.lblMax.Name = "lblMax"
        Me.lblMax.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.lblMax.Size = New System.Drawing.Size(2, 13)
        Me.lblMax.TabIndex = 2
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(350, 3)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(60, 23)
        Me.cmdCancel.TabIndex = 1
        Me.cmdCancel.Text = "Annuler"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(279, 3)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(65, 23)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'Pnlbis
        '
        Me.Pnlbis.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pnlbis.BackColor = System.Drawing.SystemColors.Window
        Me.Pnlbis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnlbis.Controls.Add(Me.PGB)
        Me.Pnlbis.Controls.Add(Me.lblLabel)
        Me.Pnlbis.Controls.Add(Me.lblIcon)
        Me.Pnlbis.Controls.Add(Me.TxtNom)
        Me.Pnlbis.Controls.Add(Me.lblNom)
        Me.Pnlbis.Location = New System.Drawing.Point(0, 0)
        Me.Pnlbis.Name = "Pnlbis"
        Me.Pnlbis.Size = New System.Drawing.Size(423, 86)
        Me.Pnlbis.TabIndex = 4
        '
        'PGB
        '
        Me.PGB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PGB.Location = New System.Drawing.Point(73, 61)
        Me.PGB.Maximum = 32
        Me.PGB.Name = "PGB"
        Me.PGB.Size = New System.Drawing.Size(340, 10)
        Me.PGB.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PGB.TabIndex = 4
        '
        'lblLabel
        '
        Me.lblLabel.AutoSize = True
        Me.lblLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabel.Location = New System.Drawing.Point(69, 16)
        Me.lblLabel.Name = "lblLabel"
        Me.lblLabel.Size = New System.Drawing.Size(172, 15)
        Me.lblLabel.TabIndex = 2
        Me.lblLabel.Text = "Veuillez introduire le nom"
        '
        'lblIcon
        '
        Me.lblIcon.ImageKey = "Label"
        Me.lblIcon.ImageList = Me.iml
        Me.lblIcon.Location = New System.Drawing.Point(3, 18)
        Me.lblIcon.Name = "lblIcon"
        Me.lblIcon.Size = New System.Drawing.Size(58, 53)
        Me.lblIcon.TabIndex = 1
        '
        'iml
        '
        Me.iml.ImageStream = CType(resources.GetObject("iml.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.iml.TransparentColor = System.Drawing.Color.Transparent
        Me.iml.Images.SetKeyName(0, "Label")
        Me.iml.Images.SetKeyName(1, "Copy")
        Me.iml.Images.SetKeyName(2, "Rename")
        '
        'TxtNom
        '
        Me.TxtNom.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNom.Location = New System.Drawing.Point(72, 35)
        Me.TxtNom.MaxLength = 32
        Me.TxtNom.Name = "TxtNom"
        Me.TxtNom.Size = New System.Drawing.Size(341, 20)
        Me.TxtNom.TabIndex = 1
        '
        'lblNom
        '
        Me.lblNom.AutoSize = True
        Me.lblNom.Location = New System.Drawing.Point(11, 38)
        Me.lblNom.Name = "lblNom"
        Me.lblNom.Size = New System.Drawing.Size(39, 13)
        Me.lblNom.TabIndex = 3
        Me.lblNom.Text = "Label1"
        Me.lblNom.Visible = False
        '
        'frmNomMaj
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(424, 117)
        Me.Controls.Add(Me.Pnlbis)
        Me.Controls.Add(Me.pnl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(300, 125)
        Me.Name = "frmNomMaj"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.pnl.ResumeLayout(False)
        Me.pnl.PerformLayout()
        Me.Pnlbis.ResumeLayout(False)
        Me.Pnlbis.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl As System.Windows.Forms.Panel
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents Pnlbis As System.Windows.Forms.Panel
    Friend WithEvents lblLabel As System.Windows.Forms.Label
    Friend WithEvents lblIcon As System.Windows.Forms.Label
    Friend WithEvents TxtNom As System.Windows.Forms.TextBox
    Friend WithEvents iml As System.Windows.Forms.ImageList
    Friend WithEvents lblNom As System.Windows.Forms.Label
    Friend WithEvents PGB As System.Windows.Forms.ProgressBar
    Friend WithEvents lblMax As System.Windows.Forms.Label
End Class
