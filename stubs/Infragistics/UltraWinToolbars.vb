' A plain stand-in for Infragistics.Win.UltraWinToolbars (Infragistics NetAdvantage for Windows
' Forms): the toolbars manager keeps the tools and toolbars the designer gives it and builds the
' visible toolbars as Windows Forms menu and tool strips inside its dock areas. Clicks, value
' changes and shortcuts come back as the manager's events with the tool.
Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms

Namespace Global.Infragistics.Win.UltraWinToolbars

    Public Enum DockedPosition
        Top = 0
        Bottom
        Left
        Right
    End Enum

    Public Enum ToolbarStyle
        [Default] = 0
        Office2007
        VisualStudio2005
        WindowsXP
    End Enum

    Public Enum GrabHandleStyle
        [Default] = 0
        None
        Hidden
        Light
        [Single]
        NotPresent
        Prefix
        Solid
    End Enum

    Public Enum MenuAnimationStyle
        None = 0
        Fade
        Unfold
        Slide
        Random
        System
    End Enum

    Public Enum RuntimeCustomizationOptions
        None = 0
    End Enum

    Public Enum ToolDisplayStyle
        [Default] = 0
        ImageAndText
        ImageOnlyOnToolbars
        TextOnlyAlways
        ImageOnlyInMenus
        Image
    End Enum

    Public Enum DropDownArrowStyle
        [Default] = 0
        None
        Segmented
    End Enum

    Public Class AppearancesSmall
        Public Property Appearance As New Infragistics.Win.Appearance
    End Class

    ' Properties shared by every instance of a tool: they live on the tool in the manager's Tools
    ' and show on each menu item or button made for it.
    Public Class SharedProps
        Private _caption As String = ""
        Private _enabled As Boolean = True
        Private _visible As Boolean = True
        Private _tip As String = ""
        Private _shortcut As Shortcut
        Friend ReadOnly Tool As ToolBase
        Friend ReadOnly Items As New List(Of ToolStripItem)
        Public Property DisplayStyle As ToolDisplayStyle
        ''' <summary>
        ''' Only stored: an item never stretches to fill its toolbar's free space here, as a sprung
        ''' tool does in Infragistics.
        ''' </summary>
        Public Property Spring As Boolean
        Public ReadOnly Property AppearancesSmall As New AppearancesSmall

        Friend Sub New(ByVal tool As ToolBase)
            Me.Tool = tool
        End Sub

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(ByVal value As String)
                _caption = If(value, "")
                Apply()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(ByVal value As Boolean)
                _enabled = value
                Apply()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                Apply()
            End Set
        End Property
        Public Property ToolTipText As String
            Get
                Return _tip
            End Get
            Set(ByVal value As String)
                _tip = If(value, "")
                Apply()
            End Set
        End Property
        Public Property Shortcut As Shortcut
            Get
                Return _shortcut
            End Get
            Set(ByVal value As Shortcut)
                _shortcut = value
                Apply()
            End Set
        End Property

        ' Shows the current state on every item built for the tool.
        Friend Sub Apply()
            For Each it As ToolStripItem In Items
                If Not TypeOf it Is ToolStripControlHost Then it.Text = _caption
                it.Enabled = _enabled
                it.Visible = _visible
                it.ToolTipText = _tip
                Dim mi As ToolStripMenuItem = TryCast(it, ToolStripMenuItem)
                If mi IsNot Nothing AndAlso _shortcut <> Shortcut.None Then
                    mi.ShortcutKeyDisplayString = New KeysConverter().ConvertToString(CType(_shortcut, Keys))
                End If
                ToolBase.Showing += 1
                Try
                    Tool.ShowState(it)
                Finally
                    ToolBase.Showing -= 1
                End Try
            Next
        End Sub
    End Class

    Public Class InstanceProps
        Public Property IsFirstInGroup As Boolean
        Public Property Width As Integer
    End Class

    ' A tool. The one in the manager's Tools holds the state; the instances placed on toolbars and
    ' menus (same key) read and write it.
    Public MustInherit Class ToolBase
        Private ReadOnly _shared As SharedProps
        Private _tag As Object
        Friend Parent As ToolsCollection
        ' Set while items are shown the tools' state, so their change events are not the user's.
        Friend Shared Showing As Integer
        Public ReadOnly Property Key As String
        Public ReadOnly Property InstanceProps As New InstanceProps

        Protected Sub New(ByVal key As String)
            Me.Key = key
            _shared = New SharedProps(Me)
        End Sub

        Public ReadOnly Property SharedProps As SharedProps
            Get
                Dim r As ToolBase = Root
                If r IsNot Me Then Return r.SharedProps
                Return _shared
            End Get
        End Property

        Public ReadOnly Property SharedPropsInternal As SharedProps
            Get
                Return SharedProps
            End Get
        End Property

        Public Property Tag As Object
            Get
                Dim r As ToolBase = Root
                If r IsNot Me AndAlso _tag Is Nothing Then Return r.Tag
                Return _tag
            End Get
            Set(ByVal value As Object)
                _tag = value
            End Set
        End Property

        Friend ReadOnly Property Manager As UltraToolbarsManager
            Get
                If Parent Is Nothing Then Return Nothing
                Dim o As Object = Parent.Owner
                If TypeOf o Is UltraToolbarsManager Then Return DirectCast(o, UltraToolbarsManager)
                If TypeOf o Is UltraToolbar Then Return DirectCast(o, UltraToolbar).Manager
                If TypeOf o Is ToolBase Then Return DirectCast(o, ToolBase).Manager
                Return Nothing
            End Get
        End Property

        ' The tool of the same key in the manager's Tools (or this one).
        Friend ReadOnly Property Root As ToolBase
            Get
                If Parent IsNot Nothing AndAlso TypeOf Parent.Owner Is UltraToolbarsManager Then Return Me
                Dim m As UltraToolbarsManager = Manager
                If m IsNot Nothing AndAlso m.Tools.Exists(Key) Then Return m.Tools(Key)
                Return Me
            End Get
        End Property

        ' Shows the tool's own state (check, text, list) on one of its items.
        Friend Overridable Sub ShowState(ByVal it As ToolStripItem)
        End Sub

        ' Makes the item for this instance, for a menu or a toolbar.
        Friend Overridable Function MakeItem(ByVal inMenu As Boolean) As ToolStripItem
            If inMenu Then Return New ToolStripMenuItem
            Return New ToolStripButton
        End Function
    End Class

    Public Class ButtonTool
        Inherits ToolBase
        Public Sub New(ByVal key As String)
            MyBase.New(key)
        End Sub
    End Class

    Public Class OptionSet
        Public ReadOnly Property Key As String
        Public Property AllowAllUp As Boolean = True
        Public Sub New(ByVal key As String)
            Me.Key = key
        End Sub
    End Class

    ' Setting Checked raises ToolClick, as a click does.
    Public Class StateButtonTool
        Inherits ButtonTool
        Private _checked As Boolean
        Public Property OptionSetKey As String

        Public Sub New(ByVal key As String)
            MyBase.New(key)
        End Sub
        Public Sub New(ByVal key As String, ByVal optionSetKey As String)
            MyBase.New(key)
            Me.OptionSetKey = optionSetKey
        End Sub

        Public Property Checked As Boolean
            Get
                Dim r As StateButtonTool = DirectCast(Root, StateButtonTool)
                If r IsNot Me Then Return r.Checked
                Return _checked
            End Get
            Set(ByVal value As Boolean)
                Dim r As StateButtonTool = DirectCast(Root, StateButtonTool)
                If r IsNot Me Then
                    r.Checked = value
                    Return
                End If
                If _checked = value Then Return
                _checked = value
                ' In an option set only one tool is checked.
                Dim m As UltraToolbarsManager = Manager
                If value AndAlso Not String.IsNullOrEmpty(OptionSetKey) AndAlso m IsNot Nothing Then
                    For Each t As ToolBase In m.Tools
                        Dim s As StateButtonTool = TryCast(t, StateButtonTool)
                        If s IsNot Nothing AndAlso s IsNot Me AndAlso s.OptionSetKey = OptionSetKey AndAlso s._checked Then
                            s._checked = False
                            s.SharedProps.Apply()
                        End If
                    Next
                End If
                SharedProps.Apply()
                If m IsNot Nothing Then m.RaiseToolClick(Me)
            End Set
        End Property

        ' A click checks the tool; a checked tool unchecks unless its option set keeps one down.
        Friend Sub Toggle()
            Dim allowUp As Boolean = True
            Dim m As UltraToolbarsManager = Manager
            If Not String.IsNullOrEmpty(OptionSetKey) AndAlso m IsNot Nothing Then
                For Each os As OptionSet In m.OptionSets
                    If os.Key = OptionSetKey Then allowUp = os.AllowAllUp
                Next
            End If
            If Checked Then
                If allowUp Then Checked = False
            Else
                Checked = True
            End If
        End Sub

        Friend Overrides Sub ShowState(ByVal it As ToolStripItem)
            If TypeOf it Is ToolStripMenuItem Then DirectCast(it, ToolStripMenuItem).Checked = _checked
            If TypeOf it Is ToolStripButton Then DirectCast(it, ToolStripButton).Checked = _checked
        End Sub
    End Class

    Public Class PopupMenuTool
        Inherits ToolBase
        Public ReadOnly Property Tools As ToolsCollection
        ''' <summary>
        ''' Only stored. On a toolbar, a popup menu tool always becomes a drop-down button whose
        ''' whole face opens the menu and raises no ToolClick. In Infragistics, Segmented gives the
        ''' tool a separate arrow beside a clickable button part.
        ''' </summary>
        Public Property DropDownArrowStyle As DropDownArrowStyle

        Public Sub New(ByVal key As String)
            MyBase.New(key)
            Tools = New ToolsCollection(Me)
        End Sub

        Friend Overrides Function MakeItem(ByVal inMenu As Boolean) As ToolStripItem
            If inMenu Then Return New ToolStripMenuItem
            Return New ToolStripDropDownButton
        End Function
    End Class

    Public Class PopupGalleryTool
        Inherits PopupMenuTool
        Public Sub New(ByVal key As String)
            MyBase.New(key)
        End Sub
    End Class

    ' A tool editing a value in a text box or a list on the toolbar.
    Public Class ComboBoxTool
        Inherits TextBoxTool
        Private _list As New Infragistics.Win.ValueList
        Private _index As Integer = -1
        Private _text As String = ""

        Public Sub New(ByVal key As String)
            MyBase.New(key)
            AddHandler _list.ValueListItems.Changed, AddressOf ListChanged
        End Sub

        Private Sub ListChanged(ByVal sender As Object, ByVal e As EventArgs)
            SharedProps.Apply()
        End Sub

        Private ReadOnly Property R As ComboBoxTool
            Get
                Return DirectCast(Root, ComboBoxTool)
            End Get
        End Property

        Public Property ValueList As Infragistics.Win.ValueList
            Get
                Return R._list
            End Get
            Set(ByVal value As Infragistics.Win.ValueList)
                Dim t As ComboBoxTool = R
                RemoveHandler t._list.ValueListItems.Changed, AddressOf t.ListChanged
                t._list = value
                AddHandler value.ValueListItems.Changed, AddressOf t.ListChanged
                t.SharedProps.Apply()
            End Set
        End Property

        Public Property SelectedIndex As Integer
            Get
                Dim t As ComboBoxTool = R
                If t._index >= t._list.ValueListItems.Count Then Return -1
                Return t._index
            End Get
            Set(ByVal value As Integer)
                Dim t As ComboBoxTool = R
                If value < 0 OrElse value >= t._list.ValueListItems.Count Then value = -1
                t._index = value
                If value >= 0 Then t._text = t._list.ValueListItems(value).DisplayText
                t.SharedProps.Apply()
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Dim t As ComboBoxTool = R
                If t.SelectedIndex >= 0 Then Return t._list.ValueListItems(t._index).DisplayText
                Return t._text
            End Get
            Set(ByVal value As String)
                Dim t As ComboBoxTool = R
                t._text = If(value, "")
                t._index = -1
                For i As Integer = 0 To t._list.ValueListItems.Count - 1
                    If t._list.ValueListItems(i).DisplayText = t._text Then
                        t._index = i
                        Exit For
                    End If
                Next
                t.SharedProps.Apply()
            End Set
        End Property

        Public Property Value As Object
            Get
                Dim t As ComboBoxTool = R
                If t.SelectedIndex >= 0 Then Return t._list.ValueListItems(t._index).DataValue
                If t._text = "" Then Return Nothing
                Return t._text
            End Get
            Set(ByVal value As Object)
                Dim t As ComboBoxTool = R
                For i As Integer = 0 To t._list.ValueListItems.Count - 1
                    Dim dv As Object = t._list.ValueListItems(i).DataValue
                    If Object.Equals(dv, value) OrElse (dv IsNot Nothing AndAlso value IsNot Nothing AndAlso dv.ToString = value.ToString) Then
                        t.SelectedIndex = i
                        Return
                    End If
                Next
                t.Text = If(value Is Nothing, "", value.ToString)
            End Set
        End Property

        Friend Overrides Function MakeItem(ByVal inMenu As Boolean) As ToolStripItem
            Dim cb As New ToolStripComboBox
            If InstanceProps.Width > 0 Then cb.Width = InstanceProps.Width
            Return cb
        End Function

        ' Fills the list box from the value list and shows the selection.
        Friend Overrides Sub ShowState(ByVal it As ToolStripItem)
            Dim cb As ToolStripComboBox = TryCast(it, ToolStripComboBox)
            If cb Is Nothing Then Return
            If Not cb.Items.Cast(Of Object).SequenceEqual(_list.ValueListItems) Then
                cb.Items.Clear()
                For Each v As Infragistics.Win.ValueListItem In _list.ValueListItems
                    cb.Items.Add(v)
                Next
            End If
            If cb.SelectedIndex <> SelectedIndex Then cb.SelectedIndex = SelectedIndex
            If SelectedIndex < 0 AndAlso cb.Text <> Text Then cb.Text = Text
        End Sub
    End Class

    Public Class FontListTool
        Inherits ComboBoxTool
        Public Sub New(ByVal key As String)
            MyBase.New(key)
            For Each f As FontFamily In FontFamily.Families
                ValueList.ValueListItems.Add(f.Name, f.Name)
            Next
        End Sub
    End Class

    Public Class TextBoxTool
        Inherits ToolBase
        Private _text As String = ""
        Public Property MaxLength As Integer

        Public Sub New(ByVal key As String)
            MyBase.New(key)
        End Sub

        Public Overridable Property Text As String
            Get
                Return DirectCast(Root, TextBoxTool)._text
            End Get
            Set(ByVal value As String)
                Dim r As TextBoxTool = DirectCast(Root, TextBoxTool)
                Dim changed As Boolean = r._text <> If(value, "")
                r._text = If(value, "")
                r.SharedProps.Apply()
                ' A change of the text, typed or set in code, raises the manager's ToolValueChanged.
                If changed AndAlso Manager IsNot Nothing Then Manager.RaiseToolValueChanged(Me)
            End Set
        End Property

        ' The text box shown by one of the tool's items.
        Friend Shared Function Box(ByVal it As ToolStripItem) As TextBoxBase
            Dim h As ToolStripControlHost = TryCast(it, ToolStripControlHost)
            If h Is Nothing Then Return Nothing
            Return TryCast(h.Control, TextBoxBase)
        End Function

        ' Setting it puts the caret in the tool's box.
        Public Property IsInEditMode As Boolean
            Get
                For Each it As ToolStripItem In SharedProps.Items
                    If Box(it) IsNot Nothing AndAlso Box(it).Focused Then Return True
                Next
                Return False
            End Get
            Set(ByVal value As Boolean)
                If Not value Then Return
                For Each it As ToolStripItem In SharedProps.Items
                    If Box(it) IsNot Nothing AndAlso it.Available Then
                        Box(it).Focus()
                        Exit For
                    End If
                Next
            End Set
        End Property

        Friend Overrides Function MakeItem(ByVal inMenu As Boolean) As ToolStripItem
            Dim tb As New ToolStripTextBox
            Dim r As TextBoxTool = DirectCast(Root, TextBoxTool)
            If r.MaxLength > 0 Then tb.MaxLength = r.MaxLength
            ' Mono sizes a tool strip's text box to its text: the box keeps the tool's width.
            If InstanceProps.Width > 0 Then tb.TextBox.MinimumSize = New Size(InstanceProps.Width, 0)
            tb.TextBox.MaximumSize = tb.TextBox.MinimumSize
            Return tb
        End Function

        Friend Overrides Sub ShowState(ByVal it As ToolStripItem)
            If Box(it) IsNot Nothing AndAlso it.Text <> _text Then it.Text = _text
        End Sub
    End Class

    ' A text tool with a mask (digits "9", "#", "n"; other characters are literals): Value is
    ' the text typed with its literals.
    Public Class MaskedEditTool
        Inherits TextBoxTool
        Public Property MaskInput As String
        Public Property PromptChar As Char = "_"c

        Public Sub New(ByVal key As String)
            MyBase.New(key)
        End Sub

        ' Without any digit or letter typed the value is empty.
        Public Property Value As Object
            Get
                If Not Text.Any(Function(ch) Char.IsLetterOrDigit(ch)) Then Return ""
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = If(value Is Nothing OrElse IsDBNull(value), "", value.ToString)
            End Set
        End Property

        ''' <summary>
        ''' Only '9', 'n' and '#' become placeholders. Every other character is escaped into a
        ''' literal and shows as fixed text, including Infragistics mask characters such as 'a',
        ''' '&amp;', '&gt;' and '&lt;' and tokens in braces, which in Infragistics accept input,
        ''' change case or expand.
        ''' </summary>
        Friend Overrides Function MakeItem(ByVal inMenu As Boolean) As ToolStripItem
            Dim r As MaskedEditTool = DirectCast(Root, MaskedEditTool)
            Dim mask As New System.Text.StringBuilder
            For Each ch As Char In If(r.MaskInput, "")
                If ch = "9"c OrElse ch = "n"c Then
                    mask.Append("9"c)
                ElseIf ch = "#"c Then
                    mask.Append("#"c)
                Else
                    mask.Append("\"c).Append(ch)
                End If
            Next
            Dim mtb As New MaskedTextBox(mask.ToString)
            mtb.PromptChar = r.PromptChar
            mtb.TextMaskFormat = MaskFormat.IncludeLiterals
            mtb.InsertKeyMode = InsertKeyMode.Overwrite
            Dim h As New ToolStripControlHost(mtb)
            mtb.MinimumSize = New Size(If(InstanceProps.Width > 0, InstanceProps.Width, TextRenderer.MeasureText(If(r.MaskInput, ""), SystemFonts.MenuFont).Width + 8), 0)
            Return h
        End Function

        Public WriteOnly Property SelectionStart As Integer
            Set(ByVal value As Integer)
                For Each it As ToolStripItem In SharedProps.Items
                    If Box(it) IsNot Nothing Then Box(it).SelectionStart = Math.Min(value, Box(it).TextLength)
                Next
            End Set
        End Property

        Public WriteOnly Property SelectionLength As Integer
            Set(ByVal value As Integer)
                For Each it As ToolStripItem In SharedProps.Items
                    If Box(it) IsNot Nothing Then Box(it).SelectionLength = value
                Next
            End Set
        End Property
    End Class

    ' A button choosing a colour with the colour dialog.
    Public Class PopupColorPickerTool
        Inherits ToolBase
        Private _color As Color = Color.Black
        Public Property DropDownArrowStyle As DropDownArrowStyle

        Public Sub New(ByVal key As String)
            MyBase.New(key)
        End Sub

        Public Property SelectedColor As Color
            Get
                Return DirectCast(Root, PopupColorPickerTool)._color
            End Get
            Set(ByVal value As Color)
                Dim r As PopupColorPickerTool = DirectCast(Root, PopupColorPickerTool)
                r._color = value
                r.SharedProps.Apply()
            End Set
        End Property

        Friend Overrides Sub ShowState(ByVal it As ToolStripItem)
            it.ForeColor = _color
        End Sub
    End Class

    Public Class ToolEnumerator
        Implements IEnumerator
        Private ReadOnly _list As List(Of ToolBase)
        Private _i As Integer = -1

        Friend Sub New(ByVal list As List(Of ToolBase))
            _list = list
        End Sub
        Public ReadOnly Property Current As ToolBase
            Get
                Return _list(_i)
            End Get
        End Property
        Private ReadOnly Property CurrentObject As Object Implements IEnumerator.Current
            Get
                Return _list(_i)
            End Get
        End Property
        Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
            _i += 1
            Return _i < _list.Count
        End Function
        Public Sub Reset() Implements IEnumerator.Reset
            _i = -1
        End Sub
    End Class

    Public Class ToolsCollectionBase
        Implements IEnumerable
        Friend ReadOnly List As New List(Of ToolBase)
        Friend ReadOnly Owner As Object

        Friend Sub New(ByVal owner As Object)
            Me.Owner = owner
        End Sub

        Public Function GetEnumerator() As ToolEnumerator
            Return New ToolEnumerator(New List(Of ToolBase)(List))
        End Function
        Private Function GetObjectEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class ToolsCollection
        Inherits ToolsCollectionBase

        Friend Sub New(ByVal owner As Object)
            MyBase.New(owner)
        End Sub

        Default Public ReadOnly Property Item(ByVal key As String) As ToolBase
            Get
                For Each t As ToolBase In List
                    If String.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase) Then Return t
                Next
                Throw New ArgumentException("Key not found: " & key)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ToolBase
            Get
                Return List(index)
            End Get
        End Property

        Public Function Exists(ByVal key As String) As Boolean
            For Each t As ToolBase In List
                If String.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase) Then Return True
            Next
            Return False
        End Function

        Public Sub AddRange(ByVal tools As ToolBase())
            For Each t As ToolBase In tools
                t.Parent = Me
                List.Add(t)
            Next
        End Sub
    End Class

    ''' <summary>
    ''' None of these settings is read. Toolbars here cannot be dragged, redocked, floated, hidden
    ''' or customized by the user, whereas Infragistics offers these unless the settings turn them
    ''' off.
    ''' </summary>
    Public Class ToolbarSettings
        Public Property AllowCustomize As Infragistics.Win.DefaultableBoolean
        Public Property AllowDockBottom As Infragistics.Win.DefaultableBoolean
        Public Property AllowDockLeft As Infragistics.Win.DefaultableBoolean
        Public Property AllowDockRight As Infragistics.Win.DefaultableBoolean
        Public Property AllowDockTop As Infragistics.Win.DefaultableBoolean
        Public Property AllowFloating As Infragistics.Win.DefaultableBoolean
        Public Property AllowHiding As Infragistics.Win.DefaultableBoolean
        Public Property FillEntireRow As Infragistics.Win.DefaultableBoolean
        Public Property GrabHandleStyle As GrabHandleStyle
    End Class

    Public Class UltraToolbar
        Private _visible As Boolean = True
        Friend Manager As UltraToolbarsManager
        Public ReadOnly Property Key As String
        Public Property Text As String
        Public Property DockedColumn As Integer
        Public Property DockedRow As Integer
        Public Property DockedPosition As DockedPosition
        Public Property IsMainMenuBar As Boolean
        ''' <summary>
        ''' FloatingLocation and FloatingSize are only stored: each visible toolbar is built into
        ''' the dock area matching its DockedPosition, never into a floating window.
        ''' </summary>
        Public Property FloatingLocation As Point
        Public Property FloatingSize As Size
        Public ReadOnly Property Settings As New ToolbarSettings
        Public ReadOnly Property NonInheritedTools As ToolsCollection

        Public Sub New(ByVal key As String)
            Me.Key = key
            NonInheritedTools = New ToolsCollection(Me)
        End Sub

        Public ReadOnly Property Tools As ToolsCollection
            Get
                ' The same collection as NonInheritedTools. This stub merges no tools into a
                ' toolbar, whereas in Infragistics Tools also lists tools inherited through MDI
                ' merging and NonInheritedTools leaves them out.
                Return NonInheritedTools
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                If _visible = value Then Return
                _visible = value
                If Manager IsNot Nothing Then Manager.ToolbarChanged(Me)
            End Set
        End Property
    End Class

    Public Class UltraToolbarsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraToolbar)
        Private ReadOnly _manager As UltraToolbarsManager

        Friend Sub New(ByVal manager As UltraToolbarsManager)
            _manager = manager
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal key As String) As UltraToolbar
            Get
                For Each tb As UltraToolbar In Me
                    If String.Equals(tb.Key, key, StringComparison.OrdinalIgnoreCase) Then Return tb
                Next
                Throw New ArgumentException("Key not found: " & key)
            End Get
        End Property

        Public Sub AddRange(ByVal toolbars As UltraToolbar())
            For Each tb As UltraToolbar In toolbars
                Add(tb)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As UltraToolbar)
            item.Manager = _manager
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class ToolEventArgs
        Inherits EventArgs
        Public ReadOnly Property Tool As ToolBase
        Public Sub New(ByVal tool As ToolBase)
            Me.Tool = tool
        End Sub
    End Class

    Public Class ToolClickEventArgs
        Inherits ToolEventArgs
        Public Sub New(ByVal tool As ToolBase)
            MyBase.New(tool)
        End Sub
    End Class

    Public Class ToolDropdownEventArgs
        Inherits ToolEventArgs
        Public Sub New(ByVal tool As ToolBase)
            MyBase.New(tool)
        End Sub
    End Class

    Public Class BeforeToolEnterEditModeEventArgs
        Inherits ToolEventArgs
        Public Property Cancel As Boolean
        Public Sub New(ByVal tool As ToolBase)
            MyBase.New(tool)
        End Sub
    End Class

    Public Class ToolKeyEventArgs
        Inherits KeyEventArgs
        Public ReadOnly Property Tool As ToolBase
        Public Sub New(ByVal tool As ToolBase, ByVal keyData As Keys)
            MyBase.New(keyData)
            Me.Tool = tool
        End Sub
    End Class

    Public Class ToolbarModifiedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Toolbar As UltraToolbar
        Public Sub New(ByVal toolbar As UltraToolbar)
            Me.Toolbar = toolbar
        End Sub
    End Class

    ' One side of the form where the manager shows its docked toolbars.
    Public Class UltraToolbarsDockArea
        Inherits Panel
        Private _manager As UltraToolbarsManager
        Private _pos As DockedPosition

        Public Property ToolbarsManager As UltraToolbarsManager
            Get
                Return _manager
            End Get
            Set(ByVal value As UltraToolbarsManager)
                If _manager IsNot Nothing Then _manager.DockAreas.Remove(Me)
                _manager = value
                If value IsNot Nothing Then
                    value.DockAreas.Add(Me)
                    value.Rebuild()
                End If
            End Set
        End Property

        Public Property DockedPosition As DockedPosition
            Get
                Return _pos
            End Get
            Set(ByVal value As DockedPosition)
                _pos = value
                Dock = New DockStyle() {DockStyle.Top, DockStyle.Bottom, DockStyle.Left, DockStyle.Right}(value)
            End Set
        End Property
    End Class

    ' Keeps the tools and toolbars, builds the docked toolbars as strips and raises the events.
    Public Class UltraToolbarsManager
        Inherits Component
        Implements ISupportInitialize, IMessageFilter

        Private _init As Boolean
        Private _building As Boolean
        Private _update As Integer
        Private _visible As Boolean = True
        Friend ReadOnly DockAreas As New List(Of UltraToolbarsDockArea)
        Public ReadOnly Property Tools As ToolsCollection
        Public ReadOnly Property Toolbars As UltraToolbarsCollection
        Public ReadOnly Property ToolbarSettings As New ToolbarSettings
        Public ReadOnly Property OptionSets As New List(Of OptionSet)
        Public Property DesignerFlags As Integer
        Public Property RuntimeCustomizationOptions As RuntimeCustomizationOptions
        ''' <summary>
        ''' ShowFullMenusDelay and AlwaysShowMenusExpanded are never read: menus here always list
        ''' every visible tool at once, without Infragistics' personalized menus that hold back
        ''' rarely used items.
        ''' </summary>
        Public Property ShowFullMenusDelay As Integer
        ''' <summary>
        ''' Style, MenuAnimationStyle, LockToolbars and ImageSizeSmall are never read. Strips use
        ''' the Windows Forms renderer, menus open without animation, and images are not rescaled to
        ''' ImageSizeSmall as Infragistics does.
        ''' </summary>
        Public Property Style As ToolbarStyle
        Public Property DockWithinContainer As Control
        Public Property DockWithinContainerBaseType As Type
        Public Property LockToolbars As Boolean
        Public Property MenuAnimationStyle As MenuAnimationStyle
        Public Property ImageListSmall As ImageList
        Public Property ImageSizeSmall As Size
        ''' <summary>
        ''' Never read: a tool's tooltip shows its ToolTipText alone, without the shortcut, even
        ''' when this is True.
        ''' </summary>
        Public Property ShowShortcutsInToolTips As Boolean
        Public Property AlwaysShowMenusExpanded As Infragistics.Win.DefaultableBoolean
        Public Property SettingsKey As String

        Public Event ToolClick As EventHandler(Of ToolClickEventArgs)
        Public Event AfterToolCloseup As EventHandler(Of ToolDropdownEventArgs)
        Public Event ToolValueChanged As EventHandler(Of ToolEventArgs)
        Public Event BeforeToolEnterEditMode As EventHandler(Of BeforeToolEnterEditModeEventArgs)
        Public Event ToolKeyDown As EventHandler(Of ToolKeyEventArgs)
        Public Event ToolbarModified As EventHandler(Of ToolbarModifiedEventArgs)

        Public Sub New()
            Tools = New ToolsCollection(Me)
            Toolbars = New UltraToolbarsCollection(Me)
            Application.AddMessageFilter(Me)
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            Application.RemoveMessageFilter(Me)
            MyBase.Dispose(disposing)
        End Sub

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                For Each da As UltraToolbarsDockArea In DockAreas
                    da.Visible = value
                Next
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _init = False
            Rebuild()
        End Sub

        Public Sub BeginUpdate()
            _update += 1
        End Sub

        Public Sub EndUpdate()
            If _update > 0 Then _update -= 1
            Rebuild()
        End Sub

        ' Shows the popup menu tool of that key at the mouse.
        Public Sub ShowPopup(ByVal key As String)
            Dim p As PopupMenuTool = TryCast(Tools(key), PopupMenuTool)
            If p Is Nothing Then Return
            Dim cms As New ContextMenuStrip
            cms.ImageList = ImageListSmall
            Fill(cms.Items, p.Tools)
            AddHandler cms.Closed, Sub(s, e)
                                       Forget(cms.Items)
                                       RaiseEvent AfterToolCloseup(Me, New ToolDropdownEventArgs(p))
                                   End Sub
            cms.Show(Cursor.Position)
        End Sub

        ' Builds the visible docked toolbars into the dock areas, one strip per row.
        Friend Sub Rebuild()
            If _init OrElse _update > 0 OrElse _building Then Return
            _building = True
            Try
                For Each t As ToolBase In Tools
                    t.SharedProps.Items.Clear()
                Next
                For Each da As UltraToolbarsDockArea In DockAreas
                    da.SuspendLayout()
                    ' The old strips go at once but are disposed later: a click on one may be running.
                    For Each c As Control In New ArrayList(da.Controls)
                        da.Controls.Remove(c)
                        If da.IsHandleCreated Then da.BeginInvoke(New MethodInvoker(AddressOf c.Dispose)) Else c.Dispose()
                    Next
                    Dim vertical As Boolean = da.DockedPosition = DockedPosition.Left OrElse da.DockedPosition = DockedPosition.Right
                    Dim rows As New SortedDictionary(Of Integer, List(Of UltraToolbar))
                    For Each tb As UltraToolbar In Toolbars
                        If tb.Visible AndAlso tb.DockedPosition = da.DockedPosition Then
                            If Not rows.ContainsKey(tb.DockedRow) Then rows(tb.DockedRow) = New List(Of UltraToolbar)
                            rows(tb.DockedRow).Add(tb)
                        End If
                    Next
                    Dim total As Integer = 0
                    For Each row As List(Of UltraToolbar) In rows.Values
                        row.Sort(Function(a, b) a.DockedColumn.CompareTo(b.DockedColumn))
                        Dim strip As ToolStrip
                        If row.Exists(Function(tb) tb.IsMainMenuBar) Then strip = New MenuStrip Else strip = New ToolStrip
                        strip.GripStyle = ToolStripGripStyle.Hidden
                        strip.ImageList = ImageListSmall
                        If vertical Then
                            strip.Dock = DockStyle.Left
                            strip.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow
                        Else
                            strip.Dock = DockStyle.Top
                        End If
                        For Each tb As UltraToolbar In row
                            If strip.Items.Count > 0 Then strip.Items.Add(New ToolStripSeparator)
                            Fill(strip.Items, tb.NonInheritedTools, TypeOf strip Is MenuStrip)
                        Next
                        da.Controls.Add(strip)
                        strip.BringToFront()
                        total += If(vertical, strip.PreferredSize.Width, strip.PreferredSize.Height)
                    Next
                    If vertical Then da.Width = total Else da.Height = total
                    da.ResumeLayout()
                Next
            Finally
                _building = False
            End Try
        End Sub

        ' Adds an item for each tool instance; popup menus get their sub-items.
        Private Sub Fill(ByVal items As ToolStripItemCollection, ByVal tools As ToolsCollection, Optional ByVal inMenu As Boolean = True)
            For Each t As ToolBase In tools
                Dim r As ToolBase = t.Root
                If t.InstanceProps.IsFirstInGroup AndAlso items.Count > 0 Then items.Add(New ToolStripSeparator)
                Dim it As ToolStripItem = t.MakeItem(inMenu)
                it.Tag = t
                ' Only the Image of the tool's small appearance is used; its colours, font and
                ' other settings are not applied to the item, unlike Infragistics.
                Dim app As Infragistics.Win.Appearance = r.SharedProps.AppearancesSmall.Appearance
                If app IsNot Nothing Then
                    If TypeOf app.Image Is Image Then
                        it.Image = DirectCast(app.Image, Image)
                    ElseIf TypeOf app.Image Is String AndAlso ImageListSmall IsNot Nothing Then
                        it.ImageKey = DirectCast(app.Image, String)
                    ElseIf TypeOf app.Image Is Integer AndAlso ImageListSmall IsNot Nothing Then
                        it.ImageIndex = DirectCast(app.Image, Integer)
                    End If
                End If
                If Not inMenu AndAlso app IsNot Nothing AndAlso app.Image IsNot Nothing Then
                    Select Case r.SharedProps.DisplayStyle
                        Case ToolDisplayStyle.ImageAndText, ToolDisplayStyle.ImageOnlyInMenus
                            it.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                        Case ToolDisplayStyle.TextOnlyAlways
                            it.DisplayStyle = ToolStripItemDisplayStyle.Text
                        Case Else
                            it.DisplayStyle = If(Blank(app.Image), ToolStripItemDisplayStyle.Text, ToolStripItemDisplayStyle.Image)
                    End Select
                End If
                Dim popup As PopupMenuTool = TryCast(r, PopupMenuTool)
                If popup IsNot Nothing Then
                    Dim dd As ToolStripDropDownItem = DirectCast(it, ToolStripDropDownItem)
                    dd.DropDown.ImageList = ImageListSmall
                    Fill(dd.DropDownItems, popup.Tools)
                    AddHandler dd.DropDownClosed, Sub(s, e) RaiseEvent AfterToolCloseup(Me, New ToolDropdownEventArgs(t))
                ElseIf TypeOf it Is ToolStripComboBox Then
                    Dim cb As ToolStripComboBox = DirectCast(it, ToolStripComboBox)
                    AddHandler cb.SelectedIndexChanged, Sub(s, e) ComboChanged(t, cb)
                    AddHandler cb.TextChanged, Sub(s, e) ComboTyped(t, cb)
                    AddHandler cb.DropDownClosed, Sub(s, e) RaiseEvent AfterToolCloseup(Me, New ToolDropdownEventArgs(t))
                ElseIf TextBoxTool.Box(it) IsNot Nothing Then
                    Dim tx As TextBoxBase = TextBoxTool.Box(it)
                    AddHandler tx.TextChanged, Sub(s, e) TextChanged(t, tx)
                    ' BeforeToolEnterEditMode is raised only after the box already has focus,
                    ' posted with BeginInvoke, and a handler's Cancel is never read, so the tool
                    ' enters edit mode anyway. In Infragistics the event comes first, and Cancel
                    ' keeps the tool out of edit mode.
                    AddHandler tx.Enter, Sub(s, e) tx.BeginInvoke(Sub() RaiseEvent BeforeToolEnterEditMode(Me, New BeforeToolEnterEditModeEventArgs(t)))
                    AddHandler tx.KeyDown, Sub(s, e) RaiseEvent ToolKeyDown(Me, New ToolKeyEventArgs(t, e.KeyData))
                Else
                    AddHandler it.Click, Sub(s, e) Click(t)
                End If
                items.Add(it)
                r.SharedProps.Items.Add(it)
                r.SharedProps.Apply()
            Next
        End Sub

        ' An image with no visible pixel, as the forms' placeholders (1 x 1, or an image list's
        ' empty entries), shows nothing: the tool shows its caption, as one with no image.
        Private Function Blank(ByVal image As Object) As Boolean
            Dim b As Bitmap = TryCast(image, Bitmap)
            If ImageListSmall IsNot Nothing AndAlso TypeOf image Is String Then b = TryCast(ImageListSmall.Images(CStr(image)), Bitmap)
            If ImageListSmall IsNot Nothing AndAlso TypeOf image Is Integer Then b = TryCast(ImageListSmall.Images(CInt(image)), Bitmap)
            If b Is Nothing Then Return False
            For x As Integer = 0 To b.Width - 1
                For y As Integer = 0 To b.Height - 1
                    If b.GetPixel(x, y).A > 0 Then Return False
                Next
            Next
            Return True
        End Function

        ' The items of a closed popup no longer show their tools' state.
        Private Sub Forget(ByVal items As ToolStripItemCollection)
            For Each it As ToolStripItem In items
                If TypeOf it.Tag Is ToolBase Then DirectCast(it.Tag, ToolBase).Root.SharedProps.Items.Remove(it)
                If TypeOf it Is ToolStripDropDownItem Then Forget(DirectCast(it, ToolStripDropDownItem).DropDownItems)
            Next
        End Sub

        Private Sub ComboChanged(ByVal t As ToolBase, ByVal cb As ToolStripComboBox)
            Dim c As ComboBoxTool = DirectCast(t, ComboBoxTool)
            If _building OrElse ToolBase.Showing > 0 OrElse c.SelectedIndex = cb.SelectedIndex Then Return
            c.SelectedIndex = cb.SelectedIndex
            RaiseEvent ToolValueChanged(Me, New ToolEventArgs(t))
        End Sub

        Private Sub ComboTyped(ByVal t As ToolBase, ByVal cb As ToolStripComboBox)
            Dim c As ComboBoxTool = DirectCast(t, ComboBoxTool)
            If _building OrElse ToolBase.Showing > 0 OrElse cb.SelectedIndex >= 0 OrElse c.Text = cb.Text Then Return
            c.Text = cb.Text
            RaiseEvent ToolValueChanged(Me, New ToolEventArgs(t))
        End Sub

        Private Sub TextChanged(ByVal t As ToolBase, ByVal tx As TextBoxBase)
            Dim b As TextBoxTool = DirectCast(t, TextBoxTool)
            If _building OrElse ToolBase.Showing > 0 OrElse b.Text = tx.Text Then Return
            b.Text = tx.Text
        End Sub

        ' A click on a tool: state buttons switch, colour pickers ask for a colour.
        Private Sub Click(ByVal t As ToolBase)
            Dim r As ToolBase = t.Root
            If Not r.SharedProps.Enabled Then Return
            If TypeOf r Is StateButtonTool Then
                DirectCast(r, StateButtonTool).Toggle()
                Return
            End If
            ' A click opens a modal ColorDialog, where Infragistics drops down a colour palette
            ' from the tool. The tool's DropDownArrowStyle is never read.
            If TypeOf r Is PopupColorPickerTool Then
                Using cd As New ColorDialog
                    cd.Color = DirectCast(r, PopupColorPickerTool).SelectedColor
                    If cd.ShowDialog() = DialogResult.OK Then DirectCast(r, PopupColorPickerTool).SelectedColor = cd.Color
                End Using
                RaiseEvent AfterToolCloseup(Me, New ToolDropdownEventArgs(t))
                Return
            End If
            RaiseToolClick(t)
        End Sub

        ' A toolbar shown or hidden by code: the dock areas are rebuilt. ToolbarModified is the
        ' user's customizing of a toolbar, which this stand-in does not offer.
        Friend Sub ToolbarChanged(ByVal tb As UltraToolbar)
            Rebuild()
        End Sub

        Friend Sub RaiseToolClick(ByVal t As ToolBase)
            RaiseEvent ToolClick(Me, New ToolClickEventArgs(t))
        End Sub

        Friend Sub RaiseToolValueChanged(ByVal t As ToolBase)
            RaiseEvent ToolValueChanged(Me, New ToolEventArgs(t))
        End Sub

        ' A shortcut key pressed in the form of this manager clicks its enabled tool.
        Private Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            If m.Msg <> &H100 AndAlso m.Msg <> &H104 Then Return False
            If DockAreas.Count = 0 OrElse Not _visible Then Return False
            Dim keyData As Keys = CType(CInt(m.WParam.ToInt64) And &HFFFF, Keys) Or Control.ModifierKeys
            Dim c As Control = Control.FromChildHandle(m.HWnd)
            Dim f As Form = If(c Is Nothing, Nothing, c.FindForm)
            If f Is Nothing OrElse f IsNot DockAreas(0).FindForm OrElse Not f.ContainsFocus Then Return False
            For Each t As ToolBase In Tools
                If t.SharedProps.Shortcut <> Shortcut.None AndAlso CType(t.SharedProps.Shortcut, Keys) = keyData AndAlso t.SharedProps.Enabled Then
                    Click(t)
                    Return True
                End If
            Next
            Return False
        End Function
    End Class

End Namespace
