<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmImportExportAffairesConfirmer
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
        Me.PnlGbl = New System.Windows.Forms.Panel()
        Me.Pnl = New System.Windows.Forms.Panel()
        Me.TxtVers = New System.Windows.Forms.TextBox()
        Me.LblFin = New System.Windows.Forms.Label()
        Me.TxtDepuis = New System.Windows.Forms.TextBox()
        Me.LblDebut = New System.Windows.Forms.Label()
        Me.PanelBtn = New System.Windows.Forms.Panel()
        Me.BtnChange = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnFermer = New System.Windows.Forms.Button()
        Me.Fbd = New System.Windows.Forms.FolderBrowserDialog()
        Me.PnlGbl.SuspendLayout()
        Me.Pnl.SuspendLayout()
        Me.PanelBtn.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlGbl
        '
        Me.PnlGbl.Controls.Add(Me.Pnl)
        Me.PnlGbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlGbl.Location = New System.Drawing.Point(0, 0)
        Me.PnlGbl.Name = "PnlGbl"
        Me.PnlGbl.Padding = New System.Windows.Forms.Padding(4)
        Me.PnlGbl.Size = New System.Drawing.Size(430, 138)
        Me.PnlGbl.TabIndex = 0
        '
        'Pnl
        '
        Me.Pnl.BackColor = System.Drawing.SystemColors.Window
        Me.Pnl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl.Controls.Add(Me.TxtVers)
        Me.Pnl.Controls.Add(Me.LblFin)
        Me.Pnl.Controls.Add(Me.TxtDepuis)
        Me.Pnl.Controls.Add(Me.LblDebut)
        Me.Pnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl.Location = New System.Drawing.Point(4, 4)
        Me.Pnl.Name = "Pnl"
        Me.Pnl.Padding = New System.Windows.Forms.Padding(4)
        Me.Pnl.Size = New System.Drawing.Size(422, 130)
        Me.Pnl.TabIndex = 1
        '
        'TxtVers
        '
        Me.TxtVers.BackColor = System.Drawing.SystemColors.Window
        Me.TxtVers.Location = New System.Drawing.Point(4, 91)
        Me.TxtVers.Name = "TxtVers"
        Me.TxtVers.ReadOnly = True
        Me.TxtVers.Size = New System.Drawing.Size(406, 20)
        Me.TxtVers.TabIndex = 4
        '
        'LblFin
        '
        Me.LblFin.Location = New System.Drawing.Point(4, 66)
        Me.LblFin.Name = "LblFin"
        Me.LblFin.Size = New System.Drawing.Size(406, 21)
        Me.LblFin.TabIndex = 3
        Me.LblFin.Text = "Vers Destination"
        Me.LblFin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDepuis
        '
        Me.TxtDepuis.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDepuis.Location = New System.Drawing.Point(7, 43)
        Me.TxtDepuis.Name = "TxtDepuis"
        Me.TxtDepuis.ReadOnly = True
        Me.TxtDepuis.Size = New System.Drawing.Size(406, 20)
        Me.TxtDepuis.TabIndex = 2
        '
        'LblDebut
        '
        Me.LblDebut.Location = New System.Drawing.Point(7, 18)
        Me.LblDebut.Name = "LblDebut"
        Me.LblDebut.Size = New System.Drawing.Size(406, 21)
        Me.LblDebut.TabIndex = 1
        Me.LblDebut.Text = "Tranferer # affaires depuis"
        Me.LblDebut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelBtn
        '
        Me.PanelBtn.BackColor = System.Drawing.Color.Transparent
        Me.PanelBtn.Controls.Add(Me.BtnChange)
        Me.PanelBtn.Controls.Add(Me.BtnOk)
        Me.PanelBtn.Controls.Add(Me.BtnFermer)
        Me.PanelBtn.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBtn.Location = New System.Drawing.Point(0, 138)
        Me.PanelBtn.Name = "PanelBtn"
        Me.PanelBtn.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.PanelBtn.Size = New System.Drawing.Size(430, 48)
        Me.PanelBtn.TabIndex = 16
        '
        'BtnChange
        '
        Me.BtnChange.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnChange.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnChange.Location = New System.Drawing.Point(186, 14)
        Me.BtnChange.Name = "BtnChange"
        Me.BtnChange.Size = New System.Drawing.Size(75, 23)
        Me.BtnChange.TabIndex = 2
        Me.BtnChange.Text = "Change"
        Me.BtnChange.UseVisualStyleBackColor = True
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnOk.Enabled = False
        Me.BtnOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOk.Location = New System.Drawing.Point(267, 14)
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
        Me.BtnFermer.Location = New System.Drawing.Point(348, 14)
        Me.BtnFermer.Name = "BtnFermer"
        Me.BtnFermer.Size = New System.Drawing.Size(75, 23)
        Me.BtnFermer.TabIndex = 0
        Me.BtnFermer.Text = "Fermer"
        Me.BtnFermer.UseVisualStyleBackColor = True
        '
        'Fbd
        '
        Me.Fbd.RootFolder = System.Environment.SpecialFolder.MyComputer
        Me.Fbd.ShowNewFolderButton = False
        '
        'FrmImportExportAffairesConfirmer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(430, 186)
        Me.Controls.Add(Me.PnlGbl)
        Me.Controls.Add(Me.PanelBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmImportExportAffairesConfirmer"
        Me.ShowInTaskbar = False
        Me.Text = "Confirmation"
        Me.PnlGbl.ResumeLayout(False)
        Me.Pnl.ResumeLayout(False)
        Me.Pnl.PerformLayout()
        Me.PanelBtn.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlGbl As System.Windows.Forms.Panel
    Friend WithEvents PanelBtn As System.Windows.Forms.Panel
    Friend WithEvents BtnChange As System.Windows.Forms.Button
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnFermer As System.Windows.Forms.Button
    Friend WithEvents Pnl As System.Windows.Forms.Panel
    Friend WithEvents TxtVers As System.Windows.Forms.TextBox
    Friend WithEvents LblFin As System.Windows.Forms.Label
    Friend WithEvents TxtDepuis As System.Windows.Forms.TextBox
    Friend WithEvents LblDebut As System.Windows.Forms.Label
    Friend WithEvents Fbd As System.Windows.Forms.FolderBrowserDialog
End Class
