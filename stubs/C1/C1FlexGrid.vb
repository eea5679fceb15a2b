' A plain stand-in for ComponentOne's C1FlexGrid (C1.Win.C1FlexGrid.C1FlexGrid): a grid control that draws
' itself, holds rows and columns of cells, edits them with a TextBox or ComboBox and raises the C1 events.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.C1.Win.C1FlexGrid

  Public Class C1FlexGrid
    Inherits Control
    Implements ISupportInitialize

    Public Event BeforeEdit As EventHandler(Of RowColEventArgs)
    Public Event StartEdit As EventHandler(Of RowColEventArgs)
    Public Event SetupEditor As EventHandler(Of RowColEventArgs)
    Public Event ChangeEdit As EventHandler
    Public Event KeyPressEdit As EventHandler(Of KeyPressEditEventArgs)
    Public Event KeyDownEdit As EventHandler(Of KeyEditEventArgs)
    Public Event ValidateEdit As EventHandler(Of ValidateEditEventArgs)
    Public Event AfterEdit As EventHandler(Of RowColEventArgs)
    Public Event BeforeRowColChange As EventHandler(Of RangeEventArgs)
    Public Event AfterRowColChange As EventHandler(Of RangeEventArgs)
    Public Event AfterAddRow As EventHandler(Of RowColEventArgs)
    Public Event MouseEnterCell As EventHandler(Of RowColEventArgs)
    Public Event MouseLeaveCell As EventHandler(Of RowColEventArgs)
    Public Event AfterSort As EventHandler(Of SortColEventArgs)
    Public Event AfterCollapse As EventHandler(Of RowColEventArgs)
    Public Event CellButtonClick As EventHandler(Of RowColEventArgs)
    Public Event OwnerDrawCell As EventHandler(Of OwnerDrawCellEventArgs)

    Private ReadOnly mRows As RowCollection
    Private ReadOnly mCols As ColumnCollection
    Private ReadOnly mStyles As CellStyleCollection
    Private ReadOnly mTree As GridTree
    Private ReadOnly vs As New VScrollBar
    Private ReadOnly hs As New HScrollBar
    Private ReadOnly mText As New EditText
    Private ReadOnly mCombo As New EditCombo
    Private ReadOnly mMask As New EditMasked
    Private WithEvents mBtn As New Label
    Private mEditStarts As Integer
    Private mSearch As String = ""
    Private mAddNew, mVOn, mHOn As Boolean
    Private mSearchTick As Integer
    Private mRow As Integer = 1, mCol As Integer = 1, mRowSel As Integer = 1, mColSel As Integer = 1
    Private mTop, mLeft As Integer
    Private mRedraw As Boolean = True
    Private mMouseRow As Integer = -1, mMouseCol As Integer = -1
    Private mEditor As Control
    Private mEditRow As Row
    Private mEditCol As Integer
    Private mSetup, mFinishing, mLayingOut As Boolean
    Private mSortCol As Integer = -1
    Private mSortAsc As Boolean
    Private mSource As Object
    Private mList As IBindingList

    Public Sub New()
      mRows = New RowCollection(Me)
      mCols = New ColumnCollection(Me)
      mStyles = New CellStyleCollection(Me)
      mTree = New GridTree(Me)
      SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
      BackColor = SystemColors.AppWorkspace
      vs.Visible = False : hs.Visible = False
      Controls.Add(vs) : Controls.Add(hs)
      AddHandler vs.Scroll, AddressOf Bar_Scroll
      AddHandler hs.Scroll, AddressOf Bar_Scroll
      For Each ed As Control In New Control() {mText, mCombo, mMask}
        ed.Visible = False
        AddHandler ed.TextChanged, AddressOf Editor_Changed
        AddHandler ed.KeyDown, AddressOf Editor_KeyDown
        AddHandler ed.KeyPress, AddressOf Editor_KeyPress
        AddHandler ed.Leave, AddressOf Editor_Leave
        Controls.Add(ed)
      Next
      ' Mono's drop-down list raises no TextChanged when an item is picked: the pick is a change too.
      AddHandler mCombo.SelectedIndexChanged, AddressOf Editor_Changed
      mBtn.Text = "..." : mBtn.Visible = False : mBtn.BorderStyle = Windows.Forms.BorderStyle.FixedSingle : mBtn.TextAlign = ContentAlignment.MiddleCenter : mBtn.BackColor = SystemColors.Control
      Controls.Add(mBtn)
      mText.BorderStyle = Windows.Forms.BorderStyle.None
      mRows.Count = 50 : mCols.Count = 10
    End Sub

#Region "Designer and cosmetic properties"
    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub
    Public Sub EndInit() Implements ISupportInitialize.EndInit
      Changed(True)
    End Sub
    ''' <summary>
    ''' VisualStyle is only stored in this stub and changes no drawing, unlike C1, where it applies
    ''' a built-in color scheme to the whole grid.
    ''' </summary>
    Public Property VisualStyle As VisualStyle = VisualStyle.Custom
    Public Property BorderStyle As Util.BaseControls.BorderStyleEnum = Util.BaseControls.BorderStyleEnum.FixedSingle
    Public Property FocusRect As FocusRectEnum = FocusRectEnum.Light
    ''' <summary>
    ''' Nothing in this stub's mouse handling drags or resizes rows or columns, so AllowDragging and
    ''' AllowResizing have no effect here. In C1 they let the user move and size rows and columns
    ''' with the mouse.
    ''' </summary>
    Public Property AllowDragging As AllowDraggingEnum
    Public Property AllowResizing As AllowResizingEnum
    Public Property AllowSorting As AllowSortingEnum = AllowSortingEnum.SingleColumn
    Public Property AllowMerging As AllowMergingEnum
    Public Property AllowMergingFixed As AllowMergingEnum
    Public Property AllowEditing As Boolean = True
    ''' <summary>With AllowAddNew the last row is an empty new-row template, counted in Rows.Count.</summary>
    Public Property AllowAddNew As Boolean
      Get
        Return mAddNew
      End Get
      Set(ByVal value As Boolean)
        mAddNew = value : Changed(True)
      End Set
    End Property
    Public Property SelectionMode As SelectionModeEnum
    Public Property HighLight As HighLightEnum = HighLightEnum.Always
    Public Property DrawMode As DrawModeEnum
    Public Property EditOptions As EditFlags = EditFlags.All
    Public Property KeyActionTab As KeyActionEnum
    ''' <summary>
    ''' AutoResize is only stored here, and binding a DataSource leaves column widths as they are.
    ''' In C1, with AutoResize on, columns are sized to their contents when data is loaded.
    ''' </summary>
    Public Property AutoResize As Boolean
    Public Property AutoSearch As AutoSearchEnum
    Public Property ShowSortPosition As ShowSortPositionEnum
    Public Property ShowCellLabels As Boolean
    Public Property ScrollBars As ScrollBars = Windows.Forms.ScrollBars.Both
    Public Property ComboList As String = ""
    Public Property ExtendLastCol As Boolean
    Public ReadOnly Property Rows As RowCollection
      Get
        Return mRows
      End Get
    End Property
    Public ReadOnly Property Cols As ColumnCollection
      Get
        Return mCols
      End Get
    End Property
    Public ReadOnly Property Styles As CellStyleCollection
      Get
        Return mStyles
      End Get
    End Property
    Public ReadOnly Property Tree As GridTree
      Get
        Return mTree
      End Get
    End Property
    Public Property ColumnInfo As String
      Get
        ' Reading ColumnInfo gives an empty string in this stub. C1 returns the column layout as a
        ' string that can be assigned back.
        Return ""
      End Get
      Set(ByVal value As String)
        GridInfo.ApplyColumnInfo(Me, value)
      End Set
    End Property
    Public Property StyleInfo As String
      Get
        ' Reading StyleInfo gives an empty string in this stub. C1 returns the grid's style
        ' definitions as a string.
        Return ""
      End Get
      Set(ByVal value As String)
        GridInfo.ApplyStyleInfo(Me, value)
      End Set
    End Property
#End Region

