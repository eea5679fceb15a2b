<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEditNote
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelBtn = New System.Windows.Forms.Panel()
        Me.LblLignes = New System.Windows.Forms.Label()
        Me.LblCaracteres = New System.Windows.Forms.Label()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnFermer = New System.Windows.Forms.Button()
        Me.Pnl = New System.Windows.Forms.Panel()
        Me.TxtSaisie = New System.Windows.Forms.TextBox()
        Me.PanelBtn.SuspendLayout()
        Me.Pnl.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelBtn
        '
        Me.PanelBtn.BackColor = System.Drawing.Color.Transparent
        Me.PanelBtn.Controls.Add(Me.LblLignes)
        Me.PanelBtn.Controls.Add(Me.LblCaracteres)
        Me.PanelBtn.Controls.Add(Me.BtnOk)
        Me.PanelBtn.Controls.Add(Me.BtnFermer)
        Me.PanelBtn.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBtn.Location = New System.Drawing.Point(0, 470)
        Me.PanelBtn.Name = "PanelBtn"
        Me.PanelBtn.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.PanelBtn.Size = New System.Drawing.Size(561, 48)
        Me.PanelBtn.TabIndex = 14
        '
        'LblLignes
        '
        Me.LblLignes.AutoSize = True
        Me.LblLignes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLignes.Location = New System.Drawing.Point(1, 24)
        Me.LblLignes.Name = "LblLignes"
        Me.LblLignes.Size = New System.Drawing.Size(45, 15)
        Me.LblLignes.TabIndex = 3
        Me.LblLignes.Text = "Label1"
        '
        'LblCaracteres
        '
        Me.LblCaracteres.AutoSize = True
        Me.LblCaracteres.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCaracteres.Location = New System.Drawing.Point(1, 9)
        Me.LblCaracteres.Name = "LblCaracteres"
        Me.LblCaracteres.Size = New System.Drawing.Size(45, 15)
        Me.LblCaracteres.TabIndex = 2
        Me.LblCaracteres.Text = "Label1"
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOk.Location = New System.Drawing.Point(393, 14)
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
        Me.BtnFermer.Location = New System.Drawing.Point(474, 14)
        Me.BtnFermer.Name = "BtnFermer"
        Me.BtnFermer.Size = New System.Drawing.Size(75, 23)
        Me.BtnFermer.TabIndex = 0
        Me.BtnFermer.Text = "Fermer"
        Me.BtnFermer.UseVisualStyleBackColor = True
        '
        'Pnl
        '
        Me.Pnl.Controls.Add(Me.TxtSaisie)
        Me.Pnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl.Location = New System.Drawing.Point(0, 0)
        Me.Pnl.Name = "Pnl"
        Me.Pnl.Padding = New System.Windows.Forms.Padding(4)
        Me.Pnl.Size = New System.Drawing.Size(561, 470)
        Me.Pnl.TabIndex = 15
        '
        'TxtSaisie
        '
        Me.TxtSaisie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSaisie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSaisie.Location = New System.Drawing.Point(4, 4)
        Me.TxtSaisie.Multiline = True
        Me.TxtSaisie.Name = "TxtSaisie"
        Me.TxtSaisie.Size = New System.Drawing.Size(553, 462)
        Me.TxtSaisie.TabIndex = 0
        '
        'FrmEditNote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(561, 518)
        Me.Controls.Add(Me.Pnl)
        Me.Controls.Add(Me.PanelBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmEditNote"
        Me.ShowInTaskbar = False
        Me.Text = "*EditNote"
        Me.PanelBtn.ResumeLayout(False)
        Me.PanelBtn.PerformLayout()
        Me.Pnl.ResumeLayout(False)
        Me.Pnl.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBtn As System.Windows.Forms.Panel
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnFermer As System.Windows.Forms.Button
    Friend WithEvents Pnl As System.Windows.Forms.Panel
    Friend WithEvents TxtSaisie As System.Windows.Forms.TextBox
    Friend WithEvents LblLignes As System.Windows.Forms.Label
    Friend WithEvents LblCaracteres As System.Windows.Forms.Label
End Class
