' A plain stand-in for Infragistics.Win.UltraWinTabControl and UltraWinTabs (Infragistics
' NetAdvantage for Windows Forms): a panel drawing its tab headers along the top (or the left)
' and showing the page of the selected tab; the shared controls move onto the page shown.
Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.Infragistics.Win.UltraWinTabs
    Public Enum TabCloseButtonLocation
        None = 0
        Tab
        Left
    End Enum

    Public Enum TabOrientation
        [Default] = 0
        LeftTop
    End Enum

    Public Enum TabLayoutStyle
        [Default] = 0
        SingleRowSizeToFit
    End Enum

    Public Enum TabScrollButtons
        [Default] = 0
        None
    End Enum

    Public Enum TextOrientation
        [Default] = 0
        Horizontal
    End Enum
End Namespace

Namespace Global.Infragistics.Win.UltraWinTabControl

    Public Enum ViewStyle
        [Default] = 0
        Office2003
        Office2007
    End Enum

    Public Enum UltraTabControlStyle
        [Default] = 0
        Office2003
        Office2007
    End Enum

    Public Enum NavigationStyle
        [Default] = 0
        Popup
    End Enum

    Public Class TabEventArgs
        Inherits EventArgs
        Public ReadOnly Property Tab As UltraTab
        Public Sub New(ByVal tab As UltraTab)
            Me.Tab = tab
        End Sub
    End Class

    Public Class SelectedTabChangedEventArgs
        Inherits TabEventArgs
        Public Sub New(ByVal tab As UltraTab)
            MyBase.New(tab)
        End Sub
    End Class

    Public Class SelectedTabChangingEventArgs
        Inherits TabEventArgs
        Public Property Cancel As Boolean
        Public Sub New(ByVal tab As UltraTab)
            MyBase.New(tab)
        End Sub
    End Class

    Public Class UltraTab
        Private _text As String = ""
        Private _visible As Boolean = True
        Private _enabled As Boolean = True
        Friend Owner As UltraTabControl
        Public Property Key As String
        Public Property Tag As Object
        Public Property TabPage As UltraTabPageControl
        Public Property Appearance As Infragistics.Win.Appearance

        Public ReadOnly Property Index As Integer
            Get
                If Owner Is Nothing Then Return -1
                Return Owner.Tabs.IndexOf(Me)
            End Get
        End Property

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = If(value, "")
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(ByVal value As Boolean)
                _enabled = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                If Owner IsNot Nothing Then Owner.TabVisibilityChanged(Me)
            End Set
        End Property

        ''' <summary>
        ''' Empty here: this stub keeps no active or hot-track appearance, so nothing is reset. In
        ''' Infragistics, ResetActiveAppearance and ResetHotTrackAppearance restore those
        ''' appearances of the tab to their defaults.
        ''' </summary>
        Public Sub ResetActiveAppearance()
        End Sub
        Public Sub ResetHotTrackAppearance()
        End Sub
    End Class

    Public Class UltraTabsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraTab)
        Private ReadOnly _owner As UltraTabControl

        Friend Sub New(ByVal owner As UltraTabControl)
            _owner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal key As String) As UltraTab
            Get
                For Each t As UltraTab In Items
                    If String.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase) Then Return t
                Next
                Return Nothing
            End Get
        End Property

        Public Sub AddRange(ByVal tabs As UltraTab())
            For Each t As UltraTab In tabs
                Add(t)
            Next
        End Sub

        Public Shadows Function GetEnumerator() As TabEnumerator
            Return New TabEnumerator(New List(Of UltraTab)(Items))
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As UltraTab)
            item.Owner = _owner
            MyBase.InsertItem(index, item)
            _owner.TabVisibilityChanged(item)
        End Sub

        Public Class TabEnumerator
            Private ReadOnly _list As List(Of UltraTab)
            Private _i As Integer = -1
            Friend Sub New(ByVal list As List(Of UltraTab))
                _list = list
            End Sub
            Public ReadOnly Property Current As UltraTab
                Get
                    Return _list(_i)
                End Get
            End Property
            Public Function MoveNext() As Boolean
                _i += 1
                Return _i < _list.Count
            End Function
        End Class
    End Class

    Public Class UltraTabPageControl
        Inherits Panel
    End Class

    Public Class UltraTabSharedControlsPage
        Inherits Panel
    End Class

    ' Tab headers drawn by the control itself; the selected tab's page fills the rest.
    Public Class UltraTabControl
        Inherits Panel
        Implements ISupportInitialize

        Private _selected As UltraTab
        Private _announced As Boolean
        Private _sharedPage As UltraTabSharedControlsPage
        Private _orientation As Infragistics.Win.UltraWinTabs.TabOrientation
        Public ReadOnly Property Tabs As UltraTabsCollection
        Public ReadOnly Property SharedControls As New List(Of Control)
        Public Property Appearance As New Infragistics.Win.Appearance
        Public Property ClientAreaAppearance As New Infragistics.Win.Appearance
        Public Property TabHeaderAreaAppearance As New Infragistics.Win.Appearance
        Public Property TabListButtonAppearance As New Infragistics.Win.Appearance
        Public Property MinTabWidth As Integer
        ''' <summary>
        ''' Only stored: this stub draws no close button on any tab, whatever this says, unlike
        ''' Infragistics, which shows close buttons where CloseButtonLocation places them.
        ''' </summary>
        Public Property CloseButtonLocation As Infragistics.Win.UltraWinTabs.TabCloseButtonLocation
        Public Property ViewStyle As ViewStyle
        Public Property Style As UltraTabControlStyle
        ''' <summary>
        ''' ScrollButtons and TabLayoutStyle are only stored. Headers are laid out in one row by
        ''' text width and run past the edge when they do not fit, where Infragistics adds scroll
        ''' buttons or sizes the tabs to fit.
        ''' </summary>
        Public Property ScrollButtons As Infragistics.Win.UltraWinTabs.TabScrollButtons
        Public Property ScaleImages As Infragistics.Win.ScaleImage
        Public Property TabLayoutStyle As Infragistics.Win.UltraWinTabs.TabLayoutStyle
        Public Property TabPadding As Size

        Public Event SelectedTabChanging As EventHandler(Of SelectedTabChangingEventArgs)
        Public Event SelectedTabChanged As EventHandler(Of SelectedTabChangedEventArgs)

        Public Sub New()
            Tabs = New UltraTabsCollection(Me)
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            Padding = New Padding(0, 24, 0, 0)
        End Sub

        Public Property TabOrientation As Infragistics.Win.UltraWinTabs.TabOrientation
            Get
                Return _orientation
            End Get
            Set(ByVal value As Infragistics.Win.UltraWinTabs.TabOrientation)
                _orientation = value
                Padding = If(value = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop, New Padding(HeaderWidth, 0, 0, 0), New Padding(0, 24, 0, 0))
            End Set
        End Property

        Public Property SharedControlsPage As UltraTabSharedControlsPage
            Get
                Return _sharedPage
            End Get
            Set(ByVal value As UltraTabSharedControlsPage)
                _sharedPage = value
                ShowSelected()
            End Set
        End Property

        Public Property SelectedTab As UltraTab
            Get
                Return _selected
            End Get
            Set(ByVal value As UltraTab)
                If value Is _selected Then Return
                Dim ce As New SelectedTabChangingEventArgs(value)
                RaiseEvent SelectedTabChanging(Me, ce)
                If ce.Cancel OrElse value Is _selected Then Return
                _selected = value
                ShowSelected()
                _announced = True
                RaiseEvent SelectedTabChanged(Me, New SelectedTabChangedEventArgs(value))
            End Set
        End Property

        Public Property ActiveTab As UltraTab
            Get
                Return _selected
            End Get
            Set(ByVal value As UltraTab)
                SelectedTab = value
            End Set
        End Property

        Public Sub BeginUpdate()
            SuspendLayout()
        End Sub
        Public Sub EndUpdate()
            ResumeLayout()
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowSelected()
        End Sub

        ' The first visible tab is selected when nothing is; a hidden selected tab hands over.
        Friend Sub TabVisibilityChanged(ByVal tab As UltraTab)
            If _selected Is Nothing AndAlso tab.Visible Then
                _selected = tab
                ShowSelected()
            ElseIf tab Is _selected AndAlso Not tab.Visible Then
                Dim nxt As UltraTab = Nothing
                For Each t As UltraTab In Tabs
                    If t.Visible Then
                        nxt = t
                        Exit For
                    End If
                Next
                If nxt IsNot Nothing Then SelectedTab = nxt
            End If
            Invalidate()
        End Sub

        ' Shows the selected tab's page and moves the shared controls onto it.
        Private Sub ShowSelected()
            Dim page As Control = Nothing
            If _selected IsNot Nothing Then page = _selected.TabPage
            If page Is Nothing Then page = _sharedPage
            For Each c As Control In Controls
                If TypeOf c Is UltraTabPageControl OrElse TypeOf c Is UltraTabSharedControlsPage Then
                    c.Dock = DockStyle.Fill
                    c.Visible = c Is page
                End If
            Next
            If page IsNot Nothing AndAlso page IsNot _sharedPage Then
                For Each c As Control In SharedControls
                    If c.Parent IsNot page Then page.Controls.Add(c)
                    c.BringToFront()
                Next
            End If
            Invalidate()
        End Sub

        ' The first tab, selected while the tabs were added, is announced once the control exists.
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ShowSelected()
            If _selected IsNot Nothing AndAlso Not _announced Then
                _announced = True
                RaiseEvent SelectedTabChanged(Me, New SelectedTabChangedEventArgs(_selected))
            End If
        End Sub

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ShowSelected()
        End Sub

        Private ReadOnly Property HeaderWidth As Integer
            Get
                Dim w As Integer = Math.Max(MinTabWidth, 60)
                For Each t As UltraTab In Tabs
                    If t.Visible Then w = Math.Max(w, TextRenderer.MeasureText(t.Text, Font).Width + 16)
                Next
                Return w
            End Get
        End Property

        ' The header rectangle of each visible tab.
        Private Function TabRects() As List(Of KeyValuePair(Of UltraTab, Rectangle))
            Dim res As New List(Of KeyValuePair(Of UltraTab, Rectangle))
            Dim pos As Integer = 2
            Dim left As Boolean = _orientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
            Dim hw As Integer = HeaderWidth
            If left AndAlso Padding.Left <> hw Then Padding = New Padding(hw, 0, 0, 0)
            For Each t As UltraTab In Tabs
                If Not t.Visible Then Continue For
                If left Then
                    res.Add(New KeyValuePair(Of UltraTab, Rectangle)(t, New Rectangle(0, pos, hw - 2, 24)))
                    pos += 26
                Else
                    Dim w As Integer = Math.Max(MinTabWidth, TextRenderer.MeasureText(t.Text, Font).Width + 16)
                    res.Add(New KeyValuePair(Of UltraTab, Rectangle)(t, New Rectangle(pos, 2, w, 22)))
                    pos += w + 2
                End If
            Next
            Return res
        End Function

        ''' <summary>
        ''' Paints each visible header as a plain box in system colours. Appearance,
        ''' ClientAreaAppearance, TabHeaderAreaAppearance, TabListButtonAppearance, ViewStyle,
        ''' Style, TabPadding and each tab's own Appearance are never read, unlike Infragistics,
        ''' which renders the headers and client area with them.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each kv As KeyValuePair(Of UltraTab, Rectangle) In TabRects()
                Dim sel As Boolean = kv.Key Is _selected
                Using b As New SolidBrush(If(sel, SystemColors.Window, SystemColors.Control))
                    e.Graphics.FillRectangle(b, kv.Value)
                End Using
                e.Graphics.DrawRectangle(SystemPens.ControlDark, kv.Value)
                TextRenderer.DrawText(e.Graphics, kv.Key.Text, Font, kv.Value, If(kv.Key.Enabled, SystemColors.ControlText, SystemColors.GrayText), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            Next
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            For Each kv As KeyValuePair(Of UltraTab, Rectangle) In TabRects()
                If kv.Value.Contains(e.Location) AndAlso kv.Key.Enabled Then SelectedTab = kv.Key
            Next
        End Sub
    End Class

    ' A row of tabs over one shared page.
    Public Class UltraTabStripControl
        Inherits UltraTabControl

        ''' <summary>
        ''' ActiveTabAppearance, HotTrackAppearance and SelectedTabAppearance are never read either:
        ''' the selected header is only painted in the window colour, and a header under the mouse
        ''' looks like any other.
        ''' </summary>
        Public Property ActiveTabAppearance As New Infragistics.Win.Appearance
        Public Property HotTrackAppearance As New Infragistics.Win.Appearance
        Public Property SelectedTabAppearance As New Infragistics.Win.Appearance
        Public ReadOnly Property TabPageMargins As New System.Drawing.Printing.Margins(0, 0, 0, 0)
        ''' <summary>
        ''' AllowTabClosing, ImageList, ImageSize, NavigationStyle, ShowPartialTabs,
        ''' ShowTabListButton and TextOrientation are only stored. This stub draws no close buttons,
        ''' tab images or tab list button, which Infragistics shows when these settings ask for
        ''' them.
        ''' </summary>
        Public Property AllowTabClosing As Boolean
        Public Property ImageList As ImageList
        Public Property ImageSize As Size
        Public Property NavigationStyle As NavigationStyle
        Public Property ShowPartialTabs As Infragistics.Win.DefaultableBoolean
        Public Property ShowTabListButton As Infragistics.Win.DefaultableBoolean
        Public Property TextOrientation As Infragistics.Win.UltraWinTabs.TextOrientation
    End Class

End Namespace