#Region "Cells"
    Private Function IsBound(ByVal r As Row, ByVal c As Integer) As Boolean
      Return r.DataItem IsNot Nothing AndAlso c < mCols.Count AndAlso mCols(c).Prop IsNot Nothing
    End Function

    Default Public Property Item(ByVal row As Integer, ByVal col As Integer) As Object
      Get
        Dim r As Row = mRows(row)
        If IsBound(r, col) Then
          Try
            Dim v As Object = mCols(col).Prop.GetValue(r.DataItem)
            Return If(TypeOf v Is DBNull, Nothing, v)
          Catch ex As Exception
            Return Nothing
          End Try
        End If
        Dim x As Cell = Nothing
        If r.Cells.TryGetValue(col, x) Then Return x.Value
        Return Nothing
      End Get
      Set(ByVal value As Object)
        Dim r As Row = mRows(row)
        Dim t As Type = If(row >= mRows.Fixed, mCols(col).DataType, Nothing)
        If IsBound(r, col) Then
          Dim p As PropertyDescriptor = mCols(col).Prop
          value = ConvertTo(value, If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType))
          If value IsNot Refused Then p.SetValue(r.DataItem, If(value, DBNull.Value))
        Else
          value = ConvertTo(value, t)
          If value IsNot Refused Then r.C(col).Value = value
        End If
        Invalidate()
      End Set
    End Property

    Private Shared ReadOnly Refused As New Object
    ''' <summary>Values take the column's data type; "" becomes Nothing for a typed column; one that does not convert is Refused, and the cell keeps its value.</summary>
    Private Shared Function ConvertTo(ByVal v As Object, ByVal t As Type) As Object
      If t Is Nothing OrElse v Is Nothing OrElse TypeOf v Is DBNull OrElse t Is GetType(Object) OrElse t.IsInstanceOfType(v) Then Return v
      If TypeOf v Is String AndAlso CStr(v).Trim = "" AndAlso t IsNot GetType(String) Then Return Nothing
      Try
        If t Is GetType(Boolean) Then Return CBool(v)
        Return Convert.ChangeType(v, t, Globalization.CultureInfo.CurrentCulture)
      Catch ex As Exception
        Return Refused
      End Try
    End Function

    Public Function SetData(ByVal rg As CellRange, ByVal value As Object) As Boolean
      For r As Integer = rg.r1 To rg.r2
        For c As Integer = rg.c1 To rg.c2
          Me(r, c) = value
        Next
      Next
      ' This stub returns True even when a value fails to convert and the cell keeps its old
      ' value. C1's SetData returns False when the value could not be assigned.
      Return True
    End Function

    Public Function GetUserData(ByVal row As Integer, ByVal col As Integer) As Object
      Dim x As Cell = Nothing
      If mRows(row).Cells.TryGetValue(col, x) Then Return x.UserData
      Return Nothing
    End Function
    Public Sub SetUserData(ByVal row As Integer, ByVal col As Integer, ByVal data As Object)
      mRows(row).C(col).UserData = data
    End Sub

    Private Function IsBoolCell(ByVal row As Integer, ByVal col As Integer) As Boolean
      Return row >= mRows.Fixed AndAlso mCols(col).DataType Is GetType(Boolean)
    End Function
    Public Function GetCellCheck(ByVal row As Integer, ByVal col As Integer) As CheckEnum
      Dim x As Cell = Nothing
      If mRows(row).Cells.TryGetValue(col, x) AndAlso x.Check <> CheckEnum.None Then Return x.Check
      If IsBoolCell(row, col) Then
        Dim v As Object = Me(row, col)
        Return If(v IsNot Nothing AndAlso CBool(v), CheckEnum.Checked, CheckEnum.Unchecked)
      End If
      Return CheckEnum.None
    End Function
    Public Sub SetCellCheck(ByVal row As Integer, ByVal col As Integer, ByVal check As CheckEnum)
      If IsBoolCell(row, col) Then
        Me(row, col) = (check = CheckEnum.Checked)
      Else
        mRows(row).C(col).Check = check
      End If
      Invalidate()
    End Sub
    Public Sub SetCellImage(ByVal row As Integer, ByVal col As Integer, ByVal img As Image)
      mRows(row).C(col).Image = img
      Invalidate()
    End Sub
    Private Function GetCellImage(ByVal row As Integer, ByVal col As Integer) As Image
      Dim x As Cell = Nothing
      If mRows(row).Cells.TryGetValue(col, x) AndAlso x.Image IsNot Nothing Then Return x.Image
      Dim m As IDictionary = mCols(col).ImageMap
      Dim v As Object = If(row >= mRows.Fixed, Me(row, col), Nothing)
      If m IsNot Nothing AndAlso v IsNot Nothing AndAlso m.Contains(v) Then Return TryCast(m(v), Image)
      Return Nothing
    End Function

    Public Function GetCellRange(ByVal row As Integer, ByVal col As Integer) As CellRange
      Return New CellRange(Me, row, col, row, col)
    End Function
    Public Function GetCellRange(ByVal row1 As Integer, ByVal col1 As Integer, ByVal row2 As Integer, ByVal col2 As Integer) As CellRange
      Return New CellRange(Me, row1, col1, row2, col2)
    End Function
    Public Function GetCellStyle(ByVal row As Integer, ByVal col As Integer) As CellStyle
      Dim x As Cell = Nothing
      If mRows(row).Cells.TryGetValue(col, x) Then Return x.Style
      Return Nothing
    End Function
    Private Shared Sub MergeChain(ByVal st As CellStyle, ByVal into As CellStyle)
      If st Is Nothing Then Return
      MergeChain(st.Base, into) : st.MergeInto(into)
    End Sub
    ''' <summary>The style a cell is drawn with: Normal or Fixed, then the column's, the row's and the cell's own.</summary>
    Public Function GetCellStyleDisplay(ByVal row As Integer, ByVal col As Integer) As CellStyle
      Dim fixed As Boolean = row < mRows.Fixed OrElse col < mCols.Fixed
      Dim s As New CellStyle(Me, If(fixed, mStyles.Fixed, mStyles.Normal))
      If Not fixed Then
        MergeChain(mCols(col).mStyle, s)
        If s.mAlign < 0 Then s.mAlign = mCols(col).TextAlign
        If s.mImgAlign < 0 Then s.mImgAlign = mCols(col).ImageAlign
      Else
        s.mAlign = If(row < mRows.Fixed, mCols(col).TextAlignFixed, TextAlignEnum.LeftCenter)
      End If
      MergeChain(mRows(row).mStyle, s)
      MergeChain(GetCellStyle(row, col), s)
      Return s
    End Function

    ''' <summary>The cell text as shown: DataMap text, Format applied, nothing for check box cells.</summary>
    Friend Function DisplayText(ByVal row As Integer, ByVal col As Integer) As String
      Dim v As Object = Me(row, col)
      If v Is Nothing Then Return ""
      Dim c As Column = mCols(col)
      If row >= mRows.Fixed Then
        If c.DataMap IsNot Nothing AndAlso c.DataMap.Contains(v) Then Return CStr(c.DataMap(v) & "")
        If IsBoolCell(row, col) Then Return ""
        If c.Format <> "" AndAlso TypeOf v Is IFormattable AndAlso Not TypeOf v Is String Then Return DirectCast(v, IFormattable).ToString(c.Format, Nothing)
      End If
      Return v.ToString
    End Function

    Public Sub Clear(ByVal flags As ClearFlags, ByVal row1 As Integer, ByVal col1 As Integer, ByVal row2 As Integer, ByVal col2 As Integer)
      For r As Integer = row1 To row2
        For c As Integer = col1 To col2
          If (flags And ClearFlags.Content) <> 0 Then
            If IsBound(mRows(r), c) Then Me(r, c) = Nothing
          End If
          Dim x As Cell = Nothing
          If mRows(r).Cells.TryGetValue(c, x) Then
            If (flags And ClearFlags.Content) <> 0 Then x.Value = Nothing : x.Image = Nothing : x.Check = CheckEnum.None
            If (flags And ClearFlags.Style) <> 0 Then x.Style = Nothing
            If (flags And ClearFlags.UserData) <> 0 Then x.UserData = Nothing
          End If
        Next
      Next
      Invalidate()
    End Sub

    ''' <summary>
    ''' A single string argument is stored whole in the first scrollable cell here. C1's AddItem
    ''' with a string splits it at tab characters into successive cells.
    ''' </summary>
    Public Function AddItem(ByVal ParamArray items() As Object) As Row
      Dim r As Row = mRows.Add()
      If items IsNot Nothing Then
        For i As Integer = 0 To items.Length - 1
          If mCols.Fixed + i < mCols.Count Then Me(r.Index, mCols.Fixed + i) = items(i)
        Next
      End If
      Return r
    End Function
    Public Sub RemoveItem(ByVal row As Integer)
      If mEditor IsNot Nothing AndAlso mEditRow Is mRows(row) Then CloseEditor()
      Dim rr As Row = mRows(row)
      If mList IsNot Nothing AndAlso rr.DataItem IsNot Nothing Then
        mList.Remove(rr.DataItem)
        If mRows.IndexOf(rr) < 0 Then Return
      End If
      mRows.L.RemoveAt(row)
      If mRow > row OrElse mRow >= mRows.Count Then mRow -= 1 : mRowSel = mRow
      If mRow < mRows.Fixed Then mRow = If(mRows.Count > mRows.Fixed, mRows.Fixed, -1) : mRowSel = mRow
      Changed(True)
    End Sub
#End Region

#Region "Data binding"
    ''' <summary>Bound to a DataTable, a list or a query result: one column per field after the fixed columns, one row per item.</summary>
    Public Property DataSource As Object
      Get
        Return mSource
      End Get
      Set(ByVal value As Object)
        FinishEditing(True)
        If mList IsNot Nothing Then RemoveHandler mList.ListChanged, AddressOf List_Changed
        mSource = value : mList = Nothing : mSortCol = -1
        For Each c As Column In mCols
          c.Prop = Nothing
        Next
        If value Is Nothing Then
          mRows.L.RemoveRange(mRows.Fixed, mRows.Count - mRows.Fixed)
          Changed(True) : Return
        End If
        Dim props As PropertyDescriptorCollection = ListBindingHelper.GetListItemProperties(value)
        mCols.L.RemoveRange(Math.Min(mCols.Fixed, mCols.Count), Math.Max(0, mCols.Count - mCols.Fixed))
        For Each p As PropertyDescriptor In props
          Dim c As New Column(Me)
          mCols.L.Add(c)
          c.Prop = p : c.Name = p.Name
          c.mDataType = If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType)
          If mRows.Fixed > 0 Then mRows(0).C(mCols.Count - 1).Value = p.Name
        Next
        mList = TryCast(ListBindingHelper.GetList(value), IBindingList)
        If mList IsNot Nothing Then AddHandler mList.ListChanged, AddressOf List_Changed
        Rebind()
      End Set
    End Property
    Private Sub List_Changed(ByVal sender As Object, ByVal e As ListChangedEventArgs)
      If e.ListChangedType = ListChangedType.ItemAdded OrElse e.ListChangedType = ListChangedType.ItemDeleted OrElse e.ListChangedType = ListChangedType.Reset Then Rebind() Else Invalidate()
    End Sub
    Private Sub Rebind()
      Dim items As IEnumerable = TryCast(ListBindingHelper.GetList(mSource), IEnumerable)
      mRows.L.RemoveRange(mRows.Fixed, mRows.Count - mRows.Fixed)
      If items IsNot Nothing Then
        For Each it As Object In items
          Dim r As New Row(Me)
          r.DataItem = it
          mRows.L.Add(r)
        Next
      End If
      If mSortCol >= 0 AndAlso mSortCol < mCols.Count Then Sort(If(mSortAsc, SortFlags.Ascending, SortFlags.Descending), mSortCol)
      Changed(True)
    End Sub
