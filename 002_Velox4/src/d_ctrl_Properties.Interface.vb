' Drives the interactive side of a property-grid user control. It shapes and validates the cell
' editors of fgProp from the per-property records in MuVecProp, works out which records are
' visible, and moves the selection with the keyboard. Each fgProp cell's UserData holds an index
' into MuVecProp, so editor setup, validation and key navigation all find their record that way. A
' title record groups the records after it, up to the next Prop_Void record, and the visibility,
' collapse and navigation code all depend on that layout. Callers wrap a batch of changes in
' prop_Update_Begin and prop_Update_End so that the grid is redrawn once, when the nesting count
' drops to zero. A separate fgDefineView grid lets the user tick which properties belong to each
' of four view types, and these ticks are read and written through d_cls_IniFiles by section and
' key.
Partial Public Class d_ctrl_Properties
    Inherits System.Windows.Forms.UserControl
    '-- View Mode
    '------------

    '-- Control properties
    '---------------------

    'Define View

    Private Sub fgProp_SetupEditor(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fgProp.SetupEditor
        Dim iInd As Int32
        Dim iLen As Int16

        ' The cell's UserData gives the index of its MuVecProp record, and that record's TypeProp
        ' and InfoA decide how the editor is shaped.
        iInd = fgProp.GetUserData(e.Row, e.Col)

        Select Case MuVecProp(iInd).TypeProp
            Case Enum_TypeProp.Prop_Alpha
                With CType(fgProp.Editor, System.Windows.Forms.TextBox)
                    ' For alpha properties InfoA holds the maximum text length. Val turns an empty
                    ' or non-numeric value into 0, and a MaxLength of 0 means the TextBox has no
                    ' length limit.
                    iLen = Val(MuVecProp(iInd).InfoA)
                    If iLen > 0 Then
                        .MaxLength = iLen
                    Else
                        .MaxLength = 0
                    End If
                    .BorderStyle = Windows.Forms.BorderStyle.FixedSingle
                    ' Only rows with the default height (RowHeight 0) have their editor shrunk. A
                    ' taller editor moves down by half its surplus plus 3 and takes the height
                    ' Mi_RowHeight_Props - 3. For example, an editor of height 24 in a row of 18
                    ' moves down 6 and becomes 15 high.
                    If MuVecProp(iInd).RowHeight = 0 Then
                        If .Height > Mi_RowHeight_Props Then
                            .Top = .Top + ((.Height - Mi_RowHeight_Props) / 2) + 3
                            .Height = Mi_RowHeight_Props - 3
                        End If
                    End If
                End With
            Case Enum_TypeProp.Prop_Num
                With CType(fgProp.Editor, System.Windows.Forms.TextBox)
                    ' Numeric entries are capped at 12 characters here, and the range check
                    ' happens later in fgProp_ValidateEdit.
                    .MaxLength = 12
                    .BorderStyle = Windows.Forms.BorderStyle.FixedSingle
                    If MuVecProp(iInd).RowHeight = 0 Then
                        If .Height > Mi_RowHeight_Props Then
                            .Top = .Top + ((.Height - Mi_RowHeight_Props) / 2) + 3
                            .Height = Mi_RowHeight_Props - 3
                        End If
                    End If
                End With
            Case Enum_TypeProp.Prop_Combo
                ' For combo properties InfoA picks the editor. "..." leaves the editor as the grid
                ' made it, "|..." gives an unlimited plain TextBox, and any other value expects a
                ' ComboBox editor filled from fgProp.ComboList.
                Select Case MuVecProp(iInd).InfoA
                    Case "..."
                    Case "|..."
                        With CType(fgProp.Editor, System.Windows.Forms.TextBox)
                            .MaxLength = 0
                            .BorderStyle = Windows.Forms.BorderStyle.FixedSingle
                        End With
                    Case Else
                        If Not fgProp.ComboList Is Nothing Then
                            With CType(fgProp.Editor, System.Windows.Forms.ComboBox)
                                ' The drop-down is inset 2 pixels on each side and 1 pixel from
                                ' the top so it sits inside the cell border.
                                .Left = .Left + 2
                                .Top = .Top + 1
                                .Width = .Width - 4
                            End With
                        Else
                            If GbVisualBasic Then Stop
                        End If
                End Select
        End Select
    End Sub

    Private Sub fgProp_StartEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fgProp.StartEdit
        Dim bCancel As Boolean

        ' The flag starts as "allow", and any handler of prop_StartEditEvt can set it to veto the
        ' edit. Copying it into e.Cancel keeps the grid from opening its editor.
        bCancel = False
        RaiseEvent prop_StartEditEvt(bCancel)
        e.Cancel = bCancel
    End Sub

    Private Sub fgProp_ValidateEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.ValidateEditEventArgs) Handles fgProp.ValidateEdit
        Dim iInd As Int16
        Dim dMin As Double
        Dim dMax As Double
        Dim dVal As Double
        Dim tOldVal As String
        Dim bInPos As Byte

        iInd = fgProp.GetUserData(e.Row, e.Col)

        ' Only numeric properties are range-checked. InfoB holds "min;max", so "0;100" gives dMin
        ' 0 and dMax 100. Without a semicolon no check is made.
        If MuVecProp(iInd).TypeProp = Enum_TypeProp.Prop_Num Then
            tOldVal = MuVecProp(iInd).Value
            bInPos = InStr(MuVecProp(iInd).InfoB, ";")
            If bInPos > 0 Then
                dMin = Val(Microsoft.VisualBasic.Left(MuVecProp(iInd).InfoB, bInPos - 1))
                dMax = Val(Mid(MuVecProp(iInd).InfoB, bInPos + 1))
                ' The editor text is converted with d_txtNumVal. A value outside the range beeps,
                ' cancels the commit and restores the record's stored Value, so 150 against
                ' "0;100" is rejected.
                dVal = d_txtNumVal(fgProp.Editor.Text)
                If (dVal < dMin) Or (dVal > dMax) Then
                    Beep()
                    e.Cancel = True
                    fgProp.Editor.Text = tOldVal
                End If
            End If
        End If
    End Sub

    Private Sub m_ArrangeVisible()
        Dim iFromVecRow As Int16
        Dim iT As Int16
        Dim iNbItemInTitle As Int16

        ' Recomputes every Visible flag in four passes over records 1 to MiVec_NB. Later passes
        ' only switch flags off, so the order matters. In this first pass, a record is visible
        ' only if it is in the active view and is neither Forbidden nor NoMeaning.
        For iFromVecRow = 1 To MiVec_NB
            If MuVecProp(iFromVecRow).InActiveView Then
                If MuVecProp(iFromVecRow).Forbidden Then
                    MuVecProp(iFromVecRow).Visible = False
                Else
                    If MuVecProp(iFromVecRow).NoMeaning Then
                        MuVecProp(iFromVecRow).Visible = False
                    Else
                        MuVecProp(iFromVecRow).Visible = True
                    End If
                End If
            Else
                MuVecProp(iFromVecRow).Visible = False
            End If
        Next

        ' In the second pass, a hidden title hides each record after it up to the next Prop_Void
        ' record or the end. Stepping back by one lets the shared increment land on that void
        ' record instead of skipping past it.
        iFromVecRow = 1
        Do While iFromVecRow <= MiVec_NB
            If MuVecProp(iFromVecRow).TypeProp = Enum_TypeProp.Prop_Title Then
                If Not MuVecProp(iFromVecRow).Visible Then
                    iFromVecRow += 1
                    Do While (iFromVecRow <= MiVec_NB) AndAlso (MuVecProp(iFromVecRow).TypeProp <> Enum_TypeProp.Prop_Void)
                        MuVecProp(iFromVecRow).Visible = False
                        iFromVecRow += 1
                    Loop
                    iFromVecRow -= 1
                End If
            End If
            iFromVecRow += 1
        Loop

        'ATTENTION ON VA VERS LA FIN DU VECTEUR
        iFromVecRow = 1
        ' In the third pass, a visible title that is collapsed hides its children the same way,
        ' while the title itself stays shown.
        Do While iFromVecRow <= MiVec_NB
            If MuVecProp(iFromVecRow).TypeProp = Enum_TypeProp.Prop_Title Then
                If MuVecProp(iFromVecRow).Visible Then
                    If MuVecProp(iFromVecRow).IsCollapsed Then
                        iFromVecRow += 1
                        Do While (iFromVecRow <= MiVec_NB) AndAlso (MuVecProp(iFromVecRow).TypeProp <> Enum_TypeProp.Prop_Void)
                            MuVecProp(iFromVecRow).Visible = False
                            iFromVecRow += 1
                        Loop
                        iFromVecRow -= 1
                    End If
                End If
            End If
            iFromVecRow += 1
        Loop

        ' In the fourth pass, an expanded title gets its count of visible children from
        ' m_Title_InfoChilds through iNbItemInTitle. Collapsed titles are skipped here, so they
        ' stay shown whatever their children are.
        For iFromVecRow = 1 To Me.MiVec_NB
            If MuVecProp(iFromVecRow).TypeProp = Enum_TypeProp.Prop_Title Then
                If Not MuVecProp(iFromVecRow).IsCollapsed Then
                    m_Title_InfoChilds(iFromVecRow, iT, iNbItemInTitle)
                    'on ne masque que si le Titre ne contient aucun item visible
                    If iNbItemInTitle = 0 Then
                        MuVecProp(iFromVecRow).Visible = False
                    End If
                End If
            End If
        Next
    End Sub

    Private Sub m_ViewMode_Set(ByVal ViewMode As evralixProp_ViewMode, ByVal Show As Boolean)

        ' Storing the mode alone does not redraw anything. With Show set, the grid is rebuilt
        ' through m_Show_Grid(255), the same call the panel resize makes.
        MoCurrentViewMode = ViewMode
        If Show Then
            m_Show_Grid(255)
        End If
    End Sub

    Private Sub fgTitlebar_AfterRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles fgTitlebar.AfterRowColChange
        Dim iRow As Int16

        ' An empty Tag lets a title-bar selection scroll the property grid, and any non-empty Tag
        ' suppresses that scrolling.
        If fgTitlebar.Tag = "" Then
            If e.NewRange.r1 >= 0 Then
                ' Each title-bar row's UserData holds the fgProp row of its title. That row is
                ' scrolled to the top, and ShowCell makes sure the row after it is visible.
                iRow = fgTitlebar.Rows(e.NewRange.r1).UserData
                fgProp.TopRow = iRow
                fgProp.ShowCell(iRow + 1, 1)
            End If
        End If
    End Sub

    Private Sub fgTitlebar_OwnerDrawCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles fgTitlebar.OwnerDrawCell
        Dim oRect As Rectangle
        Dim oPen As Pen
        Dim oBrush As Drawing2D.LinearGradientBrush

        ' No custom drawing happens until initialization is done. Only the current title-bar row
        ' gets the gradient highlight, and other rows are left to the grid's normal drawing.
        If Not MbCtrlInit_Done Then Exit Sub
        If e.Row = fgTitlebar.Row Then
            oRect = e.Bounds()
            If oRect.Width > 0 Then
                oPen = New Pen(Infragistics.Win.Office2007ColorTable.Colors.ButtonCheckedGradientDark)
                oBrush = New Drawing2D.LinearGradientBrush(oRect, Infragistics.Win.Office2007ColorTable.Colors.TaskPaneActiveCaptionLight, Infragistics.Win.Office2007ColorTable.Colors.TaskPaneActiveCaptionDark, Drawing2D.LinearGradientMode.Vertical)
                ' The triangular blend at 0.5 puts the dark colour in the vertical middle and the
                ' light colour at the top and bottom edges.
                oBrush.SetBlendTriangularShape(0.5)
                ' The rectangle is moved in by 2 pixels and shrunk by 5. The frame drawn by
                ' DrawRectangle reaches one pixel past the width and height, so this keeps it
                ' inside the cell.
                oRect.X += 2
                oRect.Y += 2
                oRect.Height -= 5
                oRect.Width -= 5
                ' The drawing order is the grid background, then the gradient fill, then the
                ' grid's own text on top, then the frame. Setting e.Handled stops the grid from
                ' painting the cell again over this.
                e.DrawCell(C1.Win.C1FlexGrid.DrawCellFlags.Background)
                '-- Dessine le fond de la cellule
                e.Graphics.FillRectangle(oBrush, oRect)
                '-- Affiche le texte
                e.DrawCell(C1.Win.C1FlexGrid.DrawCellFlags.Content)
                '-- Dessine le cadre
                e.Graphics.DrawRectangle(oPen, oRect)
                ' The pen and brush are created on every paint and released here.
                oPen.Dispose()
                oBrush.Dispose()
                e.Handled = True

            End If
        End If

    End Sub

    Private Sub m_SelectFirstVar(ByVal FromVecRow As Object)
        Dim iVar As Int16
        Dim iVecInd As Int16

        ' Scans forward from FromVecRow for the first non-title record that is both visible and
        ' enabled, then selects its grid cell. If no such record exists, the selection is left
        ' unchanged.
        iVar = -1
        iVecInd = FromVecRow
        Do While (iVecInd <= MiVec_NB) And (iVar = -1)
            If MuVecProp(iVecInd).TypeProp = Enum_TypeProp.Prop_Title Then
                iVecInd += 1
            Else
                If MuVecProp(iVecInd).Visible And MuVecProp(iVecInd).Enabled Then
                    iVar = iVecInd
                End If
                iVecInd += 1
            End If
        Loop

        If iVar <> -1 Then
            fgProp.Select(MuVecProp(iVar).fgRow, MuVecProp(iVar).fgCol, True)
        End If
    End Sub

