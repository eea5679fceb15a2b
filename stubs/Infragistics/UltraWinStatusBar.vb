' A plain stand-in for Infragistics.Win.UltraWinStatusBar, UltraWinProgressBar, UltraWinScrollBar
' and UltraWinToolTip (Infragistics NetAdvantage for Windows Forms): the status bar is a Windows
' Forms status strip with one label (or progress bar) per panel.
Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.Infragistics.Win.UltraWinProgressBar
    Public Enum ProgressBarStyle
        Blocks = 0
        Continuous = 1
    End Enum

    Public Class UltraProgressBar
        Inherits ProgressBar
    End Class
End Namespace

Namespace Global.Infragistics.Win.UltraWinScrollBar
    ' A horizontal scroll bar; ScrollBarInfo is the bar itself.
    Public Class UltraScrollBar
        Inherits HScrollBar
        Implements System.ComponentModel.ISupportInitialize
        ''' <summary>
        ''' SetFocusOnClick and NonAutoSize are only stored in this stub and change nothing about
        ''' the bar.
        ''' </summary>
        Public Property SetFocusOnClick As Boolean
        Public Property NonAutoSize As Size

        Public ReadOnly Property ScrollBarInfo As UltraScrollBar
            Get
                Return Me
            End Get
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace Global.Infragistics.Win.UltraWinToolTip
    Public Class UltraToolTipInfo
        Friend ReadOnly ToolTipText As String
        Public Property Enabled As Infragistics.Win.DefaultableBoolean
        ''' <summary>
        ''' Only the text and the enabled flag are kept here; the image and title are dropped, so
        ''' the tip shows plain text, unlike the library tool tip, which can show both.
        ''' </summary>
        Public Sub New(ByVal text As String, ByVal image As Infragistics.Win.ToolTipImage, ByVal title As String, ByVal enabled As Infragistics.Win.DefaultableBoolean)
            ToolTipText = text
            Me.Enabled = enabled
        End Sub
    End Class

    ' Shows each control's tool tip text with a Windows Forms tool tip.
    Public Class UltraToolTipManager
        Inherits Component
        Private ReadOnly _tip As New ToolTip
        Public Property ContainingControl As ContainerControl
        Public Property DisplayStyle As Infragistics.Win.ToolTipDisplayStyle

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property InitialDelay As Integer
            Get
                Return _tip.InitialDelay
            End Get
            Set(ByVal value As Integer)
                _tip.InitialDelay = value
            End Set
        End Property

        Public Sub SetUltraToolTip(ByVal control As Control, ByVal info As UltraToolTipInfo)
            If info Is Nothing OrElse info.Enabled = Infragistics.Win.DefaultableBoolean.False Then
                _tip.SetToolTip(control, Nothing)
            Else
                _tip.SetToolTip(control, info.ToolTipText)
            End If
        End Sub
    End Class
End Namespace

Namespace Global.Infragistics.Win.UltraWinStatusBar

    Public Enum PanelSizingMode
        [Default] = 0
        Automatic
        Spring
    End Enum

    Public Enum PanelStyle
        Text = 0
        ProgressBar
    End Enum

    Public Enum ViewStyle
        [Default] = 0
        Office2007
        ExplorerBar
        VisualStudio2005
        Windows7
    End Enum

    Public Class UltraStatusPanel
        Private _text As String = ""
        Private _visible As Boolean = True
        Private _style As PanelStyle
        Friend Item As ToolStripItem
        Public Property Key As String
        Public Property SizingMode As PanelSizingMode
        Public Property Appearance As Infragistics.Win.Appearance
        Public Property Width As Integer
        Public ReadOnly Property ProgressBarInfo As New Infragistics.Win.UltraWinProgressBar.UltraProgressBar

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = If(value, "")
                If Item IsNot Nothing AndAlso Not TypeOf Item Is ToolStripControlHost Then Item.Text = _text
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                If Item IsNot Nothing Then Item.Available = value
            End Set
        End Property

        ''' <summary>
        ''' Style and Width are read only in MakeItem, when the panel is inserted, so changing them
        ''' later does not alter the strip item; in UltraStatusBar such changes take effect at once.
        ''' </summary>
        Public Property Style As PanelStyle
            Get
                Return _style
            End Get
            Set(ByVal value As PanelStyle)
                _style = value
            End Set
        End Property

        ' The label (or the progress bar) showing this panel.
        Friend Function MakeItem() As ToolStripItem
            If _style = PanelStyle.ProgressBar Then
                Item = New ToolStripControlHost(ProgressBarInfo)
                If Width > 0 Then Item.AutoSize = False : Item.Width = Width
            Else
                Dim lbl As New ToolStripStatusLabel(_text)
                lbl.Spring = SizingMode = PanelSizingMode.Spring
                lbl.TextAlign = ContentAlignment.MiddleLeft
                lbl.BorderSides = ToolStripStatusLabelBorderSides.All
                If Width > 0 AndAlso Not lbl.Spring Then lbl.AutoSize = False : lbl.Width = Width
                Item = lbl
            End If
            Item.Available = _visible
            Return Item
        End Function
    End Class

    Public Class PanelsEnumerator
        Private ReadOnly _list As List(Of UltraStatusPanel)
        Private _i As Integer = -1
        Friend Sub New(ByVal list As List(Of UltraStatusPanel))
            _list = list
        End Sub
        Public ReadOnly Property Current As UltraStatusPanel
            Get
                Return _list(_i)
            End Get
        End Property
        Public Function MoveNext() As Boolean
            _i += 1
            Return _i < _list.Count
        End Function
    End Class

    Public Class UltraStatusPanelsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraStatusPanel)
        Private ReadOnly _bar As UltraStatusBar

        Friend Sub New(ByVal bar As UltraStatusBar)
            _bar = bar
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal key As String) As UltraStatusPanel
            Get
                For Each p As UltraStatusPanel In Items
                    If String.Equals(p.Key, key, StringComparison.OrdinalIgnoreCase) Then Return p
                Next
                Throw New ArgumentException("Key not found: " & key)
            End Get
        End Property

        Public Sub AddRange(ByVal panels As UltraStatusPanel())
            For Each p As UltraStatusPanel In panels
                Add(p)
            Next
        End Sub

        Public Shadows Function GetEnumerator() As PanelsEnumerator
            Return New PanelsEnumerator(New List(Of UltraStatusPanel)(Items))
        End Function

        ''' <summary>
        ''' Only insertion is mirrored into the strip. Removing, replacing or clearing panels leaves
        ''' their strip items showing, whereas the library status bar's display follows its Panels
        ''' collection.
        ''' </summary>
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As UltraStatusPanel)
            MyBase.InsertItem(index, item)
            _bar.Items.Insert(index, item.MakeItem())
        End Sub
    End Class

    Public Class UltraStatusBar
        Inherits StatusStrip
        Implements ISupportInitialize

        Public ReadOnly Property Panels As UltraStatusPanelsCollection
        ''' <summary>
        ''' ViewStyle and both border styles are only stored in this stub and do not change how the
        ''' strip is drawn.
        ''' </summary>
        Public Property ViewStyle As ViewStyle
        Public Property BorderStyle As Infragistics.Win.UIElementBorderStyle
        Public Property BorderStylePanel As Infragistics.Win.UIElementBorderStyle

        Public Sub New()
            Panels = New UltraStatusPanelsCollection(Me)
            SizingGrip = False
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
