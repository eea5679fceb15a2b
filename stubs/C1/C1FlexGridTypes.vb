' A plain stand-in for ComponentOne C1FlexGrid's row, column, style and event types (C1.Win.C1FlexGrid).
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.C1.Win.C1FlexGrid

  Public Enum CheckEnum
    None = 0
    Checked = 1
    Unchecked = 2
  End Enum
  Public Enum VisualStyle
    Custom = 0
    System = 1
    Office2007Blue = 2
    Office2007Silver = 3
    Office2007Black = 4
    Disabled = 8
  End Enum
  Public Enum SelectionModeEnum
    [Default] = 0
    Cell = 1
    Row = 3
  End Enum
  Public Enum FocusRectEnum
    None = 0
    Light = 1
    Solid = 3
  End Enum
  Public Enum AllowDraggingEnum
    None = 0
  End Enum
  Public Enum AllowResizingEnum
    None = 0
    Columns = 1
  End Enum
  Public Enum AllowSortingEnum
    None = 0
    SingleColumn = 1
  End Enum
  Public Enum AllowMergingEnum
    None = 0
    Free = 1
    FixedOnly = 5
    Nodes = 7
  End Enum
  Public Enum TextAlignEnum
    LeftTop = 0
    LeftCenter = 1
    LeftBottom = 2
    CenterTop = 3
    CenterCenter = 4
    CenterBottom = 5
    RightTop = 6
    RightCenter = 7
    RightBottom = 8
    GeneralTop = 9
    GeneralCenter = 10
    GeneralBottom = 11
  End Enum
  Public Enum ImageAlignEnum
    LeftCenter = 1
    CenterCenter = 4
  End Enum
  Public Enum DrawModeEnum
    Normal = 0
    OwnerDraw = 1
  End Enum
  <Flags()> Public Enum DrawCellFlags
    Background = 1
    Border = 2
    Content = 4
    All = 7
  End Enum
  Public Enum HighLightEnum
    Never = 0
    Always = 1
    WithFocus = 2
  End Enum
  Public Enum KeyActionEnum
    None = 0
    MoveDown = 1
    MoveAcrossOut = 3
  End Enum
  <Flags()> Public Enum SortFlags
    Ascending = 1
    Descending = 2
    IgnoreCase = 8
  End Enum
  <Flags()> Public Enum PrintGridFlags
    FitToPageWidth = 2
    ShowPageSetupDialog = 8
    ShowPrintDialog = 16
  End Enum
  <Flags()> Public Enum ClearFlags
    Content = 1
    Style = 2
    UserData = 4
  End Enum
  <Flags()> Public Enum EditFlags
    None = 0
    All = 127
  End Enum
  Public Enum ShowSortPositionEnum
    None = 0
    Rotated = 2
  End Enum
  Public Enum AutoSearchEnum
    None = 0
    FromTop = 1
  End Enum
  <Flags()> Public Enum TreeStyleFlags
    Symbols = 2
    Complete = 11
  End Enum
  Public Enum BorderStyleEnum
    None = 0
    Flat = 1
    Raised = 3
  End Enum

  ''' <summary>What a row and a column share: user data, visibility, editing and their own style.</summary>
  Public MustInherit Class RowCol
    Friend Grid As C1FlexGrid
    Friend mVisible As Boolean = True
    Friend mStyle As CellStyle
    Public Property UserData As Object
    Public Property AllowEditing As Boolean = True
    Public Property AllowMerging As Boolean
    Public Property AllowResizing As Boolean = True
    Public Property ImageAndText As Boolean = True
    Public Property TextAlign As TextAlignEnum = TextAlignEnum.GeneralCenter
    Public Property ImageAlign As ImageAlignEnum = ImageAlignEnum.LeftCenter
    Public Property Visible As Boolean
      Get
        Return mVisible
      End Get
      Set(ByVal value As Boolean)
        mVisible = value : If Grid IsNot Nothing Then Grid.Changed()
      End Set
    End Property
    Public MustOverride ReadOnly Property Index As Integer
    Public ReadOnly Property StyleNew As CellStyle
      Get
        If mStyle Is Nothing Then mStyle = New CellStyle(Grid, Nothing)
        Return mStyle
      End Get
    End Property
  End Class

  Public Class Node
    Private ReadOnly mRow As Row
    Friend Sub New(ByVal r As Row)
      mRow = r
    End Sub
    Public Property Level As Integer
      Get
        Return mRow.mLevel
      End Get
      Set(ByVal value As Integer)
        mRow.mLevel = value : mRow.IsNode = True
      End Set
    End Property
  End Class

  Public Class Row
    Inherits RowCol
    Friend Cells As New Dictionary(Of Integer, Cell)
    Friend DataItem As Object
    Friend mHeight As Integer = -1
    Friend mIsNode As Boolean
    Friend mLevel As Integer
    Friend Collapsed As Boolean
    Friend TreeHidden As Boolean
    Friend IsTemplate As Boolean
    Friend Sub New(ByVal g As C1FlexGrid)
      Grid = g
    End Sub
    Friend Function C(ByVal col As Integer) As Cell
      Dim x As Cell = Nothing
      If Not Cells.TryGetValue(col, x) Then x = New Cell : Cells(col) = x
      Return x
    End Function
    Public Overrides ReadOnly Property Index As Integer
      Get
        Return Grid.Rows.IndexOf(Me)
      End Get
    End Property
    Default Public Property Item(ByVal col As Integer) As Object
      Get
        Return Grid(Index, col)
      End Get
      Set(ByVal value As Object)
        Grid(Index, col) = value
      End Set
    End Property
    Public Property Caption As String
      Get
        Return CStr(Grid.Item(Index, 0) & "")
      End Get
      Set(ByVal value As String)
        Grid.Item(Index, 0) = value
      End Set
    End Property
    Public Property Height As Integer
      Get
        Return mHeight
      End Get
      Set(ByVal value As Integer)
        mHeight = value : Grid.Changed()
      End Set
    End Property
    Public ReadOnly Property HeightDisplay As Integer
      Get
        If Not mVisible OrElse TreeHidden Then Return 0
        If mHeight >= 0 Then Return mHeight
        Return Grid.Rows.DefaultSize
      End Get
    End Property
    Public Property IsNode As Boolean
      Get
        Return mIsNode
      End Get
      Set(ByVal value As Boolean)
        mIsNode = value : Grid.Changed()
      End Set
    End Property
    Public ReadOnly Property Node As Node
      Get
        If Not mIsNode Then Return Nothing
        Return New Node(Me)
      End Get
    End Property
  End Class

  Public Class Column
    Inherits RowCol
    Friend mWidth As Integer = -1
    Friend mCaption As String
    Friend mDataType As Type
    Friend Prop As System.ComponentModel.PropertyDescriptor
    Friend Sub New(ByVal g As C1FlexGrid)
      Grid = g
    End Sub
    Public Property Name As String
    Public Property Format As String = ""
    Public Property EditMask As String = ""
    Public Property ComboList As String = ""
    Public Property TextAlignFixed As TextAlignEnum = TextAlignEnum.CenterCenter
    Public Property DataMap As IDictionary
    Public Property ImageMap As IDictionary
    Public Property DataType As Type
      Get
        Return mDataType
      End Get
      Set(ByVal value As Type)
        mDataType = value : Grid.Changed()
      End Set
    End Property
    Public Overrides ReadOnly Property Index As Integer
      Get
        Return Grid.Cols.IndexOf(Me)
      End Get
    End Property
    Default Public Property Item(ByVal row As Integer) As Object
      Get
        Return Grid(row, Index)
      End Get
      Set(ByVal value As Object)
        Grid(row, Index) = value
      End Set
    End Property
    ''' <summary>The caption is the text of the first fixed row; without a fixed row it is kept aside.</summary>
    Public Property Caption As String
      Get
        If Grid.Rows.Fixed > 0 AndAlso Grid.Rows.Count > 0 Then Return CStr(Grid(0, Index) & "")
        Return mCaption
      End Get
      Set(ByVal value As String)
        mCaption = value
        If Grid.Rows.Fixed > 0 AndAlso Grid.Rows.Count > 0 Then Grid(0, Index) = value
      End Set
    End Property
    Public Property Width As Integer
      Get
        Return mWidth
      End Get
      Set(ByVal value As Integer)
        mWidth = value : Grid.Changed()
      End Set
    End Property
    Public Property WidthDisplay As Integer
      Get
        If Not mVisible Then Return 0
        Dim w As Integer = If(mWidth >= 0, mWidth, Grid.Cols.DefaultSize)
        If Grid.ExtendLastCol AndAlso Index = Grid.LastVisibleCol Then w = Math.Max(w, Grid.ExtendWidth(Index))
        Return w
      End Get
      Set(ByVal value As Integer)
        Width = value
      End Set
    End Property
  End Class

  ''' <summary>The per-cell data the grid keeps beside the value.</summary>
  Friend Class Cell
    Friend Value As Object
    Friend UserData As Object
    Friend Check As CheckEnum
    Friend Image As Image
    Friend Style As CellStyle
  End Class

  Public Class RowCollection
    Implements IEnumerable
    Friend ReadOnly L As New List(Of Row)
    Private ReadOnly g As C1FlexGrid
    Private mFixed As Integer = 1
    Friend Sub New(ByVal grid As C1FlexGrid)
      g = grid
    End Sub
    Public Property DefaultSize As Integer = 20
    Public Property MinSize As Integer
    Public Property Frozen As Integer
    Public Property Count As Integer
      Get
        Return L.Count
      End Get
      Set(ByVal value As Integer)
        g.FinishEditing()
        If L.Count > 0 AndAlso L(L.Count - 1).IsTemplate Then L.RemoveAt(L.Count - 1) : value = Math.Max(value - 1, mFixed)
        While L.Count < value
          L.Add(New Row(g))
        End While
        If L.Count > value Then L.RemoveRange(Math.Max(value, 0), L.Count - Math.Max(value, 0))
        g.Changed(True)
      End Set
    End Property
    Public Property Fixed As Integer
      Get
        Return mFixed
      End Get
      Set(ByVal value As Integer)
        mFixed = value
        If Count < value Then Count = value
        g.Changed(True)
      End Set
    End Property
    Default Public ReadOnly Property Item(ByVal index As Integer) As Row
      Get
        Return L(index)
      End Get
    End Property
    Public Function Add() As Row
      Dim r As New Row(g)
      L.Insert(If(L.Count > 0 AndAlso L(L.Count - 1).IsTemplate, L.Count - 1, L.Count), r) : g.Changed(True)
      Return r
    End Function
    Public Sub Remove(ByVal index As Integer)
      g.RemoveItem(index)
    End Sub
    Public Sub Remove(ByVal r As Row)
      g.RemoveItem(L.IndexOf(r))
    End Sub
    Friend Function IndexOf(ByVal r As Row) As Integer
      Return L.IndexOf(r)
    End Function
    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
      Return L.GetEnumerator()
    End Function
  End Class

  Public Class ColumnCollection
    Implements IEnumerable
    Friend ReadOnly L As New List(Of Column)
    Private ReadOnly g As C1FlexGrid
    Private mFixed As Integer = 1
    Friend Sub New(ByVal grid As C1FlexGrid)
      g = grid
    End Sub
    Public Property DefaultSize As Integer = 75
    Public Property MinSize As Integer
    Public Property MaxSize As Integer
    Public Property Frozen As Integer
    Public Property Count As Integer
      Get
        Return L.Count
      End Get
      Set(ByVal value As Integer)
        g.FinishEditing()
        While L.Count < value
          L.Add(New Column(g))
        End While
        If L.Count > value Then L.RemoveRange(Math.Max(value, 0), L.Count - Math.Max(value, 0))
        g.Changed(True)
      End Set
    End Property
    Public Property Fixed As Integer
      Get
        Return mFixed
      End Get
      Set(ByVal value As Integer)
        mFixed = value
        If Count < value Then Count = value
        g.Changed(True)
      End Set
    End Property
    Default Public ReadOnly Property Item(ByVal index As Integer) As Column
      Get
        Return L(index)
      End Get
    End Property
    Friend Function IndexOf(ByVal c As Column) As Integer
      Return L.IndexOf(c)
    End Function
    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
      Return L.GetEnumerator()
    End Function
  End Class

  Public Class CellBorder
    Public Property Color As Color = SystemColors.ControlDark
    Public Property Style As BorderStyleEnum = BorderStyleEnum.Flat
    Public Property Width As Integer = 1
  End Class

  ''' <summary>A style; what it leaves unset comes from its base style, at last from the grid.</summary>
  Public Class CellStyle
    Friend Grid As C1FlexGrid
    Friend Base As CellStyle
    Private mFont As Font
    Private mFore, mBack As Color
    Private mBorder As CellBorder
    Friend mAlign As TextAlignEnum = CType(-1, TextAlignEnum)
    Friend mImgAlign As ImageAlignEnum = CType(-1, ImageAlignEnum)
    Friend Sub New(ByVal g As C1FlexGrid, ByVal b As CellStyle)
      Grid = g : Base = b
    End Sub
    Public Property Font As Font
      Get
        If mFont IsNot Nothing Then Return mFont
        If Base IsNot Nothing Then Return Base.Font
        Return Grid.Font
      End Get
      Set(ByVal value As Font)
        mFont = value : Grid.Invalidate()
      End Set
    End Property
    Public Property ForeColor As Color
      Get
        If Not mFore.IsEmpty Then Return mFore
        If Base IsNot Nothing Then Return Base.ForeColor
        Return SystemColors.WindowText
      End Get
      Set(ByVal value As Color)
        mFore = value : Grid.Invalidate()
      End Set
    End Property
    Public Property BackColor As Color
      Get
        If Not mBack.IsEmpty Then Return mBack
        If Base IsNot Nothing Then Return Base.BackColor
        Return SystemColors.Window
      End Get
      Set(ByVal value As Color)
        mBack = value : Grid.Invalidate()
      End Set
    End Property
    Public ReadOnly Property Border As CellBorder
      Get
        If mBorder Is Nothing Then
          If Base IsNot Nothing Then Return Base.Border
          mBorder = New CellBorder
        End If
        Return mBorder
      End Get
    End Property
    Public Property TextAlign As TextAlignEnum
      Get
        If mAlign >= 0 OrElse Base Is Nothing Then Return mAlign
        Return Base.TextAlign
      End Get
      Set(ByVal value As TextAlignEnum)
        mAlign = value : Grid.Invalidate()
      End Set
    End Property
    Public Property ImageAlign As ImageAlignEnum
      Get
        If mImgAlign >= 0 OrElse Base Is Nothing Then Return mImgAlign
        Return Base.ImageAlign
      End Get
      Set(ByVal value As ImageAlignEnum)
        mImgAlign = value : Grid.Invalidate()
      End Set
    End Property
    Public Sub Clear()
      mFont = Nothing : mFore = Color.Empty : mBack = Color.Empty : mBorder = Nothing
      mAlign = CType(-1, TextAlignEnum) : mImgAlign = CType(-1, ImageAlignEnum)
      Grid.Invalidate()
    End Sub
    ''' <summary>A style over this one with other colours, for drawing (no repaint).</summary>
    Friend Function WithColors(ByVal back As Color, ByVal fore As Color) As CellStyle
      Dim s As New CellStyle(Grid, Me)
      s.mBack = back : s.mFore = fore
      Return s
    End Function
    ''' <summary>Copies what this style sets onto another style.</summary>
    Friend Sub MergeInto(ByVal s As CellStyle)
      If mFont IsNot Nothing Then s.mFont = mFont
      If Not mFore.IsEmpty Then s.mFore = mFore
      If Not mBack.IsEmpty Then s.mBack = mBack
      If mBorder IsNot Nothing Then s.mBorder = mBorder
      If mAlign >= 0 Then s.mAlign = mAlign
      If mImgAlign >= 0 Then s.mImgAlign = mImgAlign
    End Sub
  End Class

  Public Class CellStyleCollection
    Public ReadOnly Normal As CellStyle
    ''' <summary>
    ''' Only Normal is public here. C1FlexGrid's style collection also exposes Fixed and Highlight
    ''' publicly, but code outside this assembly cannot reach them in this stub. Fixed and Highlight
    ''' inherit from Normal and override only their colours.
    ''' </summary>
    Friend ReadOnly Fixed, Highlight As CellStyle
    Friend Sub New(ByVal g As C1FlexGrid)
      Normal = New CellStyle(g, Nothing)
      Fixed = New CellStyle(g, Normal)
      Fixed.BackColor = SystemColors.Control
      Highlight = New CellStyle(g, Normal)
      Highlight.BackColor = SystemColors.Highlight
      Highlight.ForeColor = SystemColors.HighlightText
    End Sub
  End Class

  ''' <summary>
  ''' CellRange is a class in this stub, so assigning one to another variable shares the same r1,
  ''' c1, r2 and c2 fields. In C1FlexGrid it is a structure, and each such assignment copies it by
  ''' value.
  ''' </summary>
  Public Class CellRange
    Private ReadOnly g As C1FlexGrid
    Public r1, c1, r2, c2 As Integer
    Friend Sub New(ByVal grid As C1FlexGrid, ByVal row1 As Integer, ByVal col1 As Integer, ByVal row2 As Integer, ByVal col2 As Integer)
      g = grid : r1 = row1 : c1 = col1 : r2 = row2 : c2 = col2
    End Sub
    ''' <summary>Gives every cell of the range its own style (made when missing) and returns the top-left one; setting a property sets it on all of them.</summary>
    Public ReadOnly Property StyleNew As CellStyle
      Get
        Dim first As CellStyle = Nothing
        For r As Integer = Math.Min(r1, r2) To Math.Max(r1, r2)
          For c As Integer = Math.Min(c1, c2) To Math.Max(c1, c2)
            Dim x As Cell = g.Rows(r).C(c)
            If x.Style Is Nothing Then x.Style = New CellStyle(g, Nothing)
            If first Is Nothing Then first = x.Style Else x.Style.Base = first
          Next
        Next
        Return first
      End Get
    End Property
    Public ReadOnly Property StyleDisplay As CellStyle
      Get
        Return g.GetCellStyleDisplay(r1, c1)
      End Get
    End Property
  End Class

  Public Class GridTree
    Private ReadOnly g As C1FlexGrid
    Private mCol As Integer = -1
    Friend Sub New(ByVal grid As C1FlexGrid)
      g = grid
    End Sub
    Public Property Style As TreeStyleFlags = TreeStyleFlags.Complete
    Public Property Column As Integer
      Get
        Return mCol
      End Get
      Set(ByVal value As Integer)
        mCol = value : g.Changed()
      End Set
    End Property
  End Class

  Public Class RowColEventArgs
    Inherits EventArgs
    Public ReadOnly Row, Col As Integer
    Public Cancel As Boolean
    Public Sub New(ByVal row As Integer, ByVal col As Integer)
      Me.Row = row : Me.Col = col
    End Sub
  End Class

  Public Class ValidateEditEventArgs
    Inherits EventArgs
    Public ReadOnly Row, Col As Integer
    Public ReadOnly Checkbox As CheckEnum
    Public Cancel As Boolean
    Public Sub New(ByVal row As Integer, ByVal col As Integer, ByVal checkbox As CheckEnum)
      Me.Row = row : Me.Col = col : Me.Checkbox = checkbox
    End Sub
  End Class

  Public Class RangeEventArgs
    Inherits EventArgs
    Public ReadOnly OldRange, NewRange As CellRange
    Public Cancel As Boolean
    Friend Sub New(ByVal oldR As CellRange, ByVal newR As CellRange)
      OldRange = oldR : NewRange = newR
    End Sub
  End Class

  Public Class KeyPressEditEventArgs
    Inherits KeyPressEventArgs
    Public ReadOnly Row, Col As Integer
    Friend Sub New(ByVal row As Integer, ByVal col As Integer, ByVal ch As Char)
      MyBase.New(ch)
      Me.Row = row : Me.Col = col
    End Sub
  End Class

  Public Class KeyEditEventArgs
    Inherits KeyEventArgs
    Friend Sub New(ByVal keys As Keys)
      MyBase.New(keys)
    End Sub
  End Class

  Public Class SortColEventArgs
    Inherits EventArgs
    Public ReadOnly Col As Integer
    Public ReadOnly Order As SortFlags
    Friend Sub New(ByVal col As Integer, ByVal order As SortFlags)
      Me.Col = col : Me.Order = order
    End Sub
  End Class

  Public Class OwnerDrawCellEventArgs
    Inherits EventArgs
    Private ReadOnly g As C1FlexGrid
    Public ReadOnly Graphics As Graphics
    Public ReadOnly Row, Col As Integer
    Private ReadOnly mBounds As Rectangle
    ''' <summary>
    ''' In C1FlexGrid an owner-draw handler can set e.Text, e.Image and e.Style before drawing. In
    ''' this stub, Text is read-only and Image and Style are Friend, so handlers outside this
    ''' assembly cannot change what DrawCell paints.
    ''' </summary>
    Public ReadOnly Text As String
    Friend Image As Image
    Friend Style As CellStyle
    Public Handled As Boolean
    Friend Sub New(ByVal grid As C1FlexGrid, ByVal gr As Graphics, ByVal row As Integer, ByVal col As Integer, ByVal rc As Rectangle, ByVal txt As String, ByVal img As Image, ByVal st As CellStyle)
      g = grid : Graphics = gr : Me.Row = row : Me.Col = col : mBounds = rc : Text = txt : Image = img : Style = st
    End Sub
    Public ReadOnly Property Bounds As Rectangle
      Get
        Return mBounds
      End Get
    End Property
    Public Sub DrawCell(ByVal flags As DrawCellFlags)
      g.DrawCellParts(Graphics, Row, Col, mBounds, Text, Image, Style, flags)
    End Sub
  End Class

End Namespace

Namespace Global.C1.Win.C1FlexGrid.Util.BaseControls
  Public Enum BorderStyleEnum
    None = 0
    FixedSingle = 1
  End Enum
End Namespace
