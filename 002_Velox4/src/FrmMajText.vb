' A modal rich-text editing dialog. The caller sets the public properties (plain text or RTF,
' font, subtitle, plain-text flag) before showing it, and Load fills the RichTextBox from them. On
' OK, the trimmed text, its RTF and the box font are written back, and GbAnnule is cleared so the
' caller can tell a confirm from a cancel. Toolbar tools are fetched by key once and then format
' the current selection through the ToolClick and AfterToolCloseup handlers. In the other
' direction, each click or text change in the box copies the selection's font, size, color, style
' and alignment back onto the toolbar.
Imports Infragistics.Win.UltraWinToolbars

Public Class FrmMajText

    Private MtoolOuvrir As ButtonTool
    Private MtoolPolice As FontListTool
    Private MtoolFontSize As ComboBoxTool
    Private MtoolBold As StateButtonTool
    Private MtoolAlignG As StateButtonTool
    Private MtoolAlignC As StateButtonTool
    Private MtoolAlignD As StateButtonTool
    Private MtoolItalique As StateButtonTool
    Private MtoolSouligne As StateButtonTool
    Private MtoolColor As PopupColorPickerTool

    Public Property GFont() As Font
    Public Property Gtxt() As String
    Public Property GtxtRTF() As String
    Public Property GtSubTiTle() As String
    Public Property GbTxtSimple() As Boolean
    ''' <summary>
    ''' Defaults to True, so closing the form any way other than OK reads as cancelled; only
    ''' BtnOK_Click sets it False.
    ''' </summary>
    Public Property GbAnnule() As Boolean = True

#Region "Form"

    Private Sub FrmMajText_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        d_DebutAttente(False)
        d_FrmModalLoad(Me)

        Me.Icon = FrmMajAffaires.Icon
        Me.Text = Me.Text & ": " & GtSubTiTle
        ' GetTools and SetToolsProp must run before the content branch below. The fallback font
        ' reads the toolbar's font name and size, and setting Text or Rtf raises TextChanged,
        ' whose handler uses the cached tools.
        Me.GetTools()
        Me.SetToolsProp()

        If Me.GbTxtSimple Then
            Me.RichTxt.Text = Me.Gtxt
            If Me.GFont IsNot Nothing Then
                Me.RichTxt.Font = Me.GFont
            Else
                ' With the SetToolsProp defaults, this gives Arial at 12 points when Arial is in
                ' the font list.
                Me.RichTxt.Font = New Font(Me.MtoolPolice.Text, Me.MtoolFontSize.Value, FontStyle.Regular)
            End If
        Else
            If Not String.IsNullOrEmpty(Me.GtxtRTF) Then
                ' The RTF carries its own formatting, so GFont only updates the toolbar display
                ' here and is not applied to the box.
                Me.RichTxt.Rtf = Me.GtxtRTF
                If Me.GFont IsNot Nothing Then
                    Me.MtoolPolice.Text = Me.GFont.Name
                    Me.MtoolFontSize.Text = Me.GFont.Size
                End If
            Else
                Me.RichTxt.Font = New Font(Me.MtoolPolice.Text, Me.MtoolFontSize.Value, FontStyle.Regular)
            End If
        End If
        Me.RichTxt.Select()

        d_FinAttente()

    End Sub

    Private Sub FrmMajText_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        d_FrmModalUnLoad(Me)

    End Sub

#End Region

#Region "Form Controls"

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click

        ' The text is trimmed, but the RTF is taken from the untrimmed box. When nothing remains
        ' after trimming, both outputs are empty strings rather than the RTF of an empty document.
        Me.Gtxt = Me.RichTxt.Text.Trim
        If String.IsNullOrEmpty(Me.Gtxt) Then
            Me.GtxtRTF = Me.Gtxt
        Else
            Me.GtxtRTF = Me.RichTxt.Rtf
        End If
        ' This is the box's base font, not the selection font; per-range formatting survives only
        ' in GtxtRTF.
        Me.GFont = Me.RichTxt.Font
        Me.GbAnnule = False
        Me.Close()

    End Sub

    Private Sub BtnFermer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnFermer.Click

        Me.GbAnnule = True
        Me.Close()

    End Sub

#End Region

