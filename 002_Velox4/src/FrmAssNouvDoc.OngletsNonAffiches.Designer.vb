Partial Class FrmAssNouvDoc
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraCheckEditor1
        '
        Me.UltraCheckEditor1.Text = "Utiliser resp dossier"
        '
        'UltraTextEditor1
        '
        Appearance42.BackColor = System.Drawing.Color.White
        Appearance42.BackColor2 = System.Drawing.Color.White
        Me.UltraTextEditor1.Appearance = Appearance42
        Me.UltraTextEditor1.BackColor = System.Drawing.Color.White
        Me.UltraTextEditor1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.UltraTextEditor1.Location = New System.Drawing.Point(183, 281)
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Size = New System.Drawing.Size(161, 21)
        Me.UltraTextEditor1.TabIndex = 54
        Me.UltraTextEditor1.Text = "TxtNomSignataire"
        '
        'UltraTextEditor2
        '
        Appearance43.BackColor = System.Drawing.Color.White
        Appearance43.BackColor2 = System.Drawing.Color.White
        Me.UltraTextEditor2.Appearance = Appearance43
        Me.UltraTextEditor2.BackColor = System.Drawing.Color.White
        Me.UltraTextEditor2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.UltraTextEditor2.Location = New System.Drawing.Point(183, 254)
        Me.UltraTextEditor2.Name = "UltraTextEditor2"
        Me.UltraTextEditor2.Size = New System.Drawing.Size(161, 21)
        Me.UltraTextEditor2.TabIndex = 53
        Me.UltraTextEditor2.Text = "TxtTitre"
        '
        'UltraTextEditor3
        '
        Appearance44.BackColor = System.Drawing.Color.White
        Appearance44.BackColor2 = System.Drawing.Color.White
        Me.UltraTextEditor3.Appearance = Appearance44
        Me.UltraTextEditor3.BackColor = System.Drawing.Color.White
        Me.UltraTextEditor3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.UltraTextEditor3.Location = New System.Drawing.Point(183, 227)
        Me.UltraTextEditor3.Name = "UltraTextEditor3"
        Me.UltraTextEditor3.Size = New System.Drawing.Size(161, 21)
        Me.UltraTextEditor3.TabIndex = 52
        Me.UltraTextEditor3.Text = "TxtLogo"
        '
        'UltraTextEditor4
        '
        Appearance45.BackColor = System.Drawing.Color.White
        Appearance45.BackColor2 = System.Drawing.Color.White
        Me.UltraTextEditor4.Appearance = Appearance45
        Me.UltraTextEditor4.BackColor = System.Drawing.Color.White
        Me.UltraTextEditor4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.UltraTextEditor4.Location = New System.Drawing.Point(183, 200)
        Me.UltraTextEditor4.Name = "UltraTextEditor4"
        Me.UltraTextEditor4.Size = New System.Drawing.Size(161, 21)
        Me.UltraTextEditor4.TabIndex = 51
        Me.UltraTextEditor4.Text = "TxtSiteWeb"
        '
        'UltraTextEditor5
        '
        Appearance46.BackColor = System.Drawing.Color.White
        Appearance46.BackColor2 = System.Drawing.Color.White
        Me.UltraTextEditor5.Appearance = Appearance46
        Me.UltraTextEditor5.BackColor = System.Drawing.Color.White
        Me.UltraTextEditor5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.UltraTextEditor5.Location = New System.Drawing.Point(183, 173)
        Me.UltraTextEditor5.Name = "UltraTextEditor5"
        Me.UltraTextEditor5.Size = New System.Drawing.Size(161, 21)
        Me.UltraTextEditor5.TabIndex = 50
        Me.UltraTextEditor5.Text = "TxtEmail"
        '
        'UltraTextEditor6
        '
        Appearance47.BackColor = System.Drawing.Color.White
        Appearance47.BackColor2 = System.Drawing.Color.White
        Me.UltraTextEditor6.Appearance = Appearance47
        Me.UltraTextEditor6.BackColor = System.Drawing.Color.White
        Me.UltraTextEditor6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.UltraTextEditor6.Location = New System.Drawing.Point(183, 146)
        Me.UltraTextEditor6.Name = "UltraTextEditor6"
        Me.UltraTextEditor6.Size = New System.Drawing.Size(161, 21)
        Me.UltraTextEditor6.TabIndex = 49
        Me.UltraTextEditor6.Text = "TxtFax"
        '
        'UltraTextEditor7
        '
        Appearance48.BackColor = System.Drawing.Color.White
        Appearance48.BackColor2 = System.Drawing.Color.White
        Me.UltraTextEditor7.Appearance = Appearance48
        Me.UltraTextEditor7.BackColor = System.Drawing.Color.White
        Me.UltraTextEditor7.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.UltraTextEditor7.Location = New System.Drawing.Point(183, 119)
        Me.UltraTextEditor7.Name = "UltraTextEditor7"
        Me.UltraTextEditor7.Size = New System.Drawing.Size(161, 21)
        Me.UltraTextEditor7.TabIndex = 48
        Me.UltraTextEditor7.Text = "TxtTel"
        '
        'UltraTextEditor8
        '
        Appearance49.BackColor = System.Drawing.Color.White
        Appearance49.BackColor2 = System.Drawing.Color.White
        Me.UltraTextEditor8.Appearance = Appearance49
        Me.UltraTextEditor8.BackColor = System.Drawing.Color.White
        Me.UltraTextEditor8.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.UltraTextEditor8.Location = New System.Drawing.Point(183, 92)
        Me.UltraTextEditor8.Name = "UltraTextEditor8"
        Me.UltraTextEditor8.Size = New System.Drawing.Size(161, 21)
        Me.UltraTextEditor8.TabIndex = 47
        Me.UltraTextEditor8.Text = "TxtLocalite"
        '
        'UltraNumericEditor6
        '
        Me.UltraNumericEditor6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraNumericEditor6.Location = New System.Drawing.Point(183, 63)
        Me.UltraNumericEditor6.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.UltraNumericEditor6.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.UltraNumericEditor6.Name = "UltraNumericEditor6"
        Me.UltraNumericEditor6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor6.ShowInkButton = Infragistics.Win.ShowInkButton.Never
        Me.UltraNumericEditor6.Size = New System.Drawing.Size(161, 23)
        Me.UltraNumericEditor6.TabIndex = 46
        '
        'UltraTextEditor9
        '
        Appearance50.BackColor = System.Drawing.Color.White
        Appearance50.BackColor2 = System.Drawing.Color.White
        Me.UltraTextEditor9.Appearance = Appearance50
        Me.UltraTextEditor9.BackColor = System.Drawing.Color.White
        Me.UltraTextEditor9.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.UltraTextEditor9.Location = New System.Drawing.Point(183, 36)
        Me.UltraTextEditor9.Name = "UltraTextEditor9"
        Me.UltraTextEditor9.Size = New System.Drawing.Size(161, 21)
        Me.UltraTextEditor9.TabIndex = 45
        Me.UltraTextEditor9.Text = "TxtAdresse"
        '
        'UltraTextEditor10
        '
        Appearance51.BackColor = System.Drawing.Color.White
        Appearance51.BackColor2 = System.Drawing.Color.White
        Me.UltraTextEditor10.Appearance = Appearance51
        Me.UltraTextEditor10.BackColor = System.Drawing.Color.White
        Me.UltraTextEditor10.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.UltraTextEditor10.Location = New System.Drawing.Point(183, 10)
        Me.UltraTextEditor10.Name = "UltraTextEditor10"
        Me.UltraTextEditor10.Size = New System.Drawing.Size(161, 21)
        Me.UltraTextEditor10.TabIndex = 44
        Me.UltraTextEditor10.Text = "TxtNom"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(3, 280)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(160, 23)
        Me.Label16.TabIndex = 42
        Me.Label16.Text = "Nom signataire"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(3, 253)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(160, 23)
        Me.Label17.TabIndex = 41
        Me.Label17.Text = "Titre Signataire"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(1, 226)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(160, 23)
        Me.Label18.TabIndex = 40
        Me.Label18.Text = "Logo"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(3, 10)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(160, 23)
        Me.Label19.TabIndex = 39
        Me.Label19.Text = "Nom"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(3, 35)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(160, 23)
        Me.Label20.TabIndex = 38
        Me.Label20.Text = "Adresse"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(3, 64)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(160, 23)
        Me.Label21.TabIndex = 37
        Me.Label21.Text = "Code postal"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(1, 91)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(160, 23)
        Me.Label22.TabIndex = 36
        Me.Label22.Text = "Localite"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(3, 118)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(160, 23)
        Me.Label23.TabIndex = 35
        Me.Label23.Text = "Telephone"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(3, 145)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(160, 23)
        Me.Label24.TabIndex = 34
        Me.Label24.Text = "Fax"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(3, 172)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(160, 23)
        Me.Label25.TabIndex = 33
        Me.Label25.Text = "Email"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(3, 199)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(160, 23)
        Me.Label26.TabIndex = 32
        Me.Label26.Text = "Site Web"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraLabel2
        '
        Appearance52.BackColor = System.Drawing.Color.Gray
        Appearance52.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance52.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance52
        Me.UltraLabel2.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Raised
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(5, 3)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(434, 23)
        Me.UltraLabel2.TabIndex = 2
        Me.UltraLabel2.Text = "Societe"
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Controls.Add(Me.Panel10)
        Me.UltraTabPageControl10.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl10.Controls.Add(Me.Panel11)
        Me.UltraTabPageControl10.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl10.Controls.Add(Me.Panel12)
        Me.UltraTabPageControl10.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl10.Controls.Add(Me.Panel13)
        Me.UltraTabPageControl10.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(444, 468)
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Button2)
        Me.Panel10.Controls.Add(Me.Label27)
        Me.Panel10.Controls.Add(Me.UltraTextEditor11)
        Me.Panel10.Controls.Add(Me.UltraComboEditor4)
        Me.Panel10.Controls.Add(Me.Label28)
        Me.Panel10.Controls.Add(Me.UltraCheckEditor2)
        Me.Panel10.Location = New System.Drawing.Point(5, 374)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(434, 91)
        Me.Panel10.TabIndex = 11
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(352, 38)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(30, 21)
        Me.Button2.TabIndex = 59
        Me.Button2.Text = "..."
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(3, 11)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(160, 23)
        Me.Label27.TabIndex = 57
        Me.Label27.Text = "Type d'entete"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraTextEditor11
        '
        Appearance53.BackColor = System.Drawing.Color.White
        Appearance53.BackColor2 = System.Drawing.Color.White
        Me.UltraTextEditor11.Appearance = Appearance53
        Me.UltraTextEditor11.BackColor = System.Drawing.Color.White
        Me.UltraTextEditor11.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.UltraTextEditor11.Location = New System.Drawing.Point(185, 38)
        Me.UltraTextEditor11.Name = "UltraTextEditor11"
        Me.UltraTextEditor11.Size = New System.Drawing.Size(161, 21)
        Me.UltraTextEditor11.TabIndex = 58
        '
        'UltraComboEditor4
        '
        Appearance54.BackColor = System.Drawing.Color.White
        Appearance54.BackColor2 = System.Drawing.Color.White
        Me.UltraComboEditor4.Appearance = Appearance54
        Me.UltraComboEditor4.BackColor = System.Drawing.Color.White
        Me.UltraComboEditor4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.UltraComboEditor4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.UltraComboEditor4.Location = New System.Drawing.Point(185, 11)
        Me.UltraComboEditor4.Name = "UltraComboEditor4"
        Me.UltraComboEditor4.Size = New System.Drawing.Size(161, 21)
        Me.UltraComboEditor4.TabIndex = 56
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(3, 36)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(160, 23)
        Me.Label28.TabIndex = 57
        Me.Label28.Text = "Texte d'entete"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraCheckEditor2
        '
        Me.UltraCheckEditor2.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckEditor2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckEditor2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UltraCheckEditor2.Location = New System.Drawing.Point(3, 65)
        Me.UltraCheckEditor2.Name = "UltraCheckEditor2"
        Me.UltraCheckEditor2.Size = New System.Drawing.Size(343, 20)
        Me.UltraCheckEditor2.TabIndex = 55
        Me.UltraCheckEditor2.Text = "Bordure en bas"
        '
        'UltraLabel3
        '
        Appearance55.BackColor = System.Drawing.Color.Gray
        Appearance55.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance55.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance55
        Me.UltraLabel3.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Raised
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(5, 347)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(434, 23)
        Me.UltraLabel3.TabIndex = 10
        Me.UltraLabel3.Text = "Bas de page suivante"
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Button3)
        Me.Panel11.Controls.Add(Me.Label29)
        Me.Panel11.Controls.Add(Me.UltraTextEditor12)
        Me.Panel11.Controls.Add(Me.UltraComboEditor5)
        Me.Panel11.Controls.Add(Me.Label30)
        Me.Panel11.Controls.Add(Me.UltraCheckEditor3)
        Me.Panel11.Location = New System.Drawing.Point(5, 250)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(434, 91)
        Me.Panel11.TabIndex = 9
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(352, 38)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(30, 21)
        Me.Button3.TabIndex = 59
        Me.Button3.Text = "..."
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(3, 11)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(160, 23)
        Me.Label29.TabIndex = 57
        Me.Label29.Text = "Type d'entete"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraTextEditor12
        '
        Appearance56.BackColor = System.Drawing.Color.White
        Appearance56.BackColor2 = System.Drawing.Color.White
        Me.UltraTextEditor12.Appearance = Appearance56
        Me.UltraTextEditor12.BackColor = System.Drawing.Color.White
        Me.UltraTextEditor12.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.UltraTextEditor12.Location = New System.Drawing.Point(185, 38)
        Me.UltraTextEditor12.Name = "UltraTextEditor12"
        Me.UltraTextEditor12.Size = New System.Drawing.Size(161, 21)
        Me.UltraTextEditor12.TabIndex = 58
        '
        'UltraComboEditor5
        '
        Appearance57.BackColor = System.Drawing.Color.White
        Appearance57.BackColor2 = System.Drawing.Color.White
        Me.UltraComboEditor5.Appearance = Appearance57
        Me.UltraComboEditor5.BackColor = System.Drawing.Color.White
        Me.UltraComboEditor5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.UltraComboEditor5.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.UltraComboEditor5.Location = New System.Drawing.Point(185, 11)
        Me.UltraComboEditor5.Name = "UltraComboEditor5"
        Me.UltraComboEditor5.Size = New System.Drawing.Size(161, 21)
        Me.UltraComboEditor5.TabIndex = 56
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(3, 36)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(160, 23)
        Me.Label30.TabIndex = 57
        Me.Label30.Text = "Texte d'entete"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraCheckEditor3
        '
        Me.UltraCheckEditor3.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckEditor3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckEditor3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UltraCheckEditor3.Location = New System.Drawing.Point(3, 65)
        Me.UltraCheckEditor3.Name = "UltraCheckEditor3"
        Me.UltraCheckEditor3.Size = New System.Drawing.Size(343, 20)
        Me.UltraCheckEditor3.TabIndex = 55
        Me.UltraCheckEditor3.Text = "Bordure en bas"
        '
        'UltraLabel4
        '
        Appearance58.BackColor = System.Drawing.Color.Gray
        Appearance58.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance58.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance58
        Me.UltraLabel4.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Raised
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(5, 224)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(434, 23)
        Me.UltraLabel4.TabIndex = 8
        Me.UltraLabel4.Text = "Bas de page 1"
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Button4)
        Me.Panel12.Controls.Add(Me.Label31)
        Me.Panel12.Controls.Add(Me.UltraTextEditor13)
        Me.Panel12.Controls.Add(Me.UltraComboEditor6)
        Me.Panel12.Controls.Add(Me.Label32)
        Me.Panel12.Controls.Add(Me.UltraCheckEditor4)
        Me.Panel12.Location = New System.Drawing.Point(5, 127)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(434, 91)
        Me.Panel12.TabIndex = 7
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(352, 38)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(30, 21)
        Me.Button4.TabIndex = 59
        Me.Button4.Text = "..."
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(3, 11)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(160, 23)
        Me.Label31.TabIndex = 57
        Me.Label31.Text = "Type d'entete"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraTextEditor13
        '
        Appearance59.BackColor = System.Drawing.Color.White
        Appearance59.BackColor2 = System.Drawing.Color.White
        Me.UltraTextEditor13.Appearance = Appearance59
        Me.UltraTextEditor13.BackColor = System.Drawing.Color.White
        Me.UltraTextEditor13.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.UltraTextEditor13.Location = New System.Drawing.Point(185, 38)
        Me.UltraTextEditor13.Name = "UltraTextEditor13"
        Me.UltraTextEditor13.Size = New System.Drawing.Size(161, 21)
        Me.UltraTextEditor13.TabIndex = 58
        '
        'UltraComboEditor6
        '
        Appearance60.BackColor = System.Drawing.Color.White
        Appearance60.BackColor2 = System.Drawing.Color.White
        Me.UltraComboEditor6.Appearance = Appearance60
        Me.UltraComboEditor6.BackColor = System.Drawing.Color.White
        Me.UltraComboEditor6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.UltraComboEditor6.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.UltraComboEditor6.Location = New System.Drawing.Point(185, 11)
        Me.UltraComboEditor6.Name = "UltraComboEditor6"
        Me.UltraComboEditor6.Size = New System.Drawing.Size(161, 21)
        Me.UltraComboEditor6.TabIndex = 56
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(3, 36)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(160, 23)
        Me.Label32.TabIndex = 57
        Me.Label32.Text = "Texte d'entete"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraCheckEditor4
        '
        Me.UltraCheckEditor4.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckEditor4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckEditor4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UltraCheckEditor4.Location = New System.Drawing.Point(3, 65)
        Me.UltraCheckEditor4.Name = "UltraCheckEditor4"
        Me.UltraCheckEditor4.Size = New System.Drawing.Size(343, 20)
        Me.UltraCheckEditor4.TabIndex = 55
        Me.UltraCheckEditor4.Text = "Bordure en bas"
        '
        'UltraLabel5
        '
        Appearance61.BackColor = System.Drawing.Color.Gray
        Appearance61.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance61.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance61
        Me.UltraLabel5.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Raised
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(5, 101)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(434, 23)
        Me.UltraLabel5.TabIndex = 6
        Me.UltraLabel5.Text = "Entete page suivantes"
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Label33)
        Me.Panel13.Controls.Add(Me.UltraComboEditor7)
        Me.Panel13.Controls.Add(Me.UltraCheckEditor5)
        Me.Panel13.Location = New System.Drawing.Point(5, 29)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(434, 66)
        Me.Panel13.TabIndex = 5
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(3, 11)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(160, 23)
        Me.Label33.TabIndex = 57
        Me.Label33.Text = "Type d'entete"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraComboEditor7
        '
        Appearance62.BackColor = System.Drawing.Color.White
        Appearance62.BackColor2 = System.Drawing.Color.White
        Me.UltraComboEditor7.Appearance = Appearance62
        Me.UltraComboEditor7.BackColor = System.Drawing.Color.White
        Me.UltraComboEditor7.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.UltraComboEditor7.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.UltraComboEditor7.Location = New System.Drawing.Point(185, 11)
        Me.UltraComboEditor7.Name = "UltraComboEditor7"
        Me.UltraComboEditor7.Size = New System.Drawing.Size(161, 21)
        Me.UltraComboEditor7.TabIndex = 56
        '
        'UltraCheckEditor5
        '
        Me.UltraCheckEditor5.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckEditor5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckEditor5.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UltraCheckEditor5.Location = New System.Drawing.Point(6, 38)
        Me.UltraCheckEditor5.Name = "UltraCheckEditor5"
        Me.UltraCheckEditor5.Size = New System.Drawing.Size(340, 20)
        Me.UltraCheckEditor5.TabIndex = 55
        Me.UltraCheckEditor5.Text = "Bordure en bas"
        '
        'UltraLabel6
        '
        Appearance63.BackColor = System.Drawing.Color.Gray
        Appearance63.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance63.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance63
        Me.UltraLabel6.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Raised
        Me.UltraLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(5, 3)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(434, 23)
        Me.UltraLabel6.TabIndex = 4
        Me.UltraLabel6.Text = "Entete page 1"
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Controls.Add(Me.Panel14)
        Me.UltraTabPageControl11.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl11.Controls.Add(Me.Panel15)
        Me.UltraTabPageControl11.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(444, 468)
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.UltraCheckEditor6)
        Me.Panel14.Controls.Add(Me.Button5)
        Me.Panel14.Controls.Add(Me.Label34)
        Me.Panel14.Controls.Add(Me.UltraTextEditor14)
        Me.Panel14.Controls.Add(Me.UltraComboEditor8)
        Me.Panel14.Controls.Add(Me.Label35)
        Me.Panel14.Controls.Add(Me.UltraCheckEditor7)
        Me.Panel14.Location = New System.Drawing.Point(5, 183)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(434, 119)
        Me.Panel14.TabIndex = 16
        '
        'UltraCheckEditor6
        '
        Me.UltraCheckEditor6.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckEditor6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckEditor6.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UltraCheckEditor6.Location = New System.Drawing.Point(3, 91)
        Me.UltraCheckEditor6.Name = "UltraCheckEditor6"
        Me.UltraCheckEditor6.Size = New System.Drawing.Size(343, 20)
        Me.UltraCheckEditor6.TabIndex = 61
        Me.UltraCheckEditor6.Text = "Saut de page apres"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(352, 38)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(30, 21)
        Me.Button5.TabIndex = 59
        Me.Button5.Text = "..."
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(3, 11)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(160, 23)
        Me.Label34.TabIndex = 57
        Me.Label34.Text = "Type de resume"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraTextEditor14
        '
        Appearance64.BackColor = System.Drawing.Color.White
        Appearance64.BackColor2 = System.Drawing.Color.White
        Me.UltraTextEditor14.Appearance = Appearance64
        Me.UltraTextEditor14.BackColor = System.Drawing.Color.White
        Me.UltraTextEditor14.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.UltraTextEditor14.Location = New System.Drawing.Point(185, 38)
        Me.UltraTextEditor14.Name = "UltraTextEditor14"
        Me.UltraTextEditor14.Size = New System.Drawing.Size(161, 21)
        Me.UltraTextEditor14.TabIndex = 58
        '
        'UltraComboEditor8
        '
        Appearance65.BackColor = System.Drawing.Color.White
        Appearance65.BackColor2 = System.Drawing.Color.White
        Me.UltraComboEditor8.Appearance = Appearance65
        Me.UltraComboEditor8.BackColor = System.Drawing.Color.White
        Me.UltraComboEditor8.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.UltraComboEditor8.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.UltraComboEditor8.Location = New System.Drawing.Point(185, 11)
        Me.UltraComboEditor8.Name = "UltraComboEditor8"
        Me.UltraComboEditor8.Size = New System.Drawing.Size(161, 21)
        Me.UltraComboEditor8.TabIndex = 56
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(3, 36)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(160, 23)
        Me.Label35.TabIndex = 57
        Me.Label35.Text = "Texte resume au debut"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraCheckEditor7
        '
        Me.UltraCheckEditor7.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckEditor7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckEditor7.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UltraCheckEditor7.Location = New System.Drawing.Point(3, 65)
        Me.UltraCheckEditor7.Name = "UltraCheckEditor7"
        Me.UltraCheckEditor7.Size = New System.Drawing.Size(343, 20)
        Me.UltraCheckEditor7.TabIndex = 55
        Me.UltraCheckEditor7.Text = "Bordure en bas"
        '
        'UltraLabel7
        '
        Appearance66.BackColor = System.Drawing.Color.Gray
        Appearance66.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance66.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance66.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance66
        Me.UltraLabel7.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Raised
        Me.UltraLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel7.Location = New System.Drawing.Point(5, 154)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(434, 23)
        Me.UltraLabel7.TabIndex = 15
        Me.UltraLabel7.Text = "Resume au debut"
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.UltraCheckEditor8)
        Me.Panel15.Controls.Add(Me.Button6)
        Me.Panel15.Controls.Add(Me.Label36)
        Me.Panel15.Controls.Add(Me.UltraTextEditor15)
        Me.Panel15.Controls.Add(Me.UltraComboEditor9)
        Me.Panel15.Controls.Add(Me.Label37)
        Me.Panel15.Controls.Add(Me.UltraCheckEditor9)
        Me.Panel15.Location = New System.Drawing.Point(5, 29)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(434, 119)
        Me.Panel15.TabIndex = 14
        '
        'UltraCheckEditor8
        '
        Me.UltraCheckEditor8.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckEditor8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckEditor8.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UltraCheckEditor8.Location = New System.Drawing.Point(3, 91)
        Me.UltraCheckEditor8.Name = "UltraCheckEditor8"
        Me.UltraCheckEditor8.Size = New System.Drawing.Size(343, 20)
        Me.UltraCheckEditor8.TabIndex = 60
        Me.UltraCheckEditor8.Text = "Saut de page apres"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(352, 38)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(30, 21)
        Me.Button6.TabIndex = 59
        Me.Button6.Text = "..."
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(3, 11)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(160, 23)
        Me.Label36.TabIndex = 57
        Me.Label36.Text = "Type d'introduction"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraTextEditor15
        '
        Appearance67.BackColor = System.Drawing.Color.White
        Appearance67.BackColor2 = System.Drawing.Color.White
        Me.UltraTextEditor15.Appearance = Appearance67
        Me.UltraTextEditor15.BackColor = System.Drawing.Color.White
        Me.UltraTextEditor15.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.UltraTextEditor15.Location = New System.Drawing.Point(185, 38)
        Me.UltraTextEditor15.Name = "UltraTextEditor15"
        Me.UltraTextEditor15.Size = New System.Drawing.Size(161, 21)
        Me.UltraTextEditor15.TabIndex = 58
        '
        'UltraComboEditor9
        '
        Appearance68.BackColor = System.Drawing.Color.White
        Appearance68.BackColor2 = System.Drawing.Color.White
        Me.UltraComboEditor9.Appearance = Appearance68
        Me.UltraComboEditor9.BackColor = System.Drawing.Color.White
        Me.UltraComboEditor9.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.UltraComboEditor9.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.UltraComboEditor9.Location = New System.Drawing.Point(185, 11)
        Me.UltraComboEditor9.Name = "UltraComboEditor9"
        Me.UltraComboEditor9.Size = New System.Drawing.Size(161, 21)
        Me.UltraComboEditor9.TabIndex = 56
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(3, 36)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(160, 23)
        Me.Label37.TabIndex = 57
        Me.Label37.Text = "Texte d'introduction"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraCheckEditor9
        '
        Me.UltraCheckEditor9.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckEditor9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckEditor9.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UltraCheckEditor9.Location = New System.Drawing.Point(3, 65)
        Me.UltraCheckEditor9.Name = "UltraCheckEditor9"
        Me.UltraCheckEditor9.Size = New System.Drawing.Size(343, 20)
        Me.UltraCheckEditor9.TabIndex = 55
        Me.UltraCheckEditor9.Text = "Bordure en bas"
        '
        'UltraLabel8
        '
        Appearance69.BackColor = System.Drawing.Color.Gray
        Appearance69.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance69.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance69
        Me.UltraLabel8.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Raised
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel8.Location = New System.Drawing.Point(5, 3)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(434, 23)
        Me.UltraLabel8.TabIndex = 13
        Me.UltraLabel8.Text = "Introduction"
        '
        'UltraTabPageControl12
        '
        Me.UltraTabPageControl12.Controls.Add(Me.Panel16)
        Me.UltraTabPageControl12.Controls.Add(Me.UltraLabel9)
        Me.UltraTabPageControl12.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl12.Name = "UltraTabPageControl12"
        Me.UltraTabPageControl12.Size = New System.Drawing.Size(444, 468)
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.UltraCheckEditor10)
        Me.Panel16.Controls.Add(Me.UltraCheckEditor11)
        Me.Panel16.Controls.Add(Me.UltraCheckEditor12)
        Me.Panel16.Controls.Add(Me.UltraCheckEditor13)
        Me.Panel16.Controls.Add(Me.Label38)
        Me.Panel16.Controls.Add(Me.UltraComboEditor10)
        Me.Panel16.Controls.Add(Me.UltraCheckEditor14)
        Me.Panel16.Location = New System.Drawing.Point(5, 32)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(434, 169)
        Me.Panel16.TabIndex = 18
        '
        'UltraCheckEditor10
        '
        Me.UltraCheckEditor10.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckEditor10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckEditor10.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UltraCheckEditor10.Location = New System.Drawing.Point(3, 142)
        Me.UltraCheckEditor10.Name = "UltraCheckEditor10"
        Me.UltraCheckEditor10.Size = New System.Drawing.Size(343, 20)
        Me.UltraCheckEditor10.TabIndex = 64
        Me.UltraCheckEditor10.Text = "Saut de page apres"
        '
        'UltraCheckEditor11
        '
        Me.UltraCheckEditor11.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckEditor11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckEditor11.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UltraCheckEditor11.Location = New System.Drawing.Point(3, 116)
        Me.UltraCheckEditor11.Name = "UltraCheckEditor11"
        Me.UltraCheckEditor11.Size = New System.Drawing.Size(343, 20)
        Me.UltraCheckEditor11.TabIndex = 63
        Me.UltraCheckEditor11.Text = "Bordure a gauche"
        '
        'UltraCheckEditor12
        '
        Me.UltraCheckEditor12.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckEditor12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckEditor12.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UltraCheckEditor12.Location = New System.Drawing.Point(3, 90)
        Me.UltraCheckEditor12.Name = "UltraCheckEditor12"
        Me.UltraCheckEditor12.Size = New System.Drawing.Size(343, 20)
        Me.UltraCheckEditor12.TabIndex = 62
        Me.UltraCheckEditor12.Text = "Bordure en bas"
        '
        'UltraCheckEditor13
        '
        Me.UltraCheckEditor13.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckEditor13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckEditor13.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UltraCheckEditor13.Location = New System.Drawing.Point(3, 64)
        Me.UltraCheckEditor13.Name = "UltraCheckEditor13"
        Me.UltraCheckEditor13.Size = New System.Drawing.Size(343, 20)
        Me.UltraCheckEditor13.TabIndex = 61
        Me.UltraCheckEditor13.Text = "Bordure a droite"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(3, 11)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(160, 23)
        Me.Label38.TabIndex = 57
        Me.Label38.Text = "Type de resume"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraComboEditor10
        '
        Appearance70.BackColor = System.Drawing.Color.White
        Appearance70.BackColor2 = System.Drawing.Color.White
        Me.UltraComboEditor10.Appearance = Appearance70
        Me.UltraComboEditor10.BackColor = System.Drawing.Color.White
        Me.UltraComboEditor10.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.UltraComboEditor10.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.UltraComboEditor10.Location = New System.Drawing.Point(185, 11)
        Me.UltraComboEditor10.Name = "UltraComboEditor10"
        Me.UltraComboEditor10.Size = New System.Drawing.Size(161, 21)
        Me.UltraComboEditor10.TabIndex = 56
        '
        'UltraCheckEditor14
        '
        Me.UltraCheckEditor14.BackColor = System.Drawing.Color.Transparent
        Me.UltraCheckEditor14.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraCheckEditor14.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UltraCheckEditor14.Location = New System.Drawing.Point(3, 38)
        Me.UltraCheckEditor14.Name = "UltraCheckEditor14"
        Me.UltraCheckEditor14.Size = New System.Drawing.Size(343, 20)
        Me.UltraCheckEditor14.TabIndex = 55
        Me.UltraCheckEditor14.Text = "Bordure en haut"
        '
        'UltraLabel9
        '
        Appearance71.BackColor = System.Drawing.Color.Gray
        Appearance71.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance71.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance71
        Me.UltraLabel9.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Raised
        Me.UltraLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel9.Location = New System.Drawing.Point(5, 3)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(434, 23)
        Me.UltraLabel9.TabIndex = 17
        Me.UltraLabel9.Text = "Corps du devis"
        '
        'UltraTabPageControl13
        '
        Me.UltraTabPageControl13.Controls.Add(Me.Panel17)
        Me.UltraTabPageControl13.Controls.Add(Me.UltraLabel10)
        Me.UltraTabPageControl13.Controls.Add(Me.Panel18)
        Me.UltraTabPageControl13.Controls.Add(Me.UltraLabel11)
        Me.UltraTabPageControl13.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl13.Name = "UltraTabPageControl13"
        Me.UltraTabPageControl13.Size = New System.Drawing.Size(444, 468)
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Label39)
        Me.Panel17.Controls.Add(Me.UltraComboEditor11)
        Me.Panel17.Controls.Add(Me.UltraCheckEditor15)
        Me.Panel17.Location = New System.Drawing.Point(5, 180)

    End Sub

End Class