#Region "USER INTERFACE : Update with Begin/End"

    ' Used to manage set of lots of property changes
    Public Overloads Sub prop_Update_Begin()
        ' Begin calls nest, with the counter rising once per call. The two flags are always kept
        ' opposite so that callers can test either one.
        MiUpdateCount += 1
        MbUpdatingIsTrue = True
        MbUpdatingIsFalse = False
    End Sub

    'For parent control
    Public Overloads Sub prop_Update_End(Optional ByVal SelectFirtsVar As Boolean = False)
        ' Update mode ends only when the counter is back at zero or below. At that point the grid
        ' is redrawn once with m_Show_Grid(0), and the first selectable record can optionally be
        ' selected from record 1.
        MiUpdateCount -= 1
        If MiUpdateCount <= 0 Then
            MbUpdatingIsTrue = False
            MbUpdatingIsFalse = True
            m_Show_Grid(0)
            If SelectFirtsVar Then
                m_SelectFirstVar(1)
            End If
        End If
    End Sub

    'For child control (call parent control)
    Public Function prop_Update_Read() As Boolean
        ' Lets child controls ask whether a batched update is in progress.
        Return MbUpdatingIsTrue
    End Function

#End Region

#Region "USER INTERFACE : Events of parent control"

    Public Sub prop_RowChanged_Clear()
        Dim iInd As Int16

        ' Clears the changed mark on every non-void record. The grid is redrawn here only outside
        ' a batched update, because otherwise prop_Update_End does the redraw.
        For iInd = 1 To MiVec_NB
            If MuVecProp(iInd).TypeProp <> Enum_TypeProp.Prop_Void Then
                MuVecProp(iInd).ValueHasChanged = False
            End If
        Next
        If MbUpdatingIsFalse Then
            m_Show_Grid(0)
        End If
    End Sub

    Public Sub prop_RowChanged_Set(ByVal Key As String, Optional ByVal Row As System.Int16 = 0)

        ' A non-empty Key takes priority over Row and is resolved with prop_FindRow. Passing an
        ' empty Key addresses the record directly by its index.
        If Key <> "" Then
            Row = prop_FindRow(Key)
        End If
        MuVecProp(Row).ValueHasChanged = True
        ' An fgRow of -1 marks a record with no grid cell, so only the flag is set and nothing is
        ' repainted.
        If MuVecProp(Row).fgRow <> -1 Then
            m_Show_CellChanged(MuVecProp(Row).fgRow, MuVecProp(Row).fgCol)
        End If
    End Sub

    Public Sub prop_StartEdit(ByVal Key As String, Optional ByVal Row As System.Int16 = 0)

        If Key <> "" Then
            Row = prop_FindRow(Key)
        End If
        With Me.fgProp
            ' Editing starts only if the grid allows editing and the record is a real property
            ' that is both visible and enabled.
            If .EditOptions <> C1.Win.C1FlexGrid.EditFlags.None Then
                If MuVecProp(Row).TypeProp <> Enum_TypeProp.Prop_Void Then
                    If MuVecProp(Row).Visible And MuVecProp(Row).Enabled Then
                        .StartEditing(MuVecProp(Row).fgRow, MuVecProp(Row).fgCol)
                    End If
                End If
            End If
        End With
    End Sub

    Public Sub prop_ReInitItems()
        ' Erase drops the whole record array, and both the count and the dimension counter go back
        ' to zero to match it.
        Erase MuVecProp
        MiVec_NB = 0
        MiVec_DIM = 0
    End Sub

