<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDemo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDemo))
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.LblDemo = New System.Windows.Forms.Label()
        Me.LblNomLogiciel = New System.Windows.Forms.Label()
        Me.PicImg = New System.Windows.Forms.PictureBox()
        Me.LblDsi = New System.Windows.Forms.Label()
        CType(Me.PicImg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnOk
        '
        Me.BtnOk.Location = New System.Drawing.Point(422, 126)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(75, 23)
        Me.BtnOk.TabIndex = 0
        Me.BtnOk.Text = "OK"
        Me.BtnOk.UseVisualStyleBackColor = True
        '
        'LblDemo
        '
        Me.LblDemo.AutoSize = True
        Me.LblDemo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDemo.Location = New System.Drawing.Point(145, 72)
        Me.LblDemo.Name = "LblDemo"
        Me.LblDemo.Size = New System.Drawing.Size(45, 16)
        Me.LblDemo.TabIndex = 1
        Me.LblDemo.Text = "Demo"
        '
        'LblNomLogiciel
        '
        Me.LblNomLogiciel.AutoSize = True
        Me.LblNomLogiciel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNomLogiciel.Location = New System.Drawing.Point(202, 20)
        Me.LblNomLogiciel.Name = "LblNomLogiciel"
        Me.LblNomLogiciel.Size = New System.Drawing.Size(104, 20)
        Me.LblNomLogiciel.TabIndex = 2
        Me.LblNomLogiciel.Text = "Nom_Logiciel"
        Me.LblNomLogiciel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicImg
        '
        Me.PicImg.BackColor = System.Drawing.Color.Transparent
        Me.PicImg.Image = CType(resources.GetObject("PicImg.Image"), System.Drawing.Image)
        Me.PicImg.Location = New System.Drawing.Point(-16, 7)
        Me.PicImg.Name = "PicImg"
        Me.PicImg.Size = New System.Drawing.Size(155, 147)
        Me.PicImg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicImg.TabIndex = 3
        Me.PicImg.TabStop = False
        '
        'LblDsi
        '
        Me.LblDsi.AutoSize = True
        Me.LblDsi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDsi.Location = New System.Drawing.Point(234, 134)
        Me.LblDsi.Name = "LblDsi"
        Me.LblDsi.Size = New System.Drawing.Size(40, 16)
        Me.LblDsi.TabIndex = 4
        Me.LblDsi.Text = "*d.s.i."
        Me.LblDsi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmDemo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(509, 161)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblDsi)
        Me.Controls.Add(Me.PicImg)
        Me.Controls.Add(Me.LblNomLogiciel)
        Me.Controls.Add(Me.LblDemo)
        Me.Controls.Add(Me.BtnOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmDemo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Demonstration"
        CType(Me.PicImg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents LblDemo As System.Windows.Forms.Label
    Friend WithEvents LblNomLogiciel As System.Windows.Forms.Label
    Friend WithEvents PicImg As System.Windows.Forms.PictureBox
    Friend WithEvents LblDsi As System.Windows.Forms.Label
End Class
