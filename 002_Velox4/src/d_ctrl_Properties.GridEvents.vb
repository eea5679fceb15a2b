' Event handlers and helpers that make the C1FlexGrid fgProp behave as a property sheet, where
' columns come in groups of three per block: a label column (1, 4, … 19), a value column (2, 5, …
' 20) and a narrow separator column (3, 6, … 21). Each row's UserData holds its row type (title or
' properties), and each cell's UserData holds an index into the MuVecProp array, which stores the
' property's type, value, enabled state and combo information. Editing goes through BeforeEdit,
' which builds the combo list and fills MlComboID, and then ChangeEdit, which reads the selected
' index back through MlComboID. OwnerDrawCell and the focus handlers share the cursor position, so
' the highlight on a label follows the value cell next to it.
Imports System.Drawing.Drawing2D
Imports C1.Win.C1FlexGrid

Partial Public Class d_ctrl_Properties
    Inherits System.Windows.Forms.UserControl

    'Events************************************************************************************************************

    'Grid Properties*******************************************************************************************************

    Private Sub fgProp_BeforeEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fgProp.BeforeEdit
        ' Despite its name, this holds the MuVecProp index read from the cell's UserData, not a
        ' grid row.
        Dim ReDim_RowVec As Short
        ' Until the control finishes initialising, the cell UserData may not point into MuVecProp
        ' yet, so the edit is left to the grid's default handling.
        If MbCtrlInit_Done = False Then Exit Sub
        ReDim_RowVec = Val(fgProp.GetUserData(e.Row, e.Col))
        fgProp.ComboList = "" 'Liste Vide -> Affiche la liste des dernières entrées du user Drop Down 
        If MuVecProp(ReDim_RowVec).Enabled Then
            Select Case MuVecProp(ReDim_RowVec).TypeProp
                Case Enum_TypeProp.Prop_Combo
                    ' A combo with an empty InfoA has nothing to offer, so its edit is refused
                    ' further down.
                    If MuVecProp(ReDim_RowVec).InfoA.Length > 0 Then
                        Select Case MuVecProp(ReDim_RowVec).InfoA
                            Case "...", "|..."
                                fgProp.ComboList = MuVecProp(ReDim_RowVec).InfoA '"..." Affiche juste le bouton chercher
                            Case Else
                                ' m_ComboListBuild turns InfoA into the list string and is handed
                                ' MlComboID. ChangeEdit later reads MlComboID at the editor's
                                ' SelectedIndex, so the IDs must stay in the same order as the
                                ' list returned here.
                                fgProp.ComboList = m_ComboListBuild(MuVecProp(ReDim_RowVec).InfoA, MlComboID)
                        End Select
                        ' The owner is told about the edit only after the list is set, and
                        ' e.Cancel is passed along with the property's key, index and current
                        ' value.
                        RaiseEvent prop_BeforeEdit(MuVecProp(ReDim_RowVec).KeyOriginal, ReDim_RowVec, MuVecProp(ReDim_RowVec).Value, e.Cancel)
                    Else
                        e.Cancel = True
                    End If
                Case Enum_TypeProp.Prop_Title
                    ' Title rows only group properties and are never edited.
                    e.Cancel = True
                Case Else
                    RaiseEvent prop_BeforeEdit(MuVecProp(ReDim_RowVec).KeyOriginal, ReDim_RowVec, MuVecProp(ReDim_RowVec).Value, e.Cancel)
            End Select
        Else
            ' Disabled properties of any type are blocked from editing.
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Redirects mouse selection so the cursor only ever lands on an enabled value cell. Moves made
    ''' from the keyboard, when MbKeyCode is set, are passed through unchanged.
    ''' </summary>
    Private Sub fgProp_BeforeRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles fgProp.BeforeRowColChange
        Dim Cancel As Boolean
        Dim OldRow, OldCol As Short
        Dim NewRow, NewCol As Short
        ' A value of -1 means no replacement selection is made after the original move is
        ' cancelled.
        Dim NewRow_Select As Short = -1
        Dim NewCol_Select As Short = -1
        Dim PropTyp As Double
        Dim VecRow As Short
        OldRow = e.OldRange.r1
        OldCol = e.OldRange.c1
        NewRow = e.NewRange.r1
        NewCol = e.NewRange.c1
        ' A negative new row means no real target, so the move is left as the grid proposes it.
        If NewRow < 0 Then Exit Sub
        If MbKeyCode Then
            'Déplacement par keydown
        Else
            If MbAllowEdit Then
                PropTyp = Val(fgProp.Rows(NewRow).UserData)
                If PropTyp = Enum_TypeRow.RowType_Props Then
                    Select Case NewCol
                        ' Clicking a label, for example column 4, cancels that move and selects
                        ' the value cell to its right, column 5. If that property is disabled,
                        ' nothing is selected.
                        Case 1, 4, 7, 10, 13, 16, 19 'NewCol N'est pas valide, donc avec le mouseDown on se rapproche à la value prop la plus proche à droite 
                            NewRow_Select = NewRow
                            NewCol_Select = NewCol + 1
                            Cancel = True 'Annule NewCol Libellé
                            ' The lookup uses the target value cell, because that cell holds the
                            ' MuVecProp index for the property.
                            VecRow = fgProp.GetUserData(CInt(NewRow_Select), CInt(NewCol_Select))
                            If MuVecProp(VecRow).Enabled = False Then
                                NewRow_Select = -1
                                NewCol_Select = -1
                            End If
                        Case 2, 5, 8, 11, 14, 17, 20
                            VecRow = fgProp.GetUserData(CInt(NewRow), CInt(NewCol))
                            If MuVecProp(VecRow).Enabled = False Then Cancel = True 'OK ici
                        ' Clicking a separator, for example column 21, selects the value column to
                        ' its left, column 20, under the same enabled check.
                        Case 3, 6, 9, 12, 15, 18, 21 'last ColUnit = 21
                            NewRow_Select = NewRow
                            NewCol_Select = NewCol - 1
                            Cancel = True 'Annule NewCol Unité
                            VecRow = fgProp.GetUserData(CInt(NewRow_Select), CInt(NewCol_Select))
                            If MuVecProp(VecRow).Enabled = False Then
                                NewRow_Select = -1
                                NewCol_Select = -1
                            End If
                    End Select
                Else
                    ' Rows that are not property rows, such as titles, can never take the cursor.
                    Cancel = True
                End If
            Else
                Cancel = True
            End If
        End If
        e.Cancel = Cancel
        ' The redirected selection is made only after e.Cancel is set, so the original target is
        ' dropped and the value cell is chosen in its place.
        If NewRow_Select <> -1 Then fgProp.Select(CInt(NewRow_Select), CInt(NewCol_Select), True)
    End Sub

    ''' <summary>
    ''' Forwards the cell's button click to the owner only for enabled properties, passing the key,
    ''' the vector index and the cell's current text.
    ''' </summary>
    Private Sub fgProp_CellButtonClick(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fgProp.CellButtonClick
        Dim VecRow As Short
        VecRow = CShort(Val(fgProp.GetUserData(e.Row, e.Col)))
        If MuVecProp(VecRow).Enabled Then RaiseEvent prop_ButtonClick(MuVecProp(VecRow).KeyOriginal, VecRow, CStr(fgProp(e.Row, e.Col)))
    End Sub

    ''' <summary>
    ''' Applies combo edits to MuVecProp as the editor changes. Other property types are ignored
    ''' here.
    ''' </summary>
    Private Sub fgProp_ChangeEdit(ByVal sender As Object, ByVal e As System.EventArgs) Handles fgProp.ChangeEdit
        Dim VecRow As Short
        Dim PropTyp, OldPropCB As Integer
        Dim Old_Value, New_Value As String
        VecRow = fgProp.GetUserData(fgProp.Row, fgProp.Col)
        If MuVecProp(VecRow).TypeProp = Enum_TypeProp.Prop_Combo Then
            ' A SelectedIndex of -1 means the text typed does not match any list entry. It is kept
            ' only when InfoA begins with "|", which marks free text, and it is then stored with
            ' the Const_IdFreeText ID.
            If fgProp.ComboBoxEditor.SelectedIndex = -1 Then
                If MuVecProp(VecRow).InfoA.StartsWith("|") Then
                    MuVecProp(VecRow).Value = fgProp.Editor.Text
                    MuVecProp(VecRow).InfoB = Const_IdFreeText
                    MuVecProp(VecRow).ValueHasChanged = True
                    m_Show_CellChanged(fgProp.Row, fgProp.Col)
                End If
            Else
                Old_Value = ""
                New_Value = ""
                ' The previous ID is kept as text in InfoB, so Val turns it back into a number for
                ' the comparison.
                OldPropCB = Val(MuVecProp(VecRow).InfoB)
                PropTyp = MlComboID(fgProp.ComboBoxEditor.SelectedIndex)
                Old_Value = MuVecProp(VecRow).Value
                New_Value = fgProp.ComboBoxEditor.SelectedItem
                ' The property is marked changed when either the ID or the displayed text differs.
                ' Picking the same entry again changes nothing.
                If PropTyp <> OldPropCB OrElse Old_Value <> New_Value Then
                    MuVecProp(VecRow).Value = fgProp.ComboBoxEditor.SelectedItem
                    MuVecProp(VecRow).InfoB = PropTyp
                    MuVecProp(VecRow).ValueHasChanged = True
                    m_Show_CellChanged(fgProp.Row, fgProp.Col)
                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' Repaints the label cell left of the cursor, because OwnerDrawCell draws that label's
    ''' highlight only while the grid has focus.
    ''' </summary>
    Private Sub fgProp_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles fgProp.GotFocus
        If fgProp.Row >= 1 And fgProp.Col > 1 Then fgProp.Invalidate(fgProp.Row, fgProp.Col - 1)
    End Sub

    ''' <summary>
    ''' Keyboard handling is shared with KeyDownEdit through m_Grid_KeyDown. The first argument
    ''' tells it whether a cell editor is active.
    ''' </summary>
    Private Sub fgProp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles fgProp.KeyDown
        Dim Handled As Boolean
        m_Grid_KeyDown(False, e.KeyCode, e.Shift, Handled)
        e.Handled = Handled
    End Sub


    Private Sub fgProp_KeyDownEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.KeyEditEventArgs) Handles fgProp.KeyDownEdit
        Dim Handled As Boolean
        m_Grid_KeyDown(True, e.KeyCode, e.Shift, Handled)
        e.Handled = Handled
    End Sub

    ''' <summary>
    ''' Only numeric properties filter keystrokes while editing, using InfoA as the rule passed to
    ''' fg_KeyPressEditNum.
    ''' </summary>
    Private Sub fgProp_KeyPressEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.KeyPressEditEventArgs) Handles fgProp.KeyPressEdit
        Dim VecRow As Short
        VecRow = fgProp.GetUserData(fgProp.Row, fgProp.Col)
        If MuVecProp(VecRow).TypeProp = Enum_TypeProp.Prop_Num Then
            fg_KeyPressEditNum(fgProp, e, MuVecProp(VecRow).InfoA)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors GotFocus, so the label highlight is erased once the grid loses focus.
    ''' </summary>
    Private Sub fgProp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles fgProp.LostFocus
        If fgProp.Row >= 1 And fgProp.Col > 1 Then fgProp.Invalidate(fgProp.Row, fgProp.Col - 1)
    End Sub

    ''' <summary>
    ''' Opens the editor on the first left click when the click falls on a combo's drop-down area,
    ''' instead of needing a second click.
    ''' </summary>
    Private Sub fgProp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fgProp.MouseDown
        Dim MouseRow_Vec As Short
        Dim MouseCol, VecRow As Short
        If MbAllowEdit Then
            If e.Button = System.Windows.Forms.MouseButtons.Left Then
                MouseRow_Vec = fgProp.MouseRow
                MouseCol = fgProp.MouseCol
                If MouseRow_Vec >= 0 And MouseCol >= 0 Then
                    VecRow = fgProp.GetUserData(MouseRow_Vec, MouseCol)
                    ' An fgRow of -1 marks a property that is not placed in the grid.
                    If MuVecProp(VecRow).fgRow <> -1 Then
                        If MuVecProp(VecRow).Enabled Then
                            If MuVecProp(VecRow).TypeProp = Enum_TypeProp.Prop_Combo Then
                                Dim Rect_Bound As System.Drawing.Rectangle
                                Rect_Bound = fgProp.GetCellRect(MouseRow_Vec, MouseCol)
                                ' Only the rightmost 18 pixels count as the button. For a cell at
                                ' X=100 and Width=150, clicks with e.X above 232 start editing.
                                If e.X > Rect_Bound.X + Rect_Bound.Width - 18 Then fgProp.StartEditing(MouseRow_Vec, MouseCol)
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' A right click opens the "ID_Popup" menu through utb, but only while editing is allowed and
    ''' that tool is enabled.
    ''' </summary>
    Private Sub fgProp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fgProp.MouseUp
        If MbAllowEdit Then
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                If utb.Tools("ID_Popup").SharedProps.Enabled Then
                    utb.ShowPopup("ID_Popup")
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Custom painting for each column role. Cells this handler does not mark as Handled, such as
    ''' Boolean values and title separators, fall back to the grid's default drawing.
    ''' </summary>
    Private Sub fgProp_OwnerDrawCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles fgProp.OwnerDrawCell
        Dim re As Rectangle
        Dim lgb As LinearGradientBrush
        Dim VecRow As Short
        Dim Tap_textSize As SizeF
        Dim StyleGrid As C1.Win.C1FlexGrid.CellRange
        Dim Bpen As Pen
        Dim rc As Rectangle
        Dim lgbSel As LinearGradientBrush
        Dim Mi_TypePropVec As Enum_TypeProp
        If MbCtrlInit_Done = False Then Exit Sub
        Select Case e.Col
            Case 1, 4, 7, 10, 13, 16, 19 'Libellé Propiété Title en gris
                ' On title rows only column 1 gets the gradient, so a title band is painted from
                ' the first label cell only.
                If fgProp.Rows(e.Row).UserData = Enum_TypeRow.RowType_Title Then
                    If e.Col = 1 Then
                        re = e.Bounds
                        If re.Width > 0 Then
                            lgb = New LinearGradientBrush(re, Infragistics.Win.Office2007ColorTable.Colors.OutlookNavPaneGroupHeaderGradientDark, Color.WhiteSmoke, LinearGradientMode.Horizontal)
                            lgb.SetSigmaBellShape(0.5F)

                            ' Shrinking the fill by one pixel on each axis leaves the cell's right
                            ' and bottom border lines visible. The border and text are then drawn
                            ' over the gradient.
                            re.Height = re.Height - 1
                            re.Width = re.Width - 1
                            e.Graphics.FillRectangle(lgb, re)
                            lgb.Dispose()
                            e.DrawCell(C1.Win.C1FlexGrid.DrawCellFlags.Border Or C1.Win.C1FlexGrid.DrawCellFlags.Content)
                            e.Handled = True
                        End If
                    End If
                Else
                    'Dessin du focus du libellé:
                    If fgProp.Focused Then
                        If fgProp.Rows(e.Row).UserData = Enum_TypeRow.RowType_Props Then
                            ' The label is highlighted when the cursor sits on the value cell just
                            ' to its right.
                            If fgProp.IsCellCursor(e.Row, e.Col + 1) Then
                                VecRow = Val(fgProp.GetUserData(e.Row, e.Col + 1))
                                Bpen = New Pen(Infragistics.Win.Office2007ColorTable.Colors.PopupGalleryItemSelectedGradientDark)
                                re = e.Bounds
                                StyleGrid = fgProp.GetCellRange(e.Row, e.Col)
                                Tap_textSize = e.Graphics.MeasureString(e.Text, StyleGrid.StyleDisplay.Font)
                                lgbSel = New LinearGradientBrush(re, SystemColors.Window, Infragistics.Win.Office2007ColorTable.Colors.PressedGradientDark, LinearGradientMode.Vertical)
                                lgbSel.SetSigmaBellShape(0.7F)

                                ' The highlight box fits the measured text: it is centred
                                ' vertically, raised 2 pixels, and made 2 pixels taller and 3
                                ' pixels wider than the text.
                                re.Y = CType(re.Y + (re.Height - Tap_textSize.Height) / 2 - 2, Integer)
                                re.Height = CType(Tap_textSize.Height + 2, Integer)
                                re.Width = CType(Tap_textSize.Width + 3, Integer)
                                ' When the property has a label image, the box moves right by the
                                ' image width plus 3 so it covers only the text.
                                If MuVecProp(VecRow).LabelImage IsNot Nothing Then re.X = re.X + MuVecProp(VecRow).LabelImage.Width + 3
                                e.Graphics.FillRectangle(lgbSel, re)
                                e.Graphics.DrawRectangle(Bpen, re)
                                Bpen.Dispose()
                                lgbSel.Dispose()
                                e.DrawCell(C1.Win.C1FlexGrid.DrawCellFlags.Content)
                                e.Handled = True
                            End If
                        End If
                    End If
                End If

            Case 2, 5, 8, 11, 14, 17, 20 'Valuer Prop
                VecRow = CShort(Val(fgProp.GetUserData(e.Row, e.Col)))
                Dim Is_Draw_Value As Boolean = True
                ' The cursor cell of a focused grid gets the 2-pixel highlight frame in the Else
                ' branch instead of the normal editor box.
                If fgProp.Focused And fgProp.IsCellCursor(e.Row, e.Col) Then Is_Draw_Value = False
                If Is_Draw_Value Then
                    Mi_TypePropVec = MuVecProp(VecRow).TypeProp
                    Select Case Mi_TypePropVec
                        Case Enum_TypeProp.Prop_Num, Enum_TypeProp.Prop_Alpha, Enum_TypeProp.Prop_Combo
                            rc = e.Bounds
                            rc.Width = rc.Width - 4

                            ' Non-combo properties without their own RowHeight keep a box of
                            ' standard height in rows taller than Mi_RowHeight_Props. With a
                            ' height of 40 and a standard of 20, Y becomes Top+12 and Height
                            ' becomes 16.
                            If MuVecProp(VecRow).RowHeight = 0 Then
                                If MuVecProp(VecRow).TypeProp <> Enum_TypeProp.Prop_Combo Then
                                    If rc.Height > Mi_RowHeight_Props Then
                                        rc.Y = CInt(rc.Top + (rc.Height - Mi_RowHeight_Props) / 2)
                                        rc.Y = rc.Y + 2
                                        rc.Height = Mi_RowHeight_Props - 4
                                    Else
                                        rc.Height = rc.Height - 4
                                    End If
                                Else
                                    rc.Height = rc.Height - 4
                                End If
                            Else
                                rc.Height = rc.Height - 4
                            End If

                            If rc.Width > 0 Then
                                Bpen = New Pen(Infragistics.Win.Office2007ColorTable.Colors.EditorBorder)
                                e.Graphics.DrawRectangle(Bpen, rc)
                                Bpen.Dispose()
                                e.DrawCell(C1.Win.C1FlexGrid.DrawCellFlags.Content)

                                ' Because rc is 4 pixels narrower than the cell, the drop-down
                                ' button is drawn only when the cell is close to fully visible
                                ' rather than clipped at the grid's edge.
                                If rc.Width > fgProp.Cols(e.Col).WidthDisplay - 10 Then
                                    If Mi_TypePropVec = Enum_TypeProp.Prop_Combo Then
                                        ' The button is as wide as a vertical scroll bar and sits
                                        ' against the right edge of the box.
                                        rc.X = rc.X + rc.Width - SystemInformation.VerticalScrollBarWidth + 1
                                        rc.Width = SystemInformation.VerticalScrollBarWidth
                                        rc.Height = rc.Height + 1

                                        Select Case MuVecProp(VecRow).InfoA
                                            Case "...", "|..."
                                                re = e.Bounds
                                                ' The "..." button is drawn only when the cell shows
                                                ' its whole column width, so the right border is on
                                                ' screen.
                                                If re.Width = fgProp.Cols(e.Col).WidthDisplay Then 'Affiche juste un bouton à Droite si bord visible
                                                    ControlPaint.DrawButton(e.Graphics, rc, ButtonState.Flat)
                                                    Dim myFont As New Font(fgProp.Font, FontStyle.Bold)
                                                    Dim textSize As SizeF = e.Graphics.MeasureString("...", myFont)
                                                    e.Graphics.DrawString("...", myFont, SystemBrushes.WindowText, rc.X + rc.Width - textSize.Width - 2, rc.Y + rc.Height - textSize.Height - 2)
                                                    myFont.Dispose()
                                                End If
                                            Case Else
                                                ControlPaint.DrawComboButton(e.Graphics, rc, ButtonState.Flat)
                                        End Select
                                    End If
                                End If
                            End If
                            ' For Num, Alpha and Combo values, default drawing is suppressed even
                            ' when the box was too narrow to draw.
                            e.Handled = True
                    End Select
                Else
                    rc = e.Bounds
                    rc.X = rc.X + 1

                    rc.Width = rc.Width - 5

                    ' The cursor frame uses the same vertical centring as the normal box, but is
                    ' inset one pixel more to make room for the 2-pixel pen.
                    If MuVecProp(VecRow).RowHeight = 0 Then
                        If MuVecProp(VecRow).TypeProp <> Enum_TypeProp.Prop_Combo Then
                            If rc.Height > Mi_RowHeight_Props Then
                                rc.Y = CInt(rc.Y + (rc.Height - Mi_RowHeight_Props) / 2)
                                rc.Y = rc.Y + 2
                                rc.Height = Mi_RowHeight_Props - 5
                            Else
                                rc.Y = rc.Y + 1
                                rc.Height = rc.Height - 5
                            End If
                        Else
                            rc.Y = rc.Y + 1
                            rc.Height = rc.Height - 5
                        End If
                    Else
                        rc.Y = rc.Y + 1
                        rc.Height = rc.Height - 5
                    End If

                    If rc.Width > 0 Then
                        Bpen = New Pen(Infragistics.Win.Office2007ColorTable.Colors.AddRemoveHighlight)
                        Bpen.Width = 2
                        e.Graphics.DrawRectangle(Bpen, rc)
                        Bpen.Dispose()
                        e.DrawCell(C1.Win.C1FlexGrid.DrawCellFlags.Content)
                        e.Handled = True
                    End If
                End If
            ' On property rows, separator columns show a single vertical line at half of
            ' Mi_ColWidth_Between. Title rows keep default drawing.
            Case 3, 6, 9, 12, 15, 18, 21
                Dim DrawPen As Pen

                Select Case fgProp.Rows(e.Row).UserData
                    Case Enum_TypeRow.RowType_Props
                        re = e.Bounds
                        Dim lstPt As New Point(CInt(re.X + Mi_ColWidth_Between / 2), re.Y)
                        re = e.Bounds
                        Dim lastPt As New Point(lstPt.X, re.Y + re.Height)
                        DrawPen = New Pen(Infragistics.Win.Office2007ColorTable.Colors.RibbonGroupBorderColor2)
                        e.DrawCell(C1.Win.C1FlexGrid.DrawCellFlags.Background)
                        e.Graphics.DrawLine(DrawPen, lstPt, lastPt)
                        DrawPen.Dispose()
                        e.Handled = True
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Counts the properties in MuVecProp after TitleRow, up to the next title or index MiVec_NB.
    ''' For example, a title at 5 followed by properties 6 to 8 and a title at 9 gives Nb_Childs =
    ''' 3.
    ''' </summary>
    Private Sub m_Title_InfoChilds(ByVal TitleRow As Short, ByRef Nb_Childs As Short, ByRef Nb_Childs_Visible As Short)
        Dim PropRow As Short
        Nb_Childs = 0
        Nb_Childs_Visible = 0
        PropRow = TitleRow + 1
        ' A title at the end of the array has no children, and both counts stay 0.
        If PropRow > MiVec_NB Then Exit Sub
        While ((PropRow <= MiVec_NB) AndAlso (MuVecProp(PropRow).TypeProp <> Enum_TypeProp.Prop_Title))
            Nb_Childs = Nb_Childs + 1
            ' A child counts as visible only when it is in the active view, not forbidden and not
            ' marked NoMeaning.
            If MuVecProp(PropRow).InActiveView Then
                If MuVecProp(PropRow).Forbidden = False Then
                    If MuVecProp(PropRow).NoMeaning = False Then Nb_Childs_Visible = Nb_Childs_Visible + 1
                End If
            End If
            PropRow = PropRow + 1
        End While
    End Sub

    ''' <summary>
    ''' Sizes the columns by their role, using the column index Mod 3. Passing -1, the default,
    ''' sizes every column from 1, while any other value sizes that one column inside
    ''' BeginUpdate/EndUpdate.
    ''' </summary>
    Private Sub m_AutosizeGrid(Optional ByVal Col As Object = -1)
        Dim i_Col As Short
        If Col = -1 Then
            For i_Col = 1 To fgProp.Cols.Count - 1
                Select Case i_Col Mod 3
                    Case 1
                        fgProp.AutoSizeCol(CInt(i_Col))
                    Case 2
                        ' Value columns get 20 extra pixels over their content and are never
                        ' narrower than 120.
                        fgProp.AutoSizeCol(CInt(i_Col), 20)
                        If fgProp.Cols(i_Col).WidthDisplay < 120 Then fgProp.Cols(i_Col).WidthDisplay = 120
                    Case 0
                        ' Separator columns always keep the fixed width Mi_ColWidth_Between, which
                        ' OwnerDrawCell also uses to place its line.
                        fgProp.Cols(i_Col).Width = Mi_ColWidth_Between
                End Select
            Next
        Else
            With fgProp
                .BeginUpdate()
                Select Case Col Mod 3
                    Case 1
                        .AutoSizeCol(CInt(Col))
                    Case 2
                        .AutoSizeCol(CInt(Col), 20)
                        If fgProp.Cols(Col).WidthDisplay < 120 Then fgProp.Cols(Col).WidthDisplay = 120
                    Case 0
                        .Cols(Col).Width = Mi_ColWidth_Between
                End Select

                .EndUpdate()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Copies a property's stored value into its grid cell. An fg_Row of -1 means the property has
    ''' no cell, so nothing is written.
    ''' </summary>
    Private Sub m_Show_Value(ByVal VecRow As Short, ByVal fg_Row As Short, ByVal fg_Col As Short)
        If fg_Row = -1 Then Exit Sub

        With fgProp
            Select Case MuVecProp(VecRow).TypeProp
                Case Enum_TypeProp.Prop_Boolean
                    ' Boolean values are stored as numbers, and only -1, the numeric value of
                    ' True, shows as checked. Any other number shows as unchecked.
                    If CDbl(MuVecProp(VecRow).Value) = -1 Then
                        .SetCellCheck(CInt(fg_Row), CInt(fg_Col), C1.Win.C1FlexGrid.CheckEnum.Checked)
                    Else
                        .SetCellCheck(CInt(fg_Row), CInt(fg_Col), C1.Win.C1FlexGrid.CheckEnum.Unchecked)
                    End If
                Case Enum_TypeProp.Prop_Combo
                    .Item(CInt(fg_Row), CInt(fg_Col)) = MuVecProp(VecRow).Value
                Case Enum_TypeProp.Prop_Num, Enum_TypeProp.Prop_Alpha
                    .Item(CInt(fg_Row), CInt(fg_Col)) = MuVecProp(VecRow).Value

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Greys the label and value cells together by giving the two-cell range, from column fg_Col-1
    ''' to fg_Col, a style with GrayText as its fore colour.
    ''' </summary>
    Private Sub m_Show_DisabledCell(ByVal fg_Row As Short, ByVal fg_Col As Short)
        fgProp.GetCellRange(fg_Row, fg_Col - 1, fg_Row, fg_Col).StyleNew.ForeColor = SystemColors.GrayText
    End Sub

End Class
