' A plain stand-in for Infragistics.Win (Infragistics NetAdvantage for Windows Forms): the
' appearance object, the value lists, the Office 2007 colour table and the shared enums the
' forms name. Appearances only hold their values.
Imports System
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.Infragistics.Win

    Public Enum DefaultableBoolean
        [Default] = 0
        [True] = 1
        [False] = 2
    End Enum

    Public Enum Office2007ColorScheme
        Blue = 0
        Black = 1
        Silver = 2
    End Enum

    Public Enum EmbeddableElementDisplayStyle
        [Default] = 0
        Standard
        Office2007
        VisualStudio2005
    End Enum

    Public Enum UIElementBorderStyle
        [Default] = 0
        None
        Solid
        Inset
        Raised
        InsetSoft
        RaisedSoft
        Etched
        Dashed
        Dotted
        Rounded4
    End Enum

    Public Enum UIElementButtonStyle
        [Default] = 0
        Flat
        WindowsVistaButton
        VisualStudio2005Button
    End Enum

    Public Enum GradientStyle
        [Default] = 0
        None
        Vertical
        Horizontal
        BackwardDiagonal
        Circular
        Elliptical
        VerticalBump
    End Enum

    Public Enum GradientAlignment
        [Default] = 0
        Element
    End Enum

    Public Enum HAlign
        [Default] = 0
        Left
        Center
        Right
    End Enum

    Public Enum DropDownStyle
        [Default] = 0
        DropDown
        DropDownList
    End Enum

    Public Enum ScaleImage
        [Default] = 0
        Never
    End Enum

    Public Enum ShowInkButton
        [Default] = 0
        Never
    End Enum

    Public Enum ToolTipDisplayStyle
        [Default] = 0
        BoldText
    End Enum

    Public Enum ToolTipImage
        [Default] = 0
        Info
    End Enum

    Public Class Appearance
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property ForeColor As Color
        Public Property BorderColor As Color
        Public Property BorderColor2 As Color
        Public Property BorderColor3DBase As Color
        Public Property BackGradientStyle As GradientStyle
        Public Property BackGradientAlignment As GradientAlignment
        Public Property Image As Object
        Public Property ImageHAlign As HAlign
        Public Property TextVAlignAsString As String
        Public Property TextHAlignAsString As String
        Public Property Cursor As Cursor
        Public ReadOnly Property FontData As New FontData

        ' Shows the colours and the text alignment on a plain control.
        Friend Sub ApplyTo(ByVal c As Control)
            If Not BackColor.IsEmpty AndAlso (BackColor.A = 255 OrElse TypeOf c Is Label) Then c.BackColor = BackColor
            If Not ForeColor.IsEmpty Then c.ForeColor = ForeColor
            If FontData.BoldAsString = "True" OrElse FontData.SizeInPoints > 0 Then
                c.Font = New Font(c.Font.FontFamily, If(FontData.SizeInPoints > 0, FontData.SizeInPoints, c.Font.Size), If(FontData.BoldAsString = "True", FontStyle.Bold, FontStyle.Regular))
            End If
            Dim lbl As Label = TryCast(c, Label)
            If lbl IsNot Nothing AndAlso (TextHAlignAsString IsNot Nothing OrElse TextVAlignAsString IsNot Nothing) Then
                Dim h As String = If(TextHAlignAsString, "Left"), v As String = If(TextVAlignAsString, "Top")
                lbl.TextAlign = CType([Enum].Parse(GetType(ContentAlignment), v & h), ContentAlignment)
            End If
        End Sub
    End Class

    Public Class FontData
        Public Property BoldAsString As String
        Public Property SizeInPoints As Single
    End Class

    Public Class BeforeExitEditModeEventArgs
        Inherits System.ComponentModel.CancelEventArgs
    End Class

    ' A list of data values with their display texts, shared by combo editors and combo tools.
    Public Class ValueList
        Public ReadOnly Property ValueListItems As New ValueListItemsCollection
        Public Sub New()
        End Sub
        Public Sub New(ByVal key As Integer)
        End Sub
    End Class

    Public Class ValueListItem
        Private _text As String
        Public Property DataValue As Object
        Public Property DisplayText As String
            Get
                If _text Is Nothing AndAlso DataValue IsNot Nothing Then Return DataValue.ToString
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
            End Set
        End Property
        Public Sub New()
        End Sub
        Public Sub New(ByVal dataValue As Object, ByVal displayText As String)
            Me.DataValue = dataValue
            _text = displayText
        End Sub
        Public Overrides Function ToString() As String
            Return DisplayText
        End Function
    End Class

    Public Class ValueListItemsCollection
        Inherits System.Collections.ObjectModel.Collection(Of ValueListItem)
        Friend Event Changed As EventHandler

        Public Overloads Function Add(ByVal item As ValueListItem) As ValueListItem
            MyBase.Add(item)
            Return item
        End Function
        Public Overloads Function Add(ByVal dataValue As Object) As ValueListItem
            Return Add(New ValueListItem(dataValue, Nothing))
        End Function
        Public Overloads Function Add(ByVal dataValue As Object, ByVal displayText As String) As ValueListItem
            Return Add(New ValueListItem(dataValue, displayText))
        End Function
        ' True for an item of the list or for the data value of one.
        Public Overloads Function Contains(ByVal value As Object) As Boolean
            For Each it As ValueListItem In Items
                If it Is value OrElse Object.Equals(it.DataValue, value) Then Return True
            Next
            Return False
        End Function

        Public Sub AddRange(ByVal items As ValueListItem())
            For Each it As ValueListItem In items
                MyBase.Add(it)
            Next
        End Sub
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As ValueListItem)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As ValueListItem)
            MyBase.SetItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    ' The Office 2007 palette: ColorScheme picks it, Colors gives its colours.
    Public Class Office2007ColorTable
        Public Shared Property ColorScheme As Office2007ColorScheme

        Public Shared ReadOnly Property Colors As Office2007ColorTable
            Get
                Return New Office2007ColorTable
            End Get
        End Property

        ' The colour of the current scheme among blue, black and silver (RGB values).
        Private Shared Function C(ByVal blue As Integer, ByVal black As Integer, ByVal silver As Integer) As Color
            Dim v As Integer = blue
            If ColorScheme = Office2007ColorScheme.Black Then v = black
            If ColorScheme = Office2007ColorScheme.Silver Then v = silver
            Return Color.FromArgb(255, Color.FromArgb(v))
        End Function

        Public ReadOnly TabHeaderAreaBackColor As Color = C(&HBFDBFF, &H535353, &HD0D4DD)
        Public ReadOnly TabSelectedGradientLight As Color = C(&HFFFFFF, &HFAFAFA, &HFFFFFF)
        Public ReadOnly TabSelectedGradientDark As Color = C(&HD5E6FA, &HE3E3E3, &HE3E6EC)
        Public ReadOnly TabNonSelectedForeColor As Color = C(&H15428B, &HFFFFFF, &H4C535C)
        Public ReadOnly TabNonSelectedHotTrackedBackColor As Color = C(&HDFECF7, &HC9C9C9, &HEAEBEF)
        Public ReadOnly HighlightNotPressedGradientDark As Color = C(&HFFD555, &HFFD555, &HFFD555)
        Public ReadOnly AddRemoveHighlight As Color = C(&HFFE7A2, &HFFE7A2, &HFFE7A2)
        Public ReadOnly FloatingControlContainerToolbar As Color = C(&HD7E6F9, &HE8E8E8, &HEBEEF2)
        Public ReadOnly FloatingToolbarCaptionText As Color = C(&H15428B, &HFFFFFF, &H4C535C)
        Public ReadOnly ColorBoxHotTrackedBorder1 As Color = C(&HF29536, &HF29536, &HF29536)
        Public ReadOnly ExplorerBarBorderColor As Color = C(&H6593CF, &H4C4C4C, &HA5ACB5)
        Public ReadOnly OutlookNavPaneCurrentGroupHeaderForecolor As Color = C(&H15428B, &HFFFFFF, &H4C535C)
        Public ReadOnly OutlookNavPaneGroupHeaderGradientDark As Color = C(&HAFD2FF, &H919191, &HC4C8D4)
        Public ReadOnly PopupGalleryItemSelectedGradientDark As Color = C(&HFFBD69, &HFFBD69, &HFFBD69)
        Public ReadOnly PressedGradientDark As Color = C(&HFB8C3C, &HFB8C3C, &HFB8C3C)
        Public ReadOnly EditorBorder As Color = C(&HABC1DE, &H898989, &HA5ACB5)
        Public ReadOnly RibbonGroupBorderColor2 As Color = C(&H9EBEE7, &H7C7C7C, &HB8BDC8)
        Public ReadOnly ButtonCheckedGradientDark As Color = C(&HFDA65F, &HFDA65F, &HFDA65F)
        Public ReadOnly TaskPaneActiveCaptionLight As Color = C(&HE3EFFF, &HDADADA, &HF4F4F6)
        Public ReadOnly TaskPaneActiveCaptionDark As Color = C(&HAFD2FF, &H919191, &HC4C8D4)
        Public ReadOnly GroupBoxHeaderAreaGradientDark As Color = C(&HC3DAF9, &HB4B4B4, &HD5D9E0)
    End Class

End Namespace

Namespace Global.Infragistics.Win.UltraWinMaskedEdit
    Public Enum MaskMode
        Raw = 0
        IncludeLiterals
    End Enum
End Namespace
