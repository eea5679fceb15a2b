<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmImportsExportDonnees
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
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.PanelBtn = New System.Windows.Forms.Panel()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnFermer = New System.Windows.Forms.Button()
        Me.Pnl = New System.Windows.Forms.Panel()
        Me.LblFamille = New System.Windows.Forms.Label()
        Me.LblMatiere = New System.Windows.Forms.Label()
        Me.LblGamme = New System.Windows.Forms.Label()
        Me.LblPbarText = New Infragistics.Win.Misc.UltraLabel()
        Me.PBar = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.ChkArticles = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ChkParametres = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ChkTextes = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.CboFamille = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboMatiere = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboGamme = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ChkUtilisation = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ChkDessins = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.PanelBtn.SuspendLayout()
        Me.Pnl.SuspendLayout()
        CType(Me.ChkArticles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkParametres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkTextes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboFamille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMatiere, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboGamme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkUtilisation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkDessins, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelBtn
        '
        Me.PanelBtn.BackColor = System.Drawing.Color.Transparent
        Me.PanelBtn.Controls.Add(Me.BtnOk)
        Me.PanelBtn.Controls.Add(Me.BtnFermer)
        Me.PanelBtn.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBtn.Location = New System.Drawing.Point(4, 274)
        Me.PanelBtn.Name = "PanelBtn"
        Me.PanelBtn.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.PanelBtn.Size = New System.Drawing.Size(276, 48)
        Me.PanelBtn.TabIndex = 12
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOk.Location = New System.Drawing.Point(108, 14)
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
        Me.BtnFermer.Location = New System.Drawing.Point(189, 14)
        Me.BtnFermer.Name = "BtnFermer"
        Me.BtnFermer.Size = New System.Drawing.Size(75, 23)
        Me.BtnFermer.TabIndex = 0
        Me.BtnFermer.Text = "Fermer"
        Me.BtnFermer.UseVisualStyleBackColor = True
        '
        'Pnl
        '
        Me.Pnl.BackColor = System.Drawing.SystemColors.Window
        Me.Pnl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl.Controls.Add(Me.LblFamille)
        Me.Pnl.Controls.Add(Me.LblMatiere)
        Me.Pnl.Controls.Add(Me.LblGamme)
        Me.Pnl.Controls.Add(Me.LblPbarText)
        Me.Pnl.Controls.Add(Me.PBar)
        Me.Pnl.Controls.Add(Me.ChkArticles)
        Me.Pnl.Controls.Add(Me.ChkParametres)
        Me.Pnl.Controls.Add(Me.ChkTextes)
        Me.Pnl.Controls.Add(Me.CboFamille)
        Me.Pnl.Controls.Add(Me.CboMatiere)
        Me.Pnl.Controls.Add(Me.CboGamme)
        Me.Pnl.Controls.Add(Me.ChkUtilisation)
        Me.Pnl.Controls.Add(Me.ChkDessins)
        Me.Pnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl.Location = New System.Drawing.Point(4, 4)
        Me.Pnl.Name = "Pnl"
        Me.Pnl.Padding = New System.Windows.Forms.Padding(4)
        Me.Pnl.Size = New System.Drawing.Size(276, 270)
        Me.Pnl.TabIndex = 13
        '
        'LblFamille
        '
        Me.LblFamille.Location = New System.Drawing.Point(9, 118)
        Me.LblFamille.Name = "LblFamille"
        Me.LblFamille.Size = New System.Drawing.Size(69, 21)
        Me.LblFamille.TabIndex = 12
        Me.LblFamille.Text = "Famille"
        Me.LblFamille.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblMatiere
        '
        Me.LblMatiere.Location = New System.Drawing.Point(9, 91)
        Me.LblMatiere.Name = "LblMatiere"
        Me.LblMatiere.Size = New System.Drawing.Size(69, 21)
        Me.LblMatiere.TabIndex = 11
        Me.LblMatiere.Text = "Matiere"
        Me.LblMatiere.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblGamme
        '
        Me.LblGamme.Location = New System.Drawing.Point(9, 64)
        Me.LblGamme.Name = "LblGamme"
        Me.LblGamme.Size = New System.Drawing.Size(69, 21)
        Me.LblGamme.TabIndex = 10
        Me.LblGamme.Text = "Gamme"
        Me.LblGamme.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPbarText
        '
        Appearance22.TextHAlignAsString = "Center"
        Appearance22.TextVAlignAsString = "Middle"
        Me.LblPbarText.Appearance = Appearance22
        Me.LblPbarText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.LblPbarText.Location = New System.Drawing.Point(7, 222)
        Me.LblPbarText.Name = "LblPbarText"
        Me.LblPbarText.Size = New System.Drawing.Size(260, 14)
        Me.LblPbarText.TabIndex = 9
        '
        'PBar
        '
        Me.PBar.Location = New System.Drawing.Point(7, 238)
        Me.PBar.Name = "PBar"
        Me.PBar.Size = New System.Drawing.Size(260, 23)
        Me.PBar.TabIndex = 8
        Me.PBar.Text = "[Formatted]"
        '
        'ChkArticles
        '
        Me.ChkArticles.ButtonStyle = CType(17, Infragistics.Win.UIElementButtonStyle)
        Me.ChkArticles.Location = New System.Drawing.Point(7, 38)
        Me.ChkArticles.Name = "ChkArticles"
        Me.ChkArticles.TabIndex = 7
        Me.ChkArticles.Text = "Articles"
        '
        'ChkParametres
        '
        Me.ChkParametres.AutoSize = True
        Me.ChkParametres.ButtonStyle = CType(17, Infragistics.Win.UIElementButtonStyle)
        Me.ChkParametres.Location = New System.Drawing.Point(7, 197)
        Me.ChkParametres.Name = "ChkParametres"
        Me.ChkParametres.Size = New System.Drawing.Size(114, 17)
        Me.ChkParametres.TabIndex = 6
        Me.ChkParametres.Text = "Options entreprise"
        '
        'ChkTextes
        '
        Me.ChkTextes.ButtonStyle = CType(17, Infragistics.Win.UIElementButtonStyle)
        Me.ChkTextes.Location = New System.Drawing.Point(7, 171)
        Me.ChkTextes.Name = "ChkTextes"
        Me.ChkTextes.TabIndex = 5
        Me.ChkTextes.Text = "Documents"
        '
        'CboFamille
        '
        Appearance17.BackColor = System.Drawing.Color.White
        Me.CboFamille.Appearance = Appearance17
        Me.CboFamille.BackColor = System.Drawing.Color.White
        Me.CboFamille.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.CboFamille.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboFamille.Enabled = False
        Me.CboFamille.Location = New System.Drawing.Point(84, 118)
        Me.CboFamille.Name = "CboFamille"
        Me.CboFamille.Size = New System.Drawing.Size(181, 21)
        Me.CboFamille.TabIndex = 4
        '
        'CboMatiere
        '
        Appearance18.BackColor = System.Drawing.Color.White
        Me.CboMatiere.Appearance = Appearance18
        Me.CboMatiere.BackColor = System.Drawing.Color.White
        Me.CboMatiere.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.CboMatiere.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboMatiere.Enabled = False
        Me.CboMatiere.Location = New System.Drawing.Point(84, 91)
        Me.CboMatiere.Name = "CboMatiere"
        Me.CboMatiere.Size = New System.Drawing.Size(181, 21)
        Me.CboMatiere.TabIndex = 3
        '
        'CboGamme
        '
        Appearance19.BackColor = System.Drawing.Color.White
        Me.CboGamme.Appearance = Appearance19
        Me.CboGamme.BackColor = System.Drawing.Color.White
        Me.CboGamme.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.CboGamme.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboGamme.Enabled = False
        Me.CboGamme.Location = New System.Drawing.Point(84, 64)
        Me.CboGamme.Name = "CboGamme"
        Me.CboGamme.Size = New System.Drawing.Size(181, 21)
        Me.CboGamme.TabIndex = 2
        '
        'ChkUtilisation
        '
        Me.ChkUtilisation.ButtonStyle = CType(17, Infragistics.Win.UIElementButtonStyle)
        Me.ChkUtilisation.Location = New System.Drawing.Point(7, 145)
        Me.ChkUtilisation.Name = "ChkUtilisation"
        Me.ChkUtilisation.TabIndex = 1
        Me.ChkUtilisation.Text = "Classification"
        '
        'ChkDessins
        '
        Me.ChkDessins.ButtonStyle = CType(17, Infragistics.Win.UIElementButtonStyle)
        Me.ChkDessins.Location = New System.Drawing.Point(7, 12)
        Me.ChkDessins.Name = "ChkDessins"
        Me.ChkDessins.TabIndex = 0
        Me.ChkDessins.Text = "Dessins"
        '
        'FrmImportsExportDonnees
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 326)
        Me.Controls.Add(Me.Pnl)
        Me.Controls.Add(Me.PanelBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmImportsExportDonnees"
        Me.Padding = New System.Windows.Forms.Padding(4)
        Me.ShowInTaskbar = False
        Me.Text = "*Import/Export"
        Me.PanelBtn.ResumeLayout(False)
        Me.Pnl.ResumeLayout(False)
        Me.Pnl.PerformLayout()
        CType(Me.ChkArticles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkParametres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkTextes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboFamille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMatiere, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboGamme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkUtilisation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkDessins, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBtn As System.Windows.Forms.Panel
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnFermer As System.Windows.Forms.Button
    Friend WithEvents Pnl As System.Windows.Forms.Panel
    Friend WithEvents LblFamille As System.Windows.Forms.Label
    Friend WithEvents LblMatiere As System.Windows.Forms.Label
    Friend WithEvents LblGamme As System.Windows.Forms.Label
    Private WithEvents ChkDessins As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents ChkUtilisation As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents CboGamme As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents ChkParametres As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents ChkTextes As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents CboFamille As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents CboMatiere As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents PBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Private WithEvents ChkArticles As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents LblPbarText As Infragistics.Win.Misc.UltraLabel
End Class
