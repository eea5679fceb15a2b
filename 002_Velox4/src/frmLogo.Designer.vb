<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogo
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogo))
        Me.Panel = New System.Windows.Forms.Panel
        Me.LblCopyRight = New System.Windows.Forms.Label
        Me.lblJur = New System.Windows.Forms.Label
        Me.TmrTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel
        '
        Me.Panel.BackColor = System.Drawing.Color.Transparent
        Me.Panel.BackgroundImage = CType(resources.GetObject("Panel.BackgroundImage"), System.Drawing.Image)
        Me.Panel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel.Controls.Add(Me.LblCopyRight)
        Me.Panel.Controls.Add(Me.lblJur)
        Me.Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel.Location = New System.Drawing.Point(0, 0)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(690, 381)
        Me.Panel.TabIndex = 0
        '
        'LblCopyRight
        '
        Me.LblCopyRight.AutoSize = True
        Me.LblCopyRight.BackColor = System.Drawing.Color.Transparent
        Me.LblCopyRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCopyRight.Location = New System.Drawing.Point(88, 335)
        Me.LblCopyRight.Name = "LblCopyRight"
        Me.LblCopyRight.Size = New System.Drawing.Size(53, 12)
        Me.LblCopyRight.TabIndex = 3
        Me.LblCopyRight.Text = "*CopyRight"
        '
        'lblJur
        '
        Me.lblJur.AutoSize = True
        Me.lblJur.BackColor = System.Drawing.Color.Transparent
        Me.lblJur.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJur.Location = New System.Drawing.Point(88, 352)
        Me.lblJur.Name = "lblJur"
        Me.lblJur.Size = New System.Drawing.Size(41, 12)
        Me.lblJur.TabIndex = 2
        Me.lblJur.Text = "TexteJur"
        '
        'TmrTimer
        '
        Me.TmrTimer.Interval = 2000
        '
        'frmLogo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(690, 381)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLogo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel.ResumeLayout(False)
        Me.Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel As System.Windows.Forms.Panel
    Friend WithEvents TmrTimer As System.Windows.Forms.Timer
    Friend WithEvents LblCopyRight As System.Windows.Forms.Label
    Friend WithEvents lblJur As System.Windows.Forms.Label
End Class
