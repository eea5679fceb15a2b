<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAugmentationPrix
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
        Me.PnlGbl = New System.Windows.Forms.Panel
        Me.Pnl = New System.Windows.Forms.Panel
        Me.TxtAugmPrix = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblAugmPrix2 = New System.Windows.Forms.Label
        Me.ChkGrille = New System.Windows.Forms.CheckBox
        Me.ChkLHFS = New System.Windows.Forms.CheckBox
        Me.ChkControle = New System.Windows.Forms.CheckBox
        Me.lblAugmPrix1 = New System.Windows.Forms.Label
        Me.PanelBtn.SuspendLayout()
        Me.PnlGbl.SuspendLayout()
        Me.Pnl.SuspendLayout()
        CType(Me.TxtAugmPrix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelBtn
        '
        Me.PanelBtn.BackColor = System.Drawing.Color.Transparent
        Me.PanelBtn.Controls.Add(Me.BtnOk)
        Me.PanelBtn.Controls.Add(Me.BtnFermer)
        Me.PanelBtn.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBtn.Location = New System.Drawing.Point(0, 214)
        Me.PanelBtn.Name = "PanelBtn"
        Me.PanelBtn.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.PanelBtn.Size = New System.Drawing.Size(270, 48)
        Me.PanelBtn.TabIndex = 11
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOk.Location = New System.Drawing.Point(102, 14)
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
        Me.BtnFermer.Location = New System.Drawing.Point(183, 14)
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
        Me.PnlGbl.Size = New System.Drawing.Size(270, 214)
        Me.PnlGbl.TabIndex = 12
        '
        'Pnl
        '
        Me.Pnl.BackColor = System.Drawing.SystemColors.Window
        Me.Pnl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl.Controls.Add(Me.TxtAugmPrix)
        Me.Pnl.Controls.Add(Me.lblAugmPrix2)
        Me.Pnl.Controls.Add(Me.ChkGrille)
        Me.Pnl.Controls.Add(Me.ChkLHFS)
        Me.Pnl.Controls.Add(Me.ChkControle)
        Me.Pnl.Controls.Add(Me.lblAugmPrix1)
        Me.Pnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl.Location = New System.Drawing.Point(4, 4)
        Me.Pnl.Name = "Pnl"
        Me.Pnl.Padding = New System.Windows.Forms.Padding(4)
        Me.Pnl.Size = New System.Drawing.Size(262, 206)
        Me.Pnl.TabIndex = 0
        '
        'TxtAugmPrix
        '
        Me.TxtAugmPrix.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtAugmPrix.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAugmPrix.FormatString = "0.00"
        Me.TxtAugmPrix.Location = New System.Drawing.Point(143, 140)
        Me.TxtAugmPrix.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtAugmPrix.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtAugmPrix.MaxValue = 100
        Me.TxtAugmPrix.MinValue = -100.0R
        Me.TxtAugmPrix.Name = "TxtAugmPrix"
        Me.TxtAugmPrix.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.TxtAugmPrix.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtAugmPrix.Size = New System.Drawing.Size(78, 23)
        Me.TxtAugmPrix.TabIndex = 16
        '
        'lblAugmPrix2
        '
        Me.lblAugmPrix2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAugmPrix2.Location = New System.Drawing.Point(7, 140)
        Me.lblAugmPrix2.Name = "lblAugmPrix2"
        Me.lblAugmPrix2.Size = New System.Drawing.Size(130, 23)
        Me.lblAugmPrix2.TabIndex = 4
        Me.lblAugmPrix2.Text = "VariationPourcent"
        Me.lblAugmPrix2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkGrille
        '
        Me.ChkGrille.AutoSize = True
        Me.ChkGrille.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGrille.Location = New System.Drawing.Point(8, 118)
        Me.ChkGrille.Name = "ChkGrille"
        Me.ChkGrille.Size = New System.Drawing.Size(79, 19)
        Me.ChkGrille.TabIndex = 3
        Me.ChkGrille.Text = "Prix Grille"
        Me.ChkGrille.UseVisualStyleBackColor = True
        '
        'ChkLHFS
        '
        Me.ChkLHFS.AutoSize = True
        Me.ChkLHFS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLHFS.Location = New System.Drawing.Point(7, 93)
        Me.ChkLHFS.Name = "ChkLHFS"
        Me.ChkLHFS.Size = New System.Drawing.Size(93, 19)
        Me.ChkLHFS.TabIndex = 2
        Me.ChkLHFS.Text = "Prix L.H.F.S."
        Me.ChkLHFS.UseVisualStyleBackColor = True
        '
        'ChkControle
        '
        Me.ChkControle.AutoSize = True
        Me.ChkControle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkControle.Location = New System.Drawing.Point(8, 68)
        Me.ChkControle.Name = "ChkControle"
        Me.ChkControle.Size = New System.Drawing.Size(100, 19)
        Me.ChkControle.TabIndex = 1
        Me.ChkControle.Text = "Avec Controle"
        Me.ChkControle.UseVisualStyleBackColor = True
        '
        'lblAugmPrix1
        '
        Me.lblAugmPrix1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAugmPrix1.Location = New System.Drawing.Point(32, 28)
        Me.lblAugmPrix1.Name = "lblAugmPrix1"
        Me.lblAugmPrix1.Size = New System.Drawing.Size(197, 23)
        Me.lblAugmPrix1.TabIndex = 0
        Me.lblAugmPrix1.Text = "VariationPrixArticles"
        Me.lblAugmPrix1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmAugmentationPrix
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(270, 262)
        Me.Controls.Add(Me.PnlGbl)
        Me.Controls.Add(Me.PanelBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAugmentationPrix"
        Me.ShowInTaskbar = False
        Me.Text = "Augmentation"
        Me.PanelBtn.ResumeLayout(False)
        Me.PnlGbl.ResumeLayout(False)
        Me.Pnl.ResumeLayout(False)
        Me.Pnl.PerformLayout()
        CType(Me.TxtAugmPrix, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBtn As System.Windows.Forms.Panel
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnFermer As System.Windows.Forms.Button
    Friend WithEvents PnlGbl As System.Windows.Forms.Panel
    Friend WithEvents Pnl As System.Windows.Forms.Panel
    Friend WithEvents lblAugmPrix1 As System.Windows.Forms.Label
    Friend WithEvents ChkControle As System.Windows.Forms.CheckBox
    Friend WithEvents ChkGrille As System.Windows.Forms.CheckBox
    Friend WithEvents ChkLHFS As System.Windows.Forms.CheckBox
    Friend WithEvents lblAugmPrix2 As System.Windows.Forms.Label
    Friend WithEvents TxtAugmPrix As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
