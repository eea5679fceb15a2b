<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTraiterGammePrixImpose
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
        Me.BtnChanger = New System.Windows.Forms.Button()
        Me.BtnPasChanger = New System.Windows.Forms.Button()
        Me.Pnl = New System.Windows.Forms.Panel()
        Me.TxtNouveau = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblNouveau = New System.Windows.Forms.Label()
        Me.TxtAncien = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblActuel = New System.Windows.Forms.Label()
        Me.LblImposePrixUnique = New System.Windows.Forms.Label()
        Me.TxtDescription = New System.Windows.Forms.TextBox()
        Me.TxtReference = New System.Windows.Forms.TextBox()
        Me.LblImposeLaLigne = New System.Windows.Forms.Label()
        Me.PnlGbl = New System.Windows.Forms.Panel()
        Me.PanelBtn.SuspendLayout()
        Me.Pnl.SuspendLayout()
        CType(Me.TxtNouveau, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtAncien, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlGbl.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelBtn
        '
        Me.PanelBtn.BackColor = System.Drawing.Color.Transparent
        Me.PanelBtn.Controls.Add(Me.BtnChanger)
        Me.PanelBtn.Controls.Add(Me.BtnPasChanger)
        Me.PanelBtn.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBtn.Location = New System.Drawing.Point(0, 221)
        Me.PanelBtn.Name = "PanelBtn"
        Me.PanelBtn.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.PanelBtn.Size = New System.Drawing.Size(420, 48)
        Me.PanelBtn.TabIndex = 15
        '
        'BtnChanger
        '
        Me.BtnChanger.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnChanger.Enabled = False
        Me.BtnChanger.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnChanger.Location = New System.Drawing.Point(237, 14)
        Me.BtnChanger.Name = "BtnChanger"
        Me.BtnChanger.Size = New System.Drawing.Size(85, 23)
        Me.BtnChanger.TabIndex = 1
        Me.BtnChanger.Text = "Changer"
        Me.BtnChanger.UseVisualStyleBackColor = True
        '
        'BtnPasChanger
        '
        Me.BtnPasChanger.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnPasChanger.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnPasChanger.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPasChanger.Location = New System.Drawing.Point(328, 14)
        Me.BtnPasChanger.Name = "BtnPasChanger"
        Me.BtnPasChanger.Size = New System.Drawing.Size(85, 23)
        Me.BtnPasChanger.TabIndex = 0
        Me.BtnPasChanger.Text = "PasChanger"
        Me.BtnPasChanger.UseVisualStyleBackColor = True
        '
        'Pnl
        '
        Me.Pnl.BackColor = System.Drawing.SystemColors.Window
        Me.Pnl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl.Controls.Add(Me.TxtNouveau)
        Me.Pnl.Controls.Add(Me.LblNouveau)
        Me.Pnl.Controls.Add(Me.TxtAncien)
        Me.Pnl.Controls.Add(Me.LblActuel)
        Me.Pnl.Controls.Add(Me.LblImposePrixUnique)
        Me.Pnl.Controls.Add(Me.TxtDescription)
        Me.Pnl.Controls.Add(Me.TxtReference)
        Me.Pnl.Controls.Add(Me.LblImposeLaLigne)
        Me.Pnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl.Location = New System.Drawing.Point(4, 4)
        Me.Pnl.Name = "Pnl"
        Me.Pnl.Padding = New System.Windows.Forms.Padding(4)
        Me.Pnl.Size = New System.Drawing.Size(412, 213)
        Me.Pnl.TabIndex = 16
        '
        'TxtNouveau
        '
        Me.TxtNouveau.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtNouveau.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNouveau.FormatString = "0.00"
        Me.TxtNouveau.Location = New System.Drawing.Point(80, 182)
        Me.TxtNouveau.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtNouveau.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtNouveau.MinValue = 0
        Me.TxtNouveau.Name = "TxtNouveau"
        Me.TxtNouveau.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtNouveau.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtNouveau.Size = New System.Drawing.Size(94, 21)
        Me.TxtNouveau.TabIndex = 18
        '
        'LblNouveau
        '
        Me.LblNouveau.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNouveau.Location = New System.Drawing.Point(12, 182)
        Me.LblNouveau.Name = "LblNouveau"
        Me.LblNouveau.Size = New System.Drawing.Size(62, 21)
        Me.LblNouveau.TabIndex = 17
        Me.LblNouveau.Text = "Nouveau"
        Me.LblNouveau.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtAncien
        '
        Me.TxtAncien.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtAncien.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAncien.FormatString = "0.00"
        Me.TxtAncien.Location = New System.Drawing.Point(80, 155)
        Me.TxtAncien.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtAncien.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtAncien.MinValue = 0
        Me.TxtAncien.Name = "TxtAncien"
        Me.TxtAncien.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtAncien.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtAncien.ReadOnly = True
        Me.TxtAncien.Size = New System.Drawing.Size(94, 21)
        Me.TxtAncien.TabIndex = 16
        '
        'LblActuel
        '
        Me.LblActuel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblActuel.Location = New System.Drawing.Point(10, 155)
        Me.LblActuel.Name = "LblActuel"
        Me.LblActuel.Size = New System.Drawing.Size(64, 21)
        Me.LblActuel.TabIndex = 4
        Me.LblActuel.Text = "Actuel"
        Me.LblActuel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblImposePrixUnique
        '
        Me.LblImposePrixUnique.AutoSize = True
        Me.LblImposePrixUnique.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImposePrixUnique.Location = New System.Drawing.Point(12, 137)
        Me.LblImposePrixUnique.Name = "LblImposePrixUnique"
        Me.LblImposePrixUnique.Size = New System.Drawing.Size(130, 13)
        Me.LblImposePrixUnique.TabIndex = 3
        Me.LblImposePrixUnique.Text = "Impose - A un prix impose."
        '
        'TxtDescription
        '
        Me.TxtDescription.BackColor = System.Drawing.Color.White
        Me.TxtDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDescription.Location = New System.Drawing.Point(12, 52)
        Me.TxtDescription.Multiline = True
        Me.TxtDescription.Name = "TxtDescription"
        Me.TxtDescription.ReadOnly = True
        Me.TxtDescription.Size = New System.Drawing.Size(391, 82)
        Me.TxtDescription.TabIndex = 2
        '
        'TxtReference
        '
        Me.TxtReference.BackColor = System.Drawing.Color.White
        Me.TxtReference.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtReference.Location = New System.Drawing.Point(12, 26)
        Me.TxtReference.Name = "TxtReference"
        Me.TxtReference.ReadOnly = True
        Me.TxtReference.Size = New System.Drawing.Size(185, 20)
        Me.TxtReference.TabIndex = 1
        '
        'LblImposeLaLigne
        '
        Me.LblImposeLaLigne.AutoSize = True
        Me.LblImposeLaLigne.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblImposeLaLigne.Location = New System.Drawing.Point(12, 9)
        Me.LblImposeLaLigne.Name = "LblImposeLaLigne"
        Me.LblImposeLaLigne.Size = New System.Drawing.Size(91, 13)
        Me.LblImposeLaLigne.TabIndex = 0
        Me.LblImposeLaLigne.Text = "Impose - La Ligne"
        '
        'PnlGbl
        '
        Me.PnlGbl.Controls.Add(Me.Pnl)
        Me.PnlGbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlGbl.Location = New System.Drawing.Point(0, 0)
        Me.PnlGbl.Name = "PnlGbl"
        Me.PnlGbl.Padding = New System.Windows.Forms.Padding(4)
        Me.PnlGbl.Size = New System.Drawing.Size(420, 221)
        Me.PnlGbl.TabIndex = 17
        '
        'FrmTraiterGammePrixImpose
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 269)
        Me.Controls.Add(Me.PnlGbl)
        Me.Controls.Add(Me.PanelBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmTraiterGammePrixImpose"
        Me.ShowInTaskbar = False
        Me.Text = "PrixImpose"
        Me.PanelBtn.ResumeLayout(False)
        Me.Pnl.ResumeLayout(False)
        Me.Pnl.PerformLayout()
        CType(Me.TxtNouveau, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAncien, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlGbl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBtn As System.Windows.Forms.Panel
    Friend WithEvents BtnChanger As System.Windows.Forms.Button
    Friend WithEvents BtnPasChanger As System.Windows.Forms.Button
    Friend WithEvents Pnl As System.Windows.Forms.Panel
    Friend WithEvents LblImposeLaLigne As System.Windows.Forms.Label
    Friend WithEvents TxtReference As System.Windows.Forms.TextBox
    Friend WithEvents LblImposePrixUnique As System.Windows.Forms.Label
    Friend WithEvents TxtDescription As System.Windows.Forms.TextBox
    Friend WithEvents LblActuel As System.Windows.Forms.Label
    Friend WithEvents TxtNouveau As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblNouveau As System.Windows.Forms.Label
    Friend WithEvents TxtAncien As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents PnlGbl As System.Windows.Forms.Panel
End Class
