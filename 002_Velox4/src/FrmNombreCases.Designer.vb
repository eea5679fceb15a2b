<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNombreCases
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNombreCases))
        Me.PanelBtn = New System.Windows.Forms.Panel()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnFermer = New System.Windows.Forms.Button()
        Me.Pnl = New System.Windows.Forms.Panel()
        Me.Pnl2 = New System.Windows.Forms.Panel()
        Me.NumLarg = New System.Windows.Forms.NumericUpDown()
        Me.LblLarg = New System.Windows.Forms.Label()
        Me.NumHaut = New System.Windows.Forms.NumericUpDown()
        Me.LblHaut = New System.Windows.Forms.Label()
        Me.FgCases = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.PanelBtn.SuspendLayout()
        Me.Pnl.SuspendLayout()
        Me.Pnl2.SuspendLayout()
        CType(Me.NumLarg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumHaut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FgCases, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelBtn
        '
        Me.PanelBtn.BackColor = System.Drawing.Color.Transparent
        Me.PanelBtn.Controls.Add(Me.BtnOk)
        Me.PanelBtn.Controls.Add(Me.BtnFermer)
        Me.PanelBtn.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBtn.Location = New System.Drawing.Point(0, 218)
        Me.PanelBtn.Name = "PanelBtn"
        Me.PanelBtn.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.PanelBtn.Size = New System.Drawing.Size(391, 48)
        Me.PanelBtn.TabIndex = 15
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOk.Location = New System.Drawing.Point(228, 14)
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
        Me.BtnFermer.Location = New System.Drawing.Point(309, 14)
        Me.BtnFermer.Name = "BtnFermer"
        Me.BtnFermer.Size = New System.Drawing.Size(75, 23)
        Me.BtnFermer.TabIndex = 0
        Me.BtnFermer.Text = "Fermer"
        Me.BtnFermer.UseVisualStyleBackColor = True
        '
        'Pnl
        '
        Me.Pnl.Controls.Add(Me.Pnl2)
        Me.Pnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl.Location = New System.Drawing.Point(0, 0)
        Me.Pnl.Name = "Pnl"
        Me.Pnl.Padding = New System.Windows.Forms.Padding(4)
        Me.Pnl.Size = New System.Drawing.Size(391, 218)
        Me.Pnl.TabIndex = 16
        '
        'Pnl2
        '
        Me.Pnl2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl2.Controls.Add(Me.NumLarg)
        Me.Pnl2.Controls.Add(Me.LblLarg)
        Me.Pnl2.Controls.Add(Me.NumHaut)
        Me.Pnl2.Controls.Add(Me.LblHaut)
        Me.Pnl2.Controls.Add(Me.FgCases)
        Me.Pnl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl2.Location = New System.Drawing.Point(4, 4)
        Me.Pnl2.Name = "Pnl2"
        Me.Pnl2.Padding = New System.Windows.Forms.Padding(4)
        Me.Pnl2.Size = New System.Drawing.Size(383, 210)
        Me.Pnl2.TabIndex = 17
        '
        'NumLarg
        '
        Me.NumLarg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NumLarg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumLarg.Location = New System.Drawing.Point(323, 157)
        Me.NumLarg.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumLarg.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumLarg.Name = "NumLarg"
        Me.NumLarg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumLarg.Size = New System.Drawing.Size(54, 21)
        Me.NumLarg.TabIndex = 12
        Me.NumLarg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumLarg.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblLarg
        '
        Me.LblLarg.Location = New System.Drawing.Point(260, 157)
        Me.LblLarg.Name = "LblLarg"
        Me.LblLarg.Size = New System.Drawing.Size(67, 21)
        Me.LblLarg.TabIndex = 13
        Me.LblLarg.Text = "En largeur"
        Me.LblLarg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumHaut
        '
        Me.NumHaut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NumHaut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumHaut.Location = New System.Drawing.Point(323, 184)
        Me.NumHaut.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumHaut.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumHaut.Name = "NumHaut"
        Me.NumHaut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NumHaut.Size = New System.Drawing.Size(54, 21)
        Me.NumHaut.TabIndex = 10
        Me.NumHaut.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumHaut.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblHaut
        '
        Me.LblHaut.Location = New System.Drawing.Point(260, 183)
        Me.LblHaut.Name = "LblHaut"
        Me.LblHaut.Size = New System.Drawing.Size(67, 21)
        Me.LblHaut.TabIndex = 11
        Me.LblHaut.Text = "En hauteur"
        Me.LblHaut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FgCases
        '
        Me.FgCases.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.FgCases.AllowEditing = False
        Me.FgCases.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.None
        Me.FgCases.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.FgCases.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.FgCases.ColumnInfo = resources.GetString("FgCases.ColumnInfo")
        Me.FgCases.DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw
        Me.FgCases.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.FgCases.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FgCases.Location = New System.Drawing.Point(3, 3)
        Me.FgCases.Name = "FgCases"
        Me.FgCases.Rows.Count = 10
        Me.FgCases.Rows.DefaultSize = 20
        Me.FgCases.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.FgCases.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Cell
        Me.FgCases.Size = New System.Drawing.Size(252, 202)
        Me.FgCases.StyleInfo = resources.GetString("FgCases.StyleInfo")
        Me.FgCases.TabIndex = 0
        Me.FgCases.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
        '
        'FrmNombreCases
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(391, 266)
        Me.Controls.Add(Me.Pnl)
        Me.Controls.Add(Me.PanelBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmNombreCases"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Nombre de cases"
        Me.PanelBtn.ResumeLayout(False)
        Me.Pnl.ResumeLayout(False)
        Me.Pnl2.ResumeLayout(False)
        CType(Me.NumLarg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumHaut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FgCases, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelBtn As System.Windows.Forms.Panel
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnFermer As System.Windows.Forms.Button
    Friend WithEvents Pnl As System.Windows.Forms.Panel
    Friend WithEvents Pnl2 As System.Windows.Forms.Panel
    Friend WithEvents NumLarg As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblLarg As System.Windows.Forms.Label
    Friend WithEvents NumHaut As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblHaut As System.Windows.Forms.Label
    Friend WithEvents FgCases As C1.Win.C1FlexGrid.C1FlexGrid
End Class
