<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEvolution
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEvolution))
        Me.lblPatienter = New System.Windows.Forms.Label
        Me.iml = New System.Windows.Forms.ImageList(Me.components)
        Me.lblWait = New System.Windows.Forms.Label
        Me.lblInfos = New System.Windows.Forms.Label
        Me.pb = New System.Windows.Forms.ProgressBar
        Me.SuspendLayout()
        '
        'lblPatienter
        '
        Me.lblPatienter.AutoSize = True
        Me.lblPatienter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPatienter.Location = New System.Drawing.Point(60, 9)
        Me.lblPatienter.Name = "lblPatienter"
        Me.lblPatienter.Size = New System.Drawing.Size(101, 15)
        Me.lblPatienter.TabIndex = 0
        Me.lblPatienter.Text = "Veuillez patienter"
        '
        'iml
        '
        Me.iml.ImageStream = CType(resources.GetObject("iml.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.iml.TransparentColor = System.Drawing.Color.Transparent
        Me.iml.Images.SetKeyName(0, "HourGlass")
        '
        'lblWait
        '
        Me.lblWait.ImageKey = "HourGlass"
        Me.lblWait.ImageList = Me.iml
        Me.lblWait.Location = New System.Drawing.Point(12, 21)
        Me.lblWait.Name = "lblWait"
        Me.lblWait.Size = New System.Drawing.Size(32, 32)
        Me.lblWait.TabIndex = 1
        '
        'lblInfos
        '
        Me.lblInfos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfos.Location = New System.Drawing.Point(60, 36)
        Me.lblInfos.Name = "lblInfos"
        Me.lblInfos.Size = New System.Drawing.Size(249, 37)
        Me.lblInfos.TabIndex = 2
        '
        'pb
        '
        Me.pb.Location = New System.Drawing.Point(13, 83)
        Me.pb.Name = "pb"
        Me.pb.Size = New System.Drawing.Size(296, 23)
        Me.pb.TabIndex = 3
        '
        'frmEvolution
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(321, 118)
        Me.ControlBox = False
        Me.Controls.Add(Me.pb)
        Me.Controls.Add(Me.lblInfos)
        Me.Controls.Add(Me.lblWait)
        Me.Controls.Add(Me.lblPatienter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEvolution"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "*Evolution"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblPatienter As System.Windows.Forms.Label
    Friend WithEvents iml As System.Windows.Forms.ImageList
    Friend WithEvents lblWait As System.Windows.Forms.Label
    Friend WithEvents lblInfos As System.Windows.Forms.Label
    Friend WithEvents pb As System.Windows.Forms.ProgressBar
End Class
