Imports System.ComponentModel
Partial Public Class FrmAssNouvDoc
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAssNouvDoc))
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.ChkBordBasCorps.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkBordBasCorps.Location = New System.Drawing.Point(3, 90)
        Me.ChkBordBasCorps.Name = "ChkBordBasCorps"
        Me.ChkBordBasCorps.Size = New System.Drawing.Size(343, 20)
        Me.ChkBordBasCorps.TabIndex = 62
        Me.ChkBordBasCorps.Text = "Bordure en bas"
        '
        'ChkBordDroitCorps
        '
        Me.ChkBordDroitCorps.BackColor = System.Drawing.Color.Transparent
        Me.ChkBordDroitCorps.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkBordDroitCorps.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkBordDroitCorps.Location = New System.Drawing.Point(3, 64)
        Me.ChkBordDroitCorps.Name = "ChkBordDroitCorps"
        Me.ChkBordDroitCorps.Size = New System.Drawing.Size(343, 20)
        Me.ChkBordDroitCorps.TabIndex = 61
        Me.ChkBordDroitCorps.Text = "Bordure a droite"
        '
        'LblTypeCorps
        '
        Me.LblTypeCorps.Location = New System.Drawing.Point(3, 11)
        Me.LblTypeCorps.Name = "LblTypeCorps"
        Me.LblTypeCorps.Size = New System.Drawing.Size(160, 23)
        Me.LblTypeCorps.TabIndex = 57
        Me.LblTypeCorps.Text = "Type de corps"
        Me.LblTypeCorps.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CboTypeCorps
        '
        Appearance18.BackColor = System.Drawing.Color.White
        Appearance18.BackColor2 = System.Drawing.Color.White
        Me.CboTypeCorps.Appearance = Appearance18
        Me.CboTypeCorps.BackColor = System.Drawing.Color.White
        Me.CboTypeCorps.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.CboTypeCorps.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTypeCorps.Location = New System.Drawing.Point(185, 11)
        Me.CboTypeCorps.Name = "CboTypeCorps"
        Me.CboTypeCorps.Size = New System.Drawing.Size(161, 21)
        Me.CboTypeCorps.TabIndex = 56
        '
        'ChkBordHautCorps
        '
        Me.ChkBordHautCorps.BackColor = System.Drawing.Color.Transparent
        Me.ChkBordHautCorps.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkBordHautCorps.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkBordHautCorps.Location = New System.Drawing.Point(3, 38)
        Me.ChkBordHautCorps.Name = "ChkBordHautCorps"
        Me.ChkBordHautCorps.Size = New System.Drawing.Size(343, 20)
        Me.ChkBordHautCorps.TabIndex = 55
        Me.ChkBordHautCorps.Text = "Bordure en haut"
        '
        'LblCorps
        '
        Appearance19.BackColor = System.Drawing.Color.Gray
        Appearance19.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance19.TextVAlignAsString = "Middle"
        Me.LblCorps.Appearance = Appearance19
        Me.LblCorps.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.LblCorps.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCorps.Location = New System.Drawing.Point(5, 42)
        Me.LblCorps.Name = "LblCorps"
        Me.LblCorps.Size = New System.Drawing.Size(434, 23)
        Me.LblCorps.TabIndex = 17
        Me.LblCorps.Text = "Corps du devis"
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.LblQBlocDeFin)
        Me.UltraTabPageControl6.Controls.Add(Me.PicBlocDeFin)
        Me.UltraTabPageControl6.Controls.Add(Me.Panel19)
        Me.UltraTabPageControl6.Controls.Add(Me.LblAttest)
        Me.UltraTabPageControl6.Controls.Add(Me.PnlDessAnx)
        Me.UltraTabPageControl6.Controls.Add(Me.LblDessAnx)
        Me.UltraTabPageControl6.Controls.Add(Me.PnlCloture)
        Me.UltraTabPageControl6.Controls.Add(Me.LblCloture)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(444, 470)
        '
        'LblQBlocDeFin
        '
        Me.LblQBlocDeFin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQBlocDeFin.Location = New System.Drawing.Point(45, 4)
        Me.LblQBlocDeFin.Name = "LblQBlocDeFin"
        Me.LblQBlocDeFin.Size = New System.Drawing.Size(394, 32)
        Me.LblQBlocDeFin.TabIndex = 23
        Me.LblQBlocDeFin.Text = "QuestionBlocDeFin"
        '
        'PicBlocDeFin
        '
        Me.PicBlocDeFin.Image = CType(resources.GetObject("PicBlocDeFin.Image"), System.Drawing.Image)
        Me.PicBlocDeFin.Location = New System.Drawing.Point(5, 3)
        Me.PicBlocDeFin.Name = "PicBlocDeFin"
        Me.PicBlocDeFin.Size = New System.Drawing.Size(33, 33)
        Me.PicBlocDeFin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicBlocDeFin.TabIndex = 22
        Me.PicBlocDeFin.TabStop = False
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.BtnAttest)
        Me.Panel19.Controls.Add(Me.LblTxtAttest)
        Me.Panel19.Controls.Add(Me.TxtAttest)
        Me.Panel19.Controls.Add(Me.LblTypeAttest)
        Me.Panel19.Controls.Add(Me.CboTypeAttest)
        Me.Panel19.Location = New System.Drawing.Point(5, 317)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(434, 72)
        Me.Panel19.TabIndex = 20
        '
        'BtnAttest
        '
        Me.BtnAttest.Location = New System.Drawing.Point(352, 39)
        Me.BtnAttest.Name = "BtnAttest"
        Me.BtnAttest.Size = New System.Drawing.Size(30, 21)
        Me.BtnAttest.TabIndex = 62
        Me.BtnAttest.Text = "..."
        Me.BtnAttest.UseVisualStyleBackColor = True
        '
        'LblTxtAttest
        '
        Me.LblTxtAttest.Location = New System.Drawing.Point(3, 37)
        Me.LblTxtAttest.Name = "LblTxtAttest"
        Me.LblTxtAttest.Size = New System.Drawing.Size(160, 23)
        Me.LblTxtAttest.TabIndex = 59
        Me.LblTxtAttest.Text = "Texte attestation"
        Me.LblTxtAttest.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtAttest
        '
        Appearance22.BackColor = System.Drawing.Color.White
        Appearance22.BackColor2 = System.Drawing.Color.White
        Me.TxtAttest.Appearance = Appearance22
        Me.TxtAttest.BackColor = System.Drawing.Color.White
        Me.TxtAttest.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtAttest.Location = New System.Drawing.Point(185, 38)
        Me.TxtAttest.Name = "TxtAttest"
        Me.TxtAttest.ReadOnly = True
        Me.TxtAttest.Size = New System.Drawing.Size(161, 21)
        Me.TxtAttest.TabIndex = 61
        '
        'LblTypeAttest
        '
        Me.LblTypeAttest.Location = New System.Drawing.Point(3, 11)
        Me.LblTypeAttest.Name = "LblTypeAttest"
        Me.LblTypeAttest.Size = New System.Drawing.Size(160, 23)
        Me.LblTypeAttest.TabIndex = 57
        Me.LblTypeAttest.Text = "Type attestation"
        Me.LblTypeAttest.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CboTypeAttest
        '
        Appearance21.BackColor = System.Drawing.Color.White
        Appearance21.BackColor2 = System.Drawing.Color.White
        Me.CboTypeAttest.Appearance = Appearance21
        Me.CboTypeAttest.BackColor = System.Drawing.Color.White
        Me.CboTypeAttest.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.CboTypeAttest.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTypeAttest.Location = New System.Drawing.Point(185, 11)
        Me.CboTypeAttest.Name = "CboTypeAttest"
        Me.CboTypeAttest.Size = New System.Drawing.Size(161, 21)
        Me.CboTypeAttest.TabIndex = 56
        '
        'LblAttest
        '
        Appearance4.BackColor = System.Drawing.Color.Gray
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblAttest.Appearance = Appearance4
        Me.LblAttest.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.LblAttest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAttest.Location = New System.Drawing.Point(5, 291)
        Me.LblAttest.Name = "LblAttest"
        Me.LblAttest.Size = New System.Drawing.Size(434, 23)
        Me.LblAttest.TabIndex = 19
        Me.LblAttest.Text = "Attestation"
        '
        'PnlDessAnx
        '
        Me.PnlDessAnx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlDessAnx.Controls.Add(Me.LblTypeDessAnx)
        Me.PnlDessAnx.Controls.Add(Me.CboTypeDessAnx)
        Me.PnlDessAnx.Controls.Add(Me.ChkSautpgAvantDessAnx)
        Me.PnlDessAnx.Location = New System.Drawing.Point(5, 219)
        Me.PnlDessAnx.Name = "PnlDessAnx"
        Me.PnlDessAnx.Size = New System.Drawing.Size(434, 66)
        Me.PnlDessAnx.TabIndex = 18
        '
        'LblTypeDessAnx
        '
        Me.LblTypeDessAnx.Location = New System.Drawing.Point(3, 11)
        Me.LblTypeDessAnx.Name = "LblTypeDessAnx"
        Me.LblTypeDessAnx.Size = New System.Drawing.Size(160, 23)
        Me.LblTypeDessAnx.TabIndex = 57
        Me.LblTypeDessAnx.Text = "Type de dessin"
        Me.LblTypeDessAnx.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CboTypeDessAnx
        '
        Appearance23.BackColor = System.Drawing.Color.White
        Appearance23.BackColor2 = System.Drawing.Color.White
        Me.CboTypeDessAnx.Appearance = Appearance23
        Me.CboTypeDessAnx.BackColor = System.Drawing.Color.White
        Me.CboTypeDessAnx.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.CboTypeDessAnx.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTypeDessAnx.Location = New System.Drawing.Point(185, 11)
        Me.CboTypeDessAnx.Name = "CboTypeDessAnx"
        Me.CboTypeDessAnx.Size = New System.Drawing.Size(161, 21)
        Me.CboTypeDessAnx.TabIndex = 56
        '
        'ChkSautpgAvantDessAnx
        '
        Me.ChkSautpgAvantDessAnx.BackColor = System.Drawing.Color.Transparent
        Me.ChkSautpgAvantDessAnx.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkSautpgAvantDessAnx.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkSautpgAvantDessAnx.Location = New System.Drawing.Point(6, 38)
        Me.ChkSautpgAvantDessAnx.Name = "ChkSautpgAvantDessAnx"
        Me.ChkSautpgAvantDessAnx.Size = New System.Drawing.Size(340, 20)
        Me.ChkSautpgAvantDessAnx.TabIndex = 55
        Me.ChkSautpgAvantDessAnx.Text = "Saut de pg avant"
        '
        'LblDessAnx
        '
        Appearance3.BackColor = System.Drawing.Color.Gray
        Appearance3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblDessAnx.Appearance = Appearance3
        Me.LblDessAnx.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.LblDessAnx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDessAnx.Location = New System.Drawing.Point(5, 193)
        Me.LblDessAnx.Name = "LblDessAnx"
        Me.LblDessAnx.Size = New System.Drawing.Size(434, 23)
        Me.LblDessAnx.TabIndex = 17
        Me.LblDessAnx.Text = "Dessin en annexe"
        '
        'PnlCloture
        '
        Me.PnlCloture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlCloture.Controls.Add(Me.ChkSautpgAvantCloture)
        Me.PnlCloture.Controls.Add(Me.BtnCloture)
        Me.PnlCloture.Controls.Add(Me.LblTypeCloture)
        Me.PnlCloture.Controls.Add(Me.TxtCloture)
        Me.PnlCloture.Controls.Add(Me.CboTypeCloture)
        Me.PnlCloture.Controls.Add(Me.LblTxtCloture)
        Me.PnlCloture.Controls.Add(Me.ChkBordHautCloture)
        Me.PnlCloture.Location = New System.Drawing.Point(5, 68)
        Me.PnlCloture.Name = "PnlCloture"
        Me.PnlCloture.Size = New System.Drawing.Size(434, 119)
        Me.PnlCloture.TabIndex = 16
        '
        'ChkSautpgAvantCloture
        '
        Me.ChkSautpgAvantCloture.BackColor = System.Drawing.Color.Transparent
        Me.ChkSautpgAvantCloture.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkSautpgAvantCloture.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkSautpgAvantCloture.Location = New System.Drawing.Point(3, 91)
        Me.ChkSautpgAvantCloture.Name = "ChkSautpgAvantCloture"
        Me.ChkSautpgAvantCloture.Size = New System.Drawing.Size(343, 20)
        Me.ChkSautpgAvantCloture.TabIndex = 60
        Me.ChkSautpgAvantCloture.Text = "Saut de page avant"
        '
        'BtnCloture
        '
        Me.BtnCloture.Location = New System.Drawing.Point(352, 38)
        Me.BtnCloture.Name = "BtnCloture"
        Me.BtnCloture.Size = New System.Drawing.Size(30, 21)
        Me.BtnCloture.TabIndex = 59
        Me.BtnCloture.Text = "..."
        Me.BtnCloture.UseVisualStyleBackColor = True
        '
        'LblTypeCloture
        '
        Me.LblTypeCloture.Location = New System.Drawing.Point(3, 11)
        Me.LblTypeCloture.Name = "LblTypeCloture"
        Me.LblTypeCloture.Size = New System.Drawing.Size(160, 23)
        Me.LblTypeCloture.TabIndex = 57
        Me.LblTypeCloture.Text = "Type de cloture"
        Me.LblTypeCloture.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCloture
        '
        Appearance31.BackColor = System.Drawing.Color.White
        Appearance31.BackColor2 = System.Drawing.Color.White
        Me.TxtCloture.Appearance = Appearance31
        Me.TxtCloture.BackColor = System.Drawing.Color.White
        Me.TxtCloture.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtCloture.Location = New System.Drawing.Point(185, 38)
        Me.TxtCloture.Name = "TxtCloture"
        Me.TxtCloture.ReadOnly = True
        Me.TxtCloture.Size = New System.Drawing.Size(161, 21)
        Me.TxtCloture.TabIndex = 58
        '
        'CboTypeCloture
        '
        Appearance73.BackColor = System.Drawing.Color.White
        Appearance73.BackColor2 = System.Drawing.Color.White
        Me.CboTypeCloture.Appearance = Appearance73
        Me.CboTypeCloture.BackColor = System.Drawing.Color.White
        Me.CboTypeCloture.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.CboTypeCloture.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTypeCloture.Location = New System.Drawing.Point(185, 11)
        Me.CboTypeCloture.Name = "CboTypeCloture"
        Me.CboTypeCloture.Size = New System.Drawing.Size(161, 21)
        Me.CboTypeCloture.TabIndex = 56
        '
        'LblTxtCloture
        '
        Me.LblTxtCloture.Location = New System.Drawing.Point(3, 36)
        Me.LblTxtCloture.Name = "LblTxtCloture"
        Me.LblTxtCloture.Size = New System.Drawing.Size(160, 23)
        Me.LblTxtCloture.TabIndex = 57
        Me.LblTxtCloture.Text = "Texte de cloture"
        Me.LblTxtCloture.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkBordHautCloture
        '
        Me.ChkBordHautCloture.BackColor = System.Drawing.Color.Transparent
        Me.ChkBordHautCloture.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkBordHautCloture.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkBordHautCloture.Location = New System.Drawing.Point(3, 65)
        Me.ChkBordHautCloture.Name = "ChkBordHautCloture"
        Me.ChkBordHautCloture.Size = New System.Drawing.Size(343, 20)
        Me.ChkBordHautCloture.TabIndex = 55
        Me.ChkBordHautCloture.Text = "Bordure en haut"
        '
        'LblCloture
        '
        Appearance6.BackColor = System.Drawing.Color.Gray
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblCloture.Appearance = Appearance6
        Me.LblCloture.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.LblCloture.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCloture.Location = New System.Drawing.Point(5, 42)
        Me.LblCloture.Name = "LblCloture"
        Me.LblCloture.Size = New System.Drawing.Size(434, 23)
        Me.LblCloture.TabIndex = 15
        Me.LblCloture.Text = "Cloture"
        '
        'UtabFin
        '
        Me.UtabFin.Controls.Add(Me.Label42)
        Me.UtabFin.Controls.Add(Me.PicProp2)
        Me.UtabFin.Controls.Add(Me.PnlProp2)
        Me.UtabFin.Controls.Add(Me.LblProp2)
        Me.UtabFin.Location = New System.Drawing.Point(-10000, -10000)
        Me.UtabFin.Name = "UtabFin"
        Me.UtabFin.Size = New System.Drawing.Size(444, 470)
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(45, 4)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(394, 32)
        Me.Label42.TabIndex = 25
        Me.Label42.Text = "QuestionProp2"
        '
        'PicProp2
        '
        Me.PicProp2.Image = CType(resources.GetObject("PicProp2.Image"), System.Drawing.Image)
        Me.PicProp2.Location = New System.Drawing.Point(5, 3)
        Me.PicProp2.Name = "PicProp2"
        Me.PicProp2.Size = New System.Drawing.Size(33, 33)
        Me.PicProp2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicProp2.TabIndex = 24
        Me.PicProp2.TabStop = False
        '
        'PnlProp2
        '
        Me.PnlProp2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlProp2.Controls.Add(Me.BtnDescDoc)
        Me.PnlProp2.Controls.Add(Me.TxtDescDoc)
        Me.PnlProp2.Controls.Add(Me.LblDescDoc)
        Me.PnlProp2.Controls.Add(Me.TxtNomDoc)
        Me.PnlProp2.Controls.Add(Me.LblNomDoc)
        Me.PnlProp2.Location = New System.Drawing.Point(5, 68)
        Me.PnlProp2.Name = "PnlProp2"
        Me.PnlProp2.Size = New System.Drawing.Size(434, 178)
        Me.PnlProp2.TabIndex = 5
        '
        'BtnDescDoc
        '
        Me.BtnDescDoc.Location = New System.Drawing.Point(350, 38)
        Me.BtnDescDoc.Name = "BtnDescDoc"
        Me.BtnDescDoc.Size = New System.Drawing.Size(30, 21)
        Me.BtnDescDoc.TabIndex = 60
        Me.BtnDescDoc.Text = "..."
        Me.BtnDescDoc.UseVisualStyleBackColor = True
        '
        'TxtDescDoc
        '
        Appearance7.BackColor = System.Drawing.Color.White
        Appearance7.BackColor2 = System.Drawing.Color.White
        Me.TxtDescDoc.Appearance = Appearance7
        Me.TxtDescDoc.AutoSize = False
        Me.TxtDescDoc.BackColor = System.Drawing.Color.White
        Me.TxtDescDoc.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtDescDoc.Enabled = False
        Me.TxtDescDoc.Location = New System.Drawing.Point(183, 37)
        Me.TxtDescDoc.Multiline = True
        Me.TxtDescDoc.Name = "TxtDescDoc"
        Me.TxtDescDoc.ReadOnly = True
        Me.TxtDescDoc.Size = New System.Drawing.Size(161, 91)
        Me.TxtDescDoc.TabIndex = 46
        '
        'LblDescDoc
        '
        Me.LblDescDoc.Location = New System.Drawing.Point(3, 37)
        Me.LblDescDoc.Name = "LblDescDoc"
        Me.LblDescDoc.Size = New System.Drawing.Size(160, 23)
        Me.LblDescDoc.TabIndex = 45
        Me.LblDescDoc.Text = "Desc du document"
        Me.LblDescDoc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtNomDoc
        '
        Appearance13.BackColor = System.Drawing.Color.White
        Appearance13.BackColor2 = System.Drawing.Color.White
        Me.TxtNomDoc.Appearance = Appearance13
        Me.TxtNomDoc.BackColor = System.Drawing.Color.White
        Me.TxtNomDoc.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtNomDoc.Location = New System.Drawing.Point(183, 10)
        Me.TxtNomDoc.MaxLength = 32
        Me.TxtNomDoc.Name = "TxtNomDoc"
        Me.TxtNomDoc.Size = New System.Drawing.Size(161, 21)
        Me.TxtNomDoc.TabIndex = 44
        '
        'LblNomDoc
        '
        Me.LblNomDoc.Location = New System.Drawing.Point(3, 10)
        Me.LblNomDoc.Name = "LblNomDoc"
        Me.LblNomDoc.Size = New System.Drawing.Size(160, 23)
        Me.LblNomDoc.TabIndex = 39
        Me.LblNomDoc.Text = "Nom du document"
        Me.LblNomDoc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProp2
        '
        Appearance17.BackColor = System.Drawing.Color.Gray
        Appearance17.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance17.TextVAlignAsString = "Middle"
        Me.LblProp2.Appearance = Appearance17
        Me.LblProp2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.LblProp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProp2.Location = New System.Drawing.Point(5, 42)
        Me.LblProp2.Name = "LblProp2"
        Me.LblProp2.Size = New System.Drawing.Size(434, 23)
        Me.LblProp2.TabIndex = 4
        Me.LblProp2.Text = "Proprietes"
        '
        'PnlBas
        '
        Me.PnlBas.BackColor = System.Drawing.SystemColors.Control
        Me.PnlBas.Controls.Add(Me.BtnApercu)
        Me.PnlBas.Controls.Add(Me.ChkApercuAuto)
        Me.PnlBas.Controls.Add(Me.BtnAnnEnd)
        Me.PnlBas.Controls.Add(Me.BtnSuiv)
        Me.PnlBas.Controls.Add(Me.BtnPrec)
        Me.PnlBas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlBas.Location = New System.Drawing.Point(0, 504)
        Me.PnlBas.Name = "PnlBas"
        Me.PnlBas.Size = New System.Drawing.Size(934, 40)
        Me.PnlBas.TabIndex = 0
        '
        'BtnApercu
        '
        Me.BtnApercu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnApercu.Enabled = False
        Me.BtnApercu.Location = New System.Drawing.Point(617, 9)
        Me.BtnApercu.Name = "BtnApercu"
        Me.BtnApercu.Size = New System.Drawing.Size(73, 23)
        Me.BtnApercu.TabIndex = 58
        Me.BtnApercu.Text = "Apercu"
        Me.BtnApercu.UseVisualStyleBackColor = True
        '
        'ChkApercuAuto
        '
        Me.ChkApercuAuto.BackColor = System.Drawing.Color.Transparent
        Me.ChkApercuAuto.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkApercuAuto.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkApercuAuto.Location = New System.Drawing.Point(10, 11)
        Me.ChkApercuAuto.Name = "ChkApercuAuto"
        Me.ChkApercuAuto.Size = New System.Drawing.Size(164, 20)
        Me.ChkApercuAuto.TabIndex = 57
        Me.ChkApercuAuto.Text = "Apercu automatique"
        '
        'BtnAnnEnd
        '
        Me.BtnAnnEnd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnAnnEnd.Location = New System.Drawing.Point(854, 9)
        Me.BtnAnnEnd.Name = "BtnAnnEnd"
        Me.BtnAnnEnd.Size = New System.Drawing.Size(73, 23)
        Me.BtnAnnEnd.TabIndex = 2
        Me.BtnAnnEnd.Text = "Annuler"
        Me.BtnAnnEnd.UseVisualStyleBackColor = True
        '
        'BtnSuiv
        '
        Me.BtnSuiv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSuiv.Location = New System.Drawing.Point(775, 9)
        Me.BtnSuiv.Name = "BtnSuiv"
        Me.BtnSuiv.Size = New System.Drawing.Size(73, 23)
        Me.BtnSuiv.TabIndex = 1
        Me.BtnSuiv.Text = "Suivant"
        Me.BtnSuiv.UseVisualStyleBackColor = True
        '
        'BtnPrec
        '
        Me.BtnPrec.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPrec.Location = New System.Drawing.Point(696, 9)
        Me.BtnPrec.Name = "BtnPrec"
        Me.BtnPrec.Size = New System.Drawing.Size(73, 23)
        Me.BtnPrec.TabIndex = 0
        Me.BtnPrec.Text = "Precedent"
        Me.BtnPrec.UseVisualStyleBackColor = True
        '
        'SplitCtner
        '
        Me.SplitCtner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitCtner.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitCtner.Location = New System.Drawing.Point(0, 0)
        Me.SplitCtner.Name = "SplitCtner"
        '
        'SplitCtner.Panel1
        '
        Me.SplitCtner.Panel1.Controls.Add(Me.PnlChoix)
        '
        'SplitCtner.Panel2
        '
        Me.SplitCtner.Panel2.Controls.Add(Me.Pnl)
        Me.SplitCtner.Size = New System.Drawing.Size(934, 504)
        Me.SplitCtner.SplitterDistance = 456
        Me.SplitCtner.TabIndex = 1
        '
        'PnlChoix
        '
        Me.PnlChoix.BackColor = System.Drawing.SystemColors.Window
        Me.PnlChoix.Controls.Add(Me.Utab)
        Me.PnlChoix.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlChoix.Location = New System.Drawing.Point(0, 0)
        Me.PnlChoix.Name = "PnlChoix"
        Me.PnlChoix.Padding = New System.Windows.Forms.Padding(4)
        Me.PnlChoix.Size = New System.Drawing.Size(456, 504)
        Me.PnlChoix.TabIndex = 0
        '
        'Utab
        '
        Me.Utab.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.Utab.Controls.Add(Me.UltraTabPageControl1)
        Me.Utab.Controls.Add(Me.UltraTabPageControl2)
        Me.Utab.Controls.Add(Me.UltraTabPageControl3)
        Me.Utab.Controls.Add(Me.UltraTabPageControl4)
        Me.Utab.Controls.Add(Me.UltraTabPageControl5)
        Me.Utab.Controls.Add(Me.UltraTabPageControl6)
        Me.Utab.Controls.Add(Me.UtabFin)
        Me.Utab.Controls.Add(Me.UltraTabPageControl7)
        Me.Utab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Utab.Location = New System.Drawing.Point(4, 4)
        Me.Utab.MinTabWidth = 80
        Me.Utab.Name = "Utab"
        Me.Utab.ScrollButtons = Infragistics.Win.UltraWinTabs.TabScrollButtons.None
        Me.Utab.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.Utab.Size = New System.Drawing.Size(448, 496)
        Me.Utab.TabIndex = 0
        Appearance15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Utab.TabListButtonAppearance = Appearance15
        Appearance49.Image = resources.GetObject("Appearance49.Image")
        UltraTab8.Appearance = Appearance49
        UltraTab8.TabPage = Me.UltraTabPageControl1
        UltraTab8.Text = "Proprietes"
        Appearance50.Image = resources.GetObject("Appearance50.Image")
        UltraTab7.Appearance = Appearance50
        UltraTab7.TabPage = Me.UltraTabPageControl2
        UltraTab7.Text = "Societe"
        Appearance51.Image = resources.GetObject("Appearance51.Image")
        UltraTab1.Appearance = Appearance51
        UltraTab1.TabPage = Me.UltraTabPageControl3
        UltraTab1.Text = "Entetes"
        Appearance52.Image = resources.GetObject("Appearance52.Image")
        UltraTab2.Appearance = Appearance52
        UltraTab2.TabPage = Me.UltraTabPageControl7
        UltraTab2.Text = "Pieds"
        Appearance53.Image = resources.GetObject("Appearance53.Image")
        UltraTab3.Appearance = Appearance53
        UltraTab3.TabPage = Me.UltraTabPageControl4
        UltraTab3.Text = "IntroRes"
        Appearance54.Image = resources.GetObject("Appearance54.Image")
        UltraTab4.Appearance = Appearance54
        UltraTab4.TabPage = Me.UltraTabPageControl5
        UltraTab4.Text = "Corps"
        Appearance55.Image = resources.GetObject("Appearance55.Image")
        UltraTab5.Appearance = Appearance55
        UltraTab5.TabPage = Me.UltraTabPageControl6
        UltraTab5.Text = "BlocsDeFin"
        Appearance56.Image = resources.GetObject("Appearance56.Image")
        UltraTab6.Appearance = Appearance56
        UltraTab6.TabPage = Me.UtabFin
        UltraTab6.Text = "Fin"
        Me.Utab.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab8, UltraTab7, UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(444, 470)
        '
        'Pnl
        '
        Me.Pnl.BackColor = System.Drawing.SystemColors.Window
        Me.Pnl.Controls.Add(Me.StiViewerCtrl)
        Me.Pnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl.Location = New System.Drawing.Point(0, 0)
        Me.Pnl.Name = "Pnl"
        Me.Pnl.Padding = New System.Windows.Forms.Padding(3)
        Me.Pnl.Size = New System.Drawing.Size(474, 504)
        Me.Pnl.TabIndex = 0
        '
        'StiViewerCtrl
        '
        Me.StiViewerCtrl.AllowDrop = True
        Me.StiViewerCtrl.BackColor = System.Drawing.SystemColors.Window
        Me.StiViewerCtrl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StiViewerCtrl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.StiViewerCtrl.Location = New System.Drawing.Point(3, 3)
        Me.StiViewerCtrl.Name = "StiViewerCtrl"
        Me.StiViewerCtrl.Report = Me.StiRapport
        Me.StiViewerCtrl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StiViewerCtrl.ShowCloseButton = False
        Me.StiViewerCtrl.ShowContextMenu = False
        Me.StiViewerCtrl.ShowFullScreen = False
        Me.StiViewerCtrl.ShowPageControl = False
        Me.StiViewerCtrl.ShowPageDelete = False
        Me.StiViewerCtrl.ShowPageViewMode = False
        Me.StiViewerCtrl.ShowStatusBar = False
        Me.StiViewerCtrl.ShowToolbar = False
        Me.StiViewerCtrl.ShowViewModeContinuous = False
        Me.StiViewerCtrl.ShowViewModeMultiplePages = False
        Me.StiViewerCtrl.ShowViewModeSinglePage = False
        Me.StiViewerCtrl.ShowZoom = False
        Me.StiViewerCtrl.ShowZoomMultiplePages = False
        Me.StiViewerCtrl.ShowZoomOnePage = False
        Me.StiViewerCtrl.ShowZoomPageWidth = False
        Me.StiViewerCtrl.ShowZoomTwoPages = False
        Me.StiViewerCtrl.Size = New System.Drawing.Size(468, 498)
        Me.StiViewerCtrl.TabIndex = 1
        '
        'StiRapport
        '
        Me.StiRapport.CalculationMode = Stimulsoft.Report.StiCalculationMode.Compilation
        Me.StiRapport.EngineVersion = Stimulsoft.Report.Engine.StiEngineVersion.EngineV2
        Me.StiRapport.ReferencedAssemblies = New String() {"System.Dll", "System.Drawing.Dll", "System.Windows.Forms.Dll", "System.Data.Dll", "System.Xml.Dll", "Stimulsoft.Controls.Dll", "Stimulsoft.Base.Dll", "Stimulsoft.Report.Dll"}
        Me.StiRapport.ReportAlias = "StiRapport"
        Me.StiRapport.ReportGuid = "dec145d4b89a4014a980e43575e467b7"
        Me.StiRapport.ReportName = "StiRapport"
        Me.StiRapport.ReportSource = Nothing
        Me.StiRapport.ReportUnit = Stimulsoft.Report.StiReportUnitType.Centimeters
        Me.StiRapport.ScriptLanguage = Stimulsoft.Report.StiReportLanguageType.VB
        Me.StiRapport.UseProgressInThread = False
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(196, 77)
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.Panel8)
        Me.UltraTabPageControl8.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(444, 468)
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label1)
        Me.Panel8.Controls.Add(Me.TextBox2)
        Me.Panel8.Controls.Add(Me.Label2)
        Me.Panel8.Controls.Add(Me.Label3)
        Me.Panel8.Controls.Add(Me.Label10)
        Me.Panel8.Controls.Add(Me.Label11)
        Me.Panel8.Controls.Add(Me.Label12)
        Me.Panel8.Controls.Add(Me.Label13)
        Me.Panel8.Controls.Add(Me.Label14)
        Me.Panel8.Controls.Add(Me.Label15)
        Me.Panel8.Controls.Add(Me.UltraComboEditor1)
        Me.Panel8.Controls.Add(Me.UltraComboEditor2)
        Me.Panel8.Controls.Add(Me.UltraComboEditor3)
        Me.Panel8.Controls.Add(Me.UltraNumericEditor1)
        Me.Panel8.Controls.Add(Me.UltraNumericEditor2)
        Me.Panel8.Controls.Add(Me.UltraNumericEditor3)
        Me.Panel8.Controls.Add(Me.UltraNumericEditor4)
        Me.Panel8.Controls.Add(Me.UltraNumericEditor5)
        Me.Panel8.Location = New System.Drawing.Point(5, 29)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(434, 344)
        Me.Panel8.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(3, 275)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 23)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "Description"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Location = New System.Drawing.Point(185, 236)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(244, 100)
        Me.TextBox2.TabIndex = 40
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(3, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 23)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "Type de mise en page"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(3, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 23)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "Langue"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(3, 64)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(160, 23)
        Me.Label10.TabIndex = 37
        Me.Label10.Text = "Police"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(3, 92)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(160, 23)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "Nombre exemplaire"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(3, 120)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(160, 23)
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "Marge haute"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(3, 149)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(160, 23)
        Me.Label13.TabIndex = 34
        Me.Label13.Text = "Marge droite"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(3, 178)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(160, 23)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "Marge bas"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(3, 207)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(160, 23)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "Marge gauche"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraComboEditor1
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.White
        Me.UltraComboEditor1.Appearance = Appearance1
        Me.UltraComboEditor1.BackColor = System.Drawing.Color.White
        Me.UltraComboEditor1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.UltraComboEditor1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.UltraComboEditor1.Location = New System.Drawing.Point(185, 10)
        Me.UltraComboEditor1.Name = "UltraComboEditor1"
        Me.UltraComboEditor1.Size = New System.Drawing.Size(161, 21)
        Me.UltraComboEditor1.TabIndex = 31
        '
        'UltraComboEditor2
        '
        Appearance10.BackColor = System.Drawing.Color.White
        Appearance10.BackColor2 = System.Drawing.Color.White
        Me.UltraComboEditor2.Appearance = Appearance10
        Me.UltraComboEditor2.BackColor = System.Drawing.Color.White
        Me.UltraComboEditor2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.UltraComboEditor2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.UltraComboEditor2.Location = New System.Drawing.Point(185, 37)
        Me.UltraComboEditor2.Name = "UltraComboEditor2"
        Me.UltraComboEditor2.Size = New System.Drawing.Size(161, 21)
        Me.UltraComboEditor2.TabIndex = 30
        '
        'UltraComboEditor3
        '
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.BackColor2 = System.Drawing.Color.White
        Me.UltraComboEditor3.Appearance = Appearance8
        Me.UltraComboEditor3.BackColor = System.Drawing.Color.White
        Me.UltraComboEditor3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.UltraComboEditor3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.UltraComboEditor3.Location = New System.Drawing.Point(185, 64)
        Me.UltraComboEditor3.Name = "UltraComboEditor3"
        Me.UltraComboEditor3.Size = New System.Drawing.Size(161, 21)
        Me.UltraComboEditor3.TabIndex = 29
        '
        'UltraNumericEditor1
        '
        Me.UltraNumericEditor1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraNumericEditor1.Location = New System.Drawing.Point(185, 207)
        Me.UltraNumericEditor1.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.UltraNumericEditor1.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.UltraNumericEditor1.Name = "UltraNumericEditor1"
        Me.UltraNumericEditor1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor1.Size = New System.Drawing.Size(161, 23)
        Me.UltraNumericEditor1.TabIndex = 28
        '
        'UltraNumericEditor2
        '
        Me.UltraNumericEditor2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraNumericEditor2.Location = New System.Drawing.Point(185, 178)
        Me.UltraNumericEditor2.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.UltraNumericEditor2.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.UltraNumericEditor2.Name = "UltraNumericEditor2"
        Me.UltraNumericEditor2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor2.Size = New System.Drawing.Size(161, 23)
        Me.UltraNumericEditor2.TabIndex = 27
        '
        'UltraNumericEditor3
        '
        Me.UltraNumericEditor3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraNumericEditor3.Location = New System.Drawing.Point(185, 149)
        Me.UltraNumericEditor3.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.UltraNumericEditor3.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.UltraNumericEditor3.Name = "UltraNumericEditor3"
        Me.UltraNumericEditor3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor3.Size = New System.Drawing.Size(161, 23)
        Me.UltraNumericEditor3.TabIndex = 26
        '
        'UltraNumericEditor4
        '
        Me.UltraNumericEditor4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraNumericEditor4.Location = New System.Drawing.Point(185, 120)
        Me.UltraNumericEditor4.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.UltraNumericEditor4.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.UltraNumericEditor4.Name = "UltraNumericEditor4"
        Me.UltraNumericEditor4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor4.Size = New System.Drawing.Size(161, 23)
        Me.UltraNumericEditor4.TabIndex = 25
        '
        'UltraNumericEditor5
        '
        Me.UltraNumericEditor5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraNumericEditor5.Location = New System.Drawing.Point(185, 91)
        Me.UltraNumericEditor5.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.UltraNumericEditor5.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.UltraNumericEditor5.Name = "UltraNumericEditor5"
        Me.UltraNumericEditor5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor5.Size = New System.Drawing.Size(161, 23)
        Me.UltraNumericEditor5.TabIndex = 24
        '
        'UltraLabel1
        '
        Appearance2.BackColor = System.Drawing.Color.Gray
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance2
        Me.UltraLabel1.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(5, 3)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(434, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Proprietes"
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.Panel9)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(444, 468)
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Button1)
        Me.Panel9.Controls.Add(Me.UltraCheckEditor1)
        Me.Panel9.Controls.Add(Me.UltraTextEditor1)
        Me.Panel9.Controls.Add(Me.UltraTextEditor2)
        Me.Panel9.Controls.Add(Me.UltraTextEditor3)
        Me.Panel9.Controls.Add(Me.UltraTextEditor4)
        Me.Panel9.Controls.Add(Me.UltraTextEditor5)
        Me.Panel9.Controls.Add(Me.UltraTextEditor6)
        Me.Panel9.Controls.Add(Me.UltraTextEditor7)
        Me.Panel9.Controls.Add(Me.UltraTextEditor8)
        Me.Panel9.Controls.Add(Me.UltraNumericEditor6)
        Me.Panel9.Controls.Add(Me.UltraTextEditor9)
        Me.Panel9.Controls.Add(Me.UltraTextEditor10)
        Me.Panel9.Controls.Add(Me.Label16)
        Me.Panel9.Controls.Add(Me.Label17)
        Me.Panel9.Controls.Add(Me.Label18)
        Me.Panel9.Controls.Add(Me.Label19)
        Me.Panel9.Controls.Add(Me.Label20)
        Me.Panel9.Controls.Add(Me.Label21)
        Me.Panel9.Controls.Add(Me.Label22)
        Me.Panel9.Controls.Add(Me.Label23)
        Me.Panel9.Controls.Add(Me.Label24)
        Me.Panel9.Controls.Add(Me.Label25)
        Me.Panel9.Controls.Add(Me.Label26)
        Me.Panel9.Location = New System.Drawing.Point(5, 29)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(434, 333)
        Me.Panel9.TabIndex = 3
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(350, 227)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(30, 21)
        Me.Button1.TabIndex = 56
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'UltraCheckEditor1
        '
        Me.UltraCheckEditor1.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckEditor1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckEditor1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UltraCheckEditor1.Location = New System.Drawing.Point(4, 308)
        Me.UltraCheckEditor1.Name = "UltraCheckEditor1"
        Me.UltraCheckEditor1.Size = New System.Drawing.Size(338, 20)
        Me.UltraCheckEditor1.TabIndex = 55

    End Sub
End Class
