' A plain stand-in for C1FlexGrid's ColumnInfo and StyleInfo designer strings: a minimal reader.
'
' Accepted forms (what a form's .resx or designer may hold):
'
' ColumnInfo:  "<Cols.Count>,<Cols.Fixed>,<Cols.Frozen>,<Cols.MinSize>,<Cols.MaxSize>,<Cols.DefaultSize>,Columns:" then
'              for each column that differs from the default "<index>{<Key>:<Value>;<Key>:<Value>;...}" followed by a
'              TAB (ChrW(9)). Example (the "" are VB's doubled quotes):
'              "3,1,0,0,0,85,Columns:0{Width:20;}" & vbTab & "1{Caption:""Name"";Name:""tName"";Width:120;}" & vbTab &
'              "2{Caption:""Actif"";DataType:System.Boolean;TextAlign:CenterCenter;}" & vbTab
'   Keys read: Width, Caption, Name, DataType (a type name such as System.Boolean, System.String, System.Int32,
'   System.Decimal, System.DateTime), AllowEditing, Visible (True/False), TextAlign, TextAlignFixed (TextAlignEnum
'   names: LeftCenter, CenterCenter, RightCenter ...), ImageAlign, Format, EditMask, ComboList, and Style whose quoted
'   value holds the same "Key:Value;" pairs (DataType, TextAlign, ImageAlign, Format, BackColor, ForeColor, Font).
'   A value may be quoted ("...") and then may hold ';'. Unknown keys are ignored. Only the first two numbers are
'   required; the Rows count is set by the designer's Rows.Count line.
'
' StyleInfo:   "<StyleName>{<Key>:<Value>;...}" entries separated by TAB; StyleName Normal, Fixed or Highlight (others
'              ignored). Keys: Font ("Microsoft Sans Serif, 8.25pt" as FontConverter writes it), BackColor, ForeColor
'              (ColorConverter text: "Window", "ControlText", "Red", "128, 128, 255"), TextAlign, Border
'              ("Flat,1,ControlDark,Both": style, width, colour). Example:
'              "Normal{Font:Microsoft Sans Serif, 8.25pt;}" & vbTab & "Fixed{BackColor:Control;ForeColor:ControlText;}" & vbTab
Imports System.Drawing