#End Region

#Region "Cursor and selection"
    Public Property Row As Integer
      Get
        Return mRow
      End Get
      Set(ByVal value As Integer)
        MoveTo(value, mCol, value, mCol, False)
      End Set
    End Property
    Public Property Col As Integer
      Get
        Return mCol
      End Get
      Set(ByVal value As Integer)
        MoveTo(mRow, value, mRow, value, False)
      End Set
    End Property
    Public ReadOnly Property MouseRow As Integer
      Get
        Return mMouseRow
      End Get
    End Property
    Public ReadOnly Property MouseCol As Integer
      Get
        Return mMouseCol
      End Get
    End Property
    Public Overloads Sub [Select](ByVal row As Integer, ByVal col As Integer)
      MoveTo(row, col, row, col, True)
    End Sub
    Public Overloads Sub [Select](ByVal row As Integer, ByVal col As Integer, ByVal show As Boolean)
      MoveTo(row, col, row, col, show)
    End Sub
    Public Overloads Sub [Select](ByVal row1 As Integer, ByVal col1 As Integer, ByVal row2 As Integer, ByVal col2 As Integer)
      MoveTo(row1, col1, row2, col2, True)
    End Sub
    Public Overloads Sub [Select](ByVal row1 As Integer, ByVal col1 As Integer, ByVal row2 As Integer, ByVal col2 As Integer, ByVal show As Boolean)
      MoveTo(row1, col1, row2, col2, show)
    End Sub
    Public Function IsCellValid(ByVal row As Integer, ByVal col As Integer) As Boolean
      Return row >= 0 AndAlso col >= 0 AndAlso row < mRows.Count AndAlso col < mCols.Count
    End Function
    Public Function IsCellCursor(ByVal row As Integer, ByVal col As Integer) As Boolean
      Return row = mRow AndAlso col = mCol
    End Function

    ''' <summary>Moves the cursor: BeforeRowColChange (which may cancel or move it itself), then AfterRowColChange.</summary>
    Private Sub MoveTo(ByVal r1 As Integer, ByVal c1 As Integer, ByVal r2 As Integer, ByVal c2 As Integer, ByVal show As Boolean)
      If r1 >= mRows.Count OrElse c1 >= mCols.Count Then Return
      If r1 <> mRow OrElse c1 <> mCol Then
        FinishEditing()
        If mEditor IsNot Nothing Then Return
        Dim oldR As New CellRange(Me, mRow, mCol, mRowSel, mColSel)
        Dim e As New RangeEventArgs(oldR, New CellRange(Me, r1, c1, r2, c2))
        RaiseEvent BeforeRowColChange(Me, e)
        If e.Cancel OrElse mRow <> oldR.r1 OrElse mCol <> oldR.c1 Then Return
        mRow = r1 : mCol = c1 : mRowSel = r2 : mColSel = c2
        If show Then ShowCell(r1, c1)
        Invalidate()
        RaiseEvent AfterRowColChange(Me, e)
      Else
        mRowSel = r2 : mColSel = c2
        If show Then ShowCell(r1, c1)
        Invalidate()
      End If
    End Sub
#End Region

#Region "Layout and scrolling"
    Private ReadOnly Property NonScrollRows As Integer
      Get
        Return Math.Min(mRows.Fixed + mRows.Frozen, mRows.Count)
      End Get
    End Property
    Private ReadOnly Property NonScrollCols As Integer
      Get
        Return Math.Min(mCols.Fixed + mCols.Frozen, mCols.Count)
      End Get
    End Property
    Friend ReadOnly Property DataArea As Rectangle
      Get
        Dim w As Integer = ClientSize.Width - If(mVOn, vs.Width, 0)
        Dim h As Integer = ClientSize.Height - If(mHOn, hs.Height, 0)
        Return New Rectangle(0, 0, Math.Max(w, 0), Math.Max(h, 0))
      End Get
    End Property
    Private Function RawWidth(ByVal c As Integer) As Integer
      Dim k As Column = mCols(c)
      If Not k.mVisible Then Return 0
      If k.mWidth >= 0 Then Return k.mWidth
      Dim w As Integer = mCols.DefaultSize
      If mCols.MinSize > 0 Then w = Math.Max(w, mCols.MinSize)
      If mCols.MaxSize > 0 Then w = Math.Min(w, mCols.MaxSize)
      Return w
    End Function
    Friend ReadOnly Property LastVisibleCol As Integer
      Get
        For c As Integer = mCols.Count - 1 To 0 Step -1
          If mCols(c).mVisible Then Return c
        Next
        Return -1
      End Get
    End Property
    Friend Function ExtendWidth(ByVal col As Integer) As Integer
      Dim w As Integer = DataArea.Width
      For c As Integer = 0 To col - 1
        w -= RawWidth(c)
      Next
      Return w
    End Function
    Private Function RowH(ByVal r As Integer) As Integer
      Return mRows(r).HeightDisplay
    End Function
    Private Function ColW(ByVal c As Integer) As Integer
      Return mCols(c).WidthDisplay
    End Function
    ''' <summary>Rows (or columns) in drawing order: the fixed and frozen ones, then the scrollable ones from the top (left) one.</summary>
    Private Iterator Function Order(ByVal count As Integer, ByVal nonScroll As Integer, ByVal first As Integer) As IEnumerable(Of Integer)
      For i As Integer = 0 To nonScroll - 1
        Yield i
      Next
      For i As Integer = Math.Max(first, nonScroll) To count - 1
        Yield i
      Next
    End Function
    Private Function RowTop(ByVal row As Integer) As Integer
      Dim y As Integer = 0
      For Each r As Integer In Order(mRows.Count, NonScrollRows, mTop)
        If r = row Then Return y
        y += RowH(r)
      Next
      Return -10000
    End Function
    Private Function ColLeft(ByVal col As Integer) As Integer
      Dim x As Integer = 0
      For Each c As Integer In Order(mCols.Count, NonScrollCols, mLeft)
        If c = col Then Return x
        x += ColW(c)
      Next
      Return -10000
    End Function
    Public Function GetCellRect(ByVal row As Integer, ByVal col As Integer) As Rectangle
      Return GetCellRect(row, col, True)
    End Function
    Public Function GetCellRect(ByVal row As Integer, ByVal col As Integer, ByVal show As Boolean) As Rectangle
      If show Then ShowCell(row, col)
      Return New Rectangle(ColLeft(col), RowTop(row), ColW(col), RowH(row))
    End Function
    Private Sub HitTest(ByVal p As Point, ByRef row As Integer, ByRef col As Integer)
      row = -1 : col = -1
      If Not DataArea.Contains(p) Then Return
      Dim y As Integer = 0
      For Each r As Integer In Order(mRows.Count, NonScrollRows, mTop)
        Dim h As Integer = RowH(r)
        If p.Y >= y AndAlso p.Y < y + h Then row = r : Exit For
        y += h
      Next
      Dim x As Integer = 0
      For Each c As Integer In Order(mCols.Count, NonScrollCols, mLeft)
        Dim w As Integer = ColW(c)
        If p.X >= x AndAlso p.X < x + w Then col = c : Exit For
        x += w
      Next
      If row < 0 OrElse col < 0 Then row = -1 : col = -1
    End Sub
    Public Property TopRow As Integer
      Get
        Return Math.Max(mTop, NonScrollRows)
      End Get
      Set(ByVal value As Integer)
        mTop = value : UpdateScroll() : Invalidate()
      End Set
    End Property
    Public Sub ShowCell(ByVal row As Integer, ByVal col As Integer)
      Dim top0 As Integer = mTop, left0 As Integer = mLeft
      If row >= NonScrollRows AndAlso row < mRows.Count Then
        If row < TopRow Then mTop = row
        Dim fixedH As Integer = 0
        For r As Integer = 0 To NonScrollRows - 1
          fixedH += RowH(r)
        Next
        Dim avail As Integer = DataArea.Height - fixedH
        Do While mTop < row
          Dim h As Integer = 0
          For r As Integer = TopRow To row
            h += RowH(r)
          Next
          If h <= avail Then Exit Do
          mTop = TopRow + 1
        Loop
      End If
      If col >= NonScrollCols AndAlso col < mCols.Count Then
        If col < Math.Max(mLeft, NonScrollCols) Then mLeft = col
        Dim fixedW As Integer = 0
        For c As Integer = 0 To NonScrollCols - 1
          fixedW += ColW(c)
        Next
        Dim avail As Integer = DataArea.Width - fixedW
        Do While mLeft < col
          Dim w As Integer = 0
          For c As Integer = Math.Max(mLeft, NonScrollCols) To col
            w += ColW(c)
          Next
          If w <= avail Then Exit Do
          mLeft = Math.Max(mLeft, NonScrollCols) + 1
        Loop
      End If
      If mTop <> top0 OrElse mLeft <> left0 Then UpdateScroll() : PlaceEditor() : Invalidate()
    End Sub

    ''' <summary>Called when rows, columns or sizes change: keeps the cursor and scroll position valid and redraws.</summary>
    Friend Sub Changed(Optional ByVal structural As Boolean = False)
      If structural Then
        Dim L As List(Of Row) = mRows.L
        Dim last As Row = If(L.Count > 0, L(L.Count - 1), Nothing)
        L.RemoveAll(Function(x) x.IsTemplate AndAlso (Not mAddNew OrElse x IsNot last))
        If mAddNew AndAlso (L.Count = 0 OrElse Not L(L.Count - 1).IsTemplate) Then
          While L.Count < mRows.Fixed
            L.Add(New Row(Me))
          End While
          L.Add(New Row(Me) With {.IsTemplate = True})
        End If
        If mRow >= mRows.Count Then mRow = mRows.Count - 1
        If mRow < mRows.Fixed AndAlso mRows.Count > mRows.Fixed Then mRow = mRows.Fixed
        If mRow < mRows.Fixed Then mRow = -1
        If mCol >= mCols.Count Then mCol = mCols.Count - 1
        If mCol < mCols.Fixed AndAlso mCols.Count > mCols.Fixed Then mCol = mCols.Fixed
        mRowSel = mRow : mColSel = mCol
      End If
      If Not mRedraw Then Return
      TreeLayout()
      UpdateScroll()
      Invalidate()
    End Sub
    Private Sub UpdateScroll()
      If mLayingOut Then Return
      mLayingOut = True
      Try
        For pass As Integer = 1 To 2
          Dim area As Rectangle = DataArea
          Dim fixedH As Integer = 0, fixedW As Integer = 0, totH As Integer = 0, totW As Integer = 0
          For r As Integer = 0 To mRows.Count - 1
            If r < NonScrollRows Then fixedH += RowH(r) Else totH += RowH(r)
          Next
          For c As Integer = 0 To mCols.Count - 1
            If c < NonScrollCols Then fixedW += RawWidth(c) Else totW += RawWidth(c)
          Next
          Dim nr As Integer = mRows.Count - NonScrollRows, nc As Integer = mCols.Count - NonScrollCols
          mVOn = (ScrollBars And Windows.Forms.ScrollBars.Vertical) <> 0 AndAlso totH > area.Height - fixedH AndAlso nr > 0
          mHOn = (ScrollBars And Windows.Forms.ScrollBars.Horizontal) <> 0 AndAlso totW > area.Width - fixedW AndAlso nc > 0
          Dim sz As Size = ClientSize
          vs.Visible = mVOn : hs.Visible = mHOn
          vs.SetBounds(sz.Width - vs.Width, 0, vs.Width, sz.Height - If(mHOn, hs.Height, 0))
          hs.SetBounds(0, sz.Height - hs.Height, sz.Width - If(mVOn, vs.Width, 0), hs.Height)
          If mVOn Then
            Dim page As Integer = Math.Max(1, (area.Height - fixedH) \ Math.Max(1, mRows.DefaultSize))
            vs.LargeChange = page : vs.Maximum = Math.Max(0, nr - 1)
            mTop = Math.Max(NonScrollRows, Math.Min(mTop, NonScrollRows + Math.Max(0, nr - page)))
            vs.Value = Math.Min(vs.Maximum, mTop - NonScrollRows)
          Else
            mTop = NonScrollRows
          End If
          If mHOn Then
            hs.LargeChange = 1 : hs.Maximum = Math.Max(0, nc - 1)
            mLeft = Math.Max(NonScrollCols, Math.Min(mLeft, mCols.Count - 1))
            hs.Value = Math.Min(hs.Maximum, mLeft - NonScrollCols)
          Else
            mLeft = NonScrollCols
          End If
        Next
      Finally
        mLayingOut = False
      End Try
    End Sub
    Private Sub Bar_Scroll(ByVal sender As Object, ByVal e As ScrollEventArgs)
      If sender Is vs Then mTop = NonScrollRows + e.NewValue Else mLeft = NonScrollCols + e.NewValue
      PlaceEditor() : Invalidate()
    End Sub
    Protected Overrides Sub OnResize(ByVal e As EventArgs)
      MyBase.OnResize(e)
      UpdateScroll() : PlaceEditor()
    End Sub
    Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
      MyBase.OnMouseWheel(e)
      If mVOn Then
        FinishEditing()
        mTop = Math.Max(NonScrollRows, TopRow - Math.Sign(e.Delta) * 3)
        UpdateScroll() : Invalidate()
      End If
    End Sub

    Public Sub BeginUpdate()
      Redraw = False
    End Sub
    Public Sub EndUpdate()
      Redraw = True
    End Sub
    Public Property Redraw As Boolean
      Get
        Return mRedraw
      End Get
      Set(ByVal value As Boolean)
        ' While off, painting leaves the screen as it is (the code draws on the grid itself meanwhile).
        mRedraw = value
        SetStyle(ControlStyles.OptimizedDoubleBuffer, value)
        If value Then Changed()
      End Set
    End Property
    ''' <summary>
    ''' The row and column are ignored here and the whole grid repaints. C1 invalidates only that
    ''' cell; either way the screen ends up the same.
    ''' </summary>
    Public Overloads Sub Invalidate(ByVal row As Integer, ByVal col As Integer)
      Invalidate()
    End Sub

    Private Function TextSize(ByVal row As Integer, ByVal col As Integer) As Size
      Dim st As CellStyle = GetCellStyleDisplay(row, col)
      Dim sz As Size = TextRenderer.MeasureText(DisplayText(row, col), st.Font)
      Dim img As Image = GetCellImage(row, col)
      If img IsNot Nothing Then sz.Width += img.Width + 2 : sz.Height = Math.Max(sz.Height, img.Height)
      If GetCellCheck(row, col) <> CheckEnum.None Then sz.Width += 16
      If col = mTree.Column Then sz.Width += 16 * (mRows(row).mLevel + 1)
      Return sz
    End Function
    Public Sub AutoSizeCols()
      AutoSizeCols(0, mCols.Count - 1, 0)
    End Sub
    Public Sub AutoSizeCols(ByVal col1 As Integer, ByVal col2 As Integer, ByVal extraSpace As Integer)
      For c As Integer = col1 To col2
        AutoSizeCol(c, extraSpace)
      Next
    End Sub
    Public Sub AutoSizeCol(ByVal col As Integer)
      AutoSizeCol(col, 0)
    End Sub
    Public Sub AutoSizeCol(ByVal col As Integer, ByVal extraSpace As Integer)
      Dim w As Integer = 0
      For r As Integer = 0 To mRows.Count - 1
        If mRows(r).HeightDisplay > 0 Then w = Math.Max(w, TextSize(r, col).Width)
      Next
      w += 6 + extraSpace
      If mCols.MaxSize > 0 Then w = Math.Min(w, mCols.MaxSize)
      If mCols.MinSize > 0 Then w = Math.Max(w, mCols.MinSize)
      mCols(col).Width = w
    End Sub
    Public Sub AutoSizeRow(ByVal row As Integer)
      Dim h As Integer = 0
      For c As Integer = 0 To mCols.Count - 1
        If mCols(c).mVisible Then
          Dim st As CellStyle = GetCellStyleDisplay(row, c)
          Dim sz As Size = TextRenderer.MeasureText(DisplayText(row, c), st.Font, New Size(Math.Max(1, ColW(c) - 4), 0), TextFormatFlags.WordBreak)
          h = Math.Max(h, sz.Height)
        End If
      Next
      mRows(row).Height = Math.Max(h + 4, mRows.MinSize)
    End Sub
#End Region

#Region "Tree"
    ''' <summary>Rows under a collapsed node are hidden down to the next node of the same or a higher level.</summary>
    Private Sub TreeLayout()
      Dim hideBelow As Integer = Integer.MaxValue
      For Each r As Row In mRows.L
        If r.mIsNode AndAlso r.mLevel <= hideBelow Then hideBelow = Integer.MaxValue
        r.TreeHidden = hideBelow <> Integer.MaxValue
        If r.mIsNode AndAlso Not r.TreeHidden AndAlso r.Collapsed Then hideBelow = r.mLevel
      Next
    End Sub
    Private Sub ToggleNode(ByVal row As Integer)
      FinishEditing()
      mRows(row).Collapsed = Not mRows(row).Collapsed
      Changed()
      RaiseEvent AfterCollapse(Me, New RowColEventArgs(row, mTree.Column))
    End Sub
