' Keeps a 1-based array of property records (MuVecProp, with MiVec_NB used slots and capacity
' MiVec_DIM) and lays them out in the fgProp grid. m_VEC_AddRow appends records. m_Show_Grid
' rebuilds the grid from the array and writes each record's cell position back into fgRow/fgCol,
' so the color setters can repaint a single cell later. Each value cell stores its record index as
' user data, which is how the edit, collapse and selection handlers map a cell back to its record
' before updating it and raising prop_AfterEdit or prop_AfterRowChange. Color changes are always
' stored on the record, but they are painted at once only when the record has a cell and
' MbUpdatingIsFalse is set; otherwise the next m_Show_Grid applies them.
Partial Public Class d_ctrl_Properties
    Inherits System.Windows.Forms.UserControl

    'Internal variables in twips / pixels

#Region " VecProp functions "

    ''' <summary>
    ''' Integer overload that converts a Win32 color value with ColorTranslator.FromWin32. A
    ''' non-empty Key replaces Row with the index found by prop_FindRow, so Row is used only when
    ''' Key is empty.
    ''' </summary>
    Sub prop_Value_ForeColor(ByVal Key As String, ByVal Row As Short, ByVal SetColor As Integer)
        'Changer la couleur de police des valeurs
        If Key <> "" Then Row = prop_FindRow(Key)

        MuVecProp(Row).ValueForeColor = ColorTranslator.FromWin32(SetColor)

        ' fgRow stays -1 while the record is hidden or not yet laid out; the stored color is then
        ' painted by m_Show_Grid, which applies ValueForeColor only to enabled props.
        If MuVecProp(Row).fgRow <> -1 And MbUpdatingIsFalse Then
            m_Show_CellColor(MuVecProp(Row).fgRow, MuVecProp(Row).fgCol, MuVecProp(Row).ValueForeColor)
        End If
    End Sub
    ''' <summary>
    ''' Same lookup rule as the value setters. The label cell always sits one column left of the
    ''' value cell, hence fgCol - 1.
    ''' </summary>
    Sub prop_Label_ForeColor(ByVal Key As String, ByVal Row As Short, ByVal SetColor As Color)
        'Changer la couleur de police des libellés
        If Key <> "" Then Row = prop_FindRow(Key)

        MuVecProp(Row).LabelForeColor = SetColor

        If MuVecProp(Row).fgRow <> -1 And MbUpdatingIsFalse Then
            m_Show_CellColor(MuVecProp(Row).fgRow, MuVecProp(Row).fgCol - 1, SetColor)
        End If
    End Sub

    ''' <summary>
    ''' Color overload; it behaves like the Integer version but stores the color as given.
    ''' </summary>
    Sub prop_Value_ForeColor(ByVal Key As String, ByVal Row As Short, ByVal SetColor As Color)
        'Changer la couleur de police des valeurs
        If Key <> "" Then Row = prop_FindRow(Key)

        MuVecProp(Row).ValueForeColor = SetColor

        If MuVecProp(Row).fgRow <> -1 And MbUpdatingIsFalse Then
            m_Show_CellColor(MuVecProp(Row).fgRow, MuVecProp(Row).fgCol, SetColor)
        End If
    End Sub

    ''' <summary>
    ''' Appends at index MiVec_NB after incrementing, so slot 0 is never used. Capacity grows in
    ''' steps of 10: with MiVec_DIM = 10, the 11th record raises it to 20, and ReDim Preserve keeps
    ''' the existing records.
    ''' </summary>
    Private Sub m_VEC_AddRow(ByVal Key As String, ByVal Label As String, ByVal imaLabel As Image)
        'Tableau des propriétés
        MiVec_NB += 1 'Incrementer le nombre de propriétés
        If MiVec_NB > MiVec_DIM Then 'mettre à jour la dimension du tableau
            MiVec_DIM += 10
            ReDim Preserve MuVecProp(MiVec_DIM)
        End If

        ' Key is upper-cased so lookups such as m_VEC_KeyExists are case-insensitive; KeyOriginal
        ' keeps the caller's spelling for the raised events.
        MuVecProp(MiVec_NB).Key = Key.ToUpper
        MuVecProp(MiVec_NB).KeyOriginal = Key
        ' The label is passed through d_TraduitTexte before it is stored, so the grid shows the
        ' returned text.
        Label = d_TraduitTexte(Label)
        MuVecProp(MiVec_NB).Label = Label
        MuVecProp(MiVec_NB).LabelImage = imaLabel
        MuVecProp(MiVec_NB).InActiveView = True
        MuVecProp(MiVec_NB).Enabled = True

        ' -1 means "not placed in the grid" until m_Show_Grid assigns a cell.
        MuVecProp(MiVec_NB).fgRow = -1
        MuVecProp(MiVec_NB).fgCol = -1

        ' Nothing on a Color gives Color.Empty, which m_Show_Grid tests with IsEmpty to skip
        ' coloring.
        MuVecProp(MiVec_NB).LabelForeColor = Nothing
        MuVecProp(MiVec_NB).ValueForeColor = Nothing

        MuVecProp(MiVec_NB).LabelImage = imaLabel
        MuVecProp(MiVec_NB).ValueImage = Nothing
    End Sub

    ''' <summary>
    ''' Linear scan over slots 1..MiVec_NB that stops at the first match on the upper-cased key; it
    ''' returns False when there are no records.
    ''' </summary>
    Private Function m_VEC_KeyExists(ByVal FindKey As String) As Boolean
        'Fonction pour voir si la clé existe déjà
        Dim i As Integer
        Dim bolTrouve As Boolean = False

        FindKey = FindKey.ToUpper

        i = 1
        Do While i <= MiVec_NB And bolTrouve = False
            If MuVecProp(i).Key = FindKey Then bolTrouve = True
            i += 1
        Loop
        m_VEC_KeyExists = bolTrouve
    End Function

#End Region

    ''' <summary>
    ''' Column 0 is given the outline width that the column-count formulas in m_Show_Grid add back
    ''' to the panel width.
    ''' </summary>
    Private Sub d_ctrl_Properties_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fgProp.Cols(0).Width = Mi_ColWidth_Outline

        pnlProp.Dock = DockStyle.Fill
        pnlDefineView.Dock = DockStyle.Fill
    End Sub
    ''' <summary>
    ''' Rebuilds fgProp from scratch. A nonzero CalculateCols, or MoNbCols = -1, recomputes the
    ''' number of property columns; otherwise the previous MoNbCols is reused.
    ''' </summary>
    Private Sub m_Show_Grid(ByVal CalculateCols As Byte)
        'Affichage de la grille

        Dim i As Short 'index sur le vector
        Dim fg As C1.Win.C1FlexGrid.C1FlexGrid 'variable objet pour gagner du temps
        Dim fgRang As C1.Win.C1FlexGrid.CellRange
        Dim iii As Short
        Dim jjj As Short
        Dim MbTitleIsOpen As Boolean
        Dim Rk As Integer

        Dim iMaxLabel As Short = -1
        Dim MaxText_Val() As Integer = Nothing
        Dim MaxText_Label() As Integer = Nothing
        Dim i_MaxFound As Short = 0
        Dim MaxLbl As Integer = 120

        Dim j As Short
        Dim iCell As Integer
        Dim iCol As Short
        Dim jLabel As Short
        Dim L As Short 'Length of childs for a title
        Dim e As Short 'index nbs enfants
        Dim Cur_Row As Short
        Dim Cur_Col As Short
        Dim nb As Short

        ' With no records the grid is left as it was, including any BeginUpdate state, because the
        ' BeginUpdate call comes later.
        If MiVec_NB = 0 Then Exit Sub 'Rien à afficher

        'Update Rows Visible property
        m_ArrangeVisible()

        ' Cur_Col receives the record index stored in the selected cell, not a column, so that the
        ' same property can be reselected after the rebuild.
        If fgProp.Row >= 0 And fgProp.Col >= 0 Then Cur_Col = fgProp.GetUserData(fgProp.Row, fgProp.Col)
        Cur_Row = -1
        fg = fgProp

        ' Clearing the rows drops every cell and its user data; DoEvents runs before BeginUpdate,
        ' which is paired with EndUpdate near the end.
        fg.Rows.Count = 0
        My.Application.DoEvents()
        fg.BeginUpdate()

        'Find nb of cols for Autosize case
        If CalculateCols Or MoNbCols = -1 Then 'Autosize
            Select Case MoCurrentViewMode
                Case evralixProp_ViewMode.Automatic
                    'Calculate size max for the two sizes
                    'Calculer la longueur max du Label
                    For i = 1 To MiVec_NB
                        ' Only records with a nonzero TypeProp are measured. The two width arrays
                        ' grow by one slot for each measured record, and i_MaxFound is the next
                        ' free slot.
                        If MuVecProp(i).TypeProp <> 0 Then

                            If i_MaxFound > iMaxLabel Then
                                iMaxLabel = iMaxLabel + 1
                                ReDim Preserve MaxText_Label(iMaxLabel), MaxText_Val(iMaxLabel)
                            End If
                            MaxText_Label(i_MaxFound) = TextRenderer.MeasureText(MuVecProp(i).Label, fg.Font).Width
                            MaxText_Val(i_MaxFound) = TextRenderer.MeasureText(MuVecProp(i).Value, fg.Font).Width
                            i_MaxFound += 1
                        End If
                    Next i

                    If i_MaxFound > 0 Then
                        ' Takes the median label and value widths. For example, widths 80, 100,
                        ' 140, 200 give iCell = 2 and a median of (140 + 100) / 2 = 120; with
                        ' three widths iCell = 1, which is the middle one.
                        Array.Sort(MaxText_Label)
                        Array.Sort(MaxText_Val)
                        iCell = i_MaxFound \ 2
                        If i_MaxFound Mod 2 = 0 Then
                            MaxLbl = (MaxText_Label(iCell) + MaxText_Label(iCell - 1)) / 2 'Get the mediane if even
                            j = (MaxText_Val(iCell) + MaxText_Val(iCell - 1)) / 2 'Get the mediane if even
                        Else
                            MaxLbl = (MaxText_Label(iCell))
                            j = (MaxText_Val(iCell))
                        End If
                    End If

                    ' Adds 30 of padding, then enforces a floor of 150. A median of 120 becomes
                    ' 150, and 200 becomes 230.
                    MaxLbl = MaxLbl + 30
                    j = j + 30
                    If MaxLbl < 150 Then MaxLbl = 150 'Mini value for labels size

                    If j < 150 Then j = 150 'Mini value for values size

                    'Calculer max cols size
                    MoNbCols = Fix((pnlProp.ClientSize.Width + fg.Cols(0).WidthDisplay - SystemInformation.VerticalScrollBarWidth) / (MaxLbl + j))
                    ' The formula above divides the usable width (panel + outline column −
                    ' scrollbar) by one label/value pair. For example, (800 + 20 − 17) / (150 +
                    ' 230) = 2.11, which Fix turns into 2; a result of 0 is forced to 1.
                    If MoNbCols = 0 Then MoNbCols = 1

                    ' Each label or value column is capped at half of one pair's share, e.g. 803 /
                    ' 4 ≈ 200.
                    fg.Cols.MaxSize = (pnlProp.ClientSize.Width + fg.Cols(0).WidthDisplay - SystemInformation.VerticalScrollBarWidth) / (MoNbCols * 2)

                ' Both one-column modes give one pair half of the usable width.
                Case evralixProp_ViewMode.OneColTitle, evralixProp_ViewMode.OneCol
                    MoNbCols = 1 'One col only to show
                    fg.Cols.MaxSize = (pnlProp.ClientSize.Width + fg.Cols(0).WidthDisplay - SystemInformation.VerticalScrollBarWidth) / 2
                Case evralixProp_ViewMode.TwoCols
                    MoNbCols = 2
                    fg.Cols.MaxSize = (pnlProp.ClientSize.Width + fg.Cols(0).WidthDisplay - SystemInformation.VerticalScrollBarWidth) / (MoNbCols * 2)
            End Select
        End If

        'Ajouter les lignes
        fg.Cols.Count = MoNbCols * 3

        ' For each visible title this pass adds a spacer row (RowType_First when it is the very
        ' first row), the title node row, and a spacer row after it. The next visible record then
        ' triggers the layout of that title's children.
        i = 1
        Do Until i > MiVec_NB
            MuVecProp(i).fgRow = -1
            MuVecProp(i).fgCol = -1


            'Ajouter la ligne des titres
            If MuVecProp(i).Visible Then
                If MuVecProp(i).TypeProp = Enum_TypeProp.Prop_Title Then

                    Cur_Row = Cur_Row + 1

                    fg.Rows.Count = Cur_Row + 1 'On rajoute une ligne
                    ' Cur_Row starts at -1, so the first row added is index 0 and is typed
                    ' RowType_First.
                    If Cur_Row > 0 Then
                        fg.Rows(Cur_Row).UserData = Enum_TypeRow.RowType_BeforeTitle
                    Else
                        fg.Rows(Cur_Row).UserData = Enum_TypeRow.RowType_First
                    End If

                    'Row Title
                    Cur_Row = Cur_Row + 1
                    fg.Rows.Count = Cur_Row + 1 'On rajoute une ligne

                    fg.Rows(Cur_Row).UserData = Enum_TypeRow.RowType_Title
                    ' The title text and the title's record index go into column 1, which
                    ' fgProp_AfterCollapse reads.
                    fg.Item(Cur_Row, 1) = MuVecProp(i).Label
                    fg.SetUserData(Cur_Row, 1, i)
                    fg.Rows(Cur_Row).IsNode = True
                    MuVecProp(i).fgRow = Cur_Row
                    MuVecProp(i).fgCol = 1

                    'ROW AFTER TITLE
                    Cur_Row = Cur_Row + 1
                    fg.Rows.Count = Cur_Row + 1 'On rajoute une ligne
                    fg.Rows(Cur_Row).UserData = Enum_TypeRow.RowType_AfterTitle
                    MbTitleIsOpen = True
                Else

                    If MbTitleIsOpen Then

                        ' i steps back to the title so that its children are addressed as i + 1 ..
                        ' i + L.
                        i = i - 1 'Lire les enfants du titre de Prop(i)
                        m_Title_InfoChilds(i, L, nb) 'L= Longueur du titre / nb=nb de ligns pour l'afficher

                        'Recalculer le nb de lignes pour la propriété actuelle / L
                        If nb Mod MoNbCols Then
                            jLabel = Fix(nb / MoNbCols) + 1
                        Else
                            jLabel = Fix(nb / MoNbCols)
                        End If

                        fg.Rows.Count = fg.Rows.Count + jLabel

                        For j = 1 To jLabel
                            fg.Rows(Cur_Row + j).UserData = Enum_TypeRow.RowType_Props
                        Next j

                        'Affecter les lignes properties
                        j = 1 'index ligne
                        iCol = 1 'index colonne
                        ' Visible children fill one column top to bottom, then move three grid
                        ' columns right (label, value, spacer). With jLabel = 3, children 1–3 use
                        ' columns 1/2 and children 4–5 use columns 4/5. The label goes in iCol and
                        ' the record index goes in the value column iCol + 1.
                        For e = 1 To L 'on affiche L enfants du titre (e=index enfant courant)
                            ' A hidden child keeps -1 and uses no slot, so the visible ones stay
                            ' packed.
                            If MuVecProp(i + e).Visible Then 'Si elle est visible seulement
                                fg.Item(Cur_Row + j, iCol) = MuVecProp(i + e).Label
                                fg.SetUserData(Cur_Row + j, iCol + 1, i + e)

                                MuVecProp(i + e).fgRow = Cur_Row + j
                                MuVecProp(i + e).fgCol = iCol + 1

                                j += 1 'incrémenter le lignagne
                                If j > jLabel Then
                                    j = 1 'On passe à la première ligne
                                    iCol = iCol + 3 'On passe à la colonne suivante
                                End If

                            Else
                                MuVecProp(i + e).fgRow = -1
                                MuVecProp(i + e).fgCol = -1

                            End If
                        Next e

                        'i, index du vecteur / jLabel= nb de lignes affichées
                        Cur_Row = Cur_Row + jLabel
                        ' Jumps past the L children; the i + 1 at the end of the loop then moves
                        ' to the record after them.
                        i = i + L
                        MbTitleIsOpen = False
                    Else
                        ' The layout requires every visible non-title record to follow an open
                        ' title; otherwise execution reaches Stop.
                        Stop
                    End If
                End If
            End If
            i = i + 1
        Loop

        'Parcours pour la mise en page
        For iii = 0 To fg.Rows.Count - 1

            ' A second pass styles each row according to the type tag stored in its UserData by
            ' the first pass.
            Select Case fg.Rows(iii).UserData
                Case Enum_TypeRow.RowType_BeforeTitle, Enum_TypeRow.RowType_First
                    fg.Rows(iii).Height = Mi_RowHeight_BeforeTitle
                Case Enum_TypeRow.RowType_AfterTitle
                    fg.Rows(iii).Height = Mi_RowHeight_AfterTitle
                Case Enum_TypeRow.RowType_Title
                    fg.Rows(iii).Height = Mi_RowHeight_Title
                    fg.Rows(iii).StyleNew.Font = New Font(fg.Font, FontStyle.Bold)
                    fg.Rows(iii).StyleNew.ForeColor = Infragistics.Win.Office2007ColorTable.Colors.OutlookNavPaneCurrentGroupHeaderForecolor
                    fg.Rows(iii).StyleNew.Border.Style = C1.Win.C1FlexGrid.BorderStyleEnum.Raised
                    fg.Rows(iii).StyleNew.Border.Width = 1
                Case Enum_TypeRow.RowType_Props
                    fg.Rows(iii).Height = Mi_RowHeight_Props
                    ' Value columns are 2, 5, 8 and so on; empty slots have no user data and are
                    ' skipped.
                    For jjj = 2 To fg.Cols.Count - 1 Step 3 'Show all the value and label of each prop
                        If fg.GetUserData(iii, jjj) Is Nothing Then Continue For
                        i = fg.GetUserData(iii, jjj)

                        ' Numeric properties are right-aligned in their value cell only.
                        If MuVecProp(i).TypeProp = Enum_TypeProp.Prop_Num Then
                            fgRang = fgProp.GetCellRange(iii, jjj)
                            fgRang.StyleNew.TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.RightCenter
                        End If

                        m_Show_Value(i, iii, jjj)

                        'Hauteur minimale pour l'objet
                        If MuVecProp(i).RowHeight > 0 Then
                            ' A row grows to the largest RowHeight of the props it holds, but
                            ' never below Mi_RowHeight_Props.
                            If fgProp.Rows(iii).Height < MuVecProp(i).RowHeight Then
                                fgProp.Rows(iii).Height = MuVecProp(i).RowHeight
                            End If
                        End If

                        ' Enabled props get their custom color if they have one; disabled props
                        ' get the disabled look instead, so their ValueForeColor is not shown.
                        If MuVecProp(i).Enabled Then
                            If Not MuVecProp(i).ValueForeColor.IsEmpty Then
                                m_Show_CellColor(iii, jjj, MuVecProp(i).ValueForeColor) 'Color of cell text when active
                            End If
                        Else
                            m_Show_DisabledCell(iii, jjj) 'Affichage case grisée quand inactive
                        End If

                        If MuVecProp(i).ValueHasChanged Then 'Show if the value has changed
                            m_Show_CellChanged(iii, jjj)
                        End If
                        ' Label decorations (image, bold, color) go on the label cell at jjj - 1.
                        If MuVecProp(i).LabelImage IsNot Nothing Then 'Show Image if exists
                            m_Show_CellImage(iii, jjj - 1, MuVecProp(i).LabelImage)
                        End If

                        If MuVecProp(i).LabelBold Then 'Show Label in Bold
                            m_Show_CellBold(iii, jjj - 1, True)
                        End If
                        If Not MuVecProp(i).LabelForeColor.IsEmpty Then
                            m_Show_CellColor(iii, jjj - 1, MuVecProp(i).LabelForeColor)
                        End If

                    Next jjj
            End Select
        Next iii

        fg = Nothing
        ' In OneColTitle mode the title bar lists the visible titles. Each row's UserData holds
        ' the title's fgProp row, which fgProp_AfterRowColChange matches with fg_FindUserData.
        ' MaxLbl is widened to the longest title text; it is still 120 if the automatic sizing did
        ' not run.
        If MoCurrentViewMode = evralixProp_ViewMode.OneColTitle Then
            iii = -1
            With fgTitlebar

                .BeginUpdate()
                .Rows.Count = 0
                For i = 1 To MiVec_NB
                    If MuVecProp(i).TypeProp = Enum_TypeProp.Prop_Title Then
                        If MuVecProp(i).Visible Then
                            iii = iii + 1
                            .Rows.Count = iii + 1
                            .Rows(iii).UserData = MuVecProp(i).fgRow
                            .Item(iii, 0) = MuVecProp(i).Label

                            Rk = TextRenderer.MeasureText(MuVecProp(i).Label, .Font).Width
                            If Rk > MaxLbl Then
                                MaxLbl = Rk
                            End If
                        End If
                    End If
                Next i
                .AutoSizeCols()
                .EndUpdate()
            End With
        End If

        With fgProp
            If MoCurrentViewMode = evralixProp_ViewMode.OneColTitle Then

                ' The title bar is shown only when it has more than one title. Otherwise fgProp
                ' takes the whole panel.
                If fgTitlebar.Rows.Count > 1 Then
                    fgTitlebar.SetBounds(0, 0, MaxLbl + 20, pnlProp.ClientSize.Height)
                    ' fgProp starts 4 pixels right of the title bar and uses the rest of the panel
                    ' width.
                    Dim iLeft As Int32 = fgTitlebar.Left + fgTitlebar.Width + 4
                    Dim iWidth As Int32 = pnlProp.ClientSize.Width - iLeft
                    .SetBounds(iLeft, 0, iWidth, pnlProp.ClientSize.Height)
                    fgTitlebar.Visible = True
                Else
                    .SetBounds(0, 0, pnlProp.ClientSize.Width, pnlProp.ClientSize.Height)
                    fgTitlebar.Visible = False
                End If
            Else
                .SetBounds(0, 0, pnlProp.ClientSize.Width, pnlProp.ClientSize.Height)
                fgTitlebar.Visible = False
            End If

            ' Column autosizing runs before EndUpdate, which closes the BeginUpdate opened
            ' earlier.
            m_AutosizeGrid(-1)
            .EndUpdate()
        End With
        ' Reselects the previously selected record's cell. The first selectable prop is used
        ' instead when there was no selection, the cell is not found, or the record is now hidden
        ' or disabled.
        If Cur_Col >= 1 Then
            fg_FindCellData(fgProp, Cur_Col, iii, jjj)

            If iii >= 0 Then
                If MuVecProp(Cur_Col).Visible And MuVecProp(Cur_Col).Enabled Then
                    fgProp.Select(iii, jjj)
                Else
                    m_SelectFirstVar(1)
                End If
            Else
                m_SelectFirstVar(1)
            End If
        Else
            m_SelectFirstVar(1)
        End If


    End Sub
    ''' <summary>
    ''' Column 1 of a title row holds the title's record index. A non-positive index is ignored;
    ''' otherwise IsCollapsed is toggled and the grid is rebuilt without recomputing columns.
    ''' </summary>
    Private Sub fgProp_AfterCollapse(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fgProp.AfterCollapse
        Dim Row_Actif As Short
        Row_Actif = Val(fgProp.GetUserData(e.Row, 1))
        If Row_Actif > 0 Then
            MuVecProp(Row_Actif).IsCollapsed = Not MuVecProp(Row_Actif).IsCollapsed
            If MbUpdatingIsFalse Then m_Show_Grid(0)
        End If
    End Sub
#Region " fgProp Events "

    ''' <summary>
    ''' The record is found through the edited cell's user data. Each type compares the old stored
    ''' string with the new one, and only a real change marks the cell and raises prop_AfterEdit.
    ''' </summary>
    Private Sub fgProp_AfterEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fgProp.AfterEdit
        'Mettre à jour le vector
        Dim Prop_Actif As Short
        Dim sOldValue As String
        Dim sNewValue As String
        Dim dNewValue As Double
        Dim bolfireevent As Boolean = False

        Prop_Actif = Val(fgProp.GetUserData(e.Row, e.Col))
        Select Case MuVecProp(Prop_Actif).TypeProp
            Case Enum_TypeProp.Prop_Boolean
                sOldValue = MuVecProp(Prop_Actif).Value
                ' Booleans are stored as the strings "-1" and "0", so the comparison is between
                ' those strings.
                If fgProp.GetCellCheck(e.Row, e.Col) = C1.Win.C1FlexGrid.CheckEnum.Checked Then
                    MuVecProp(Prop_Actif).Value = "-1"
                Else
                    MuVecProp(Prop_Actif).Value = "0"
                End If
                If MuVecProp(Prop_Actif).Value <> sOldValue Then

                    MuVecProp(Prop_Actif).ValueHasChanged = True
                    m_Show_CellChanged(e.Row, e.Col)
                    bolfireevent = True
                End If

            Case Enum_TypeProp.Prop_Num
                sOldValue = MuVecProp(Prop_Actif).Value
                ' The cell text is parsed by d_txtNumVal and reformatted with InfoA as the format
                ' string. The formatted text is written back into the cell, so re-entering the
                ' same number with the same format produces no change.
                dNewValue = d_txtNumVal(CStr(fgProp.Item(e.Row, e.Col)))
                sNewValue = Format(dNewValue, MuVecProp(Prop_Actif).InfoA)
                MuVecProp(Prop_Actif).Value = sNewValue

                fgProp.Item(e.Row, e.Col) = sNewValue
                If MuVecProp(Prop_Actif).Value <> sOldValue Then


                    MuVecProp(Prop_Actif).ValueHasChanged = True
                    m_Show_CellChanged(e.Row, e.Col)
                    m_AutosizeGrid(e.Col)
                    bolfireevent = True
                End If

            Case Enum_TypeProp.Prop_Alpha
                sOldValue = MuVecProp(Prop_Actif).Value
                MuVecProp(Prop_Actif).Value = CStr(fgProp.Item(e.Row, e.Col))
                If MuVecProp(Prop_Actif).Value <> sOldValue Then


                    MuVecProp(Prop_Actif).ValueHasChanged = True
                    m_Show_CellChanged(e.Row, e.Col)
                    m_AutosizeGrid(e.Col)
                    bolfireevent = True
                End If

            Case Enum_TypeProp.Prop_Combo

                ' Combo values are not read from the cell here; the ValueHasChanged flag already
                ' on the record decides whether the change is shown and the event raised. For
                ' "...", nothing is marked.
                Select Case MuVecProp(Prop_Actif).InfoA
                    Case "..." 'La valeur n'a pas été validée, et l'utilisateur a passé à la prop suivante

                    Case "|..." 'Une validation a été effectuée
                        If MuVecProp(Prop_Actif).ValueHasChanged Then
                            MuVecProp(Prop_Actif).ValueHasChanged = True
                            m_Show_CellChanged(e.Row, e.Col)
                            bolfireevent = True
                        End If

                    Case Else
                        If MuVecProp(Prop_Actif).ValueHasChanged Then
                            MuVecProp(Prop_Actif).ValueHasChanged = True
                            m_Show_CellChanged(e.Row, e.Col)
                            bolfireevent = True
                        End If


                End Select
                m_AutosizeGrid(e.Col)


        End Select
        ' The event carries the caller's original key, the record index, and the cell's current
        ' content.
        If bolfireevent Then
            RaiseEvent prop_AfterEdit(MuVecProp(Prop_Actif).KeyOriginal, Prop_Actif, fgProp.Item(e.Row, e.Col))
        End If
    End Sub
    Private Sub fgProp_AfterRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles fgProp.AfterRowColChange

        ' The label cell (one column left) of both the old and the new position is invalidated so
        ' that both repaint.
        If e.OldRange.r1 >= 0 And e.OldRange.c1 >= 0 Then
            fgProp.Invalidate(e.OldRange.r1, e.OldRange.c1 - 1)
        End If
        If e.NewRange.r1 >= 0 And e.NewRange.c1 >= 0 Then
            Dim iCurProp As Short = -1

            ' A value of 0 or less means the new cell holds no property index, and nothing is
            ' raised.
            iCurProp = fgProp.GetUserData(e.NewRange.r1, e.NewRange.c1)
            If iCurProp > 0 Then
                fgProp.Invalidate(e.NewRange.r1, e.NewRange.c1 - 1)

                Dim i As Short
                Dim iIndexGroupe As Short
                Dim iRowTitlebar As Short

                If MoCurrentViewMode = evralixProp_ViewMode.OneColTitle Then
                    i = iCurProp
                    iIndexGroupe = -1


                    'RECHERCHER PROP DE TYPE TITRE QUI LA PRECEDE
                    i -= 1
                    ' Walks backward from the current record to the nearest title record that
                    ' precedes it; iIndexGroupe stays -1 if none does.
                    Do While i > 0 And iIndexGroupe = -1
                        If MuVecProp(i).TypeProp = Enum_TypeProp.Prop_Title Then
                            iIndexGroupe = i
                        End If
                        i -= 1
                    Loop

                    If iIndexGroupe <> -1 Then

                        'Same row
                        iRowTitlebar = fg_FindUserData(fgTitlebar, MuVecProp(iIndexGroupe).fgRow)

                        If iRowTitlebar <> -1 Then
                            ' Tag holds "NoEvents" only while the title bar's Row is set, and is
                            ' cleared right after.
                            fgTitlebar.Tag = "NoEvents"
                            fgTitlebar.Row = iRowTitlebar
                            fgTitlebar.Tag = ""
                        End If
                    End If
                End If

                ' Raised for every move onto a property cell in any view mode, after the title bar
                ' has been synchronized.
                RaiseEvent prop_AfterRowChange(MuVecProp(iCurProp).KeyOriginal, iCurProp)


            End If
        End If
    End Sub


#End Region

End Class