#Region "Procs"

    ''' <summary>
    ''' These keys must match the keys tested in the toolbar handlers. DirectCast throws
    ''' InvalidCastException if a key maps to a tool of another type.
    ''' </summary>
    Private Sub GetTools()
        Me.MtoolOuvrir = DirectCast(Me.Utb.Tools.Item("id_ouvrir"), ButtonTool)
        Me.MtoolPolice = DirectCast(Me.Utb.Tools.Item("id_police"), FontListTool)
        Me.MtoolFontSize = DirectCast(Me.Utb.Tools.Item("id_fontsize"), ComboBoxTool)
        Me.MtoolBold = DirectCast(Me.Utb.Tools.Item("id_gras"), StateButtonTool)
        Me.MtoolAlignG = DirectCast(Me.Utb.Tools.Item("id_aligng"), StateButtonTool)
        Me.MtoolAlignC = DirectCast(Me.Utb.Tools.Item("id_centre"), StateButtonTool)
        Me.MtoolAlignD = DirectCast(Me.Utb.Tools.Item("id_alignd"), StateButtonTool)
        Me.MtoolItalique = DirectCast(Me.Utb.Tools.Item("id_italique"), StateButtonTool)
        Me.MtoolSouligne = DirectCast(Me.Utb.Tools.Item("id_souligne"), StateButtonTool)
        Me.MtoolColor = DirectCast(Me.Utb.Tools.Item("id_color"), PopupColorPickerTool)
    End Sub

    Private Sub SetToolsProp()
        'Police Arial par Défaut
        Dim i As Int16
        ' Stops at the first item whose display text is exactly "Arial"; if there is none, the
        ' font selection is left unchanged.
        For i = 0 To Me.MtoolPolice.ValueList.ValueListItems.Count - 1
            If Me.MtoolPolice.ValueList.ValueListItems(i).DisplayText.Equals("Arial") Then
                Me.MtoolPolice.SelectedIndex = i
                Exit For
            End If
        Next
        'Size Police
        Dim u As Byte
        ' Adds 26 sizes, 5 through 30. Each is boxed as a Byte, which ShowSizeInCbo relies on when
        ' it compares against Convert.ToByte of the selection size.
        For u = 5 To 30
            Dim mv As Object = u
            Me.MtoolFontSize.ValueList.ValueListItems.Add(mv)
        Next
        ' Index 7 in the list 5, 6, 7, … is 12.
        Me.MtoolFontSize.SelectedIndex = 7
        'Color Police
        Me.MtoolColor.SelectedColor = Color.Black
    End Sub

    Private Sub StateBtnTools(ByRef StateBtn As StateButtonTool, ByVal Fs As FontStyle)
        If Me.RichTxt.SelectionFont IsNot Nothing Then
            ' Xor flips only the requested style bit and keeps the others: Bold Or Italic Xor Bold
            ' gives Italic. Name and size come from the toolbar, not the selection. SelectionFont
            ' is Nothing when the selection mixes fonts, and then nothing changes.
            Me.RichTxt.SelectionFont = New System.Drawing.Font(CStr(Me.MtoolPolice.Text), CSng(Me.MtoolFontSize.Value), Me.RichTxt.SelectionFont.Style Xor Fs)
        End If
    End Sub

    ''' <summary>
    ''' LoadFile replaces the whole box content with the chosen file. IO and argument errors are
    ''' shown only when GbVisualBasic is set, otherwise they are ignored.
    ''' </summary>
    Private Sub SelectFileRTF()

        'Ouvrir Fichier RTF
        Dim D As DialogResult
        With Me.Ofd
            .Title = d_TraduitTexte("Selectionner un fichier")
            .FileName = String.Empty
            .Filter = "RTF Files (*.rtf)|*.rtf"
            .FilterIndex = 1
            D = .ShowDialog(Me)
        End With
        If D = DialogResult.OK Then
            Try
                Me.RichTxt.LoadFile(Me.Ofd.FileName, RichTextBoxStreamType.RichText)
            Catch Ex As Exception When TypeOf Ex Is IO.IOException OrElse TypeOf Ex Is System.ArgumentException
                If GbVisualBasic Then
                    MessageBox.Show(Ex.Message, "FrmMajText.SelectFileRTF()", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Try
        End If

        'Destruction Objet Dialog
        Me.Ofd.Dispose()

    End Sub

#End Region

#Region "Utb ToolClick"

    Private Sub Utb_AfterToolCloseup(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) _
    Handles Utb.AfterToolCloseup
        ' Runs when a dropdown closes. A color applies directly, while a font name or size change
        ' rebuilds the selection font from both combo values and keeps its current style.
        Select Case e.Tool.Key
            Case "id_color"
                Me.RichTxt.SelectionColor = Me.MtoolColor.SelectedColor
            Case "id_police", "id_fontsize"
                If Me.RichTxt.SelectionFont IsNot Nothing Then
                    Try
                        Me.RichTxt.SelectionFont = New System.Drawing.Font(CStr(Me.MtoolPolice.Text), CSng(Me.MtoolFontSize.Value), Me.RichTxt.SelectionFont.Style)
                    Catch ex As System.ArgumentException
                        If GbVisualBasic Then
                            MessageBox.Show(ex.Message, "FrmMajText.Utb_AfterToolCloseup", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End Try
                End If
        End Select
        ' Focus goes back to the box after every dropdown, whichever tool closed.
        Me.RichTxt.Select()
        Me.RichTxt.SelectionBackColor = SystemColors.HighlightText
    End Sub

    Private Sub Utb_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) _
    Handles Utb.ToolClick
        ' Style buttons toggle through StateBtnTools, and alignment applies to the selected
        ' paragraphs. The font, size and color tools are handled in Utb_AfterToolCloseup instead.
        Select Case e.Tool.Key
            Case "id_ouvrir"
                Me.SelectFileRTF()
            Case "id_gras"
                Me.StateBtnTools(Me.MtoolBold, FontStyle.Bold)
            Case "id_italique"
                Me.StateBtnTools(Me.MtoolItalique, FontStyle.Italic)
            Case "id_souligne"
                Me.StateBtnTools(Me.MtoolSouligne, FontStyle.Underline)
            Case "id_aligng"
                Me.RichTxt.SelectionAlignment = HorizontalAlignment.Left
            Case "id_centre"
                Me.RichTxt.SelectionAlignment = HorizontalAlignment.Center
            Case "id_alignd"
                Me.RichTxt.SelectionAlignment = HorizontalAlignment.Right
        End Select
    End Sub

#End Region

#Region "Me.RichTxt"

    Private Sub ShowFontInCbo()
        If Me.RichTxt.SelectionFont IsNot Nothing Then
            ' When no list item matches the selection font's name, FirstOrDefault yields Nothing
            ' and the combo text is set to Nothing.
            Me.MtoolPolice.Text = (From Police As Infragistics.Win.ValueListItem In Me.MtoolPolice.ValueList.ValueListItems _
                                   Where Police.DisplayText.Equals(Me.RichTxt.SelectionFont.Name)).Select(Function(Police) Police.DisplayText).FirstOrDefault()
        End If
    End Sub

    Private Sub ShowSizeInCbo()
        If Me.RichTxt.SelectionFont IsNot Nothing Then
            ' Convert.ToByte rounds the point size to the nearest whole number, with halves going
            ' to even: 10.5 matches 10 and 11.5 matches 12. With no match, FirstOrDefault leaves
            ' Size at 0.
            Dim Size As Single = (From TaillePolice As Infragistics.Win.ValueListItem In Me.MtoolFontSize.ValueList.ValueListItems _
                                  Where TaillePolice.DataValue = Convert.ToByte(Me.RichTxt.SelectionFont.Size)).Select(Function(TaillePolice) TaillePolice.DataValue).FirstOrDefault()
            ' Comparing with Nothing tests against 0. An unmatched size such as 36 therefore takes
            ' the Else branch and shows the last list item, 30.
            If Size <> Nothing Then
                Me.MtoolFontSize.Text = Size
            Else
                'Taille de Police non Standard
                Me.MtoolFontSize.Text = Me.MtoolFontSize.ValueList.ValueListItems(Me.MtoolFontSize.ValueList.ValueListItems.Count - 1).DataValue
            End If
        End If
    End Sub

    Private Sub ShowColorInCbo()
        ' For a Color, Nothing means Color.Empty, so the picker updates unless the selection color
        ' is empty.
        If Me.RichTxt.SelectionColor <> Nothing Then
            Me.MtoolColor.SelectedColor = Me.RichTxt.SelectionColor
        End If
    End Sub

    Private Sub ShowHorAlignInToolBar(ByRef StateBtn As StateButtonTool, ByVal Ha As HorizontalAlignment)
        ' Checks the button only when the selection alignment equals Ha, so across the three calls
        ' in ShowStateBtnsCheck at most one alignment button ends up checked.
        StateBtn.Checked = (Me.RichTxt.SelectionAlignment = Ha)
    End Sub

    Private Sub ShowStateBtnsCheck()
        ' When the selection mixes fonts, the whole refresh is skipped, including alignment, so
        ' the buttons keep their previous states.
        If Me.RichTxt.SelectionFont IsNot Nothing Then
            Me.MtoolBold.Checked = Me.RichTxt.SelectionFont.Bold
            Me.MtoolItalique.Checked = Me.RichTxt.SelectionFont.Italic
            Me.MtoolSouligne.Checked = Me.RichTxt.SelectionFont.Underline
            Me.ShowHorAlignInToolBar(Me.MtoolAlignG, HorizontalAlignment.Left)
            Me.ShowHorAlignInToolBar(Me.MtoolAlignC, HorizontalAlignment.Center)
            Me.ShowHorAlignInToolBar(Me.MtoolAlignD, HorizontalAlignment.Right)
        End If
    End Sub

    ''' <summary>
    ''' Runs on every text change and mouse click; selection moves made with the keyboard alone
    ''' raise neither event, so they leave the toolbar as it was.
    ''' </summary>
    Private Sub RichTxt_ClickAndTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles RichTxt.TextChanged, RichTxt.Click
        Me.ShowFontInCbo()
        Me.ShowSizeInCbo()
        Me.ShowColorInCbo()
        Me.ShowStateBtnsCheck()
    End Sub

#End Region

End Class