#End Region

#Region "Sorting"
    Public Sub Sort(ByVal order As SortFlags, ByVal col As Integer)
      Sort(order, col, col)
    End Sub
    Public Sub Sort(ByVal order As SortFlags, ByVal col1 As Integer, ByVal col2 As Integer)
      FinishEditing()
      Dim desc As Boolean = (order And SortFlags.Descending) <> 0
      Dim cmp As StringComparison = If((order And SortFlags.IgnoreCase) <> 0, StringComparison.CurrentCultureIgnoreCase, StringComparison.CurrentCulture)
      Dim cur As Row = If(mRow >= 0 AndAlso mRow < mRows.Count, mRows(mRow), Nothing)
      Dim fixedN As Integer = mRows.Fixed
      Dim body As List(Of Row) = mRows.L.GetRange(fixedN, mRows.Count - fixedN).Where(Function(x) Not x.IsTemplate).ToList
      Dim keyed As New List(Of KeyValuePair(Of Row, Object()))
      For Each r As Row In body
        Dim ks(col2 - col1) As Object
        For c As Integer = col1 To col2
          ks(c - col1) = Me(mRows.IndexOf(r), c)
        Next
        keyed.Add(New KeyValuePair(Of Row, Object())(r, ks))
      Next
      Dim cmpFn As Comparison(Of Object()) =
        Function(a, b)
          For i As Integer = 0 To a.Length - 1
            Dim x As Object = a(i), y As Object = b(i), res As Integer
            If x Is Nothing OrElse y Is Nothing Then
              res = If(x Is Nothing, If(y Is Nothing, 0, -1), 1)
            ElseIf x.GetType() Is y.GetType() AndAlso TypeOf x Is IComparable AndAlso Not TypeOf x Is String Then
              res = DirectCast(x, IComparable).CompareTo(y)
            Else
              res = String.Compare(x.ToString, y.ToString, cmp)
            End If
            If res <> 0 Then Return If(desc, -res, res)
          Next
          Return 0
        End Function
      Dim sorted As List(Of Row) = keyed.OrderBy(Function(k) k.Value, Comparer(Of Object()).Create(cmpFn)).Select(Function(k) k.Key).ToList()
      mRows.L.RemoveRange(fixedN, body.Count)
      mRows.L.InsertRange(fixedN, sorted)
      mSortCol = col1 : mSortAsc = Not desc
      If cur IsNot Nothing Then mRow = mRows.IndexOf(cur) : mRowSel = mRow
      Changed()
    End Sub
