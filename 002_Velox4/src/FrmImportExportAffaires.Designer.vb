<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmImportExportAffaires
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmImportExportAffaires))
        Me.PanelBtn = New System.Windows.Forms.Panel()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnFermer = New System.Windows.Forms.Button()
        Me.PnlGbl = New System.Windows.Forms.Panel()
        Me.Pnl = New System.Windows.Forms.Panel()
        Me.BtnTous = New System.Windows.Forms.Button()
        Me.Iml = New System.Windows.Forms.ImageList(Me.components)
        Me.BtnSupprime = New System.Windows.Forms.Button()
        Me.BtnAjout = New System.Windows.Forms.Button()
        Me.LstAtraiter = New System.Windows.Forms.ListBox()
        Me.LstListe = New System.Windows.Forms.ListBox()
        Me.LblListAffaires = New System.Windows.Forms.Label()
        Me.LblATransferer = New System.Windows.Forms.Label()
        Me.Ofd = New System.Windows.Forms.OpenFileDialog()
        Me.PanelBtn.SuspendLayout()
        Me.PnlGbl.SuspendLayout()
        Me.Pnl.SuspendLayout()
        Me.SuspendLayout()
        'PanelBtn
        Me.PanelBtn.BackColor = System.Drawing.Color.Transparent
        Me.PanelBtn.Controls.Add(Me.BtnOk)
        Me.PanelBtn.Controls.Add(Me.BtnFermer)
        Me.PanelBtn.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBtn.Location = New System.Drawing.Point(0, 382)
        Me.PanelBtn.Name = "PanelBtn"
        Me.PanelBtn.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.PanelBtn.Size = New System.Drawing.Size(438, 48)
        Me.PanelBtn.TabIndex = 18
        'BtnOk
        Me.BtnOk.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnOk.Enabled = False
        Me.BtnOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOk.Location = New System.Drawing.Point(275, 14)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 1
        Me.BtnOk.Text = "Ok"
        Me.BtnOk.UseVisualStyleBackColor = True
        'BtnFermer
        Me.BtnFermer.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnFermer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnFermer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFermer.Location = New System.Drawing.Point(356, 14)
        Me.BtnFermer.Name = "BtnFermer"
        Me.BtnFermer.Size = New System.Drawing.Size(75, 23)
        Me.BtnFermer.TabIndex = 0
        Me.BtnFermer.Text = "Fermer"
        Me.BtnFermer.UseVisualStyleBackColor = True
        'PnlGbl
        Me.PnlGbl.Controls.Add(Me.Pnl)
        Me.PnlGbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlGbl.Location = New System.Drawing.Point(0, 0)
        Me.PnlGbl.Name = "PnlGbl"
        Me.PnlGbl.Padding = New System.Windows.Forms.Padding(4)
        Me.PnlGbl.Size = New System.Drawing.Size(438, 382)
        Me.PnlGbl.TabIndex = 19
        'Pnl
        Me.Pnl.BackColor = System.Drawing.SystemColors.Window
        Me.Pnl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl.Controls.Add(Me.BtnTous)
        Me.Pnl.Controls.Add(Me.BtnSupprime)
        Me.Pnl.Controls.Add(Me.BtnAjout)
        Me.Pnl.Controls.Add(Me.LstAtraiter)
        Me.Pnl.Controls.Add(Me.LstListe)
        Me.Pnl.Controls.Add(Me.LblListAffaires)
        Me.Pnl.Controls.Add(Me.LblATransferer)
        Me.Pnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl.Location = New System.Drawing.Point(4, 4)
        Me.Pnl.Name = "Pnl"
        Me.Pnl.Padding = New System.Windows.Forms.Padding(4)
        Me.Pnl.Size = New System.Drawing.Size(430, 374)
        Me.Pnl.TabIndex = 20
        'BtnTous
        Me.BtnTous.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnTous.ImageKey = "db-last.ico"
        Me.BtnTous.ImageList = Me.Iml
        Me.BtnTous.Location = New System.Drawing.Point(177, 138)
        Me.BtnTous.Name = "BtnTous"
        Me.BtnTous.Size = New System.Drawing.Size(75, 26)
        Me.BtnTous.TabIndex = 26
        Me.BtnTous.UseVisualStyleBackColor = True
        'Iml
        Me.Iml.ImageStream = CType(resources.GetObject("Iml.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Iml.TransparentColor = System.Drawing.Color.Transparent
        Me.Iml.Images.SetKeyName(0, "db-last.ico")
        Me.Iml.Images.SetKeyName(1, "db-next.ico")
        Me.Iml.Images.SetKeyName(2, "db-previous.ico")
        'BtnSupprime
        Me.BtnSupprime.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnSupprime.ImageKey = "db-previous.ico"
        Me.BtnSupprime.ImageList = Me.Iml
        Me.BtnSupprime.Location = New System.Drawing.Point(177, 95)
        Me.BtnSupprime.Name = "BtnSupprime"
        Me.BtnSupprime.Size = New System.Drawing.Size(75, 26)
        Me.BtnSupprime.TabIndex = 25
        Me.BtnSupprime.UseVisualStyleBackColor = True
        'BtnAjout
        Me.BtnAjout.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnAjout.ImageKey = "db-next.ico"
        Me.BtnAjout.ImageList = Me.Iml
        Me.BtnAjout.Location = New System.Drawing.Point(177, 63)
        Me.BtnAjout.Name = "BtnAjout"
        Me.BtnAjout.Size = New System.Drawing.Size(75, 26)
        Me.BtnAjout.TabIndex = 24
        Me.BtnAjout.UseVisualStyleBackColor = True
        'LstAtraiter
        Me.LstAtraiter.FormattingEnabled = True
        Me.LstAtraiter.Location = New System.Drawing.Point(271, 36)
        Me.LstAtraiter.Name = "LstAtraiter"
        Me.LstAtraiter.Size = New System.Drawing.Size(120, 329)
        Me.LstAtraiter.TabIndex = 23
        'LstListe
        Me.LstListe.FormattingEnabled = True
        Me.LstListe.Location = New System.Drawing.Point(41, 36)
        Me.LstListe.Name = "LstListe"
        Me.LstListe.Size = New System.Drawing.Size(120, 329)
        Me.LstListe.TabIndex = 22
        'LblListAffaires
        Me.LblListAffaires.Location = New System.Drawing.Point(38, 16)
        Me.LblListAffaires.Name = "LblListAffaires"
        Me.LblListAffaires.Size = New System.Drawing.Size(120, 21)
        Me.LblListAffaires.TabIndex = 20
        Me.LblListAffaires.Text = "Liste Affaires"
        Me.LblListAffaires.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LblATransferer
        Me.LblATransferer.Location = New System.Drawing.Point(268, 16)
        Me.LblATransferer.Name = "LblATransferer"
        Me.LblATransferer.Size = New System.Drawing.Size(120, 21)
        Me.LblATransferer.TabIndex = 21
        Me.LblATransferer.Text = "A Transferer"
        Me.LblATransferer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'FrmImportExportAffaires
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(438, 430)
        Me.Controls.Add(Me.PnlGbl)
        Me.Controls.Add(Me.PanelBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmImportExportAffaires"
        Me.ShowInTaskbar = False
        Me.Text = "Transfert Affaires"
        Me.PanelBtn.ResumeLayout(False)
        Me.PnlGbl.ResumeLayout(False)
        Me.Pnl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBtn As System.Windows.Forms.Panel
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnFermer As System.Windows.Forms.Button
    Friend WithEvents PnlGbl As System.Windows.Forms.Panel
    Friend WithEvents Pnl As System.Windows.Forms.Panel
    Friend WithEvents LblListAffaires As System.Windows.Forms.Label
    Friend WithEvents LblATransferer As System.Windows.Forms.Label
    Friend WithEvents BtnTous As System.Windows.Forms.Button
    Friend WithEvents BtnSupprime As System.Windows.Forms.Button
    Friend WithEvents BtnAjout As System.Windows.Forms.Button
    Friend WithEvents LstAtraiter As System.Windows.Forms.ListBox
    Friend WithEvents LstListe As System.Windows.Forms.ListBox
    Friend WithEvents Ofd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Iml As System.Windows.Forms.ImageList
End Class
