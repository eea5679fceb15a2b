Partial Public Class FrmAssNouvDoc
    Inherits System.Windows.Forms.Form


     <System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAssNouvDoc))
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.TxtCP.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtCP.Location = New System.Drawing.Point(183, 65)
        Me.TxtCP.MaxLength = 255
        Me.TxtCP.Name = "TxtCP"
        Me.TxtCP.Size = New System.Drawing.Size(161, 21)
        Me.TxtCP.TabIndex = 46
        '
        'BtnLogo
        '
        Me.BtnLogo.Location = New System.Drawing.Point(350, 227)
        Me.BtnLogo.Name = "BtnLogo"
        Me.BtnLogo.Size = New System.Drawing.Size(30, 21)
        Me.BtnLogo.TabIndex = 56
        Me.BtnLogo.Text = "..."
        Me.BtnLogo.UseVisualStyleBackColor = True
        '
        'ChkRespDossier
        '
        Me.ChkRespDossier.BackColor = System.Drawing.Color.Transparent
        Me.ChkRespDossier.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkRespDossier.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkRespDossier.Location = New System.Drawing.Point(4, 308)
        Me.ChkRespDossier.Name = "ChkRespDossier"
        Me.ChkRespDossier.Size = New System.Drawing.Size(338, 20)
        Me.ChkRespDossier.TabIndex = 55
        Me.ChkRespDossier.Text = "Utiliser resp dossier"
        '
        'TxtNomSignataire
        '
        Appearance102.BackColor = System.Drawing.Color.White
        Appearance102.BackColor2 = System.Drawing.Color.White
        Me.TxtNomSignataire.Appearance = Appearance102
        Me.TxtNomSignataire.BackColor = System.Drawing.Color.White
        Me.TxtNomSignataire.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtNomSignataire.Location = New System.Drawing.Point(183, 281)
        Me.TxtNomSignataire.MaxLength = 255
        Me.TxtNomSignataire.Name = "TxtNomSignataire"
        Me.TxtNomSignataire.Size = New System.Drawing.Size(161, 21)
        Me.TxtNomSignataire.TabIndex = 54
        '
        'TxtTitre
        '
        Appearance103.BackColor = System.Drawing.Color.White
        Appearance103.BackColor2 = System.Drawing.Color.White
        Me.TxtTitre.Appearance = Appearance103
        Me.TxtTitre.BackColor = System.Drawing.Color.White
        Me.TxtTitre.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtTitre.Location = New System.Drawing.Point(183, 254)
        Me.TxtTitre.MaxLength = 255
        Me.TxtTitre.Name = "TxtTitre"
        Me.TxtTitre.Size = New System.Drawing.Size(161, 21)
        Me.TxtTitre.TabIndex = 53
        '
        'TxtLogo
        '
        Appearance104.BackColor = System.Drawing.Color.White
        Appearance104.BackColor2 = System.Drawing.Color.White
        Me.TxtLogo.Appearance = Appearance104
        Me.TxtLogo.BackColor = System.Drawing.Color.White
        Me.TxtLogo.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtLogo.Enabled = False
        Me.TxtLogo.Location = New System.Drawing.Point(183, 227)
        Me.TxtLogo.Name = "TxtLogo"
        Me.TxtLogo.ReadOnly = True
        Me.TxtLogo.Size = New System.Drawing.Size(161, 21)
        Me.TxtLogo.TabIndex = 52
        '
        'TxtSiteWeb
        '
        Appearance105.BackColor = System.Drawing.Color.White
        Appearance105.BackColor2 = System.Drawing.Color.White
        Me.TxtSiteWeb.Appearance = Appearance105
        Me.TxtSiteWeb.BackColor = System.Drawing.Color.White
        Me.TxtSiteWeb.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtSiteWeb.Location = New System.Drawing.Point(183, 200)
        Me.TxtSiteWeb.MaxLength = 255
        Me.TxtSiteWeb.Name = "TxtSiteWeb"
        Me.TxtSiteWeb.Size = New System.Drawing.Size(161, 21)
        Me.TxtSiteWeb.TabIndex = 51
        '
        'TxtEmail
        '
        Appearance106.BackColor = System.Drawing.Color.White
        Appearance106.BackColor2 = System.Drawing.Color.White
        Me.TxtEmail.Appearance = Appearance106
        Me.TxtEmail.BackColor = System.Drawing.Color.White
        Me.TxtEmail.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtEmail.Location = New System.Drawing.Point(183, 173)
        Me.TxtEmail.MaxLength = 255
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.Size = New System.Drawing.Size(161, 21)
        Me.TxtEmail.TabIndex = 50
        '
        'TxtFax
        '
        Appearance107.BackColor = System.Drawing.Color.White
        Appearance107.BackColor2 = System.Drawing.Color.White
        Me.TxtFax.Appearance = Appearance107
        Me.TxtFax.BackColor = System.Drawing.Color.White
        Me.TxtFax.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtFax.Location = New System.Drawing.Point(183, 146)
        Me.TxtFax.MaxLength = 255
        Me.TxtFax.Name = "TxtFax"
        Me.TxtFax.Size = New System.Drawing.Size(161, 21)
        Me.TxtFax.TabIndex = 49
        '
        'TxtTel
        '
        Appearance108.BackColor = System.Drawing.Color.White
        Appearance108.BackColor2 = System.Drawing.Color.White
        Me.TxtTel.Appearance = Appearance108
        Me.TxtTel.BackColor = System.Drawing.Color.White
        Me.TxtTel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtTel.Location = New System.Drawing.Point(183, 119)
        Me.TxtTel.MaxLength = 255
        Me.TxtTel.Name = "TxtTel"
        Me.TxtTel.Size = New System.Drawing.Size(161, 21)
        Me.TxtTel.TabIndex = 48
        '
        'TxtLocalite
        '
        Appearance109.BackColor = System.Drawing.Color.White
        Appearance109.BackColor2 = System.Drawing.Color.White
        Me.TxtLocalite.Appearance = Appearance109
        Me.TxtLocalite.BackColor = System.Drawing.Color.White
        Me.TxtLocalite.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtLocalite.Location = New System.Drawing.Point(183, 92)
        Me.TxtLocalite.MaxLength = 255
        Me.TxtLocalite.Name = "TxtLocalite"
        Me.TxtLocalite.Size = New System.Drawing.Size(161, 21)
        Me.TxtLocalite.TabIndex = 47
        '
        'TxtAdresse
        '
        Appearance117.BackColor = System.Drawing.Color.White
        Appearance117.BackColor2 = System.Drawing.Color.White
        Me.TxtAdresse.Appearance = Appearance117
        Me.TxtAdresse.BackColor = System.Drawing.Color.White
        Me.TxtAdresse.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtAdresse.Location = New System.Drawing.Point(183, 36)
        Me.TxtAdresse.MaxLength = 255
        Me.TxtAdresse.Name = "TxtAdresse"
        Me.TxtAdresse.Size = New System.Drawing.Size(161, 21)
        Me.TxtAdresse.TabIndex = 45
        '
        'TxtNomSoc
        '
        Appearance19.BackColor = System.Drawing.Color.White
        Appearance19.BackColor2 = System.Drawing.Color.White
        Me.TxtNomSoc.Appearance = Appearance19
        Me.TxtNomSoc.BackColor = System.Drawing.Color.White
        Me.TxtNomSoc.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtNomSoc.Location = New System.Drawing.Point(183, 10)
        Me.TxtNomSoc.MaxLength = 255
        Me.TxtNomSoc.Name = "TxtNomSoc"
        Me.TxtNomSoc.Size = New System.Drawing.Size(161, 21)
        Me.TxtNomSoc.TabIndex = 44
        '
        'LblNomSign
        '
        Me.LblNomSign.Location = New System.Drawing.Point(3, 280)
        Me.LblNomSign.Name = "LblNomSign"
        Me.LblNomSign.Size = New System.Drawing.Size(160, 23)
        Me.LblNomSign.TabIndex = 42
        Me.LblNomSign.Text = "Nom signataire"
        Me.LblNomSign.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTitre
        '
        Me.LblTitre.Location = New System.Drawing.Point(3, 253)
        Me.LblTitre.Name = "LblTitre"
        Me.LblTitre.Size = New System.Drawing.Size(160, 23)
        Me.LblTitre.TabIndex = 41
        Me.LblTitre.Text = "Titre Signataire"
        Me.LblTitre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLogo
        '
        Me.LblLogo.Location = New System.Drawing.Point(1, 226)
        Me.LblLogo.Name = "LblLogo"
        Me.LblLogo.Size = New System.Drawing.Size(160, 23)
        Me.LblLogo.TabIndex = 40
        Me.LblLogo.Text = "Logo"
        Me.LblLogo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblNom
        '
        Me.LblNom.Location = New System.Drawing.Point(3, 10)
        Me.LblNom.Name = "LblNom"
        Me.LblNom.Size = New System.Drawing.Size(160, 23)
        Me.LblNom.TabIndex = 39
        Me.LblNom.Text = "Nom"
        Me.LblNom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblAdresse
        '
        Me.LblAdresse.Location = New System.Drawing.Point(3, 35)
        Me.LblAdresse.Name = "LblAdresse"
        Me.LblAdresse.Size = New System.Drawing.Size(160, 23)
        Me.LblAdresse.TabIndex = 38
        Me.LblAdresse.Text = "Adresse"
        Me.LblAdresse.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(3, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 23)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "Code postal"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(1, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 23)
        Me.Label5.TabIndex = 36
        Me.Label5.Text = "Localite"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(3, 118)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 23)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "Telephone"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(3, 145)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(160, 23)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "Fax"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(3, 172)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(160, 23)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "Email"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(3, 199)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(160, 23)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "Site Web"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblSociete
        '
        Appearance22.BackColor = System.Drawing.Color.Gray
        Appearance22.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance22.TextVAlignAsString = "Middle"
        Me.LblSociete.Appearance = Appearance22
        Me.LblSociete.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Etched
        Me.LblSociete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSociete.Location = New System.Drawing.Point(5, 42)
        Me.LblSociete.Name = "LblSociete"
        Me.LblSociete.Size = New System.Drawing.Size(434, 23)
        Me.LblSociete.TabIndex = 2
        Me.LblSociete.Text = "Societe"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.LblQEntete)
        Me.UltraTabPageControl3.Controls.Add(Me.PicEntete)
        Me.UltraTabPageControl3.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl3.Controls.Add(Me.LblEntetePgNext)
        Me.UltraTabPageControl3.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl3.Controls.Add(Me.LblEntetePg1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(444, 470)
        '
        'LblQEntete
        '
        Me.LblQEntete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQEntete.Location = New System.Drawing.Point(45, 4)
        Me.LblQEntete.Name = "LblQEntete"
        Me.LblQEntete.Size = New System.Drawing.Size(394, 32)
        Me.LblQEntete.TabIndex = 9
        Me.LblQEntete.Text = "QuestionEntetes"
        '
        'PicEntete
        '
        Me.PicEntete.Image = CType(resources.GetObject("PicEntete.Image"), System.Drawing.Image)
        Me.PicEntete.Location = New System.Drawing.Point(5, 3)
        Me.PicEntete.Name = "PicEntete"
        Me.PicEntete.Size = New System.Drawing.Size(33, 33)
        Me.PicEntete.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicEntete.TabIndex = 8
        Me.PicEntete.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.BtnEntetePgNext)
        Me.Panel2.Controls.Add(Me.LblTypeEntetePgNext)
        Me.Panel2.Controls.Add(Me.TxtEntetePgNext)
        Me.Panel2.Controls.Add(Me.CboTypeEntetePgNext)
        Me.Panel2.Controls.Add(Me.LblTxtEntetePgNext)
        Me.Panel2.Controls.Add(Me.ChkBordBasEntetePgNext)
        Me.Panel2.Location = New System.Drawing.Point(5, 163)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(434, 91)
        Me.Panel2.TabIndex = 7
        '
        'BtnEntetePgNext
        '
        Me.BtnEntetePgNext.Location = New System.Drawing.Point(352, 38)
        Me.BtnEntetePgNext.Name = "BtnEntetePgNext"
        Me.BtnEntetePgNext.Size = New System.Drawing.Size(30, 21)
        Me.BtnEntetePgNext.TabIndex = 59
        Me.BtnEntetePgNext.Text = "..."
        Me.BtnEntetePgNext.UseVisualStyleBackColor = True
        '
        'LblTypeEntetePgNext
        '
        Me.LblTypeEntetePgNext.Location = New System.Drawing.Point(3, 11)
        Me.LblTypeEntetePgNext.Name = "LblTypeEntetePgNext"
        Me.LblTypeEntetePgNext.Size = New System.Drawing.Size(160, 23)
        Me.LblTypeEntetePgNext.TabIndex = 57
        Me.LblTypeEntetePgNext.Text = "Type d'entete"
        Me.LblTypeEntetePgNext.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtEntetePgNext
        '
        Appearance110.BackColor = System.Drawing.Color.White
        Appearance110.BackColor2 = System.Drawing.Color.White
        Me.TxtEntetePgNext.Appearance = Appearance110
        Me.TxtEntetePgNext.BackColor = System.Drawing.Color.White
        Me.TxtEntetePgNext.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtEntetePgNext.Enabled = False
        Me.TxtEntetePgNext.Location = New System.Drawing.Point(185, 38)
        Me.TxtEntetePgNext.Name = "TxtEntetePgNext"
        Me.TxtEntetePgNext.ReadOnly = True
        Me.TxtEntetePgNext.Size = New System.Drawing.Size(161, 21)
        Me.TxtEntetePgNext.TabIndex = 58
        '
        'CboTypeEntetePgNext
        '
        Appearance111.BackColor = System.Drawing.Color.White
        Appearance111.BackColor2 = System.Drawing.Color.White
        Me.CboTypeEntetePgNext.Appearance = Appearance111
        Me.CboTypeEntetePgNext.BackColor = System.Drawing.Color.White
        Me.CboTypeEntetePgNext.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.CboTypeEntetePgNext.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTypeEntetePgNext.Location = New System.Drawing.Point(185, 11)
        Me.CboTypeEntetePgNext.Name = "CboTypeEntetePgNext"
        Me.CboTypeEntetePgNext.Size = New System.Drawing.Size(161, 21)
        Me.CboTypeEntetePgNext.TabIndex = 56
        '
        'LblTxtEntetePgNext
        '
        Me.LblTxtEntetePgNext.Location = New System.Drawing.Point(3, 36)
        Me.LblTxtEntetePgNext.Name = "LblTxtEntetePgNext"
        Me.LblTxtEntetePgNext.Size = New System.Drawing.Size(160, 23)
        Me.LblTxtEntetePgNext.TabIndex = 57
        Me.LblTxtEntetePgNext.Text = "Texte d'entete"
        Me.LblTxtEntetePgNext.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkBordBasEntetePgNext
        '
        Me.ChkBordBasEntetePgNext.BackColor = System.Drawing.Color.Transparent
        Me.ChkBordBasEntetePgNext.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkBordBasEntetePgNext.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkBordBasEntetePgNext.Location = New System.Drawing.Point(3, 65)
        Me.ChkBordBasEntetePgNext.Name = "ChkBordBasEntetePgNext"
        Me.ChkBordBasEntetePgNext.Size = New System.Drawing.Size(343, 20)
        Me.ChkBordBasEntetePgNext.TabIndex = 55
        Me.ChkBordBasEntetePgNext.Text = "Bordure en bas"
        '
        'LblEntetePgNext
        '
        Appearance20.BackColor = System.Drawing.Color.Gray
        Appearance20.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance20.TextVAlignAsString = "Middle"
        Me.LblEntetePgNext.Appearance = Appearance20
        Me.LblEntetePgNext.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Etched
        Me.LblEntetePgNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEntetePgNext.Location = New System.Drawing.Point(5, 137)
        Me.LblEntetePgNext.Name = "LblEntetePgNext"
        Me.LblEntetePgNext.Size = New System.Drawing.Size(434, 23)
        Me.LblEntetePgNext.TabIndex = 6
        Me.LblEntetePgNext.Text = "Entete pages suivantes"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.LblTypeEntetePg1)
        Me.Panel1.Controls.Add(Me.CboTypeEntetePg1)
        Me.Panel1.Controls.Add(Me.ChkBordBasEntetePg1)
        Me.Panel1.Location = New System.Drawing.Point(5, 65)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(434, 66)
        Me.Panel1.TabIndex = 5
        '
        'LblTypeEntetePg1
        '
        Me.LblTypeEntetePg1.Location = New System.Drawing.Point(3, 11)
        Me.LblTypeEntetePg1.Name = "LblTypeEntetePg1"
        Me.LblTypeEntetePg1.Size = New System.Drawing.Size(160, 23)
        Me.LblTypeEntetePg1.TabIndex = 57
        Me.LblTypeEntetePg1.Text = "Type d'entete"
        Me.LblTypeEntetePg1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CboTypeEntetePg1
        '
        Appearance21.BackColor = System.Drawing.Color.White
        Appearance21.BackColor2 = System.Drawing.Color.White
        Me.CboTypeEntetePg1.Appearance = Appearance21
        Me.CboTypeEntetePg1.BackColor = System.Drawing.Color.White
        Me.CboTypeEntetePg1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.CboTypeEntetePg1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTypeEntetePg1.Location = New System.Drawing.Point(185, 11)
        Me.CboTypeEntetePg1.Name = "CboTypeEntetePg1"
        Me.CboTypeEntetePg1.Size = New System.Drawing.Size(161, 21)
        Me.CboTypeEntetePg1.TabIndex = 56
        '
        'ChkBordBasEntetePg1
        '
        Me.ChkBordBasEntetePg1.BackColor = System.Drawing.Color.Transparent
        Me.ChkBordBasEntetePg1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkBordBasEntetePg1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkBordBasEntetePg1.Location = New System.Drawing.Point(6, 38)
        Me.ChkBordBasEntetePg1.Name = "ChkBordBasEntetePg1"
        Me.ChkBordBasEntetePg1.Size = New System.Drawing.Size(340, 20)
        Me.ChkBordBasEntetePg1.TabIndex = 55
        Me.ChkBordBasEntetePg1.Text = "Bordure en bas"
        '
        'LblEntetePg1
        '
        Appearance61.BackColor = System.Drawing.Color.Gray
        Appearance61.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance61.TextVAlignAsString = "Middle"
        Me.LblEntetePg1.Appearance = Appearance61
        Me.LblEntetePg1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Etched
        Me.LblEntetePg1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEntetePg1.Location = New System.Drawing.Point(5, 39)
        Me.LblEntetePg1.Name = "LblEntetePg1"
        Me.LblEntetePg1.Size = New System.Drawing.Size(434, 23)
        Me.LblEntetePg1.TabIndex = 4
        Me.LblEntetePg1.Text = "Entete page 1"
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.LblQPied)
        Me.UltraTabPageControl7.Controls.Add(Me.PicPied)
        Me.UltraTabPageControl7.Controls.Add(Me.Panel4)
        Me.UltraTabPageControl7.Controls.Add(Me.LblBasPgNext)
        Me.UltraTabPageControl7.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl7.Controls.Add(Me.LblBasPg1)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(444, 470)
        '
        'LblQPied
        '
        Me.LblQPied.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQPied.Location = New System.Drawing.Point(45, 4)
        Me.LblQPied.Name = "LblQPied"
        Me.LblQPied.Size = New System.Drawing.Size(394, 32)
        Me.LblQPied.TabIndex = 17
        Me.LblQPied.Text = "QuestionPieds"
        '
        'PicPied
        '
        Me.PicPied.Image = CType(resources.GetObject("PicPied.Image"), System.Drawing.Image)
        Me.PicPied.Location = New System.Drawing.Point(5, 3)
        Me.PicPied.Name = "PicPied"
        Me.PicPied.Size = New System.Drawing.Size(33, 33)
        Me.PicPied.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicPied.TabIndex = 16
        Me.PicPied.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.BtnBasPgNext)
        Me.Panel4.Controls.Add(Me.LblTypeBasPgNext)
        Me.Panel4.Controls.Add(Me.TxtBasPgNext)
        Me.Panel4.Controls.Add(Me.CboTypePiedPgNext)
        Me.Panel4.Controls.Add(Me.LblTxtBasPgNext)
        Me.Panel4.Controls.Add(Me.ChkBordHautBasPgNext)
        Me.Panel4.Location = New System.Drawing.Point(5, 191)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(434, 91)
        Me.Panel4.TabIndex = 15
        '
        'BtnBasPgNext
        '
        Me.BtnBasPgNext.Location = New System.Drawing.Point(352, 38)
        Me.BtnBasPgNext.Name = "BtnBasPgNext"
        Me.BtnBasPgNext.Size = New System.Drawing.Size(30, 21)
        Me.BtnBasPgNext.TabIndex = 59
        Me.BtnBasPgNext.Text = "..."
        Me.BtnBasPgNext.UseVisualStyleBackColor = True
        '
        'LblTypeBasPgNext
        '
        Me.LblTypeBasPgNext.Location = New System.Drawing.Point(3, 11)
        Me.LblTypeBasPgNext.Name = "LblTypeBasPgNext"
        Me.LblTypeBasPgNext.Size = New System.Drawing.Size(160, 23)
        Me.LblTypeBasPgNext.TabIndex = 57
        Me.LblTypeBasPgNext.Text = "Type de bas de page"
        Me.LblTypeBasPgNext.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtBasPgNext
        '
        Appearance112.BackColor = System.Drawing.Color.White
        Appearance112.BackColor2 = System.Drawing.Color.White
        Me.TxtBasPgNext.Appearance = Appearance112
        Me.TxtBasPgNext.BackColor = System.Drawing.Color.White
        Me.TxtBasPgNext.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtBasPgNext.Enabled = False
        Me.TxtBasPgNext.Location = New System.Drawing.Point(185, 38)
        Me.TxtBasPgNext.Name = "TxtBasPgNext"
        Me.TxtBasPgNext.ReadOnly = True
        Me.TxtBasPgNext.Size = New System.Drawing.Size(161, 21)
        Me.TxtBasPgNext.TabIndex = 58
        '
        'CboTypePiedPgNext
        '
        Appearance113.BackColor = System.Drawing.Color.White
        Appearance113.BackColor2 = System.Drawing.Color.White
        Me.CboTypePiedPgNext.Appearance = Appearance113
        Me.CboTypePiedPgNext.BackColor = System.Drawing.Color.White
        Me.CboTypePiedPgNext.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.CboTypePiedPgNext.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTypePiedPgNext.Location = New System.Drawing.Point(185, 11)
        Me.CboTypePiedPgNext.Name = "CboTypePiedPgNext"
        Me.CboTypePiedPgNext.Size = New System.Drawing.Size(161, 21)
        Me.CboTypePiedPgNext.TabIndex = 56
        '
        'LblTxtBasPgNext
        '
        Me.LblTxtBasPgNext.Location = New System.Drawing.Point(3, 36)
        Me.LblTxtBasPgNext.Name = "LblTxtBasPgNext"
        Me.LblTxtBasPgNext.Size = New System.Drawing.Size(160, 23)
        Me.LblTxtBasPgNext.TabIndex = 57
        Me.LblTxtBasPgNext.Text = "Texte de bas de page"
        Me.LblTxtBasPgNext.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkBordHautBasPgNext
        '
        Me.ChkBordHautBasPgNext.BackColor = System.Drawing.Color.Transparent
        Me.ChkBordHautBasPgNext.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkBordHautBasPgNext.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkBordHautBasPgNext.Location = New System.Drawing.Point(3, 65)
        Me.ChkBordHautBasPgNext.Name = "ChkBordHautBasPgNext"
        Me.ChkBordHautBasPgNext.Size = New System.Drawing.Size(343, 20)
        Me.ChkBordHautBasPgNext.TabIndex = 55
        Me.ChkBordHautBasPgNext.Text = "Bordure en haut"
        '
        'LblBasPgNext
        '
        Appearance63.BackColor = System.Drawing.Color.Gray
        Appearance63.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance63.TextVAlignAsString = "Middle"
        Me.LblBasPgNext.Appearance = Appearance63
        Me.LblBasPgNext.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Etched
        Me.LblBasPgNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBasPgNext.Location = New System.Drawing.Point(5, 165)
        Me.LblBasPgNext.Name = "LblBasPgNext"
        Me.LblBasPgNext.Size = New System.Drawing.Size(434, 23)
        Me.LblBasPgNext.TabIndex = 14
        Me.LblBasPgNext.Text = "Bas de pages suivantes"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.BtnBasPg1)
        Me.Panel3.Controls.Add(Me.LblTypeBasPg1)
        Me.Panel3.Controls.Add(Me.TxtBasPg1)
        Me.Panel3.Controls.Add(Me.CboTypePiedPg1)
        Me.Panel3.Controls.Add(Me.LblTxtBasPg1)
        Me.Panel3.Controls.Add(Me.ChkBordHautBasPg1)
        Me.Panel3.Location = New System.Drawing.Point(5, 68)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(434, 91)
        Me.Panel3.TabIndex = 13
        '
        'BtnBasPg1
        '
        Me.BtnBasPg1.Location = New System.Drawing.Point(352, 38)
        Me.BtnBasPg1.Name = "BtnBasPg1"
        Me.BtnBasPg1.Size = New System.Drawing.Size(30, 21)
        Me.BtnBasPg1.TabIndex = 59
        Me.BtnBasPg1.Text = "..."
        Me.BtnBasPg1.UseVisualStyleBackColor = True
        '
        'LblTypeBasPg1
        '
        Me.LblTypeBasPg1.Location = New System.Drawing.Point(3, 11)
        Me.LblTypeBasPg1.Name = "LblTypeBasPg1"
        Me.LblTypeBasPg1.Size = New System.Drawing.Size(160, 23)
        Me.LblTypeBasPg1.TabIndex = 57
        Me.LblTypeBasPg1.Text = "Type de bas de page"
        Me.LblTypeBasPg1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtBasPg1
        '
        Appearance64.BackColor = System.Drawing.Color.White
        Appearance64.BackColor2 = System.Drawing.Color.White
        Me.TxtBasPg1.Appearance = Appearance64
        Me.TxtBasPg1.BackColor = System.Drawing.Color.White
        Me.TxtBasPg1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtBasPg1.Enabled = False
        Me.TxtBasPg1.Location = New System.Drawing.Point(185, 38)
        Me.TxtBasPg1.Name = "TxtBasPg1"
        Me.TxtBasPg1.ReadOnly = True
        Me.TxtBasPg1.Size = New System.Drawing.Size(161, 21)
        Me.TxtBasPg1.TabIndex = 58
        '
        'CboTypePiedPg1
        '
        Appearance118.BackColor = System.Drawing.Color.White
        Appearance118.BackColor2 = System.Drawing.Color.White
        Me.CboTypePiedPg1.Appearance = Appearance118
        Me.CboTypePiedPg1.BackColor = System.Drawing.Color.White
        Me.CboTypePiedPg1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.CboTypePiedPg1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTypePiedPg1.Location = New System.Drawing.Point(185, 11)
        Me.CboTypePiedPg1.Name = "CboTypePiedPg1"
        Me.CboTypePiedPg1.Size = New System.Drawing.Size(161, 21)
        Me.CboTypePiedPg1.TabIndex = 56
        '
        'LblTxtBasPg1
        '
        Me.LblTxtBasPg1.Location = New System.Drawing.Point(3, 36)
        Me.LblTxtBasPg1.Name = "LblTxtBasPg1"
        Me.LblTxtBasPg1.Size = New System.Drawing.Size(160, 23)
        Me.LblTxtBasPg1.TabIndex = 57
        Me.LblTxtBasPg1.Text = "Texte de bas de page"
        Me.LblTxtBasPg1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkBordHautBasPg1
        '
        Me.ChkBordHautBasPg1.BackColor = System.Drawing.Color.Transparent
        Me.ChkBordHautBasPg1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkBordHautBasPg1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkBordHautBasPg1.Location = New System.Drawing.Point(3, 65)
        Me.ChkBordHautBasPg1.Name = "ChkBordHautBasPg1"
        Me.ChkBordHautBasPg1.Size = New System.Drawing.Size(343, 20)
        Me.ChkBordHautBasPg1.TabIndex = 55
        Me.ChkBordHautBasPg1.Text = "Bordure en haut"
        '
        'LblBasPg1
        '
        Appearance123.BackColor = System.Drawing.Color.Gray
        Appearance123.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance123.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance123.TextVAlignAsString = "Middle"
        Me.LblBasPg1.Appearance = Appearance123
        Me.LblBasPg1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Etched
        Me.LblBasPg1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBasPg1.Location = New System.Drawing.Point(5, 42)
        Me.LblBasPg1.Name = "LblBasPg1"
        Me.LblBasPg1.Size = New System.Drawing.Size(434, 23)
        Me.LblBasPg1.TabIndex = 12
        Me.LblBasPg1.Text = "Bas de page 1"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.LblIntroRes)
        Me.UltraTabPageControl4.Controls.Add(Me.PicIntroRes)
        Me.UltraTabPageControl4.Controls.Add(Me.Panel5)
        Me.UltraTabPageControl4.Controls.Add(Me.LblResDebut)
        Me.UltraTabPageControl4.Controls.Add(Me.Panel7)
        Me.UltraTabPageControl4.Controls.Add(Me.LblIntro)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(444, 470)
        '
        'LblIntroRes
        '
        Me.LblIntroRes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIntroRes.Location = New System.Drawing.Point(45, 4)
        Me.LblIntroRes.Name = "LblIntroRes"
        Me.LblIntroRes.Size = New System.Drawing.Size(394, 32)
        Me.LblIntroRes.TabIndex = 19
        Me.LblIntroRes.Text = "QuestionIntroResume"
        '
        'PicIntroRes
        '
        Me.PicIntroRes.Image = CType(resources.GetObject("PicIntroRes.Image"), System.Drawing.Image)
        Me.PicIntroRes.Location = New System.Drawing.Point(5, 3)
        Me.PicIntroRes.Name = "PicIntroRes"
        Me.PicIntroRes.Size = New System.Drawing.Size(33, 33)
        Me.PicIntroRes.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicIntroRes.TabIndex = 18
        Me.PicIntroRes.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.ChkSautpgApresResDebut)
        Me.Panel5.Controls.Add(Me.BtnResDebut)
        Me.Panel5.Controls.Add(Me.LblTypeResDebut)
        Me.Panel5.Controls.Add(Me.TxtResDebut)
        Me.Panel5.Controls.Add(Me.CboTypeResDebut)
        Me.Panel5.Controls.Add(Me.LblTxtResDebut)
        Me.Panel5.Controls.Add(Me.ChkBordBasResDebut)
        Me.Panel5.Location = New System.Drawing.Point(5, 219)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(434, 119)
        Me.Panel5.TabIndex = 16
        '
        'ChkSautpgApresResDebut
        '
        Me.ChkSautpgApresResDebut.BackColor = System.Drawing.Color.Transparent
        Me.ChkSautpgApresResDebut.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkSautpgApresResDebut.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkSautpgApresResDebut.Location = New System.Drawing.Point(3, 91)
        Me.ChkSautpgApresResDebut.Name = "ChkSautpgApresResDebut"
        Me.ChkSautpgApresResDebut.Size = New System.Drawing.Size(343, 20)
        Me.ChkSautpgApresResDebut.TabIndex = 61
        Me.ChkSautpgApresResDebut.Text = "Saut de page apres"
        '
        'BtnResDebut
        '
        Me.BtnResDebut.Location = New System.Drawing.Point(352, 38)
        Me.BtnResDebut.Name = "BtnResDebut"
        Me.BtnResDebut.Size = New System.Drawing.Size(30, 21)
        Me.BtnResDebut.TabIndex = 59
        Me.BtnResDebut.Text = "..."
        Me.BtnResDebut.UseVisualStyleBackColor = True
        '
        'LblTypeResDebut
        '
        Me.LblTypeResDebut.Location = New System.Drawing.Point(3, 11)
        Me.LblTypeResDebut.Name = "LblTypeResDebut"
        Me.LblTypeResDebut.Size = New System.Drawing.Size(160, 23)
        Me.LblTypeResDebut.TabIndex = 57
        Me.LblTypeResDebut.Text = "Type de resume"
        Me.LblTypeResDebut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtResDebut
        '
        Appearance124.BackColor = System.Drawing.Color.White
        Appearance124.BackColor2 = System.Drawing.Color.White
        Me.TxtResDebut.Appearance = Appearance124
        Me.TxtResDebut.BackColor = System.Drawing.Color.White
        Me.TxtResDebut.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtResDebut.Enabled = False
        Me.TxtResDebut.Location = New System.Drawing.Point(185, 38)
        Me.TxtResDebut.Name = "TxtResDebut"
        Me.TxtResDebut.ReadOnly = True
        Me.TxtResDebut.Size = New System.Drawing.Size(161, 21)
        Me.TxtResDebut.TabIndex = 58
        '
        'CboTypeResDebut
        '
        Appearance125.BackColor = System.Drawing.Color.White
        Appearance125.BackColor2 = System.Drawing.Color.White
        Me.CboTypeResDebut.Appearance = Appearance125
        Me.CboTypeResDebut.BackColor = System.Drawing.Color.White
        Me.CboTypeResDebut.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.CboTypeResDebut.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTypeResDebut.Location = New System.Drawing.Point(185, 11)
        Me.CboTypeResDebut.Name = "CboTypeResDebut"
        Me.CboTypeResDebut.Size = New System.Drawing.Size(161, 21)
        Me.CboTypeResDebut.TabIndex = 56
        '
        'LblTxtResDebut
        '
        Me.LblTxtResDebut.Location = New System.Drawing.Point(3, 36)
        Me.LblTxtResDebut.Name = "LblTxtResDebut"
        Me.LblTxtResDebut.Size = New System.Drawing.Size(160, 23)
        Me.LblTxtResDebut.TabIndex = 57
        Me.LblTxtResDebut.Text = "Texte resume au debut"
        Me.LblTxtResDebut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkBordBasResDebut
        '
        Me.ChkBordBasResDebut.BackColor = System.Drawing.Color.Transparent
        Me.ChkBordBasResDebut.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkBordBasResDebut.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkBordBasResDebut.Location = New System.Drawing.Point(3, 65)
        Me.ChkBordBasResDebut.Name = "ChkBordBasResDebut"
        Me.ChkBordBasResDebut.Size = New System.Drawing.Size(343, 20)
        Me.ChkBordBasResDebut.TabIndex = 55
        Me.ChkBordBasResDebut.Text = "Bordure en bas"
        '
        'LblResDebut
        '
        Appearance126.BackColor = System.Drawing.Color.Gray
        Appearance126.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance126.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance126.TextVAlignAsString = "Middle"
        Me.LblResDebut.Appearance = Appearance126
        Me.LblResDebut.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Etched
        Me.LblResDebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblResDebut.Location = New System.Drawing.Point(5, 193)
        Me.LblResDebut.Name = "LblResDebut"
        Me.LblResDebut.Size = New System.Drawing.Size(434, 23)
        Me.LblResDebut.TabIndex = 15
        Me.LblResDebut.Text = "Resume au debut"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.ChkSautpgApresIntro)
        Me.Panel7.Controls.Add(Me.BtnIntro)
        Me.Panel7.Controls.Add(Me.LblTypeIntro)
        Me.Panel7.Controls.Add(Me.TxtIntro)
        Me.Panel7.Controls.Add(Me.CboTypeIntro)
        Me.Panel7.Controls.Add(Me.LblTxtIntro)
        Me.Panel7.Controls.Add(Me.ChkBordBasIntro)
        Me.Panel7.Location = New System.Drawing.Point(5, 68)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(434, 119)
        Me.Panel7.TabIndex = 14
        '
        'ChkSautpgApresIntro
        '
        Me.ChkSautpgApresIntro.BackColor = System.Drawing.Color.Transparent
        Me.ChkSautpgApresIntro.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkSautpgApresIntro.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkSautpgApresIntro.Location = New System.Drawing.Point(3, 91)
        Me.ChkSautpgApresIntro.Name = "ChkSautpgApresIntro"
        Me.ChkSautpgApresIntro.Size = New System.Drawing.Size(343, 20)
        Me.ChkSautpgApresIntro.TabIndex = 60
        Me.ChkSautpgApresIntro.Text = "Saut de page apres"
        '
        'BtnIntro
        '
        Me.BtnIntro.Location = New System.Drawing.Point(352, 38)
        Me.BtnIntro.Name = "BtnIntro"
        Me.BtnIntro.Size = New System.Drawing.Size(30, 21)
        Me.BtnIntro.TabIndex = 59
        Me.BtnIntro.Text = "..."
        Me.BtnIntro.UseVisualStyleBackColor = True
        '
        'LblTypeIntro
        '
        Me.LblTypeIntro.Location = New System.Drawing.Point(3, 11)
        Me.LblTypeIntro.Name = "LblTypeIntro"
        Me.LblTypeIntro.Size = New System.Drawing.Size(160, 23)
        Me.LblTypeIntro.TabIndex = 57
        Me.LblTypeIntro.Text = "Type d'introduction"
        Me.LblTypeIntro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtIntro
        '
        Appearance127.BackColor = System.Drawing.Color.White
        Appearance127.BackColor2 = System.Drawing.Color.White
        Me.TxtIntro.Appearance = Appearance127
        Me.TxtIntro.BackColor = System.Drawing.Color.White
        Me.TxtIntro.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtIntro.Enabled = False
        Me.TxtIntro.Location = New System.Drawing.Point(185, 38)
        Me.TxtIntro.Name = "TxtIntro"
        Me.TxtIntro.ReadOnly = True
        Me.TxtIntro.Size = New System.Drawing.Size(161, 21)
        Me.TxtIntro.TabIndex = 58
        '
        'CboTypeIntro
        '
        Appearance128.BackColor = System.Drawing.Color.White
        Appearance128.BackColor2 = System.Drawing.Color.White
        Me.CboTypeIntro.Appearance = Appearance128
        Me.CboTypeIntro.BackColor = System.Drawing.Color.White
        Me.CboTypeIntro.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.CboTypeIntro.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTypeIntro.Location = New System.Drawing.Point(185, 11)
        Me.CboTypeIntro.Name = "CboTypeIntro"
        Me.CboTypeIntro.Size = New System.Drawing.Size(161, 21)
        Me.CboTypeIntro.TabIndex = 56
        '
        'LblTxtIntro
        '
        Me.LblTxtIntro.Location = New System.Drawing.Point(3, 36)
        Me.LblTxtIntro.Name = "LblTxtIntro"
        Me.LblTxtIntro.Size = New System.Drawing.Size(160, 23)
        Me.LblTxtIntro.TabIndex = 57
        Me.LblTxtIntro.Text = "Texte d'introduction"
        Me.LblTxtIntro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkBordBasIntro
        '
        Me.ChkBordBasIntro.BackColor = System.Drawing.Color.Transparent
        Me.ChkBordBasIntro.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkBordBasIntro.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkBordBasIntro.Location = New System.Drawing.Point(3, 65)
        Me.ChkBordBasIntro.Name = "ChkBordBasIntro"
        Me.ChkBordBasIntro.Size = New System.Drawing.Size(343, 20)
        Me.ChkBordBasIntro.TabIndex = 55
        Me.ChkBordBasIntro.Text = "Bordure en bas"
        '
        'LblIntro
        '
        Appearance129.BackColor = System.Drawing.Color.Gray
        Appearance129.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance129.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Appearance129.TextVAlignAsString = "Middle"
        Me.LblIntro.Appearance = Appearance129
        Me.LblIntro.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Etched
        Me.LblIntro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblIntro.Location = New System.Drawing.Point(5, 42)
        Me.LblIntro.Name = "LblIntro"
        Me.LblIntro.Size = New System.Drawing.Size(434, 23)
        Me.LblIntro.TabIndex = 13
        Me.LblIntro.Text = "Introduction"
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.LblQCorps)
        Me.UltraTabPageControl5.Controls.Add(Me.PicCorps)
        Me.UltraTabPageControl5.Controls.Add(Me.Panel6)
        Me.UltraTabPageControl5.Controls.Add(Me.LblCorps)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(444, 470)
        '
        'LblQCorps
        '
        Me.LblQCorps.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblQCorps.Location = New System.Drawing.Point(45, 4)
        Me.LblQCorps.Name = "LblQCorps"
        Me.LblQCorps.Size = New System.Drawing.Size(394, 32)
        Me.LblQCorps.TabIndex = 21
        Me.LblQCorps.Text = "QuestionCorps"
        '
        'PicCorps
        '
        Me.PicCorps.Image = CType(resources.GetObject("PicCorps.Image"), System.Drawing.Image)
        Me.PicCorps.Location = New System.Drawing.Point(5, 3)
        Me.PicCorps.Name = "PicCorps"
        Me.PicCorps.Size = New System.Drawing.Size(33, 33)
        Me.PicCorps.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicCorps.TabIndex = 20
        Me.PicCorps.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.ChkSautpgApresCorps)
        Me.Panel6.Controls.Add(Me.ChkBordGaucheCorps)
        Me.Panel6.Controls.Add(Me.ChkBordBasCorps)
        Me.Panel6.Controls.Add(Me.ChkBordDroitCorps)
        Me.Panel6.Controls.Add(Me.LblTypeCorps)
        Me.Panel6.Controls.Add(Me.CboTypeCorps)
        Me.Panel6.Controls.Add(Me.ChkBordHautCorps)
        Me.Panel6.Location = New System.Drawing.Point(5, 68)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(434, 169)
        Me.Panel6.TabIndex = 18
        '
        'ChkSautpgApresCorps
        '
        Me.ChkSautpgApresCorps.BackColor = System.Drawing.Color.Transparent
        Me.ChkSautpgApresCorps.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkSautpgApresCorps.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkSautpgApresCorps.Location = New System.Drawing.Point(3, 142)
        Me.ChkSautpgApresCorps.Name = "ChkSautpgApresCorps"
        Me.ChkSautpgApresCorps.Size = New System.Drawing.Size(343, 20)
        Me.ChkSautpgApresCorps.TabIndex = 64
        Me.ChkSautpgApresCorps.Text = "Saut de page apres"
        '
        'ChkBordGaucheCorps
        '
        Me.ChkBordGaucheCorps.BackColor = System.Drawing.Color.Transparent
        Me.ChkBordGaucheCorps.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkBordGaucheCorps.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkBordGaucheCorps.Location = New System.Drawing.Point(3, 116)
        Me.ChkBordGaucheCorps.Name = "ChkBordGaucheCorps"
        Me.ChkBordGaucheCorps.Size = New System.Drawing.Size(343, 20)
        Me.ChkBordGaucheCorps.TabIndex = 63
        Me.ChkBordGaucheCorps.Text = "Bordure a gauche"
        '
        'ChkBordBasCorps
        '
        Me.ChkBordBasCorps.BackColor = System.Drawing.Color.Transparent
        Me.ChkBordBasCorps.BackColorInternal = System.Drawing.Color.Transparent
    End Sub

End Class
