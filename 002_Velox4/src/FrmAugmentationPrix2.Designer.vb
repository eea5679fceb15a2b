<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAugmentationPrix2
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
        Me.GrpVariationPrixArticles = New Infragistics.Win.Misc.UltraGroupBox()
        Me.TxtAugmPrix = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblAugmPrix2 = New System.Windows.Forms.Label()
        Me.ChkGrille = New System.Windows.Forms.CheckBox()
        Me.ChkLHFS = New System.Windows.Forms.CheckBox()
        Me.ChkControle = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelBtn.SuspendLayout()
        CType(Me.GrpVariationPrixArticles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpVariationPrixArticles.SuspendLayout()
        CType(Me.TxtAugmPrix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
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
        Me.PanelBtn.TabIndex = 12
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOk.Location = New System.Drawing.Point(110, 13)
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
        Me.BtnFermer.Location = New System.Drawing.Point(191, 13)
        Me.BtnFermer.Name = "BtnFermer"
        Me.BtnFermer.Size = New System.Drawing.Size(75, 23)
        Me.BtnFermer.TabIndex = 0
        Me.BtnFermer.Text = "Fermer"
        Me.BtnFermer.UseVisualStyleBackColor = True
        '
        'GrpVariationPrixArticles
        '
        Me.GrpVariationPrixArticles.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
        Me.GrpVariationPrixArticles.Controls.Add(Me.TxtAugmPrix)
        Me.GrpVariationPrixArticles.Controls.Add(Me.lblAugmPrix2)
        Me.GrpVariationPrixArticles.Controls.Add(Me.ChkGrille)
        Me.GrpVariationPrixArticles.Controls.Add(Me.ChkLHFS)
        Me.GrpVariationPrixArticles.Controls.Add(Me.ChkControle)
        Me.GrpVariationPrixArticles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpVariationPrixArticles.Location = New System.Drawing.Point(4, 4)
        Me.GrpVariationPrixArticles.Name = "GrpVariationPrixArticles"
        Me.GrpVariationPrixArticles.Size = New System.Drawing.Size(262, 206)
        Me.GrpVariationPrixArticles.TabIndex = 13
        Me.GrpVariationPrixArticles.Text = "VariationPrixArticles"
        '
        'TxtAugmPrix
        '
        Me.TxtAugmPrix.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtAugmPrix.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAugmPrix.FormatString = "0.00"
        Me.TxtAugmPrix.Location = New System.Drawing.Point(160, 128)
        Me.TxtAugmPrix.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.TxtAugmPrix.MaskInput = "{LOC}nnnnnnn.nn"
        Me.TxtAugmPrix.MaxValue = 100
        Me.TxtAugmPrix.MinValue = 0
        Me.TxtAugmPrix.Name = "TxtAugmPrix"
        Me.TxtAugmPrix.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtAugmPrix.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtAugmPrix.Size = New System.Drawing.Size(78, 23)
        Me.TxtAugmPrix.TabIndex = 21
        '
        'lblAugmPrix2
        '
        Me.lblAugmPrix2.BackColor = System.Drawing.Color.Transparent
        Me.lblAugmPrix2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAugmPrix2.Location = New System.Drawing.Point(24, 128)
        Me.lblAugmPrix2.Name = "lblAugmPrix2"
        Me.lblAugmPrix2.Size = New System.Drawing.Size(130, 23)
        Me.lblAugmPrix2.TabIndex = 20
        Me.lblAugmPrix2.Text = "VariationPourcent"
        Me.lblAugmPrix2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkGrille
        '
        Me.ChkGrille.AutoSize = True
        Me.ChkGrille.BackColor = System.Drawing.Color.Transparent
        Me.ChkGrille.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGrille.Location = New System.Drawing.Point(25, 106)
        Me.ChkGrille.Name = "ChkGrille"
        Me.ChkGrille.Size = New System.Drawing.Size(79, 19)
        Me.ChkGrille.TabIndex = 19
        Me.ChkGrille.Text = "Prix Grille"
        Me.ChkGrille.UseVisualStyleBackColor = False
        '
        'ChkLHFS
        '
        Me.ChkLHFS.AutoSize = True
        Me.ChkLHFS.BackColor = System.Drawing.Color.Transparent
        Me.ChkLHFS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLHFS.Location = New System.Drawing.Point(24, 81)
        Me.ChkLHFS.Name = "ChkLHFS"
        Me.ChkLHFS.Size = New System.Drawing.Size(93, 19)
        Me.ChkLHFS.TabIndex = 18
        Me.ChkLHFS.Text = "Prix L.H.F.S."
        Me.ChkLHFS.UseVisualStyleBackColor = False
        '
        'ChkControle
        '
        Me.ChkControle.AutoSize = True
        Me.ChkControle.BackColor = System.Drawing.Color.Transparent
        Me.ChkControle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkControle.Location = New System.Drawing.Point(25, 56)
        Me.ChkControle.Name = "ChkControle"
        Me.ChkControle.Size = New System.Drawing.Size(100, 19)
        Me.ChkControle.TabIndex = 17
        Me.ChkControle.Text = "Avec Controle"
        Me.ChkControle.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GrpVariationPrixArticles)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel1.Size = New System.Drawing.Size(270, 214)
        Me.Panel1.TabIndex = 14
        '
        'FrmAugmentationPrix2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(270, 262)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAugmentationPrix2"
        Me.ShowInTaskbar = False
        Me.Text = "Augmentation"
        Me.PanelBtn.ResumeLayout(False)
        CType(Me.GrpVariationPrixArticles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpVariationPrixArticles.ResumeLayout(False)
        Me.GrpVariationPrixArticles.PerformLayout()
        CType(Me.TxtAugmPrix, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBtn As System.Windows.Forms.Panel
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnFermer As System.Windows.Forms.Button
    Friend WithEvents GrpVariationPrixArticles As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TxtAugmPrix As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblAugmPrix2 As System.Windows.Forms.Label
    Friend WithEvents ChkGrille As System.Windows.Forms.CheckBox
    Friend WithEvents ChkLHFS As System.Windows.Forms.CheckBox
    Friend WithEvents ChkControle As System.Windows.Forms.CheckBox
End Class