Namespace Global.C1.Win.C1FlexGrid

  Friend Module GridInfo

    ''' <summary>Splits "Key:Value;Key:Value;" into pairs; a value in quotes may hold ';'.</summary>
    Private Function Pairs(ByVal s As String) As List(Of KeyValuePair(Of String, String))
      Dim res As New List(Of KeyValuePair(Of String, String))
      Dim i As Integer = 0
      While i < s.Length
        Dim colon As Integer = s.IndexOf(":"c, i)
        If colon < 0 Then Exit While
        Dim key As String = s.Substring(i, colon - i).Trim
        Dim j As Integer = colon + 1
        Dim v As String
        If j < s.Length AndAlso s(j) = """"c Then
          Dim q As Integer = s.IndexOf(""""c, j + 1)
          If q < 0 Then q = s.Length
          v = s.Substring(j + 1, q - j - 1)
          j = s.IndexOf(";"c, Math.Min(q, s.Length - 1))
          If j < 0 Then j = s.Length
        Else
          Dim e As Integer = s.IndexOf(";"c, j)
          If e < 0 Then e = s.Length
          v = s.Substring(j, e - j)
          j = e
        End If
        res.Add(New KeyValuePair(Of String, String)(key, v))
        i = j + 1
      End While
      Return res
    End Function

    ''' <summary>"Name{...}" entries separated by TAB, as (name, body) pairs; braces inside quotes are skipped.</summary>
    Private Function Blocks(ByVal s As String) As List(Of KeyValuePair(Of String, String))
      Dim res As New List(Of KeyValuePair(Of String, String))
      Dim i As Integer = 0
      While i < s.Length
        Dim ob As Integer = s.IndexOf("{"c, i)
        If ob < 0 Then Exit While
        Dim j As Integer = ob + 1, inQ As Boolean = False
        While j < s.Length AndAlso (inQ OrElse s(j) <> "}"c)
          If s(j) = """"c Then inQ = Not inQ
          j += 1
        End While
        res.Add(New KeyValuePair(Of String, String)(s.Substring(i, ob - i).Trim(ControlChars.Tab, " "c), s.Substring(ob + 1, Math.Max(0, j - ob - 1))))
        i = j + 1
      End While
      Return res
    End Function

    Private Function ParseEnum(Of T)(ByVal v As String) As T
      Return CType([Enum].Parse(GetType(T), v.Trim, True), T)
    End Function
    Private Function ParseType(ByVal v As String) As Type
      Return Type.GetType(v.Trim, False, True)
    End Function

    Friend Sub ApplyColumnInfo(ByVal g As C1FlexGrid, ByVal info As String)
      If String.IsNullOrEmpty(info) Then Return
      Dim p As Integer = info.IndexOf("Columns:", StringComparison.Ordinal)
      Dim head() As String = If(p >= 0, info.Substring(0, p), info).Split(","c)
      Dim n(5) As Integer
      For i As Integer = 0 To Math.Min(5, head.Length - 1)
        Integer.TryParse(head(i).Trim, n(i))
      Next
      g.Cols.Count = n(0) : g.Cols.Fixed = n(1) : g.Cols.Frozen = n(2)
      g.Cols.MinSize = n(3) : g.Cols.MaxSize = n(4)
      If n(5) > 0 Then g.Cols.DefaultSize = n(5)
      If p < 0 Then Return
      For Each b As KeyValuePair(Of String, String) In Blocks(info.Substring(p + 8))
        Dim idx As Integer
        If Not Integer.TryParse(b.Key, idx) OrElse idx < 0 OrElse idx >= g.Cols.Count Then Continue For
        Dim c As Column = g.Cols(idx)
        For Each kv As KeyValuePair(Of String, String) In Pairs(b.Value)
          ApplyColumnKey(g, c, kv.Key, kv.Value)
        Next
      Next
    End Sub

    Private Sub ApplyColumnKey(ByVal g As C1FlexGrid, ByVal c As Column, ByVal key As String, ByVal v As String)
      Select Case key.ToLowerInvariant
        Case "width" : c.Width = CInt(Val(v))
        Case "caption" : c.Caption = v
        Case "name" : c.Name = v
        Case "datatype" : c.DataType = ParseType(v)
        Case "allowediting" : c.AllowEditing = CBool(v)
        Case "visible" : c.Visible = CBool(v)
        Case "textalign" : c.TextAlign = ParseEnum(Of TextAlignEnum)(v)
        Case "textalignfixed" : c.TextAlignFixed = ParseEnum(Of TextAlignEnum)(v)
        Case "imagealign" : c.ImageAlign = ParseEnum(Of ImageAlignEnum)(v)
        Case "format" : c.Format = v
        Case "editmask" : c.EditMask = v
        Case "combolist" : c.ComboList = v
        Case "style"
          For Each kv As KeyValuePair(Of String, String) In Pairs(v)
            Select Case kv.Key.ToLowerInvariant
              Case "datatype", "textalign", "imagealign", "format" : ApplyColumnKey(g, c, kv.Key, kv.Value)
              Case Else : ApplyStyleKey(c.StyleNew, kv.Key, kv.Value)
            End Select
          Next
      End Select
    End Sub

    Friend Sub ApplyStyleInfo(ByVal g As C1FlexGrid, ByVal info As String)
      If String.IsNullOrEmpty(info) Then Return
      For Each b As KeyValuePair(Of String, String) In Blocks(info)
        Dim st As CellStyle = Nothing
        Select Case b.Key.ToLowerInvariant
          Case "normal" : st = g.Styles.Normal
          Case "fixed" : st = g.Styles.Fixed
          Case "highlight" : st = g.Styles.Highlight
        End Select
        If st Is Nothing Then Continue For
        For Each kv As KeyValuePair(Of String, String) In Pairs(b.Value)
          ApplyStyleKey(st, kv.Key, kv.Value)
        Next
      Next
    End Sub

    Private Sub ApplyStyleKey(ByVal st As CellStyle, ByVal key As String, ByVal v As String)
      Select Case key.ToLowerInvariant
        Case "font" : st.Font = CType(New FontConverter().ConvertFromInvariantString(v), Font)
        Case "backcolor" : st.BackColor = CType(New ColorConverter().ConvertFromInvariantString(v), Color)
        Case "forecolor" : st.ForeColor = CType(New ColorConverter().ConvertFromInvariantString(v), Color)
        Case "textalign" : st.TextAlign = ParseEnum(Of TextAlignEnum)(v)
        Case "imagealign" : st.ImageAlign = ParseEnum(Of ImageAlignEnum)(v)
        Case "border"
          Dim a() As String = v.Split(","c)
          If a.Length > 0 Then st.Border.Style = ParseEnum(Of BorderStyleEnum)(a(0))
          If a.Length > 1 Then st.Border.Width = CInt(Val(a(1)))
          If a.Length > 2 Then st.Border.Color = CType(New ColorConverter().ConvertFromInvariantString(a(2)), Color)
      End Select
    End Sub

  End Module

End Namespace
