#Region "imports"
Imports MulTitl

#End Region
Public Class frmAProposDe

#Region "Dépendances"
	Private Sub frmAProposDe_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		d_mod_TrtForms.d_FrmModalUnLoad(Me)
	End Sub

	Private Sub frmAProposDe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
		Init()
	End Sub

#End Region
	Public Sub Init()

		lblPUB.Visible = False : picPUB.Visible = True

		lblNomLogiciel.Text = "VELOX"
		d_FrmModalLoad(Me)

		Me.Text = d_TexteAProposDe()
		With Me.lblVersion
			.Text = GtVersion
			' Places the version just right of the product name, with an 8-unit gap.
			.Left = lblNomLogiciel.Left + lblNomLogiciel.Width + 8
		End With
		Me.lblCopyRight.Text = d_TraduitTexte("CopyRight")
		Me.lblCopyRight.Text = Replace(lblCopyRight.Text, "#", CStr(Year(Now)))

		If Not lp_Activation Then
			' The format pads to five digits after a space, so key 42 shows as " 00042".
			Me.LblCle.Text = d_TraduitTexte("Cle :") & Format(GlNKey, " 00000")

			Me.LblContactServer.Text = "Contact Server : " & GtNomServeurCle
			btnLP.Visible = False
		Else
			Me.LblCle.Text = d_TraduitTexte("Serial :") & " " & lp_Serial

			Me.LblContactServer.Text = "Key : " & lp_LicPath
			btnLP.Visible = True
		End If
		Me.LblTsName.Text = "TSName : " & GtNomTS
		' The label is hidden when there is no TS name.
		If GtNomTS = "" Then Me.LblTsName.Visible = False

		Me.lblTRF.Text = d_TraduitTexte("Option transfert :") & " " & CStr(GbOptTransfertAffaire)
		Me.lblNET.Text = d_TraduitTexte("Option reseau :") & " " & CStr(GbOptReseau)
	End Sub


	Private Sub Fermer()
		Me.Close()
	End Sub

	Private Sub cmdOk_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdOk.KeyDown
		Call Fermer()
	End Sub

	Private Sub cmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOk.Click
		Call Fermer()
	End Sub

	Public Sub PubXXI()

		Dim x As String = ""
		Dim t As String, txtout As String
		Dim L As Short, p As Short, i As Short, tpic As Short, THaut As Short
		Dim hauteurDoc As Integer, fonte As System.Drawing.Font

		t = "DSI"
		L = Len(t)
		Me.lblPUB.Location = Me.picPUB.Location

		tpic = 8
		Dim bWithRet As Boolean = False
		fonte = New System.Drawing.Font("Arial", tpic, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
		' Grows the font one point at a time until one line height times the letter count reaches
		' the label height, then steps back one point. For 3 letters and a 100-high label, this
		' keeps the last size whose three lines stay under 100.
		Do While Not bWithRet
			hauteurDoc = Text_Height("A", fonte)
			If (hauteurDoc * L) < Me.lblPUB.Height Then
				tpic = tpic + 1
				fonte = New System.Drawing.Font("Arial", tpic, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
			Else
				bWithRet = True
				tpic = tpic - 1
			End If
		Loop

		fonte = New System.Drawing.Font("Arial", tpic, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)

		' One letter per line, with breaks only between letters.
		For i = 1 To L
			x = x & Mid(t, i, 1)
			If i < L Then x = x & vbCrLf
		Next

		Me.lblPUB.Font = fonte
		Me.lblPUB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

		txtout = "*" & x
		Me.lblPUB.Text = txtout
	End Sub

	Private Sub btnLP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLP.Click
		If lp_Activation Then
			lp_Infos(False)
		End If
	End Sub
End Class
