<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmListeDessins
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmListeDessins))
    Me.PanelBtn = New System.Windows.Forms.Panel()
    Me.BtnOk = New System.Windows.Forms.Button()
    Me.BtnFermer = New System.Windows.Forms.Button()
    Me.Pnl = New System.Windows.Forms.Panel()
    Me.FgList = New C1.Win.C1FlexGrid.C1FlexGrid()
    Me.PanelBtn.SuspendLayout()
    Me.Pnl.SuspendLayout()
    CType(Me.FgList, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'PanelBtn
    '
    Me.PanelBtn.BackColor = System.Drawing.Color.Transparent
    Me.PanelBtn.Controls.Add(Me.BtnOk)
    Me.PanelBtn.Controls.Add(Me.BtnFermer)
    Me.PanelBtn.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.PanelBtn.Location = New System.Drawing.Point(0, 402)
    Me.PanelBtn.Name = "PanelBtn"
    Me.PanelBtn.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
    Me.PanelBtn.Size = New System.Drawing.Size(600, 48)
    Me.PanelBtn.TabIndex = 14
    '
    'BtnOk
    '
    Me.BtnOk.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.BtnOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BtnOk.Location = New System.Drawing.Point(432, 14)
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
    Me.BtnFermer.Location = New System.Drawing.Point(513, 14)
    Me.BtnFermer.Name = "BtnFermer"
    Me.BtnFermer.Size = New System.Drawing.Size(75, 23)
    Me.BtnFermer.TabIndex = 0
    Me.BtnFermer.Text = "Fermer"
    Me.BtnFermer.UseVisualStyleBackColor = True
    '
    'Pnl
    '
    Me.Pnl.BackColor = System.Drawing.SystemColors.Window
    Me.Pnl.Controls.Add(Me.FgList)
    Me.Pnl.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Pnl.Location = New System.Drawing.Point(0, 0)
    Me.Pnl.Name = "Pnl"
    Me.Pnl.Padding = New System.Windows.Forms.Padding(4)
    Me.Pnl.Size = New System.Drawing.Size(600, 402)
    Me.Pnl.TabIndex = 15
    '
    'FgList
    '
    Me.FgList.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
    Me.FgList.AllowEditing = False
    Me.FgList.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.None
    Me.FgList.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
    Me.FgList.ColumnInfo = "4,0,0,0,0,90,Columns:"
    Me.FgList.Dock = System.Windows.Forms.DockStyle.Fill
    Me.FgList.DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw
    Me.FgList.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.None
    Me.FgList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FgList.Location = New System.Drawing.Point(4, 4)
    Me.FgList.Name = "FgList"
    Me.FgList.Rows.Count = 0
    Me.FgList.Rows.DefaultSize = 18
    Me.FgList.Rows.Fixed = 0
    Me.FgList.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Cell
    Me.FgList.Size = New System.Drawing.Size(592, 394)
    Me.FgList.StyleInfo = resources.GetString("FgList.StyleInfo")
    Me.FgList.TabIndex = 12
    Me.FgList.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
    '
    'FrmListeDessins
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(600, 450)
    Me.Controls.Add(Me.Pnl)
    Me.Controls.Add(Me.PanelBtn)
    Me.MinimizeBox = False
    Me.Name = "FrmListeDessins"
    Me.ShowInTaskbar = False
    Me.Text = "Dessins Disponnibles"
    Me.PanelBtn.ResumeLayout(False)
    Me.Pnl.ResumeLayout(False)
    CType(Me.FgList, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

End Sub
    Friend WithEvents PanelBtn As System.Windows.Forms.Panel
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnFermer As System.Windows.Forms.Button
    Friend WithEvents Pnl As System.Windows.Forms.Panel
    Friend WithEvents FgList As C1.Win.C1FlexGrid.C1FlexGrid
End Class
