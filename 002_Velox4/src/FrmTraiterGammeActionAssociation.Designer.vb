<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTraiterGammeActionAssociation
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
        Me.PanelBtn = New System.Windows.Forms.Panel()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnFermer = New System.Windows.Forms.Button()
        Me.PnlGbl = New System.Windows.Forms.Panel()
        Me.Pnl = New System.Windows.Forms.Panel()
        Me.TxtGammeDestination = New System.Windows.Forms.TextBox()
        Me.LstArticles = New System.Windows.Forms.ListBox()
        Me.LblChoixArt = New System.Windows.Forms.Label()
        Me.LblNoCorres = New System.Windows.Forms.Label()
        Me.TxtGammeOrigine = New System.Windows.Forms.TextBox()
        Me.LblGamme = New System.Windows.Forms.Label()
        Me.TxtOrigine = New System.Windows.Forms.TextBox()
        Me.LblArticle = New System.Windows.Forms.Label()
        Me.PanelBtn.SuspendLayout()
        Me.PnlGbl.SuspendLayout()
        Me.Pnl.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelBtn
        '
        Me.PanelBtn.BackColor = System.Drawing.Color.Transparent
        Me.PanelBtn.Controls.Add(Me.BtnOk)
        Me.PanelBtn.Controls.Add(Me.BtnFermer)
        Me.PanelBtn.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBtn.Location = New System.Drawing.Point(0, 312)
        Me.PanelBtn.Name = "PanelBtn"
        Me.PanelBtn.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.PanelBtn.Size = New System.Drawing.Size(350, 48)
        Me.PanelBtn.TabIndex = 15
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnOk.Enabled = False
        Me.BtnOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOk.Location = New System.Drawing.Point(187, 14)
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
        Me.BtnFermer.Location = New System.Drawing.Point(268, 14)
        Me.BtnFermer.Name = "BtnFermer"
        Me.BtnFermer.Size = New System.Drawing.Size(75, 23)
        Me.BtnFermer.TabIndex = 0
        Me.BtnFermer.Text = "Fermer"
        Me.BtnFermer.UseVisualStyleBackColor = True
        '
        'PnlGbl
        '
        Me.PnlGbl.Controls.Add(Me.Pnl)
        Me.PnlGbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlGbl.Location = New System.Drawing.Point(0, 0)
        Me.PnlGbl.Name = "PnlGbl"
        Me.PnlGbl.Padding = New System.Windows.Forms.Padding(4)
        Me.PnlGbl.Size = New System.Drawing.Size(350, 312)
        Me.PnlGbl.TabIndex = 16
        '
        'Pnl
        '
        Me.Pnl.BackColor = System.Drawing.SystemColors.Window
        Me.Pnl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl.Controls.Add(Me.TxtGammeDestination)
        Me.Pnl.Controls.Add(Me.LstArticles)
        Me.Pnl.Controls.Add(Me.LblChoixArt)
        Me.Pnl.Controls.Add(Me.LblNoCorres)
        Me.Pnl.Controls.Add(Me.TxtGammeOrigine)
        Me.Pnl.Controls.Add(Me.LblGamme)
        Me.Pnl.Controls.Add(Me.TxtOrigine)
        Me.Pnl.Controls.Add(Me.LblArticle)
        Me.Pnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl.Location = New System.Drawing.Point(4, 4)
        Me.Pnl.Name = "Pnl"
        Me.Pnl.Padding = New System.Windows.Forms.Padding(4)
        Me.Pnl.Size = New System.Drawing.Size(342, 304)
        Me.Pnl.TabIndex = 0
        '
        'TxtGammeDestination
        '
        Me.TxtGammeDestination.BackColor = System.Drawing.Color.White
        Me.TxtGammeDestination.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtGammeDestination.Location = New System.Drawing.Point(102, 122)
        Me.TxtGammeDestination.Name = "TxtGammeDestination"
        Me.TxtGammeDestination.ReadOnly = True
        Me.TxtGammeDestination.Size = New System.Drawing.Size(163, 20)
        Me.TxtGammeDestination.TabIndex = 8
        '
        'LstArticles
        '
        Me.LstArticles.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstArticles.FormattingEnabled = True
        Me.LstArticles.Location = New System.Drawing.Point(103, 148)
        Me.LstArticles.Name = "LstArticles"
        Me.LstArticles.Size = New System.Drawing.Size(162, 145)
        Me.LstArticles.TabIndex = 7
        '
        'LblChoixArt
        '
        Me.LblChoixArt.Location = New System.Drawing.Point(8, 148)
        Me.LblChoixArt.Name = "LblChoixArt"
        Me.LblChoixArt.Size = New System.Drawing.Size(89, 20)
        Me.LblChoixArt.TabIndex = 6
        Me.LblChoixArt.Text = "Choisir un article"
        Me.LblChoixArt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblNoCorres
        '
        Me.LblNoCorres.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNoCorres.Location = New System.Drawing.Point(100, 55)
        Me.LblNoCorres.Name = "LblNoCorres"
        Me.LblNoCorres.Size = New System.Drawing.Size(165, 64)
        Me.LblNoCorres.TabIndex = 5
        Me.LblNoCorres.Text = "Pas de correspondant"
        '
        'TxtGammeOrigine
        '
        Me.TxtGammeOrigine.BackColor = System.Drawing.Color.White
        Me.TxtGammeOrigine.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtGammeOrigine.Location = New System.Drawing.Point(102, 32)
        Me.TxtGammeOrigine.Name = "TxtGammeOrigine"
        Me.TxtGammeOrigine.ReadOnly = True
        Me.TxtGammeOrigine.Size = New System.Drawing.Size(163, 20)
        Me.TxtGammeOrigine.TabIndex = 4
        '
        'LblGamme
        '
        Me.LblGamme.Location = New System.Drawing.Point(7, 32)
        Me.LblGamme.Name = "LblGamme"
        Me.LblGamme.Size = New System.Drawing.Size(89, 20)
        Me.LblGamme.TabIndex = 3
        Me.LblGamme.Text = "DE La Gamme"
        Me.LblGamme.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtOrigine
        '
        Me.TxtOrigine.BackColor = System.Drawing.Color.White
        Me.TxtOrigine.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOrigine.Location = New System.Drawing.Point(102, 6)
        Me.TxtOrigine.Name = "TxtOrigine"
        Me.TxtOrigine.ReadOnly = True
        Me.TxtOrigine.Size = New System.Drawing.Size(163, 20)
        Me.TxtOrigine.TabIndex = 2
        '
        'LblArticle
        '
        Me.LblArticle.Location = New System.Drawing.Point(7, 6)
        Me.LblArticle.Name = "LblArticle"
        Me.LblArticle.Size = New System.Drawing.Size(89, 20)
        Me.LblArticle.TabIndex = 0
        Me.LblArticle.Text = "L'ARTICLE"
        Me.LblArticle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FrmTraiterGammeActionAssociation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(350, 360)
        Me.Controls.Add(Me.PnlGbl)
        Me.Controls.Add(Me.PanelBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmTraiterGammeActionAssociation"
        Me.ShowInTaskbar = False
        Me.Text = "Specifier Article"
        Me.PanelBtn.ResumeLayout(False)
        Me.PnlGbl.ResumeLayout(False)
        Me.Pnl.ResumeLayout(False)
        Me.Pnl.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBtn As System.Windows.Forms.Panel
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnFermer As System.Windows.Forms.Button
    Friend WithEvents PnlGbl As System.Windows.Forms.Panel
    Friend WithEvents Pnl As System.Windows.Forms.Panel
    Friend WithEvents LblArticle As System.Windows.Forms.Label
    Friend WithEvents TxtOrigine As System.Windows.Forms.TextBox
    Friend WithEvents LblChoixArt As System.Windows.Forms.Label
    Friend WithEvents LblNoCorres As System.Windows.Forms.Label
    Friend WithEvents TxtGammeOrigine As System.Windows.Forms.TextBox
    Friend WithEvents LblGamme As System.Windows.Forms.Label
    Friend WithEvents LstArticles As System.Windows.Forms.ListBox
    Friend WithEvents TxtGammeDestination As System.Windows.Forms.TextBox
End Class
