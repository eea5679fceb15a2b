<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCalculPrixImpose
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
        Me.PanelBtn = New System.Windows.Forms.Panel
        Me.BtnOk = New System.Windows.Forms.Button
        Me.BtnFermer = New System.Windows.Forms.Button
        Me.Pnl = New System.Windows.Forms.Panel
        Me.GrpDecor = New Infragistics.Win.Misc.UltraGroupBox
        Me.TxtPlusValueDecor = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblPlusValueDecor = New System.Windows.Forms.Label
        Me.TxtDecor = New System.Windows.Forms.TextBox
        Me.GrpGamme = New Infragistics.Win.Misc.UltraGroupBox
        Me.TxtRemiseGamme = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblRemise = New System.Windows.Forms.Label
        Me.TxtCoursDevise = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblCours = New System.Windows.Forms.Label
        Me.TxtPlusValueGamme = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblPlusValue = New System.Windows.Forms.Label
        Me.TxtGamme = New System.Windows.Forms.TextBox
        Me.TxtVente = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.TxtAchat = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblPrixVenteBrut = New System.Windows.Forms.Label
        Me.LblPrixAchat = New System.Windows.Forms.Label
        Me.PnlGbl = New System.Windows.Forms.Panel
        Me.PanelBtn.SuspendLayout()
        Me.Pnl.SuspendLayout()
        CType(Me.GrpDecor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpDecor.SuspendLayout()
        CType(Me.TxtPlusValueDecor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpGamme, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpGamme.SuspendLayout()
        CType(Me.TxtRemiseGamme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCoursDevise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPlusValueGamme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtVente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAchat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlGbl.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelBtn
        '
        Me.PanelBtn.BackColor = System.Drawing.Color.Transparent
        Me.PanelBtn.Controls.Add(Me.BtnOk)
        Me.PanelBtn.Controls.Add(Me.BtnFermer)
        Me.PanelBtn.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBtn.Location = New System.Drawing.Point(0, 222)
        Me.PanelBtn.Name = "PanelBtn"
        Me.PanelBtn.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.PanelBtn.Size = New System.Drawing.Size(555, 48)
        Me.PanelBtn.TabIndex = 15
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOk.Location = New System.Drawing.Point(387, 14)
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
        Me.BtnFermer.Location = New System.Drawing.Point(468, 14)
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
        Me.Pnl.Controls.Add(Me.GrpDecor)
        Me.Pnl.Controls.Add(Me.GrpGamme)
        Me.Pnl.Controls.Add(Me.TxtVente)
        Me.Pnl.Controls.Add(Me.TxtAchat)
        Me.Pnl.Controls.Add(Me.LblPrixVenteBrut)
        Me.Pnl.Controls.Add(Me.LblPrixAchat)
        Me.Pnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl.Location = New System.Drawing.Point(4, 4)
        Me.Pnl.Name = "Pnl"
        Me.Pnl.Padding = New System.Windows.Forms.Padding(4)
        Me.Pnl.Size = New System.Drawing.Size(547, 214)
        Me.Pnl.TabIndex = 16
        '
        'GrpDecor
        '
        Me.GrpDecor.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Me.GrpDecor.Controls.Add(Me.TxtPlusValueDecor)
        Me.GrpDecor.Controls.Add(Me.LblPlusValueDecor)
        Me.GrpDecor.Controls.Add(Me.TxtDecor)
        Me.GrpDecor.Location = New System.Drawing.Point(275, 76)
        Me.GrpDecor.Name = "GrpDecor"
        Me.GrpDecor.Size = New System.Drawing.Size(267, 126)
        Me.GrpDecor.TabIndex = 31
        Me.GrpDecor.Text = "Decor"
        '
        'TxtPlusValueDecor
        '
        Me.TxtPlusValueDecor.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtPlusValueDecor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPlusValueDecor.FormatString = "0.00"
        Me.TxtPlusValueDecor.Location = New System.Drawing.Point(16, 89)
        Me.TxtPlusValueDecor.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtPlusValueDecor.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtPlusValueDecor.MinValue = 0
        Me.TxtPlusValueDecor.Name = "TxtPlusValueDecor"
        Me.TxtPlusValueDecor.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtPlusValueDecor.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtPlusValueDecor.Size = New System.Drawing.Size(58, 21)
        Me.TxtPlusValueDecor.TabIndex = 26
        '
        'LblPlusValueDecor
        '
        Me.LblPlusValueDecor.BackColor = System.Drawing.Color.Transparent
        Me.LblPlusValueDecor.Location = New System.Drawing.Point(15, 65)
        Me.LblPlusValueDecor.Name = "LblPlusValueDecor"
        Me.LblPlusValueDecor.Size = New System.Drawing.Size(59, 21)
        Me.LblPlusValueDecor.TabIndex = 26
        Me.LblPlusValueDecor.Text = "Plus Value"
        Me.LblPlusValueDecor.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TxtDecor
        '
        Me.TxtDecor.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDecor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDecor.Location = New System.Drawing.Point(18, 33)
        Me.TxtDecor.Name = "TxtDecor"
        Me.TxtDecor.Size = New System.Drawing.Size(234, 20)
        Me.TxtDecor.TabIndex = 0
        '
        'GrpGamme
        '
        Me.GrpGamme.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Near
        Me.GrpGamme.Controls.Add(Me.TxtRemiseGamme)
        Me.GrpGamme.Controls.Add(Me.LblRemise)
        Me.GrpGamme.Controls.Add(Me.TxtCoursDevise)
        Me.GrpGamme.Controls.Add(Me.LblCours)
        Me.GrpGamme.Controls.Add(Me.TxtPlusValueGamme)
        Me.GrpGamme.Controls.Add(Me.LblPlusValue)
        Me.GrpGamme.Controls.Add(Me.TxtGamme)
        Me.GrpGamme.Location = New System.Drawing.Point(2, 76)
        Me.GrpGamme.Name = "GrpGamme"
        Me.GrpGamme.Size = New System.Drawing.Size(267, 126)
        Me.GrpGamme.TabIndex = 25
        Me.GrpGamme.Text = "Gamme"
        '
        'TxtRemiseGamme
        '
        Me.TxtRemiseGamme.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtRemiseGamme.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRemiseGamme.FormatString = "0.00"
        Me.TxtRemiseGamme.Location = New System.Drawing.Point(194, 89)
        Me.TxtRemiseGamme.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtRemiseGamme.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtRemiseGamme.MinValue = 0
        Me.TxtRemiseGamme.Name = "TxtRemiseGamme"
        Me.TxtRemiseGamme.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtRemiseGamme.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtRemiseGamme.Size = New System.Drawing.Size(58, 21)
        Me.TxtRemiseGamme.TabIndex = 30
        '
        'LblRemise
        '
        Me.LblRemise.BackColor = System.Drawing.Color.Transparent
        Me.LblRemise.Location = New System.Drawing.Point(191, 65)
        Me.LblRemise.Name = "LblRemise"
        Me.LblRemise.Size = New System.Drawing.Size(61, 21)
        Me.LblRemise.TabIndex = 29
        Me.LblRemise.Text = "Remise"
        Me.LblRemise.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TxtCoursDevise
        '
        Me.TxtCoursDevise.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtCoursDevise.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCoursDevise.FormatString = "0.00"
        Me.TxtCoursDevise.Location = New System.Drawing.Point(105, 89)
        Me.TxtCoursDevise.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtCoursDevise.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtCoursDevise.MinValue = 0
        Me.TxtCoursDevise.Name = "TxtCoursDevise"
        Me.TxtCoursDevise.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtCoursDevise.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtCoursDevise.Size = New System.Drawing.Size(58, 21)
        Me.TxtCoursDevise.TabIndex = 28
        '
        'LblCours
        '
        Me.LblCours.BackColor = System.Drawing.Color.Transparent
        Me.LblCours.Location = New System.Drawing.Point(104, 65)
        Me.LblCours.Name = "LblCours"
        Me.LblCours.Size = New System.Drawing.Size(59, 21)
        Me.LblCours.TabIndex = 27
        Me.LblCours.Text = "Cours"
        Me.LblCours.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TxtPlusValueGamme
        '
        Me.TxtPlusValueGamme.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtPlusValueGamme.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPlusValueGamme.FormatString = "0.00"
        Me.TxtPlusValueGamme.Location = New System.Drawing.Point(16, 89)
        Me.TxtPlusValueGamme.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtPlusValueGamme.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtPlusValueGamme.MinValue = 0
        Me.TxtPlusValueGamme.Name = "TxtPlusValueGamme"
        Me.TxtPlusValueGamme.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtPlusValueGamme.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtPlusValueGamme.Size = New System.Drawing.Size(58, 21)
        Me.TxtPlusValueGamme.TabIndex = 26
        '
        'LblPlusValue
        '
        Me.LblPlusValue.BackColor = System.Drawing.Color.Transparent
        Me.LblPlusValue.Location = New System.Drawing.Point(15, 65)
        Me.LblPlusValue.Name = "LblPlusValue"
        Me.LblPlusValue.Size = New System.Drawing.Size(59, 21)
        Me.LblPlusValue.TabIndex = 26
        Me.LblPlusValue.Text = "Plus Value"
        Me.LblPlusValue.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TxtGamme
        '
        Me.TxtGamme.BackColor = System.Drawing.SystemColors.Window
        Me.TxtGamme.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtGamme.Location = New System.Drawing.Point(18, 33)
        Me.TxtGamme.Name = "TxtGamme"
        Me.TxtGamme.Size = New System.Drawing.Size(234, 20)
        Me.TxtGamme.TabIndex = 0
        '
        'TxtVente
        '
        Me.TxtVente.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtVente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVente.FormatString = "0.00"
        Me.TxtVente.Location = New System.Drawing.Point(257, 32)
        Me.TxtVente.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtVente.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtVente.MinValue = 0
        Me.TxtVente.Name = "TxtVente"
        Me.TxtVente.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtVente.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtVente.Size = New System.Drawing.Size(157, 21)
        Me.TxtVente.TabIndex = 24
        '
        'TxtAchat
        '
        Me.TxtAchat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtAchat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAchat.FormatString = "0.00"
        Me.TxtAchat.Location = New System.Drawing.Point(257, 9)
        Me.TxtAchat.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtAchat.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtAchat.MinValue = 0
        Me.TxtAchat.Name = "TxtAchat"
        Me.TxtAchat.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtAchat.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtAchat.Size = New System.Drawing.Size(157, 21)
        Me.TxtAchat.TabIndex = 23
        '
        'LblPrixVenteBrut
        '
        Me.LblPrixVenteBrut.Location = New System.Drawing.Point(151, 32)
        Me.LblPrixVenteBrut.Name = "LblPrixVenteBrut"
        Me.LblPrixVenteBrut.Size = New System.Drawing.Size(100, 21)
        Me.LblPrixVenteBrut.TabIndex = 1
        Me.LblPrixVenteBrut.Text = "Prix Vente Brut"
        Me.LblPrixVenteBrut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblPrixAchat
        '
        Me.LblPrixAchat.Location = New System.Drawing.Point(151, 9)
        Me.LblPrixAchat.Name = "LblPrixAchat"
        Me.LblPrixAchat.Size = New System.Drawing.Size(100, 21)
        Me.LblPrixAchat.TabIndex = 0
        Me.LblPrixAchat.Text = "Prix Achat"
        Me.LblPrixAchat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlGbl
        '
        Me.PnlGbl.Controls.Add(Me.Pnl)
        Me.PnlGbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlGbl.Location = New System.Drawing.Point(0, 0)
        Me.PnlGbl.Name = "PnlGbl"
        Me.PnlGbl.Padding = New System.Windows.Forms.Padding(4)
        Me.PnlGbl.Size = New System.Drawing.Size(555, 222)
        Me.PnlGbl.TabIndex = 17
        '
        'FrmCalculPrixImpose
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(555, 270)
        Me.Controls.Add(Me.PnlGbl)
        Me.Controls.Add(Me.PanelBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCalculPrixImpose"
        Me.ShowInTaskbar = False
        Me.Text = "Calcul Prix Impose"
        Me.PanelBtn.ResumeLayout(False)
        Me.Pnl.ResumeLayout(False)
        Me.Pnl.PerformLayout()
        CType(Me.GrpDecor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpDecor.ResumeLayout(False)
        Me.GrpDecor.PerformLayout()
        CType(Me.TxtPlusValueDecor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrpGamme, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpGamme.ResumeLayout(False)
        Me.GrpGamme.PerformLayout()
        CType(Me.TxtRemiseGamme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCoursDevise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPlusValueGamme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtVente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAchat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlGbl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBtn As System.Windows.Forms.Panel
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnFermer As System.Windows.Forms.Button
    Friend WithEvents Pnl As System.Windows.Forms.Panel
    Friend WithEvents LblPrixVenteBrut As System.Windows.Forms.Label
    Friend WithEvents LblPrixAchat As System.Windows.Forms.Label
    Friend WithEvents TxtVente As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtAchat As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents GrpGamme As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TxtGamme As System.Windows.Forms.TextBox
    Friend WithEvents LblPlusValue As System.Windows.Forms.Label
    Friend WithEvents TxtRemiseGamme As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblRemise As System.Windows.Forms.Label
    Friend WithEvents TxtCoursDevise As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblCours As System.Windows.Forms.Label
    Friend WithEvents TxtPlusValueGamme As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents GrpDecor As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TxtPlusValueDecor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblPlusValueDecor As System.Windows.Forms.Label
    Friend WithEvents TxtDecor As System.Windows.Forms.TextBox
    Friend WithEvents PnlGbl As System.Windows.Forms.Panel
End Class
