<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOptions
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
        Me.PanelBtn = New System.Windows.Forms.Panel()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnFermer = New System.Windows.Forms.Button()
        Me.Pnl = New System.Windows.Forms.Panel()
        Me.FgOptions = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.PanelBtn.SuspendLayout()
        Me.Pnl.SuspendLayout()
        CType(Me.FgOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelBtn
        '
        Me.PanelBtn.Controls.Add(Me.BtnOk)
        Me.PanelBtn.Controls.Add(Me.BtnFermer)
        Me.PanelBtn.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBtn.Location = New System.Drawing.Point(0, 422)
        Me.PanelBtn.Name = "PanelBtn"
        Me.PanelBtn.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.PanelBtn.Size = New System.Drawing.Size(766, 48)
        Me.PanelBtn.TabIndex = 1
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnOk.Enabled = False
        Me.BtnOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOk.Location = New System.Drawing.Point(598, 14)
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
        Me.BtnFermer.Location = New System.Drawing.Point(679, 14)
        Me.BtnFermer.Name = "BtnFermer"
        Me.BtnFermer.Size = New System.Drawing.Size(75, 23)
        Me.BtnFermer.TabIndex = 0
        Me.BtnFermer.Text = "Fermer"
        Me.BtnFermer.UseVisualStyleBackColor = True
        '
        'Pnl
        '
        Me.Pnl.Controls.Add(Me.FgOptions)
        Me.Pnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl.Location = New System.Drawing.Point(0, 0)
        Me.Pnl.Name = "Pnl"
        Me.Pnl.Padding = New System.Windows.Forms.Padding(4)
        Me.Pnl.Size = New System.Drawing.Size(766, 422)
        Me.Pnl.TabIndex = 0
        '
        'FgOptions
        '
        Me.FgOptions.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.FgOptions.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.FgOptions.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.FgOptions.Cols.Count = 8
        Me.FgOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FgOptions.ExtendLastCol = True
        Me.FgOptions.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.FgOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FgOptions.Location = New System.Drawing.Point(4, 4)
        Me.FgOptions.Name = "FgOptions"
        Me.FgOptions.Rows.Count = 1
        Me.FgOptions.Rows.DefaultSize = 20
        Me.FgOptions.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Cell
        Me.FgOptions.Size = New System.Drawing.Size(758, 414)
        Me.FgOptions.TabIndex = 0
        Me.FgOptions.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
        '
        'FrmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(766, 470)
        Me.Controls.Add(Me.Pnl)
        Me.Controls.Add(Me.PanelBtn)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(500, 300)
        Me.Name = "FrmOptions"
        Me.ShowInTaskbar = False
        Me.Text = "Options"
        Me.PanelBtn.ResumeLayout(False)
        Me.Pnl.ResumeLayout(False)
        CType(Me.FgOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBtn As System.Windows.Forms.Panel
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnFermer As System.Windows.Forms.Button
    Friend WithEvents Pnl As System.Windows.Forms.Panel
    Friend WithEvents FgOptions As C1.Win.C1FlexGrid.C1FlexGrid
End Class
