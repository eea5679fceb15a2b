Partial Class FrmAssNouvDoc
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'Panel17
        '
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(434, 66)
        Me.Panel17.TabIndex = 18
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(3, 11)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(160, 23)
        Me.Label39.TabIndex = 57
        Me.Label39.Text = "Type de dessin"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraComboEditor11
        '
        Appearance43.BackColor = System.Drawing.Color.White
        Appearance43.BackColor2 = System.Drawing.Color.White
        Me.UltraComboEditor11.Appearance = Appearance43
        Me.UltraComboEditor11.BackColor = System.Drawing.Color.White
        Me.UltraComboEditor11.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.UltraComboEditor11.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.UltraComboEditor11.Location = New System.Drawing.Point(185, 11)
        Me.UltraComboEditor11.Name = "UltraComboEditor11"
        Me.UltraComboEditor11.Size = New System.Drawing.Size(161, 21)
        Me.UltraComboEditor11.TabIndex = 56
        '
        'UltraCheckEditor15
        '
        Me.UltraCheckEditor15.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckEditor15.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckEditor15.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UltraCheckEditor15.Location = New System.Drawing.Point(6, 38)
        Me.UltraCheckEditor15.Name = "UltraCheckEditor15"
        Me.UltraCheckEditor15.Size = New System.Drawing.Size(340, 20)
        Me.UltraCheckEditor15.TabIndex = 55
        Me.UltraCheckEditor15.Text = "Saut de pg avant"
        '
        'UltraLabel10
        '
        Appearance44.BackColor = System.Drawing.Color.Gray
        Appearance44.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance44.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance44
        Me.UltraLabel10.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Raised
        Me.UltraLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel10.Location = New System.Drawing.Point(5, 154)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(434, 23)
        Me.UltraLabel10.TabIndex = 17
        Me.UltraLabel10.Text = "Dessin en annexe"
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.UltraCheckEditor16)
        Me.Panel18.Controls.Add(Me.Button7)
        Me.Panel18.Controls.Add(Me.Label40)
        Me.Panel18.Controls.Add(Me.UltraTextEditor16)
        Me.Panel18.Controls.Add(Me.UltraComboEditor12)
        Me.Panel18.Controls.Add(Me.Label41)
        Me.Panel18.Controls.Add(Me.UltraCheckEditor17)
        Me.Panel18.Location = New System.Drawing.Point(5, 29)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(434, 119)
        Me.Panel18.TabIndex = 16
        '
        'UltraCheckEditor16
        '
        Me.UltraCheckEditor16.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckEditor16.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckEditor16.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UltraCheckEditor16.Location = New System.Drawing.Point(3, 91)
        Me.UltraCheckEditor16.Name = "UltraCheckEditor16"
        Me.UltraCheckEditor16.Size = New System.Drawing.Size(343, 20)
        Me.UltraCheckEditor16.TabIndex = 60
        Me.UltraCheckEditor16.Text = "Saut de page apres"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(352, 38)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(30, 21)
        Me.Button7.TabIndex = 59
        Me.Button7.Text = "..."
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(3, 11)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(160, 23)
        Me.Label40.TabIndex = 57
        Me.Label40.Text = "Type de cloture"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraTextEditor16
        '
        Appearance45.BackColor = System.Drawing.Color.White
        Appearance45.BackColor2 = System.Drawing.Color.White
        Me.UltraTextEditor16.Appearance = Appearance45
        Me.UltraTextEditor16.BackColor = System.Drawing.Color.White
        Me.UltraTextEditor16.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.UltraTextEditor16.Location = New System.Drawing.Point(185, 38)
        Me.UltraTextEditor16.Name = "UltraTextEditor16"
        Me.UltraTextEditor16.Size = New System.Drawing.Size(161, 21)
        Me.UltraTextEditor16.TabIndex = 58
        '
        'UltraComboEditor12
        '
        Appearance46.BackColor = System.Drawing.Color.White
        Appearance46.BackColor2 = System.Drawing.Color.White
        Me.UltraComboEditor12.Appearance = Appearance46
        Me.UltraComboEditor12.BackColor = System.Drawing.Color.White
        Me.UltraComboEditor12.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.UltraComboEditor12.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.UltraComboEditor12.Location = New System.Drawing.Point(185, 11)
        Me.UltraComboEditor12.Name = "UltraComboEditor12"
        Me.UltraComboEditor12.Size = New System.Drawing.Size(161, 21)
        Me.UltraComboEditor12.TabIndex = 56
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(3, 36)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(160, 23)
        Me.Label41.TabIndex = 57
        Me.Label41.Text = "Texte de cloture"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraCheckEditor17
        '
        Me.UltraCheckEditor17.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckEditor17.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckEditor17.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UltraCheckEditor17.Location = New System.Drawing.Point(3, 65)
        Me.UltraCheckEditor17.Name = "UltraCheckEditor17"
        Me.UltraCheckEditor17.Size = New System.Drawing.Size(343, 20)
        Me.UltraCheckEditor17.TabIndex = 55
        Me.UltraCheckEditor17.Text = "Bordure en bas"
        '
        'UltraLabel11
        '
        Appearance47.BackColor = System.Drawing.Color.Gray
        Appearance47.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance47.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance47
        Me.UltraLabel11.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Raised
        Me.UltraLabel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel11.Location = New System.Drawing.Point(5, 3)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(434, 23)
        Me.UltraLabel11.TabIndex = 15
        Me.UltraLabel11.Text = "Cloture"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl8)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl9)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl10)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl11)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl12)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl13)
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl1.Size = New System.Drawing.Size(200, 100)
        Me.UltraTabControl1.TabIndex = 0
        '
        'TmrApercu
        '
        Me.TmrApercu.Interval = 50
        '
        'Ofd
        '
        Me.Ofd.FileName = "OpenFileDialog1"
        '
        'ToolTip
        '
        Me.ToolTip.AutoPopDelay = 5000
        Me.ToolTip.InitialDelay = 0
        Me.ToolTip.ReshowDelay = 100
        '
        'FrmAssNouvDoc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(934, 544)
        Me.Controls.Add(Me.SplitCtner)
        Me.Controls.Add(Me.PnlBas)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAssNouvDoc"
        Me.ShowInTaskbar = False
        Me.Text = "Assistant document"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.PicProp1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlProp.ResumeLayout(False)
        Me.PnlProp.PerformLayout()
        CType(Me.NumHautMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumLargMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkCoteDessin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumEchelle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDescMRT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTypeMiseEnPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboLangue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboPolice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMargeGauche, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMargeBas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMargeDroit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMargeHaut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumNbrExempl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.PicSoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlSoc.ResumeLayout(False)
        Me.PnlSoc.PerformLayout()
        CType(Me.TxtCP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkRespDossier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNomSignataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTitre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSiteWeb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLocalite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtAdresse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNomSoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.PicEntete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.TxtEntetePgNext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTypeEntetePgNext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkBordBasEntetePgNext, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.CboTypeEntetePg1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkBordBasEntetePg1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        CType(Me.PicPied, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.TxtBasPgNext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTypePiedPgNext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkBordHautBasPgNext, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.TxtBasPg1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTypePiedPg1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkBordHautBasPg1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.PicIntroRes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.ChkSautpgApresResDebut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtResDebut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTypeResDebut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkBordBasResDebut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.ChkSautpgApresIntro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtIntro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTypeIntro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkBordBasIntro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.PicCorps, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.ChkSautpgApresCorps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkBordGaucheCorps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkBordBasCorps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkBordDroitCorps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTypeCorps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkBordHautCorps, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.PicBlocDeFin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        CType(Me.TxtAttest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTypeAttest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlDessAnx.ResumeLayout(False)
        Me.PnlDessAnx.PerformLayout()
        CType(Me.CboTypeDessAnx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkSautpgAvantDessAnx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlCloture.ResumeLayout(False)
        Me.PnlCloture.PerformLayout()
        CType(Me.ChkSautpgAvantCloture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCloture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTypeCloture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkBordHautCloture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UtabFin.ResumeLayout(False)
        CType(Me.PicProp2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlProp2.ResumeLayout(False)
        Me.PnlProp2.PerformLayout()
        CType(Me.TxtDescDoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNomDoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlBas.ResumeLayout(False)
        CType(Me.ChkApercuAuto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitCtner.Panel1.ResumeLayout(False)
        Me.SplitCtner.Panel2.ResumeLayout(False)
        Me.SplitCtner.ResumeLayout(False)
        Me.PnlChoix.ResumeLayout(False)
        CType(Me.Utab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Utab.ResumeLayout(False)
        Me.Pnl.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.UltraComboEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraComboEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraComboEditor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraNumericEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraNumericEditor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraNumericEditor4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraNumericEditor5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.UltraCheckEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraNumericEditor6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl10.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.UltraTextEditor11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraComboEditor4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.UltraTextEditor12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraComboEditor5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckEditor3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        CType(Me.UltraTextEditor13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraComboEditor6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckEditor4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.UltraComboEditor7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckEditor5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl11.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        CType(Me.UltraCheckEditor6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraComboEditor8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckEditor7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        CType(Me.UltraCheckEditor8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraComboEditor9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckEditor9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl12.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        CType(Me.UltraCheckEditor10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckEditor11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckEditor12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckEditor13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraComboEditor10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckEditor14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl13.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        CType(Me.UltraComboEditor11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckEditor15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        CType(Me.UltraCheckEditor16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraComboEditor12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckEditor17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
