' A plain stand-in for Infragistics.Win.UltraWinEditors (Infragistics NetAdvantage for Windows
' Forms): the text, numeric, combo and check editors and the picture box, on the Windows Forms
' text box, combo box, check box and picture box.
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Globalization
Imports System.Windows.Forms

Namespace Global.Infragistics.Win.UltraWinEditors

    Public Enum NumericType
        [Integer] = 0
        [Double]
        [Single]
    End Enum

    Public Class UltraTextEditor
        Inherits TextBox
        Implements ISupportInitialize

        Private _app As Infragistics.Win.Appearance
        Private _init As Boolean
        ''' <summary>
        ''' DisplayStyle is only stored and the text box keeps its standard look, whereas
        ''' Infragistics draws the editor in that style.
        ''' </summary>
        Public Property DisplayStyle As Infragistics.Win.EmbeddableElementDisplayStyle
        Public Property Appearance As Infragistics.Win.Appearance
            Get
                Return _app
            End Get
            Set(ByVal value As Infragistics.Win.Appearance)
                _app = value
                If value IsNot Nothing Then value.ApplyTo(Me)
            End Set
        End Property

        Public Event ValueChanged As EventHandler
        Public Event BeforeExitEditMode As EventHandler(Of Infragistics.Win.BeforeExitEditModeEventArgs)
        Public Event AfterExitEditMode As EventHandler

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If Not _init Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub OnValidating(ByVal e As CancelEventArgs)
            Dim be As New Infragistics.Win.BeforeExitEditModeEventArgs
            RaiseEvent BeforeExitEditMode(Me, be)
            If be.Cancel Then e.Cancel = True
            MyBase.OnValidating(e)
        End Sub
        Protected Overrides Sub OnValidated(ByVal e As EventArgs)
            MyBase.OnValidated(e)
            RaiseEvent AfterExitEditMode(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _init = False
        End Sub
    End Class

    ' A number editor: Value is a number of NumericType kept within MinValue and MaxValue, shown
    ' with FormatString and rounded to the decimals of MaskInput.
    Public Class UltraNumericEditor
        Inherits TextBox
        Implements ISupportInitialize

        Private _last As Object = 0
        Private _setting As Boolean
        Private _init As Boolean
        Public Property NumericType As NumericType
        Public Property MinValue As Object
        Public Property MaxValue As Object
        ''' <summary>
        ''' MaskInput, PromptChar and the two mask modes do not limit typing here: any text is
        ''' accepted and cut down to digits, minus signs and decimal marks only when Value is read,
        ''' whereas Infragistics lets only characters that fit the mask be typed.
        ''' </summary>
        Public Property MaskInput As String
        Public Property FormatString As String
        Public Property PromptChar As Char
        Public Property MaskDisplayMode As Infragistics.Win.UltraWinMaskedEdit.MaskMode
        Public Property MaskClipMode As Infragistics.Win.UltraWinMaskedEdit.MaskMode
        Public Property DisplayStyle As Infragistics.Win.EmbeddableElementDisplayStyle
        ''' <summary>
        ''' NullText is never shown here, because an empty or null value reads as 0 (then clamped),
        ''' whereas Infragistics can show NullText for an empty value.
        ''' </summary>
        Public Property NullText As String
        Public Property ShowInkButton As Infragistics.Win.ShowInkButton
        ''' <summary>
        ''' Appearance is only stored here and never applied, unlike in UltraTextEditor above and in
        ''' Infragistics, which draws the editor with it.
        ''' </summary>
        Public Property Appearance As Infragistics.Win.Appearance

        Public Event ValueChanged As EventHandler

        Public Sub New()
            MyBase.Text = "0"
        End Sub

        Public Property Value As Object
            Get
                Return Parse(MyBase.Text)
            End Get
            Set(ByVal value As Object)
                Dim v As Object = Parse(If(value Is Nothing OrElse IsDBNull(value), "", Convert.ToString(value, CultureInfo.CurrentCulture)))
                _setting = True
                MyBase.Text = Show(v)
                _setting = False
                Changed(v)
            End Set
        End Property

        ' The editor itself ends the editing.
        Public ReadOnly Property Editor As UltraNumericEditor
            Get
                ' This stub hands back the control itself, whereas the Infragistics control gives
                ' a separate embeddable editor object.
                Return Me
            End Get
        End Property

        Public Sub ExitEditMode(ByVal forceExit As Boolean, ByVal applyChanges As Boolean)
            ' forceExit is ignored and focus stays where it is; the call only re-applies the typed
            ' text through Value when applyChanges is True, whereas Infragistics leaves edit mode
            ' here.
            If applyChanges Then Value = Value
        End Sub

        Private Function Decimals() As Integer
            If NumericType = NumericType.Integer Then Return 0
            Dim m As String = If(MaskInput, "")
            Dim p As Integer = m.IndexOf("."c)
            If p < 0 Then Return -1
            Dim n As Integer = 0
            While p + 1 + n < m.Length AndAlso (m(p + 1 + n) = "n"c OrElse m(p + 1 + n) = "#"c OrElse m(p + 1 + n) = "9"c)
                n += 1
            End While
            Return n
        End Function

        Private Function Parse(ByVal t As String) As Object
            Dim s As New System.Text.StringBuilder
            For Each ch As Char In t
                If Char.IsDigit(ch) OrElse ch = "-"c Then
                    s.Append(ch)
                ElseIf (ch = "."c OrElse ch = ","c) AndAlso ch <> CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator Then
                    ' Either mark is a decimal point, unless it groups thousands here ("1,600.0").
                    s.Append(CultureInfo.InvariantCulture.NumberFormat.NumberDecimalSeparator)
                End If
            Next
            Dim d As Double
            If Not Double.TryParse(s.ToString, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then d = 0
            If MinValue IsNot Nothing AndAlso d < CDbl(MinValue) Then d = CDbl(MinValue)
            If MaxValue IsNot Nothing AndAlso d > CDbl(MaxValue) Then d = CDbl(MaxValue)
            Dim dec As Integer = Decimals()
            If dec >= 0 Then d = Math.Round(d, dec)
            Select Case NumericType
                Case NumericType.Double : Return d
                Case NumericType.Single : Return CSng(d)
                Case Else : Return CInt(d)
            End Select
        End Function

        Private Function Show(ByVal v As Object) As String
            If Not String.IsNullOrEmpty(FormatString) AndAlso NumericType <> NumericType.Integer Then
                Return CDbl(v).ToString(FormatString, CultureInfo.CurrentCulture)
            End If
            Return Convert.ToString(v, CultureInfo.CurrentCulture)
        End Function

        ' ValueChanged is not raised while the designer initializes the editor.
        Private Sub Changed(ByVal v As Object)
            If Not Object.Equals(v, _last) Then
                _last = v
                If Not _init Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End If
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If Not _setting Then Changed(Value)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            MyBase.OnLeave(e)
            Value = Value
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Value = Value
            _init = False
        End Sub
    End Class

    ' A combo box over a ValueList: the list shows DisplayText, Value is the DataValue of the
    ' selected item.
    Public Class UltraComboEditor
        Inherits ComboBox
        Implements ISupportInitialize

        Private _list As Infragistics.Win.ValueList
        Private _style As Infragistics.Win.DropDownStyle
        Private _sync As Boolean
        Public Property DisplayStyle As Infragistics.Win.EmbeddableElementDisplayStyle
        ''' <summary>
        ''' DisplayStyle and Appearance are only stored and the standard combo box draws itself,
        ''' whereas Infragistics draws the editor with them.
        ''' </summary>
        Public Property Appearance As Infragistics.Win.Appearance

        Public Event ValueChanged As EventHandler
        Public Event SelectionChanged As EventHandler
        Public Event AfterCloseUp As EventHandler

        Public Sub New()
            ValueList = New Infragistics.Win.ValueList
            DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        End Sub

        Public Property ValueList As Infragistics.Win.ValueList
            Get
                Return _list
            End Get
            Set(ByVal value As Infragistics.Win.ValueList)
                If _list IsNot Nothing Then RemoveHandler _list.ValueListItems.Changed, AddressOf ItemsChanged
                _list = value
                AddHandler _list.ValueListItems.Changed, AddressOf ItemsChanged
                ItemsChanged(Nothing, EventArgs.Empty)
            End Set
        End Property

        Public Shadows ReadOnly Property Items As Infragistics.Win.ValueListItemsCollection
            Get
                Return _list.ValueListItems
            End Get
        End Property

        Public Shadows Property SelectedItem As Infragistics.Win.ValueListItem
            Get
                If SelectedIndex < 0 Then Return Nothing
                Return _list.ValueListItems(SelectedIndex)
            End Get
            Set(ByVal value As Infragistics.Win.ValueListItem)
                SelectedIndex = _list.ValueListItems.IndexOf(value)
            End Set
        End Property

        Public Shadows Property DropDownStyle As Infragistics.Win.DropDownStyle
            Get
                Return _style
            End Get
            Set(ByVal value As Infragistics.Win.DropDownStyle)
                _style = value
                MyBase.DropDownStyle = If(value = Infragistics.Win.DropDownStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property

        Public Property DropDownListWidth As Integer
            Get
                Return DropDownWidth
            End Get
            Set(ByVal value As Integer)
                DropDownWidth = value
            End Set
        End Property

        Public Property Value As Object
            Get
                If SelectedIndex >= 0 Then Return _list.ValueListItems(SelectedIndex).DataValue
                If _style <> Infragistics.Win.DropDownStyle.DropDownList AndAlso MyBase.Text <> "" Then Return MyBase.Text
                Return Nothing
            End Get
            Set(ByVal value As Object)
                For i As Integer = 0 To _list.ValueListItems.Count - 1
                    Dim dv As Object = _list.ValueListItems(i).DataValue
                    If Object.Equals(dv, value) OrElse (dv IsNot Nothing AndAlso value IsNot Nothing AndAlso dv.ToString = value.ToString) Then
                        SelectedIndex = i
                        Return
                    End If
                Next
                SelectedIndex = -1
                If value IsNot Nothing AndAlso _style <> Infragistics.Win.DropDownStyle.DropDownList Then MyBase.Text = value.ToString
            End Set
        End Property

        ' Setting the text selects the item showing that text.
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                If _list IsNot Nothing Then
                    For i As Integer = 0 To _list.ValueListItems.Count - 1
                        If _list.ValueListItems(i).DisplayText = value Then
                            SelectedIndex = i
                            Return
                        End If
                    Next
                    If _style = Infragistics.Win.DropDownStyle.DropDownList Then
                        SelectedIndex = -1
                        Return
                    End If
                End If
                MyBase.Text = value
            End Set
        End Property

        Public Sub CloseUp()
            DroppedDown = False
        End Sub

        ' The box lists the value list again; the selected item stays selected if still there.
        Private Sub ItemsChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim sel As Object = If(MyBase.SelectedIndex >= 0, MyBase.SelectedItem, Nothing)
            _sync = True
            MyBase.Items.Clear()
            For Each it As Infragistics.Win.ValueListItem In _list.ValueListItems
                MyBase.Items.Add(it)
            Next
            If sel IsNot Nothing Then MyBase.SelectedIndex = MyBase.Items.IndexOf(sel)
            _sync = False
            If sel IsNot Nothing AndAlso MyBase.SelectedIndex < 0 Then OnSelectedIndexChanged(EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            If _sync Then Return
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If Not _sync AndAlso SelectedIndex < 0 AndAlso _style <> Infragistics.Win.DropDownStyle.DropDownList Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnDropDownClosed(ByVal e As EventArgs)
            MyBase.OnDropDownClosed(e)
            RaiseEvent AfterCloseUp(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraCheckEditor
        Inherits CheckBox
        Implements ISupportInitialize

        Public Property BackColorInternal As Color
        ''' <summary>
        ''' ButtonStyle and Appearance are only stored and leave the standard check box look
        ''' unchanged, whereas Infragistics draws the editor with them.
        ''' </summary>
        Public Property ButtonStyle As Infragistics.Win.UIElementButtonStyle
        Public Property Appearance As Infragistics.Win.Appearance

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraPictureBox
        Inherits PictureBox
        Implements ISupportInitialize

        Public Property Appearance As Infragistics.Win.Appearance
        ''' <summary>
        ''' BorderShadowColor and BorderStyle are only stored and no such border is drawn, whereas
        ''' Infragistics draws the picture box border from them.
        ''' </summary>
        Public Property BorderShadowColor As Color
        Public Shadows Property BorderStyle As Infragistics.Win.UIElementBorderStyle

        ' The image is centred, and shrunk to fit only when larger than the box.
        Public Shadows Property Image As Image
            Get
                Return MyBase.Image
            End Get
            Set(ByVal value As Image)
                MyBase.Image = value
                SizeMode = If(value IsNot Nothing AndAlso (value.Width > Width OrElse value.Height > Height), PictureBoxSizeMode.Zoom, PictureBoxSizeMode.CenterImage)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