#End Region

    Private Sub pnlProp_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlProp.Resize
        ' Rebuilding is skipped in the designer, and at run time every resize rebuilds the grid.
        If Not Me.DesignMode Then
            m_Show_Grid(255)
        End If
    End Sub

#Region "GRID EVENTS"

    Private Sub m_Grid_KeyDown(ByVal Editing As Boolean, ByVal KeyCode As System.Windows.Forms.Keys, ByVal Shift As Boolean, ByRef Handled As Boolean)
        Dim iCVR As Int16
        Dim iNextVecRow As Int16
        Dim iR As Int16
        Dim iC As Int16
        Dim iSelR As Int16
        Dim iSelC As Int16
        Dim bOkNext As Boolean

        ' Decides which navigation keys move the fgProp selection and reports through the ByRef
        ' Handled whether the key was used. When editing is not allowed, every key is swallowed.
        iR = fgProp.Row
        iC = fgProp.Col
        iSelR = -1
        iSelC = -1

        If Not MbAllowEdit Then Handled = True : Exit Sub
        ' Tab and Shift+Tab become Down and Up and are treated as not editing, so they move on
        ' even from an open combo.
        If KeyCode = Windows.Forms.Keys.Tab Then
            Editing = False
            If Shift Then
                KeyCode = Windows.Forms.Keys.Up
            Else
                KeyCode = Windows.Forms.Keys.Down
            End If
        End If
        Select Case KeyCode
            Case Windows.Forms.Keys.Down
                bOkNext = True
                iCVR = fgProp.GetUserData(iR, iC)
                ' While a combo editor is open, Down and Up are left to the combo so it can change
                ' its choice, and Handled stays False.
                If (Editing And (MuVecProp(iCVR).TypeProp = Enum_TypeProp.Prop_Combo)) Then bOkNext = False
                If bOkNext Then
                    iNextVecRow = -1
                    ' Searches forward from the next record, skipping titles and any hidden or
                    ' disabled record. fg_FindCellData then maps the record found back to its grid
                    ' row and column.
                    iCVR += 1
                    Do While iCVR <= MiVec_NB And iNextVecRow = -1
                        If MuVecProp(iCVR).TypeProp = Enum_TypeProp.Prop_Title Then
                            iCVR = iCVR + 1
                        Else
                            If MuVecProp(iCVR).Visible And MuVecProp(iCVR).Enabled Then
                                iNextVecRow = iCVR
                            Else
                                iCVR += 1
                            End If
                        End If
                    Loop

                    If iNextVecRow <> -1 Then
                        fg_FindCellData(fgProp, iNextVecRow, iSelR, iSelC)
                        If iSelR <> -1 Then
                            ' MbKeyCode is True only while the Select call runs, which marks that
                            ' selection change as coming from this key handler.
                            MbKeyCode = True
                            fgProp.Select(iSelR, iSelC, True)
                            MbKeyCode = False
                        End If
                    End If
                    ' Down is reported as handled even when no later record exists, so the
                    ' selection stays where it is.
                    Handled = True
                End If
            Case Windows.Forms.Keys.Up
                bOkNext = True
                iCVR = fgProp.GetUserData(iR, iC)
                If (Editing And (MuVecProp(iCVR).TypeProp = Enum_TypeProp.Prop_Combo)) Then bOkNext = False
                If bOkNext Then
                    iNextVecRow = -1
                    ' Up mirrors Down, scanning backwards down to record 1.
                    iCVR -= 1
                    Do While iCVR > 0 And iNextVecRow = -1
                        If MuVecProp(iCVR).TypeProp = Enum_TypeProp.Prop_Title Then
                            iCVR = iCVR - 1
                        Else
                            If MuVecProp(iCVR).Visible And MuVecProp(iCVR).Enabled Then
                                iNextVecRow = iCVR
                            Else
                                iCVR -= 1
                            End If
                        End If
                    Loop

                    If iNextVecRow <> -1 Then
                        fg_FindCellData(fgProp, iNextVecRow, iSelR, iSelC)
                        If iSelR <> -1 Then
                            MbKeyCode = True
                            fgProp.Select(iSelR, iSelC, True)
                            MbKeyCode = False
                        End If
                    End If
                    Handled = True
                End If
            Case Windows.Forms.Keys.Right
                If Not Editing Then
                    ' Left and Right act only in a multi-column layout when no editor is open.
                    ' Property cells repeat every 3 grid columns, so from column 2 the search
                    ' tries 5, 8 and so on along the same row until a visible, enabled record is
                    ' found.
                    If MoNbCols > 1 Then
                        iSelR = iR
                        iC += 3
                        Do While (iC < fgProp.Cols.Count) And (iSelC = -1)
                            iCVR = fgProp.GetUserData(iR, iC)
                            If MuVecProp(iCVR).Visible And MuVecProp(iCVR).Enabled Then
                                iSelC = iC
                            End If
                            iC += 3
                        Loop

                        If iSelC <> -1 Then
                            MbKeyCode = True
                            fgProp.Select(iSelR, iSelC, True)
                            MbKeyCode = False
                        End If
                        Handled = True
                    End If
                End If
            Case Windows.Forms.Keys.Left
                If Not Editing Then
                    If MoNbCols > 1 Then
                        iSelR = iR
                        iC -= 3
                        ' Moving left tests columns down to column 1, stepping back by 3 each
                        ' time.
                        Do While (iC > 0) And (iSelC = -1)
                            iCVR = fgProp.GetUserData(iR, iC)
                            If MuVecProp(iCVR).Visible And MuVecProp(iCVR).Enabled Then
                                iSelC = iC
                            End If
                            iC -= 3
                        Loop

                        If iSelC <> -1 Then
                            MbKeyCode = True
                            fgProp.Select(iSelR, iSelC, True)
                            MbKeyCode = False
                        End If
                        Handled = True
                    End If

                End If
            Case Else
                ' Any other key is left unhandled, and the keyboard flag is reset.
                MbKeyCode = False
        End Select
    End Sub