#End Region

#Region "Drawing"
    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
    End Sub
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
      If Not mRedraw Then Return
      Dim g As Graphics = e.Graphics
      Dim area As Rectangle = DataArea
      g.Clear(BackColor)
      g.SetClip(area)
      Dim y As Integer = 0
      For Each r As Integer In Order(mRows.Count, NonScrollRows, mTop)
        Dim h As Integer = RowH(r)
        If h > 0 AndAlso y < area.Bottom Then
          Dim x As Integer = 0
          Dim spill As Integer = 0
          For Each c As Integer In Order(mCols.Count, NonScrollCols, mLeft)
            Dim w As Integer = ColW(c)
            If spill > 0 Then
              spill -= 1
            ElseIf w > 0 AndAlso x < area.Right Then
              Dim span As Integer = MergeSpan(r, c)
              Dim ww As Integer = w
              For i As Integer = 1 To span - 1
                ww += ColW(c + i)
              Next
              spill = span - 1
              PaintCell(g, r, c, New Rectangle(x, y, ww, h))
            End If
            x += w
          Next
        End If
        y += h
      Next
      g.ResetClip()
      ' Only FixedSingle draws a border in this stub, and every other border style draws none. C1
      ' draws its other styles too, such as the three-dimensional one.
      If BorderStyle = Util.BaseControls.BorderStyleEnum.FixedSingle Then ControlPaint.DrawBorder(g, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
      MyBase.OnPaint(e)
    End Sub
    ''' <summary>How many cells from (row, col) draw as one: equal fixed cells where merging is allowed, node text over empty cells.</summary>
    Private Function MergeSpan(ByVal row As Integer, ByVal col As Integer) As Integer
      Dim n As Integer = 1
      Dim t As String = DisplayText(row, col)
      If t = "" Then Return 1
      Dim fixedMerge As Boolean = row < mRows.Fixed AndAlso (mRows(row).AllowMerging OrElse AllowMerging = AllowMergingEnum.FixedOnly OrElse AllowMergingFixed <> AllowMergingEnum.None)
      Dim nodeMerge As Boolean = AllowMerging = AllowMergingEnum.Nodes AndAlso mRows(row).mIsNode
      If Not fixedMerge AndAlso Not nodeMerge Then Return 1
      Dim c As Integer = col + 1
      While c < mCols.Count
        Dim tc As String = DisplayText(row, c)
        If fixedMerge AndAlso tc <> t Then Exit While
        If nodeMerge AndAlso Not fixedMerge AndAlso tc <> "" Then Exit While
        n += 1 : c += 1
      End While
      Return n
    End Function
    Private Function IsSelected(ByVal row As Integer, ByVal col As Integer) As Boolean
      If mRow < 0 OrElse row < mRows.Fixed OrElse col < mCols.Fixed Then Return False
      If HighLight = HighLightEnum.Never OrElse (HighLight = HighLightEnum.WithFocus AndAlso Not ContainsFocus) Then Return False
      Dim inRows As Boolean = row >= Math.Min(mRow, mRowSel) AndAlso row <= Math.Max(mRow, mRowSel)
      ' Only Row mode selects whole rows here; every other mode falls to the cell-range case
      ' below. In C1, modes such as RowRange, Column and ListBox select whole row ranges, whole
      ' columns or separate rows.
      Select Case SelectionMode
        Case SelectionModeEnum.Row
          Return inRows
        Case Else
          If row = mRow AndAlso col = mCol Then Return False
          Return inRows AndAlso col >= Math.Min(mCol, mColSel) AndAlso col <= Math.Max(mCol, mColSel)
      End Select
    End Function
    Private Sub PaintCell(ByVal g As Graphics, ByVal row As Integer, ByVal col As Integer, ByVal rc As Rectangle)
      Dim st As CellStyle = GetCellStyleDisplay(row, col)
      If IsSelected(row, col) Then
        st = st.WithColors(mStyles.Highlight.BackColor, mStyles.Highlight.ForeColor)
      End If
      Dim txt As String = DisplayText(row, col)
      Dim img As Image = GetCellImage(row, col)
      Dim e As OwnerDrawCellEventArgs = Nothing
      If DrawMode = DrawModeEnum.OwnerDraw Then
        e = New OwnerDrawCellEventArgs(Me, g, row, col, rc, txt, img, st)
        RaiseEvent OwnerDrawCell(Me, e)
      End If
      If e Is Nothing OrElse Not e.Handled Then
        DrawCellParts(g, row, col, rc, txt, img, st, DrawCellFlags.All)
      End If
      If row = mRow AndAlso col = mCol AndAlso FocusRect <> FocusRectEnum.None AndAlso mEditor Is Nothing AndAlso SelectionMode <> SelectionModeEnum.Row Then
        Dim fr As Rectangle = rc : fr.Width -= 2 : fr.Height -= 2
        Using p As New Pen(SystemColors.ControlDarkDark)
          g.DrawRectangle(p, fr)
        End Using
      End If
    End Sub
    Private Function CheckRect(ByVal row As Integer, ByVal col As Integer, ByVal rc As Rectangle, ByVal st As CellStyle) As Rectangle
      Dim x As Integer = rc.X + 3 + TreeIndent(row, col)
      If st.ImageAlign = ImageAlignEnum.CenterCenter OrElse (IsBoolCell(row, col) AndAlso st.TextAlign = TextAlignEnum.CenterCenter) Then x = rc.X + (rc.Width - 13) \ 2
      Return New Rectangle(x, rc.Y + (rc.Height - 13) \ 2, 13, 13)
    End Function
    Private Function TreeIndent(ByVal row As Integer, ByVal col As Integer) As Integer
      If col <> mTree.Column OrElse row < mRows.Fixed Then Return 0
      Return 14 * (mRows(row).mLevel + 1)
    End Function
    ''' <summary>Draws the parts of a cell: background, border (grid lines) and content (tree symbol, check box, image, text).</summary>
    Friend Sub DrawCellParts(ByVal g As Graphics, ByVal row As Integer, ByVal col As Integer, ByVal rc As Rectangle, ByVal txt As String, ByVal img As Image, ByVal st As CellStyle, ByVal flags As DrawCellFlags)
      Dim fixed As Boolean = row < mRows.Fixed OrElse col < mCols.Fixed
      If (flags And DrawCellFlags.Background) <> 0 Then
        Using b As New SolidBrush(st.BackColor)
          g.FillRectangle(b, rc)
        End Using
      End If
      If (flags And DrawCellFlags.Border) <> 0 Then
        Using p As New Pen(If(fixed, SystemColors.ControlDark, st.Border.Color))
          g.DrawLine(p, rc.Right - 1, rc.Top, rc.Right - 1, rc.Bottom - 1)
          g.DrawLine(p, rc.Left, rc.Bottom - 1, rc.Right - 1, rc.Bottom - 1)
        End Using
      End If
      If (flags And DrawCellFlags.Content) = 0 Then Return
      Dim inner As Rectangle = Rectangle.Inflate(rc, -2, 0)
      Dim indent As Integer = TreeIndent(row, col)
      If indent > 0 Then
        If mRows(row).mIsNode Then
          Dim bx As New Rectangle(rc.X + indent - 12, rc.Y + (rc.Height - 9) \ 2, 9, 9)
          g.DrawRectangle(SystemPens.ControlDark, bx)
          g.DrawLine(SystemPens.WindowText, bx.X + 2, bx.Y + 4, bx.X + 6, bx.Y + 4)
          If mRows(row).Collapsed Then g.DrawLine(SystemPens.WindowText, bx.X + 4, bx.Y + 2, bx.X + 4, bx.Y + 6)
        End If
        inner.X += indent : inner.Width -= indent
      End If
      Dim chk As CheckEnum = GetCellCheck(row, col)
      If chk <> CheckEnum.None Then
        Dim cr As Rectangle = CheckRect(row, col, rc, st)
        ControlPaint.DrawCheckBox(g, cr, ButtonState.Flat Or If(chk = CheckEnum.Checked, ButtonState.Checked, ButtonState.Normal))
        If cr.Right + 2 > inner.X Then inner.Width -= cr.Right + 2 - inner.X : inner.X = cr.Right + 2
      End If
      If img IsNot Nothing Then
        Dim ir As New Rectangle(inner.X, rc.Y + (rc.Height - img.Height) \ 2, img.Width, img.Height)
        If st.ImageAlign = ImageAlignEnum.CenterCenter AndAlso txt = "" Then ir.X = rc.X + (rc.Width - img.Width) \ 2
        g.DrawImage(img, ir)
        inner.X += img.Width + 2 : inner.Width -= img.Width + 2
      End If
      If txt <> "" Then
        Dim al As TextAlignEnum = st.TextAlign
        Dim f As TextFormatFlags = TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix
        If inner.Height > st.Font.Height * 2 Then f = f Or TextFormatFlags.WordBreak
        Dim h As Integer = CInt(al) Mod 3
        f = f Or If(h = 0, TextFormatFlags.Top, If(h = 2, TextFormatFlags.Bottom, TextFormatFlags.VerticalCenter))
        Select Case CInt(al)
          Case 3, 4, 5 : f = f Or TextFormatFlags.HorizontalCenter
          Case 6, 7, 8 : f = f Or TextFormatFlags.Right
          Case 0, 1, 2
          Case Else
            Dim v As Object = If(row >= mRows.Fixed, Me(row, col), Nothing)
            If v IsNot Nothing AndAlso (TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Long OrElse TypeOf v Is Byte) Then f = f Or TextFormatFlags.Right
        End Select
        TextRenderer.DrawText(g, txt, st.Font, inner, st.ForeColor, f)
      End If
    End Sub
#End Region

#Region "Mouse and keyboard"
    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
      Dim r, c As Integer
      HitTest(e.Location, r, c)
      SetMouseCell(r, c)
      MyBase.OnMouseMove(e)
    End Sub
    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
      SetMouseCell(-1, -1)
      MyBase.OnMouseLeave(e)
    End Sub
    Private Sub SetMouseCell(ByVal r As Integer, ByVal c As Integer)
      If r = mMouseRow AndAlso c = mMouseCol Then Return
      If mMouseRow >= 0 Then RaiseEvent MouseLeaveCell(Me, New RowColEventArgs(mMouseRow, mMouseCol))
      mMouseRow = r : mMouseCol = c
      If r >= 0 Then RaiseEvent MouseEnterCell(Me, New RowColEventArgs(r, c))
    End Sub
    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
      If Not Focused AndAlso mEditor Is Nothing Then Focus()
      Dim r, c As Integer
      Dim clickEdit As Boolean
      HitTest(e.Location, r, c)
      If r >= 0 AndAlso e.Button = MouseButtons.Left Then
        Dim rc As Rectangle = GetCellRect(r, c, False)
        If r < mRows.Fixed Then
          FinishEditing()
          If AllowSorting <> AllowSortingEnum.None AndAlso c >= mCols.Fixed AndAlso r = 0 Then
            Dim asc As Boolean = Not (mSortCol = c AndAlso mSortAsc)
            Sort(If(asc, SortFlags.Ascending, SortFlags.Descending), c)
            RaiseEvent AfterSort(Me, New SortColEventArgs(c, If(asc, SortFlags.Ascending, SortFlags.Descending)))
          End If
        ElseIf c >= mCols.Fixed OrElse mCols.Fixed = 0 Then
          Dim wasCursor As Boolean = IsCellCursor(r, c)
          If mRows(r).mIsNode AndAlso c = mTree.Column AndAlso e.X < rc.X + TreeIndent(r, c) Then
            ToggleNode(r)
          Else
            MoveTo(r, c, r, c, True)
            If IsCellCursor(r, c) Then
              If GetCellCheck(r, c) <> CheckEnum.None Then
                If Rectangle.Inflate(CheckRect(r, c, rc, GetCellStyleDisplay(r, c)), 2, 2).Contains(e.Location) Then ToggleCheck(r, c)
              ElseIf wasCursor Then
                clickEdit = True
              End If
            End If
          End If
        End If
      End If
      mEditStarts = 0
      MyBase.OnMouseDown(e)
      If clickEdit AndAlso mEditStarts = 0 AndAlso mEditor Is Nothing AndAlso IsCellCursor(r, c) Then StartEditing(r, c)
    End Sub
    Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
      MyBase.OnDoubleClick(e)
      If mEditor Is Nothing AndAlso mRow >= mRows.Fixed AndAlso mCol >= 0 AndAlso mMouseRow = mRow AndAlso mMouseCol = mCol AndAlso GetCellCheck(mRow, mCol) = CheckEnum.None Then StartEditing(mRow, mCol)
    End Sub
    Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
      Select Case keyData And Keys.KeyCode
        Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Enter, Keys.PageUp, Keys.PageDown, Keys.Home, Keys.End
          Return True
        Case Keys.Tab
          Return KeyActionTab <> KeyActionEnum.None
      End Select
      Return MyBase.IsInputKey(keyData)
    End Function
    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
      MyBase.OnKeyDown(e)
      If e.Handled OrElse mRow < 0 OrElse mCol < 0 Then Return
      Dim r As Integer = mRow, c As Integer = mCol
      Select Case e.KeyCode
        Case Keys.Up : r = PrevRow(r)
        Case Keys.Down : r = NextRow(r)
        Case Keys.Left : c = Math.Max(mCols.Fixed, c - 1)
        Case Keys.Right : c = Math.Min(mCols.Count - 1, c + 1)
        ' Page Up and Page Down move ten visible rows in this stub. C1 moves by the number of rows
        ' that fit in the view.
        Case Keys.PageUp : For i As Integer = 1 To 10 : r = PrevRow(r) : Next
        Case Keys.PageDown : For i As Integer = 1 To 10 : r = NextRow(r) : Next
        Case Keys.Home : c = mCols.Fixed
        Case Keys.End : c = mCols.Count - 1
        Case Keys.F2 : StartEditing(mRow, mCol) : e.Handled = True : Return
        Case Keys.Enter : r = NextRow(r)
        Case Keys.Tab
          If KeyActionTab = KeyActionEnum.None Then Return
          MoveAcross(e.Shift) : e.Handled = True : Return
        Case Keys.Space
          If GetCellCheck(mRow, mCol) <> CheckEnum.None Then ToggleCheck(mRow, mCol) : e.Handled = True
          Return
        Case Else : Return
      End Select
      e.Handled = True
      If e.Shift AndAlso e.KeyCode <> Keys.Enter Then MoveTo(mRow, mCol, r, c, True) Else MoveTo(r, c, r, c, True)
    End Sub
    Private Function NextRow(ByVal r As Integer) As Integer
      Dim n As Integer = r + 1
      While n < mRows.Count AndAlso RowH(n) = 0
        n += 1
      End While
      Return If(n < mRows.Count, n, r)
    End Function
    Private Function PrevRow(ByVal r As Integer) As Integer
      Dim n As Integer = r - 1
      While n >= mRows.Fixed AndAlso RowH(n) = 0
        n -= 1
      End While
      Return If(n >= mRows.Fixed, n, r)
    End Function
    Private Sub MoveAcross(ByVal back As Boolean)
      Dim r As Integer = mRow, c As Integer = mCol
      Do
        c += If(back, -1, 1)
        Dim r0 As Integer = r
        If c >= mCols.Count Then c = mCols.Fixed : r = NextRow(r)
        If c < mCols.Fixed Then c = mCols.Count - 1 : r = PrevRow(r)
        If r = r0 AndAlso (c = mCols.Fixed AndAlso Not back OrElse c = mCols.Count - 1 AndAlso back) AndAlso c <> mCol Then
          If KeyActionTab = KeyActionEnum.MoveAcrossOut AndAlso Parent IsNot Nothing Then Parent.SelectNextControl(Me, Not back, True, True, True)
          Exit Sub
        End If
      Loop Until mCols(c).mVisible
      [Select](r, c)
    End Sub
    Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
      MyBase.OnKeyPress(e)
      If e.Handled OrElse mEditor IsNot Nothing OrElse mRow < mRows.Fixed OrElse mCol < 0 Then Return
      If AscW(e.KeyChar) < 32 OrElse GetCellCheck(mRow, mCol) <> CheckEnum.None Then Return
      If AutoSearch <> AutoSearchEnum.None AndAlso Not CanEdit(mRow, mCol) Then
        ' Typed letters go to the first row (from the top) whose text in this column starts with them.
        mSearch = If(Environment.TickCount - mSearchTick < 1000, mSearch, "") & e.KeyChar
        mSearchTick = Environment.TickCount
        For r As Integer = mRows.Fixed To mRows.Count - 1
          If DisplayText(r, mCol).StartsWith(mSearch, StringComparison.CurrentCultureIgnoreCase) Then [Select](r, mCol) : Exit For
        Next
        e.Handled = True : Return
      End If
      If StartEditing(mRow, mCol) AndAlso mEditor IsNot Nothing Then
        Dim k As New KeyPressEditEventArgs(mRow, mCol, e.KeyChar)
        RaiseEvent KeyPressEdit(Me, k)
        If Not k.Handled AndAlso mEditor Is mText Then mText.Text = e.KeyChar : mText.SelectionStart = 1
        If Not k.Handled AndAlso mEditor Is mCombo AndAlso mCombo.DropDownStyle = ComboBoxStyle.DropDown Then mCombo.Text = e.KeyChar : mCombo.SelectionStart = 1
      End If
      e.Handled = True
    End Sub
    Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
      MyBase.OnGotFocus(e) : Invalidate()
    End Sub
    Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
      MyBase.OnLostFocus(e) : Invalidate()
    End Sub
#End Region

#Region "Editing"
    Public ReadOnly Property Editor As Control
      Get
        Return mEditor
      End Get
    End Property
    Public ReadOnly Property ComboBoxEditor As ComboBox
      Get
        Return mCombo
      End Get
    End Property
    Private Function EditList(ByVal col As Integer) As String
      If ComboList <> "" Then Return ComboList
      If col >= 0 AndAlso col < mCols.Count Then Return mCols(col).ComboList
      Return ""
    End Function
    Private Function CanEdit(ByVal row As Integer, ByVal col As Integer) As Boolean
      Return AllowEditing AndAlso row >= mRows.Fixed AndAlso col >= 0 AndAlso row < mRows.Count AndAlso col < mCols.Count AndAlso mCols(col).AllowEditing AndAlso mRows(row).AllowEditing
    End Function

    ''' <summary>A check box cell toggles: BeforeEdit, ValidateEdit with the new state, the change, AfterEdit.</summary>
    Private Sub ToggleCheck(ByVal row As Integer, ByVal col As Integer)
      If Not CanEdit(row, col) Then Return
      Dim be As New RowColEventArgs(row, col)
      RaiseEvent BeforeEdit(Me, be)
      If be.Cancel Then Return
      Dim nv As CheckEnum = If(GetCellCheck(row, col) = CheckEnum.Checked, CheckEnum.Unchecked, CheckEnum.Checked)
      Dim ve As New ValidateEditEventArgs(row, col, nv)
      RaiseEvent ValidateEdit(Me, ve)
      If ve.Cancel Then Return
      SetCellCheck(row, col, nv)
      RaiseEvent AfterEdit(Me, New RowColEventArgs(row, col))
    End Sub

    ''' <summary>Opens the editor on a cell: BeforeEdit, StartEdit (both may cancel), SetupEditor, then the TextBox or ComboBox shows.</summary>
    Public Function StartEditing(ByVal row As Integer, ByVal col As Integer) As Boolean
      mEditStarts += 1
      If mEditor IsNot Nothing Then
        If mEditRow Is mRows(row) AndAlso mEditCol = col Then Return True
        If Not FinishEditing() Then Return False
      End If
      If Not CanEdit(row, col) OrElse GetCellCheck(row, col) <> CheckEnum.None Then Return False
      If row <> mRow OrElse col <> mCol Then
        [Select](row, col)
        If row <> mRow OrElse col <> mCol Then Return False
      End If
      Dim e As New RowColEventArgs(row, col)
      RaiseEvent BeforeEdit(Me, e)
      If e.Cancel Then Return False
      e = New RowColEventArgs(row, col)
      RaiseEvent StartEdit(Me, e)
      If e.Cancel Then Return False
      If mRows(row).IsTemplate Then
        ' Editing the new-row template makes it a row; a new template follows it.
        mRows(row).IsTemplate = False
        Changed(True)
        RaiseEvent AfterAddRow(Me, New RowColEventArgs(row, col))
        If row >= mRows.Count OrElse row <> mRow Then Return False
      End If
      Dim list As String = EditList(col)
      If list = "..." Then
        ' The cell shows only a button: a keyboard start or a press on the cell's right edge clicks it.
        Dim rc As Rectangle = GetCellRect(row, col, False)
        If (MouseButtons And MouseButtons.Left) = 0 OrElse PointToClient(MousePosition).X >= rc.Right - 18 Then RaiseEvent CellButtonClick(Me, New RowColEventArgs(row, col))
        Return False
      End If
      ShowCell(row, col)
      mSetup = True
      Dim map As IDictionary = mCols(col).DataMap
      If (list <> "" AndAlso list <> "|...") OrElse map IsNot Nothing Then
        mCombo.Items.Clear()
        Dim editable As Boolean = list.StartsWith("|")
        If map IsNot Nothing AndAlso list = "" Then
          For Each v As Object In map.Values
            mCombo.Items.Add(CStr(v & ""))
          Next
        Else
          For Each s As String In list.Split("|"c)
            If s <> "" Then mCombo.Items.Add(s)
          Next
        End If
        mCombo.DropDownStyle = If(editable, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
        Dim t As String = DisplayText(row, col)
        mCombo.SelectedIndex = mCombo.FindStringExact(t)
        If editable Then mCombo.Text = t
        mEditor = mCombo
      ElseIf mCols(col).EditMask <> "" Then
        mMask.Mask = mCols(col).EditMask
        mMask.Text = DisplayText(row, col)
        mEditor = mMask
      Else
        mText.Text = DisplayText(row, col)
        mText.MaxLength = 0
        mText.SelectAll()
        mEditor = mText
      End If
      mEditRow = mRows(row) : mEditCol = col
      mEditor.Font = GetCellStyleDisplay(row, col).Font
      PlaceEditor()
      RaiseEvent SetupEditor(Me, New RowColEventArgs(row, col))
      mSetup = False
      mEditor.Visible = True
      mBtn.Visible = list.EndsWith("...")
      mEditor.Focus()
      If mEditor Is mCombo AndAlso (MouseButtons And MouseButtons.Left) <> 0 Then mCombo.DroppedDown = True
      Invalidate()
      Return True
    End Function
    Private Sub PlaceEditor()
      If mEditor Is Nothing OrElse mEditRow Is Nothing OrElse mSetup = False AndAlso Not mEditor.Visible Then Return
      Dim r As Integer = mRows.IndexOf(mEditRow)
      If r < 0 Then Return
      Dim rc As Rectangle = GetCellRect(r, mEditCol, False)
      If EditList(mEditCol).EndsWith("...") Then
        mBtn.SetBounds(rc.Right - 18, rc.Y, 18, rc.Height)
        rc.Width -= 18
      End If
      If mEditor Is mCombo Then
        mCombo.SetBounds(rc.X, rc.Y, rc.Width - 1, rc.Height)
      Else
        Dim h As Integer = Math.Min(rc.Height - 1, mEditor.PreferredSize.Height)
        mEditor.SetBounds(rc.X + 2, rc.Y + Math.Max(0, (rc.Height - h) \ 2), rc.Width - 4, h)
      End If
    End Sub

    Public Function FinishEditing() As Boolean
      Return FinishEditing(False)
    End Function
    ''' <summary>Closes the editor: ValidateEdit (may cancel and keep it open), the value is stored, AfterEdit; with cancel the edit is dropped.</summary>
    Public Function FinishEditing(ByVal cancel As Boolean) As Boolean
      If mEditor Is Nothing Then Return True
      If mFinishing Then Return False
      mFinishing = True
      Try
        Dim row As Integer = mRows.IndexOf(mEditRow), col As Integer = mEditCol
        If cancel OrElse row < 0 Then CloseEditor() : Return True
        Dim ve As New ValidateEditEventArgs(row, col, CheckEnum.None)
        RaiseEvent ValidateEdit(Me, ve)
        If ve.Cancel Then Return False
        If mEditor Is Nothing Then Return True
        row = mRows.IndexOf(mEditRow)
        If row < 0 Then CloseEditor() : Return True
        Dim txt As String = mEditor.Text
        Dim map As IDictionary = mCols(col).DataMap
        Dim stored As Boolean = False
        If map IsNot Nothing Then
          For Each k As Object In map.Keys
            If CStr(map(k) & "") = txt Then Me(row, col) = k : stored = True : Exit For
          Next
        End If
        If Not stored Then Me(row, col) = txt
        CloseEditor()
        RaiseEvent AfterEdit(Me, New RowColEventArgs(row, col))
        Return True
      Finally
        mFinishing = False
      End Try
    End Function
    Private Sub CloseEditor()
      If mEditor Is Nothing Then Return
      Dim ed As Control = mEditor
      Dim hadFocus As Boolean = ed.Focused
      mEditor = Nothing : mEditRow = Nothing
      ' The closed list keeps no pick, so ComboBoxEditor gives no stale entry for the next cell.
      mCombo.SelectedIndex = -1
      ed.Visible = False : mBtn.Visible = False
      If hadFocus Then Focus()
      Invalidate()
    End Sub
    Private Sub Editor_Changed(ByVal sender As Object, ByVal e As EventArgs)
      If Not mSetup AndAlso sender Is mEditor Then RaiseEvent ChangeEdit(Me, EventArgs.Empty)
    End Sub
    Private Sub Editor_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
      If sender IsNot mEditor Then Return
      If e.KeyChar = ChrW(13) OrElse e.KeyChar = ChrW(27) OrElse e.KeyChar = ChrW(9) Then e.Handled = True : Return
      Dim k As New KeyPressEditEventArgs(mRows.IndexOf(mEditRow), mEditCol, e.KeyChar)
      RaiseEvent KeyPressEdit(Me, k)
      e.KeyChar = k.KeyChar
      e.Handled = k.Handled
    End Sub
    Private Sub Editor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
      If sender IsNot mEditor Then Return
      Dim k As New KeyEditEventArgs(e.KeyData)
      RaiseEvent KeyDownEdit(Me, k)
      If k.Handled Then e.Handled = True : e.SuppressKeyPress = True : Return
      Dim dropped As Boolean = mEditor Is mCombo AndAlso mCombo.DroppedDown
      Select Case e.KeyCode
        Case Keys.Escape
          If dropped Then Return
          FinishEditing(True)
        Case Keys.Enter
          If dropped Then mCombo.DroppedDown = False
          If FinishEditing() Then [Select](NextRow(mRow), mCol)
        Case Keys.Tab
          If KeyActionTab = KeyActionEnum.None Then Return
          If FinishEditing() Then MoveAcross(e.Shift)
        Case Keys.Up, Keys.Down
          If mEditor Is mCombo Then Return
          If FinishEditing() Then [Select](If(e.KeyCode = Keys.Up, PrevRow(mRow), NextRow(mRow)), mCol)
        Case Else
          Return
      End Select
      e.Handled = True : e.SuppressKeyPress = True
    End Sub
    Private Sub Editor_Leave(ByVal sender As Object, ByVal e As EventArgs)
      If sender Is mEditor AndAlso Not mFinishing Then FinishEditing()
    End Sub
    Private Sub mBtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mBtn.Click
      If mEditRow IsNot Nothing Then RaiseEvent CellButtonClick(Me, New RowColEventArgs(mRows.IndexOf(mEditRow), mEditCol))
    End Sub
    ''' <summary>The editors take Enter and Escape themselves, so they reach KeyDownEdit instead of the form's buttons.</summary>
    Private Shared Function EditKey(ByVal k As Keys) As Boolean
      Return (k And Keys.KeyCode) = Keys.Enter OrElse (k And Keys.KeyCode) = Keys.Escape
    End Function
    Private Class EditText
      Inherits TextBox
      Protected Overrides Function IsInputKey(ByVal k As Keys) As Boolean
        Return EditKey(k) OrElse MyBase.IsInputKey(k)
      End Function
    End Class
    Private Class EditCombo
      Inherits ComboBox
      Protected Overrides Function IsInputKey(ByVal k As Keys) As Boolean
        Return EditKey(k) OrElse MyBase.IsInputKey(k)
      End Function
    End Class
    Private Class EditMasked
      Inherits MaskedTextBox
      Protected Overrides Function IsInputKey(ByVal k As Keys) As Boolean
        Return EditKey(k) OrElse MyBase.IsInputKey(k)
      End Function
    End Class
#End Region

#Region "Printing"
    ''' <summary>Prints the visible rows and columns with a title line, scaled to the page width.</summary>
    Public Sub PrintGrid(ByVal docName As String, ByVal flags As PrintGridFlags)
      ' This stub prints each cell as a gray box with black text in the cell's font, leaving out
      ' cell colors, images and check boxes. C1 prints the cells as they appear on screen.
      Using doc As New Drawing.Printing.PrintDocument
        doc.DocumentName = docName
        If (flags And PrintGridFlags.ShowPageSetupDialog) <> 0 Then
          Using d As New PageSetupDialog
            d.Document = doc
            If d.ShowDialog(Me) <> DialogResult.OK Then Return
          End Using
        End If
        If (flags And PrintGridFlags.ShowPrintDialog) <> 0 Then
          Using d As New PrintDialog
            d.Document = doc
            If d.ShowDialog(Me) <> DialogResult.OK Then Return
          End Using
        End If
        Dim nextRow As Integer = 0
        AddHandler doc.PrintPage,
          Sub(s As Object, e As Drawing.Printing.PrintPageEventArgs)
            Dim b As Rectangle = e.MarginBounds
            Dim total As Integer = 0
            For c As Integer = 0 To mCols.Count - 1
              total += RawWidth(c)
            Next
            Dim k As Single = If((flags And PrintGridFlags.FitToPageWidth) <> 0 AndAlso total > 0, Math.Min(1.0F, CSng(b.Width / total)), 1.0F)
            Dim y As Single = b.Top
            e.Graphics.DrawString(docName, Font, Brushes.Black, b.Left, y)
            y += Font.Height * 2
            Dim first As Boolean = True
            While nextRow < mRows.Count
              Dim h As Integer = RowH(nextRow)
              If Not first AndAlso y + h * k > b.Bottom Then e.HasMorePages = True : Return
              Dim x As Single = b.Left
              For c As Integer = 0 To mCols.Count - 1
                Dim w As Integer = RawWidth(c)
                If w > 0 AndAlso h > 0 Then
                  Dim rc As New RectangleF(x, y, w * k, h * k)
                  e.Graphics.DrawRectangle(Pens.Gray, rc.X, rc.Y, rc.Width, rc.Height)
                  e.Graphics.DrawString(DisplayText(nextRow, c), GetCellStyleDisplay(nextRow, c).Font, Brushes.Black, rc)
                End If
                x += w * k
              Next
              y += h * k : nextRow += 1 : first = False
            End While
          End Sub
        doc.Print()
      End Using
    End Sub
#End Region

  End Class

End Namespace
