<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSelectClient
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSelectClient))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnFermer = New System.Windows.Forms.Button()
        Me.PnlBtn = New System.Windows.Forms.Panel()
        Me.PnlMsg = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.OptNothing = New System.Windows.Forms.RadioButton()
        Me.PicImg = New System.Windows.Forms.PictureBox()
        Me.OptCreer = New System.Windows.Forms.RadioButton()
        Me.OptSelect = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PnlMsg.SuspendLayout()
        CType(Me.PicImg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.BtnOk, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnFermer, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(281, 140)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnOk.BackColor = System.Drawing.SystemColors.Control
        Me.BtnOk.Location = New System.Drawing.Point(3, 3)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(67, 23)
        Me.BtnOk.TabIndex = 0
        Me.BtnOk.Text = "OK"
        Me.BtnOk.UseVisualStyleBackColor = False
        '
        'BtnFermer
        '
        Me.BtnFermer.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnFermer.BackColor = System.Drawing.SystemColors.Control
        Me.BtnFermer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnFermer.Location = New System.Drawing.Point(76, 3)
        Me.BtnFermer.Name = "BtnFermer"
        Me.BtnFermer.Size = New System.Drawing.Size(67, 23)
        Me.BtnFermer.TabIndex = 1
        Me.BtnFermer.Text = "Fermer"
        Me.BtnFermer.UseVisualStyleBackColor = False
        '
        'PnlBtn
        '
        Me.PnlBtn.BackColor = System.Drawing.SystemColors.Control
        Me.PnlBtn.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlBtn.Location = New System.Drawing.Point(0, 132)
        Me.PnlBtn.Name = "PnlBtn"
        Me.PnlBtn.Size = New System.Drawing.Size(435, 45)
        Me.PnlBtn.TabIndex = 1
        '
        'PnlMsg
        '
        Me.PnlMsg.BackColor = System.Drawing.SystemColors.Window
        Me.PnlMsg.Controls.Add(Me.Label1)
        Me.PnlMsg.Controls.Add(Me.OptNothing)
        Me.PnlMsg.Controls.Add(Me.PicImg)
        Me.PnlMsg.Controls.Add(Me.OptCreer)
        Me.PnlMsg.Controls.Add(Me.OptSelect)
        Me.PnlMsg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlMsg.Location = New System.Drawing.Point(0, 0)
        Me.PnlMsg.Name = "PnlMsg"
        Me.PnlMsg.Size = New System.Drawing.Size(435, 132)
        Me.PnlMsg.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(25, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "PasDeClientChoix?"
        '
        'OptNothing
        '
        Me.OptNothing.AutoSize = True
        Me.OptNothing.Location = New System.Drawing.Point(113, 89)
        Me.OptNothing.Name = "OptNothing"
        Me.OptNothing.Size = New System.Drawing.Size(84, 17)
        Me.OptNothing.TabIndex = 5
        Me.OptNothing.Text = "NeRienFaire"
        Me.OptNothing.UseVisualStyleBackColor = True
        '
        'PicImg
        '
        Me.PicImg.ErrorImage = Nothing
        Me.PicImg.Image = CType(resources.GetObject("PicImg.Image"), System.Drawing.Image)
        Me.PicImg.Location = New System.Drawing.Point(13, 37)
        Me.PicImg.Name = "PicImg"
        Me.PicImg.Size = New System.Drawing.Size(94, 74)
        Me.PicImg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicImg.TabIndex = 4
        Me.PicImg.TabStop = False
        '
        'OptCreer
        '
        Me.OptCreer.AutoSize = True
        Me.OptCreer.Location = New System.Drawing.Point(113, 66)
        Me.OptCreer.Name = "OptCreer"
        Me.OptCreer.Size = New System.Drawing.Size(76, 17)
        Me.OptCreer.TabIndex = 3
        Me.OptCreer.Text = "CreerClient"
        Me.OptCreer.UseVisualStyleBackColor = True
        '
        'OptSelect
        '
        Me.OptSelect.AutoSize = True
        Me.OptSelect.Checked = True
        Me.OptSelect.Location = New System.Drawing.Point(113, 43)
        Me.OptSelect.Name = "OptSelect"
        Me.OptSelect.Size = New System.Drawing.Size(110, 17)
        Me.OptSelect.TabIndex = 2
        Me.OptSelect.TabStop = True
        Me.OptSelect.Text = "SelectionnerClient"
        Me.OptSelect.UseVisualStyleBackColor = True
        '
        'FrmSelectClient
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnFermer
        Me.ClientSize = New System.Drawing.Size(435, 177)
        Me.Controls.Add(Me.PnlMsg)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.PnlBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSelectClient"
        Me.ShowInTaskbar = False
        Me.Text = "SelectClient"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PnlMsg.ResumeLayout(False)
        Me.PnlMsg.PerformLayout()
        CType(Me.PicImg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnFermer As System.Windows.Forms.Button
    Friend WithEvents PnlBtn As System.Windows.Forms.Panel
    Friend WithEvents PnlMsg As System.Windows.Forms.Panel
    Friend WithEvents OptNothing As System.Windows.Forms.RadioButton
    Friend WithEvents PicImg As System.Windows.Forms.PictureBox
    Friend WithEvents OptCreer As System.Windows.Forms.RadioButton
    Friend WithEvents OptSelect As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