#End Region

#Region "DEFINE VIEW"

    '=====================================================================================================
    '                                     DEFINE VIEW
    '=====================================================================================================

    Private Function m_ComboListBuild(ByVal Combolist_In As String, ByRef ID_OUT() As Int32) As String
        Dim tTempCH() As String
        Dim tTempToken() As String
        Dim tToken As String
        Dim tCombolist_Out As String
        Dim iInd As Int32
        Dim bCurrencyMode As Boolean

        ' Turns a raw list into grid combo text plus a parallel array of IDs. For
        ' "|#3;Red|#7;Blue|", the trailing "|" is cut and the leading "|" is removed and
        ' remembered. The tokens then give "Red|Blue" and ID_OUT {3, 7}, and the leading "|" is
        ' restored to give "|Red|Blue". A token without "#" is copied as it is, and its ID stays
        ' 0.
        tCombolist_Out = ""
        Combolist_In = Combolist_In.Trim

        If Combolist_In.EndsWith("|") Then
            Combolist_In = Combolist_In.Substring(0, Combolist_In.Length - 1)
        End If

        If Combolist_In.StartsWith("|") Then
            Combolist_In = Combolist_In.Substring(1)
            bCurrencyMode = True
        End If

        tTempCH = Combolist_In.Split(CType("|", Char))
        ' ID_OUT gets one slot per token, so each ID index matches its item's position in the
        ' output list.
        ReDim ID_OUT(tTempCH.Count - 1)
        For Each tToken In tTempCH
            If tCombolist_Out <> "" Then tCombolist_Out &= "|"
            If tToken.StartsWith("#") Then
                tTempToken = tToken.Split(CType(";", Char))
                ' An empty label after ";" is replaced by a single space so the item is not empty.
                If tTempToken(1) = "" Then tTempToken(1) = " "
                tCombolist_Out &= tTempToken(1)
                ' The number after "#" is read with Val, so "#12" gives 12.
                ID_OUT(iInd) = Val(Mid(tTempToken(0), 2))
            Else
                tCombolist_Out &= tToken
            End If
            iInd += 1
        Next

        If bCurrencyMode Then
            tCombolist_Out = "|" & tCombolist_Out
        End If

        Return tCombolist_Out
    End Function

    Private Sub defineView_Show()
        Dim iType As Byte
        Dim iFGRow As Int16
        Dim iKey As Int16
        Dim fgR As C1.Win.C1FlexGrid.CellRange
        Dim tValDefault As String
        Dim tKey As String

        ' Without a control name nothing is built, because that name is the configuration section.
        ' The grid has header row 0, row 1 for the four type names, and one row for each
        ' non-forbidden record.
        If MtDefineView_ControlName = "" Then Exit Sub
        With fgDefineView
            .BeginUpdate()
            .Cols.Count = 6
            .Rows.Count = 2
            .Rows.Fixed = 1
            .Rows.Frozen = 1

            .Cols(0).AllowEditing = False
            .Cols(0).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
            For iType = 1 To 4
                .Cols(iType).ImageAlign = C1.Win.C1FlexGrid.ImageAlignEnum.CenterCenter
            Next

            .Item(0, 0) = d_TraduitTexte("Libelle")
            .Item(0, 1) = "A"
            .Item(0, 2) = "B"
            .Item(0, 3) = "C"
            .Item(0, 4) = "D"

            ' Row 1 holds the editable names of the four types, read from keys Type1 to Type4, and
            ' only Type1 has a non-empty default.
            .Item(1, 1) = d_cls_IniFiles.ReadIniXXX(8, MtDefineView_ControlName, "Type1", d_TraduitTexte("Proprietes"), MtDefineView_DataConfigFileName)
            .Item(1, 2) = d_cls_IniFiles.ReadIniXXX(8, MtDefineView_ControlName, "Type2", "", MtDefineView_DataConfigFileName)
            .Item(1, 3) = d_cls_IniFiles.ReadIniXXX(8, MtDefineView_ControlName, "Type3", "", MtDefineView_DataConfigFileName)
            .Item(1, 4) = d_cls_IniFiles.ReadIniXXX(8, MtDefineView_ControlName, "Type4", "", MtDefineView_DataConfigFileName)

            iFGRow = 1
            For iKey = 1 To MiVec_NB
                If Not MuVecProp(iKey).Forbidden Then
                    iFGRow += 1
                    .Rows.Count = iFGRow + 1
                    ' Each row's UserData keeps the property Key, and defineView_Save uses it as
                    ' the key it writes.
                    .Rows(iFGRow).UserData = MuVecProp(iKey).Key

                    ' A title record becomes a bold, non-editable node row with its label in
                    ' column 1 and no check boxes. defineView_Save and defineView_SelectAll both
                    ' pass over such rows.
                    If MuVecProp(iKey).TypeProp = Enum_TypeProp.Prop_Title Then
                        .Item(iFGRow, 1) = MuVecProp(iKey).Label
                        .Rows(iFGRow).IsNode = True
                        .Rows(iFGRow).StyleNew.BackColor = Infragistics.Win.Office2007ColorTable.Colors.GroupBoxHeaderAreaGradientDark
                        .Rows(iFGRow).AllowEditing = False
                        fgR = .GetCellRange(iFGRow, 1)
                        fgR.StyleNew.Font = New System.Drawing.Font( _
                                                fgR.StyleDisplay.Font, System.Drawing.FontStyle.Bold)
                    Else
                        .Item(iFGRow, 0) = MuVecProp(iKey).Label
                        For iType = 1 To 4
                            ' Membership for each type is read from section "<control>_Type<n>"
                            ' using the property Key. A missing entry defaults to "-1" (ticked)
                            ' for type 1 and "0" for types 2 to 4, and any value other than "0"
                            ' counts as ticked.
                            tKey = MtDefineView_ControlName & "_Type" & CStr(iType)
                            If iType = 1 Then
                                tValDefault = "-1"
                            Else
                                tValDefault = "0"
                            End If
                            If d_cls_IniFiles.ReadIniXXX(255, tKey, MuVecProp(iKey).Key, tValDefault, MtDefineView_DataConfigFileName) = "0" Then
                                .SetCellCheck(iFGRow, iType, C1.Win.C1FlexGrid.CheckEnum.Unchecked)
                            Else
                                .SetCellCheck(iFGRow, iType, C1.Win.C1FlexGrid.CheckEnum.Checked)
                            End If
                        Next
                    End If
                End If
            Next
            .AutoSizeRow(1)
            .AutoSizeCols()
            For iType = 1 To 4
                ' After autosizing, each type column is widened to at least 60 pixels.
                If .Cols(iType).Width < 60 Then .Cols(iType).Width = 60
            Next
            .EndUpdate()
        End With
        ' Once loaded, the save tool is disabled and the changed flag cleared, until an edit sets
        ' them again.
        utb.Tools("ID_DefineView_Save").SharedProps.Enabled = False
        MbDefineView_IsChanged = False
    End Sub

    Private Sub defineView_Save()
        Dim iType As Byte
        Dim iFGRow As Int16
        Dim tSection As String
        Dim tKey As String
        Dim tValue As String
        Dim tLabel(4) As String

        ' Saving needs a configuration file name, and a wait indicator runs from d_DebutAttente to
        ' d_FinAttente.
        If MtDefineView_DataConfigFileName = "" Then Exit Sub

        d_DebutAttente(False)

        With fgDefineView

            ' The type names in row 1 are written first, and they also decide how each type's
            ' memberships are stored.
            tLabel(1) = .Item(1, 1)
            tLabel(2) = .Item(1, 2)
            tLabel(3) = .Item(1, 3)
            tLabel(4) = .Item(1, 4)
            d_cls_IniFiles.WriteIniXXX(8, MtDefineView_ControlName, "Type1", tLabel(1), MtDefineView_DataConfigFileName)
            d_cls_IniFiles.WriteIniXXX(8, MtDefineView_ControlName, "Type2", tLabel(2), MtDefineView_DataConfigFileName)
            d_cls_IniFiles.WriteIniXXX(8, MtDefineView_ControlName, "Type3", tLabel(3), MtDefineView_DataConfigFileName)
            d_cls_IniFiles.WriteIniXXX(8, MtDefineView_ControlName, "Type4", tLabel(4), MtDefineView_DataConfigFileName)

            For iType = 1 To 4

                tSection = MtDefineView_ControlName & "_Type" & CStr(iType)
                For iFGRow = 2 To (.Rows.Count - 1)
                    If Not .Rows(iFGRow).IsNode Then
                        tKey = .Rows(iFGRow).UserData
                        ' For a named type, each property row is written as "-1" or "0". For a
                        ' type whose name is empty, the entry is written as an empty string
                        ' instead.
                        If tLabel(iType) <> "" Then
                            If .GetCellCheck(iFGRow, iType) = C1.Win.C1FlexGrid.CheckEnum.Checked Then
                                tValue = "-1"
                            Else
                                tValue = "0"
                            End If
                            d_cls_IniFiles.WriteIniXXX(255, tSection, tKey, tValue, MtDefineView_DataConfigFileName)
                        Else
                            tValue = ""
                            d_cls_IniFiles.WriteIniXXX(8, tSection, tKey, tValue, MtDefineView_DataConfigFileName)
                        End If
                    End If
                Next
            Next
        End With
        ' After saving, the save tool is disabled and the changed flag cleared again.
        utb.Tools("ID_DefineView_Save").SharedProps.Enabled = False
        MbDefineView_IsChanged = False
        d_FinAttente()
    End Sub

    Private Sub defineView_SelectAll(ByVal SetSelected As Boolean)
        Dim iFGRow As Int16
        Dim iType As Int16

        With fgDefineView
            .BeginUpdate()
            ' Only the current column is affected, and only when it is one of the four type
            ' columns. Rows start at 2 so the type names are untouched. Cells with no check box,
            ' such as title rows, are skipped, and the definition is marked as changed whatever
            ' happens.
            iType = .Col
            If (iType >= 1) And (iType <= 4) Then
                For iFGRow = 2 To (.Rows.Count - 1)
                    If .GetCellCheck(iFGRow, iType) <> C1.Win.C1FlexGrid.CheckEnum.None Then
                        If SetSelected Then
                            .SetCellCheck(iFGRow, iType, C1.Win.C1FlexGrid.CheckEnum.Checked)
                        Else
                            .SetCellCheck(iFGRow, iType, C1.Win.C1FlexGrid.CheckEnum.Unchecked)
                        End If
                    End If
                Next
            End If
            .EndUpdate()
        End With
        defineView_SetChanged()
    End Sub

#End Region

End Class
