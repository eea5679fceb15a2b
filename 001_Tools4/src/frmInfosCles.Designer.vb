Imports Tools4.d_cls_IniFiles
Imports Tools4.dcls_Secured_Ini_File
Imports Tools4.d_mod_TrtForms
Imports Tools4.d_mod_Ressources
Imports Tools4.d_mod_TrtString

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInfosCles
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInfosCles))
        Me.fg = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.tmr = New System.Windows.Forms.Timer(Me.components)
        Me.iml = New System.Windows.Forms.ImageList(Me.components)
        Me.PnlGbl = New System.Windows.Forms.Panel()
        Me.btnHASP = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.PnlBtn = New System.Windows.Forms.Panel()
        Me.btnLP = New System.Windows.Forms.Button()
        CType(Me.fg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlGbl.SuspendLayout()
        Me.PnlBtn.SuspendLayout()
        Me.SuspendLayout()
        '
        'fg
        '
        Me.fg.AllowEditing = False
        Me.fg.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.fg.ColumnInfo = "2,1,0,0,0,100,Columns:"
        Me.fg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fg.ExtendLastCol = True
        Me.fg.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.Solid
        Me.fg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fg.Location = New System.Drawing.Point(4, 4)
        Me.fg.Name = "fg"
        Me.fg.Rows.Count = 2
        Me.fg.Rows.DefaultSize = 20
        Me.fg.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.fg.Size = New System.Drawing.Size(616, 413)
        Me.fg.StyleInfo = resources.GetString("fg.StyleInfo")
        Me.fg.TabIndex = 1
        Me.fg.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
        '
        'tmr
        '
        Me.tmr.Enabled = True
        '
        'iml
        '
        Me.iml.ImageStream = CType(resources.GetObject("iml.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.iml.TransparentColor = System.Drawing.Color.Transparent
        Me.iml.Images.SetKeyName(0, "hasp.ico")
        Me.iml.Images.SetKeyName(1, "superpro.ico")
        Me.iml.Images.SetKeyName(2, "general.ico")
        Me.iml.Images.SetKeyName(3, "lp.ico")
        '
        'PnlGbl
        '
        Me.PnlGbl.BackColor = System.Drawing.SystemColors.Window
        Me.PnlGbl.Controls.Add(Me.fg)
        Me.PnlGbl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlGbl.Location = New System.Drawing.Point(0, 0)
        Me.PnlGbl.Name = "PnlGbl"
        Me.PnlGbl.Padding = New System.Windows.Forms.Padding(4)
        Me.PnlGbl.Size = New System.Drawing.Size(624, 421)
        Me.PnlGbl.TabIndex = 2
        '
        'btnHASP
        '
        Me.btnHASP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHASP.Image = CType(resources.GetObject("btnHASP.Image"), System.Drawing.Image)
        Me.btnHASP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHASP.Location = New System.Drawing.Point(482, 17)
        Me.btnHASP.Name = "btnHASP"
        Me.btnHASP.Size = New System.Drawing.Size(130, 43)
        Me.btnHASP.TabIndex = 4
        Me.btnHASP.Text = "*HASP"
        Me.btnHASP.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.Image = CType(resources.GetObject("btnRefresh.Image"), System.Drawing.Image)
        Me.btnRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRefresh.Location = New System.Drawing.Point(12, 17)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(130, 43)
        Me.btnRefresh.TabIndex = 2
        Me.btnRefresh.Text = "Rafraichir"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'PnlBtn
        '
        Me.PnlBtn.Controls.Add(Me.btnLP)
        Me.PnlBtn.Controls.Add(Me.btnHASP)
        Me.PnlBtn.Controls.Add(Me.btnRefresh)
        Me.PnlBtn.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlBtn.Location = New System.Drawing.Point(0, 421)
        Me.PnlBtn.Name = "PnlBtn"
        Me.PnlBtn.Size = New System.Drawing.Size(624, 72)
        Me.PnlBtn.TabIndex = 3
        '
        'btnLP
        '
        Me.btnLP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLP.Image = CType(resources.GetObject("btnLP.Image"), System.Drawing.Image)
        Me.btnLP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLP.Location = New System.Drawing.Point(346, 17)
        Me.btnLP.Name = "btnLP"
        Me.btnLP.Size = New System.Drawing.Size(130, 43)
        Me.btnLP.TabIndex = 5
        Me.btnLP.Text = "*LP"
        Me.btnLP.UseVisualStyleBackColor = True
        '
        'frmInfosCles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 493)
        Me.Controls.Add(Me.PnlGbl)
        Me.Controls.Add(Me.PnlBtn)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(640, 400)
        Me.Name = "frmInfosCles"
        Me.Text = "Informations cles"
        CType(Me.fg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlGbl.ResumeLayout(False)
        Me.PnlBtn.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fg As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents tmr As System.Windows.Forms.Timer
    Friend WithEvents iml As System.Windows.Forms.ImageList
    Friend WithEvents PnlGbl As System.Windows.Forms.Panel
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnHASP As System.Windows.Forms.Button
    Friend WithEvents PnlBtn As System.Windows.Forms.Panel
    Friend WithEvents btnLP As System.Windows.Forms.Button
End Class
