' A plain stand-in for Infragistics.Win.UltraWinListView and UltraWinExplorerBar (Infragistics
' NetAdvantage for Windows Forms): the list view is a Windows Forms list view whose rows are
' UltraListViewItems; the explorer bar is a panel drawing the items of its groups and raising
' ItemClick.
Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.Infragistics.Win.UltraWinListView

    Public Enum SelectionType
        [Default] = 0
        [Single]
        Multi
    End Enum

    Public Enum UltraListViewStyle
        List = 0
        Details
    End Enum

    Public Class ItemSelectionChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class ItemDoubleClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As UltraListViewItem
        Public Sub New(ByVal item As UltraListViewItem)
            Me.Item = item
        End Sub
    End Class

    Public Class UltraListViewItem
        Private _value As Object
        Friend ReadOnly Row As New ListViewItem
        Public Property Key As String
        Public Property Tag As Object

        Public Sub New()
            Row.Tag = Me
        End Sub

        Public Property Value As Object
            Get
                Return _value
            End Get
            Set(ByVal value As Object)
                _value = value
                Row.Text = If(value Is Nothing, "", value.ToString)
            End Set
        End Property

        Public ReadOnly Property Text As String
            Get
                Return Row.Text
            End Get
        End Property

        Public ReadOnly Property Index As Integer
            Get
                Return Row.Index
            End Get
        End Property
    End Class

    ' The rows of a list view, or (for SelectedItems) its selected rows.
    Public Class UltraListViewItemsCollection
        Implements IEnumerable(Of UltraListViewItem)
        Private ReadOnly _view As UltraListView
        Private ReadOnly _selected As Boolean

        Friend Sub New(ByVal view As UltraListView, ByVal selected As Boolean)
            _view = view
            _selected = selected
        End Sub

        Private Function Rows() As List(Of UltraListViewItem)
            Dim res As New List(Of UltraListViewItem)
            Dim src As IEnumerable = If(_selected, CType(_view.BaseSelected, IEnumerable), _view.BaseItems)
            For Each r As ListViewItem In src
                res.Add(DirectCast(r.Tag, UltraListViewItem))
            Next
            Return res
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return If(_selected, _view.BaseSelected.Count, _view.BaseItems.Count)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraListViewItem
            Get
                Return Rows()(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal key As String) As UltraListViewItem
            Get
                For Each it As UltraListViewItem In Rows()
                    If it.Key = key Then Return it
                Next
                Return Nothing
            End Get
        End Property

        Public Function Add(ByVal item As UltraListViewItem) As UltraListViewItem
            If _selected Then
                item.Row.Selected = True
            Else
                _view.BaseItems.Add(item.Row)
            End If
            Return item
        End Function

        Public Function Add(ByVal key As String, ByVal value As Object) As UltraListViewItem
            Dim it As New UltraListViewItem
            it.Key = key
            it.Value = value
            Return Add(it)
        End Function

        Public Sub Remove(ByVal item As UltraListViewItem)
            If _selected Then item.Row.Selected = False Else _view.BaseItems.Remove(item.Row)
        End Sub

        Public Sub Clear()
            If _selected Then
                _view.SelectedIndices.Clear()
            Else
                _view.BaseItems.Clear()
            End If
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of UltraListViewItem) Implements IEnumerable(Of UltraListViewItem).GetEnumerator
            Return Rows().GetEnumerator
        End Function
        Private Function GetObjectEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class UltraListViewViewSettings
        ''' <summary>
        ''' ImageList and ImageSize are only stored in this stub, so no item images appear; in
        ''' UltraListView the view settings supply the item images.
        ''' </summary>
        Public Property ImageList As ImageList
        Public Property ImageSize As Size
    End Class

    Public Class UltraListViewItemSettings
        Private ReadOnly _view As UltraListView
        ''' <summary>
        ''' AllowEdit and DefaultImage are never read in this stub, so items cannot be edited in
        ''' place and show no default image; UltraListView applies both.
        ''' </summary>
        Public Property AllowEdit As Infragistics.Win.DefaultableBoolean
        Public Property DefaultImage As Image
        Friend Sub New(ByVal view As UltraListView)
            _view = view
        End Sub
        Public Property SelectionType As SelectionType
            Get
                Return If(_view.MultiSelect, SelectionType.Multi, SelectionType.Single)
            End Get
            Set(ByVal value As SelectionType)
                _view.MultiSelect = value = SelectionType.Multi
            End Set
        End Property
        Public Property HideSelection As Infragistics.Win.DefaultableBoolean
            Get
                Return If(_view.HideSelection, Infragistics.Win.DefaultableBoolean.True, Infragistics.Win.DefaultableBoolean.False)
            End Get
            Set(ByVal value As Infragistics.Win.DefaultableBoolean)
                _view.HideSelection = value = Infragistics.Win.DefaultableBoolean.True
            End Set
        End Property
    End Class

    Public Class UltraListView
        Inherits ListView
        Implements ISupportInitialize

        Public Shadows ReadOnly Property Items As UltraListViewItemsCollection
        Public Shadows ReadOnly Property SelectedItems As UltraListViewItemsCollection
        Public ReadOnly Property ItemSettings As UltraListViewItemSettings
        Public ReadOnly Property ViewSettingsList As New UltraListViewViewSettings
        Public ReadOnly Property ViewSettingsDetails As New UltraListViewViewSettings
        Public ReadOnly Property ViewSettingsIcons As New UltraListViewViewSettings
        Public ReadOnly Property ViewSettingsThumbnails As New UltraListViewViewSettings
        Public ReadOnly Property ViewSettingsTiles As New UltraListViewViewSettings

        Public Shadows Event ItemSelectionChanged As EventHandler(Of ItemSelectionChangedEventArgs)
        Public Event ItemDoubleClick As EventHandler(Of ItemDoubleClickEventArgs)

        Public Sub New()
            Items = New UltraListViewItemsCollection(Me, False)
            SelectedItems = New UltraListViewItemsCollection(Me, True)
            ItemSettings = New UltraListViewItemSettings(Me)
            Columns.Add("", 400)
            HeaderStyle = ColumnHeaderStyle.None
            FullRowSelect = True
            HideSelection = False
            ' The layout is fixed here to Details with one headerless column, and the shadowed
            ' View property is only stored, so it never changes the layout; in UltraListView, View
            ' switches between list and details presentation.
            MyBase.View = System.Windows.Forms.View.Details
        End Sub

        Friend ReadOnly Property BaseItems As ListView.ListViewItemCollection
            Get
                Return MyBase.Items
            End Get
        End Property

        Friend ReadOnly Property BaseSelected As ListView.SelectedListViewItemCollection
            Get
                Return MyBase.SelectedItems
            End Get
        End Property

        ' Both styles show one column of values.
        Public Shadows Property View As UltraListViewStyle

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            If Columns.Count > 0 Then Columns(0).Width = Math.Max(50, ClientSize.Width - 4)
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent ItemSelectionChanged(Me, New ItemSelectionChangedEventArgs)
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim r As ListViewItem = GetItemAt(e.X, e.Y)
            If r IsNot Nothing Then RaiseEvent ItemDoubleClick(Me, New ItemDoubleClickEventArgs(DirectCast(r.Tag, UltraListViewItem)))
        End Sub

        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub, whereas the library control uses the pair
        ''' to defer initialization until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace Global.Infragistics.Win.UltraWinExplorerBar

    Public Enum GroupStyle
        [Default] = 0
        LargeImages
    End Enum

    Public Enum ItemDragStyle
        [Default] = 0
        None
    End Enum

    Public Enum ItemHotTrackStyle
        [Default] = 0
        HighlightEntireItem
    End Enum

    Public Enum UltraExplorerBarViewStyle
        [Default] = 0
        Office2007
    End Enum

    Public Enum NavigationPaneExpandedState
        [Default] = 0
        Expanded
    End Enum

    Public Class ItemEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As UltraExplorerBarItem
        Public Sub New(ByVal item As UltraExplorerBarItem)
            Me.Item = item
        End Sub
    End Class

    Public Class UltraExplorerBarGroupSettings
        Public Property AllowDrag As Infragistics.Win.DefaultableBoolean
        Public Property AllowEdit As Infragistics.Win.DefaultableBoolean
        Public Property AllowItemDrop As Infragistics.Win.DefaultableBoolean
        Public Property AllowItemUncheck As Infragistics.Win.DefaultableBoolean
        Public Property BorderStyleItemArea As Infragistics.Win.UIElementBorderStyle
        Public Property ShowToolTips As Infragistics.Win.DefaultableBoolean
        Public Property Style As GroupStyle
        Public Property HeaderVisible As Infragistics.Win.DefaultableBoolean
        Public Property HotTracking As Infragistics.Win.DefaultableBoolean
        Public Property ShowExpansionIndicator As Infragistics.Win.DefaultableBoolean
    End Class

    Public Class UltraExplorerBarItemSettings
        Public Property AllowDragCopy As ItemDragStyle
        Public Property AllowDragMove As ItemDragStyle
        Public Property AllowEdit As Infragistics.Win.DefaultableBoolean
        Public Property HotTracking As Infragistics.Win.DefaultableBoolean
        Public Property HotTrackStyle As ItemHotTrackStyle
        Public Property MaxLines As Integer
        Public Property ShowToolTips As Infragistics.Win.DefaultableBoolean
        Public Property Enabled As Infragistics.Win.DefaultableBoolean
        Public ReadOnly Property AppearancesSmall As New Infragistics.Win.UltraWinToolbars.AppearancesSmall
    End Class

    Public Class UltraExplorerBarItem
        Public Property Key As String
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
        Public ReadOnly Property Settings As New UltraExplorerBarItemSettings
        Public Sub New()
        End Sub
        Public Sub New(ByVal key As String)
            Me.Key = key
        End Sub
    End Class

    ''' <summary>
    ''' Adding or removing items here does not repaint the bar; only changes to Groups and EndUpdate
    ''' call Invalidate. The library bar shows item changes by itself.
    ''' </summary>
    Public Class UltraExplorerBarItemsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraExplorerBarItem)

        Public Sub AddRange(ByVal items As UltraExplorerBarItem())
            For Each it As UltraExplorerBarItem In items
                Add(it)
            Next
        End Sub

        Public Shadows Function GetEnumerator() As UltraExplorerBarItemEnumerator
            Return New UltraExplorerBarItemEnumerator(New List(Of UltraExplorerBarItem)(Items))
        End Function

        Public Class UltraExplorerBarItemEnumerator
            Private ReadOnly _list As List(Of UltraExplorerBarItem)
            Private _i As Integer = -1
            Friend Sub New(ByVal list As List(Of UltraExplorerBarItem))
                _list = list
            End Sub
            Public ReadOnly Property Current As UltraExplorerBarItem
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

    Public Class UltraExplorerBarGroup
        Friend Bar As UltraExplorerBar
        Public Property Key As String
        Public Property Text As String = ""
        Public ReadOnly Property Items As New UltraExplorerBarItemsCollection
        Public ReadOnly Property Settings As New UltraExplorerBarGroupSettings
        Public Sub New()
        End Sub
        Public Sub New(ByVal key As String)
            Me.Key = key
        End Sub
        Public ReadOnly Property ExplorerBar As UltraExplorerBar
            Get
                Return Bar
            End Get
        End Property
    End Class

    Public Class UltraExplorerBarGroupsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraExplorerBarGroup)
        Private ReadOnly _bar As UltraExplorerBar

        Friend Sub New(ByVal bar As UltraExplorerBar)
            _bar = bar
        End Sub

        Public Sub AddRange(ByVal groups As UltraExplorerBarGroup())
            For Each g As UltraExplorerBarGroup In groups
                Add(g)
            Next
        End Sub

        Public Shadows Function GetEnumerator() As UltraExplorerBarGroupEnumerator
            Return New UltraExplorerBarGroupEnumerator(New List(Of UltraExplorerBarGroup)(Items))
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As UltraExplorerBarGroup)
            item.Bar = _bar
            MyBase.InsertItem(index, item)
            _bar.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _bar.Invalidate()
        End Sub

        Public Class UltraExplorerBarGroupEnumerator
            Private ReadOnly _list As List(Of UltraExplorerBarGroup)
            Private _i As Integer = -1
            Friend Sub New(ByVal list As List(Of UltraExplorerBarGroup))
                _list = list
            End Sub
            Public ReadOnly Property Current As UltraExplorerBarGroup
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

    ' Draws the visible items of its groups one under the other, image and text; a click on an
    ' enabled item raises ItemClick.
    Public Class UltraExplorerBar
        Inherits Panel
        Implements ISupportInitialize

        Public ReadOnly Property Groups As UltraExplorerBarGroupsCollection
        ''' <summary>
        ''' The bar-wide GroupSettings and ItemSettings, ImageListSmall, ViewStyle and the
        ''' navigation properties are only stored in this stub. Painting reads only each group's
        ''' HeaderVisible and each item's own Enabled and small image. In UltraExplorerBar these
        ''' properties set defaults and the look.
        ''' </summary>
        Public ReadOnly Property GroupSettings As New UltraExplorerBarGroupSettings
        Public ReadOnly Property ItemSettings As New UltraExplorerBarItemSettings
        Public Property AcceptsFocus As Infragistics.Win.DefaultableBoolean
        Public Shadows Property BorderStyle As Infragistics.Win.UIElementBorderStyle
        Public Property ImageListSmall As ImageList
        Public Property ImageSizeSmall As Size = New Size(16, 16)
        Public Property NavigationAllowGroupReorder As Boolean
        Public Property NavigationOverflowButtonAreaVisible As Boolean
        Public Property NavigationPaneExpandedState As NavigationPaneExpandedState
        Public Property ShowDefaultContextMenu As Boolean
        Public Property ViewStyle As UltraExplorerBarViewStyle

        Public Event ItemClick As EventHandler(Of ItemEventArgs)

        Public Sub New()
            Groups = New UltraExplorerBarGroupsCollection(Me)
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        ''' <summary>
        ''' BeginUpdate does nothing and EndUpdate only repaints in this stub, whereas
        ''' UltraExplorerBar suspends painting between the two calls.
        ''' </summary>
        Public Sub BeginUpdate()
        End Sub
        Public Sub EndUpdate()
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private Function ItemRects() As List(Of KeyValuePair(Of Object, Rectangle))
            Dim res As New List(Of KeyValuePair(Of Object, Rectangle))
            Dim y As Integer = 4
            Dim h As Integer = Math.Max(ImageSizeSmall.Height, Font.Height) + 8
            For Each g As UltraExplorerBarGroup In Groups
                If g.Settings.HeaderVisible <> Infragistics.Win.DefaultableBoolean.False Then
                    ' Group headers are drawn as plain bold text with no expansion control, so
                    ' every group's visible items are always shown. UltraExplorerBar lets groups
                    ' collapse.
                    res.Add(New KeyValuePair(Of Object, Rectangle)(g, New Rectangle(4, y, Width - 8, Font.Height + 6)))
                    y += Font.Height + 8
                End If
                For Each it As UltraExplorerBarItem In g.Items
                    If Not it.Visible Then Continue For
                    res.Add(New KeyValuePair(Of Object, Rectangle)(it, New Rectangle(4, y, Width - 8, h)))
                    y += h + 2
                Next
            Next
            Return res
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each kv As KeyValuePair(Of Object, Rectangle) In ItemRects()
                Dim r As Rectangle = kv.Value
                If TypeOf kv.Key Is UltraExplorerBarGroup Then
                    Using f As New Font(Font, FontStyle.Bold)
                        TextRenderer.DrawText(e.Graphics, DirectCast(kv.Key, UltraExplorerBarGroup).Text, f, r, ForeColor, TextFormatFlags.VerticalCenter)
                    End Using
                    Continue For
                End If
                Dim it As UltraExplorerBarItem = DirectCast(kv.Key, UltraExplorerBarItem)
                Dim img As Image = TryCast(it.Settings.AppearancesSmall.Appearance.Image, Image)
                If img IsNot Nothing Then e.Graphics.DrawImage(img, r.X + 2, r.Y + (r.Height - ImageSizeSmall.Height) \ 2, ImageSizeSmall.Width, ImageSizeSmall.Height)
                Dim tr As New Rectangle(r.X + ImageSizeSmall.Width + 8, r.Y, r.Width - ImageSizeSmall.Width - 8, r.Height)
                Dim enabled As Boolean = it.Settings.Enabled <> Infragistics.Win.DefaultableBoolean.False
                TextRenderer.DrawText(e.Graphics, it.Text, Font, tr, If(enabled, ForeColor, SystemColors.GrayText), TextFormatFlags.VerticalCenter)
            Next
        End Sub

        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            For Each kv As KeyValuePair(Of Object, Rectangle) In ItemRects()
                Dim it As UltraExplorerBarItem = TryCast(kv.Key, UltraExplorerBarItem)
                If it IsNot Nothing AndAlso kv.Value.Contains(e.Location) AndAlso it.Settings.Enabled <> Infragistics.Win.DefaultableBoolean.False Then
                    RaiseEvent ItemClick(Me, New ItemEventArgs(it))
                    Return
                End If
            Next
        End Sub
    End Class

End Namespace
