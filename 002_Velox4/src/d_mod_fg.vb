Imports C1.Win.C1FlexGrid


''' <summary>
''' Module fields hold one combo list and one DataMap build at a time for every grid, so fill and
''' apply them within one edit before another grid uses them.
''' </summary>
Module d_mod_fg

  ' Fonctions qui travaillent sur les C1FlexGrid

  ' --------------------------------------------------------------------------
  ' Définition des Drop Down pour le grid
  ' --------------------------------------------------------------------------

  Private Structure DataMapEntry_Struct
    Public ItemId As Integer
    Public ItemText As String
    Public ItemImage As Image
    Public Overrides Function ToString() As String
      Return ItemText
    End Function

  End Structure
  ''' <summary>
  ''' This sorted ComboBox is used only to order items by ToString, that is by ItemText. It is
  ''' shared between the DataMap builder and fg_ComboList_Sort.
  ''' </summary>
  Dim McboSort As New ComboBox


  ''' <summary>
  ''' Items pile up across calls until fg_DataMap_AddToColVsfg applies and clears them.
  ''' </summary>
  Sub fg_DataMap_Add(ByVal ItemId As Integer, ByVal ItemText As String, Optional ByVal ItemImage As Image = Nothing)
    If McboSort.Sorted = False Then McboSort.Sorted = True
    Dim itm As DataMapEntry_Struct
    itm.ItemId = ItemId
    itm.ItemText = ItemText
    itm.ItemImage = ItemImage
    McboSort.Items.Add(itm)
  End Sub

  ' Permet d'ajouter une ligne dans la combolist au cours de la saisie :  sans pour autant....
  ' Il faut utiliser cette procédure dans l'évènement BeforeEdit
  Dim MtComboList_ID As String	'Tableau qui va contenir tous les ID de la combolist
  Dim MtComboList_Text As String	'Tableau qui va contenir tous les textes de la combolist


  ''' <summary>
  ''' This adds an empty last entry to both the text list and the ID list, so they stay parallel.
  ''' </summary>
  Sub fg_ComboList_BeforeEditAddEditing()
    'Permet d'ajouter une ligne vide à la fin de la combolist en cours d'utilisation  ( Ouverture Combo;
    MtComboList_Text = MtComboList_Text & "|"
    MtComboList_ID = MtComboList_ID & "|"
  End Sub


  Sub fg_DataMap_AddToColVsfg(ByVal vsfg As C1FlexGrid, ByVal Col As Integer)
    'Ajoute un DataMap à vsfg.Cols(Col)
    Dim i As Short

    Dim dtmap As New Dictionary(Of Integer, String)
    Dim dtmapI As New Dictionary(Of Integer, Image)

    Dim itm As DataMapEntry_Struct, HasItmImage As Boolean
    For i = 0 To McboSort.Items.Count - 1
      itm = McboSort.Items.Item(i)
      ' Dictionary.Add throws ArgumentException on a duplicate ItemId, and McboSort is then left
      ' uncleared.
      dtmap.Add(itm.ItemId, itm.ItemText)
      dtmapI.Add(itm.ItemId, itm.ItemImage)
      If Not (itm.ItemImage Is Nothing) Then HasItmImage = True
    Next
    vsfg.Cols(Col).DataMap = dtmap
    ' ImageMap and ImageAndText are set only when at least one item has an image.
    If HasItmImage Then
      vsfg.Cols(Col).ImageMap = dtmapI
      vsfg.Cols(Col).ImageAndText = True
    End If
    McboSort.Items.Clear()

  End Sub
  Function fg_BeforeRowColChangeCancelSet(ByVal vsfg As C1FlexGrid, ByVal e As RangeEventArgs) As Boolean


    'Description:
    'Empêche de sélectionner une ligne ou une colonne si la ligne masquée ou (même chose avec le disabled)
    'Ou alors positionne la ligne suivante ou la colonne suivante
    'Exemple d'utilisation :
    '   Private Sub vsfg_BeforeRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles vsfg.BeforeRowColChange
    '       e.Cancel = fg_BeforeRowColChangeCancelSet(vsfg, e)
    '		End Sub

    'Retour
    '   true si ok
    '	false si annule
    '

    Dim NewR As Short :	NewR = CShort(e.NewRange.r1)
    ' These conversions throw OverflowException for a row or column index above 32767.
    Dim NewC As Short :	NewC = CShort(e.NewRange.c1)
    Dim OldR As Short :	OldR = CShort(e.OldRange.r1)
    Dim OldC As Short :	OldC = CShort(e.OldRange.c1)
    Dim R%, i%

    Dim NewSt As Byte
    Dim Results As Boolean :	Results = False
    Dim trouv As Boolean, Directionpb As Boolean


    With vsfg


      If (NewR >= 0) And (NewC >= 0) Then
        If fg_CellDisabled(vsfg, NewR, NewC) OrElse fg_RowHidden(vsfg, NewR) Then
          Directionpb = True	' True si le traitement de se fait pas en étant refusé mais aussi par défaut
          ' When the row and the column both change, as on a mouse click, no search is made and
          ' the move goes ahead.
          If Not (NewR = OldR) And Not (NewC = OldC) Then

          Else
            ' Row movement is tested before column movement. 1 is down, 2 up, 4 right and 3 left.
            ' Example: going from (3,2) to a hidden row 4 gives 1, so rows 5, 6 and on are tried
            ' in column 2.
            Select Case True

              Case NewR > OldR : NewSt = 1
              Case NewR < OldR : NewSt = 2
              Case NewC > OldC : NewSt = 4
              Case Else : NewSt = 3
            End Select

            Select Case NewSt
              Case 2
                i = NewC
                R = NewR - 1
                Do While (R >= .Rows.Fixed) And (Not trouv)
                  If fg_RowHidden(vsfg, R) Then
                    R = R - 1

                  Else
                    If fg_CellDisabled(vsfg, R, i) Then
                      R = R - 1
                    Else
                      trouv = True
                    End If
                  End If

                Loop
              Case 1
                i = NewC
                R = NewR + 1
                Do While (R < .Rows.Count) And (Not trouv)
                  If fg_RowHidden(vsfg, R) Then
                    R = R + 1

                  Else
                    If fg_CellDisabled(vsfg, R, i) Then
                      R = R + 1
                    Else
                      trouv = True
                    End If

                  End If
                Loop
              Case 3
                R = NewR
                i = NewC - 1
                Do While (i >= .Cols.Fixed) And (Not trouv)
                  If Not .Cols(i).Visible Then
                    i = i - 1

                  Else
                    If fg_CellDisabled(vsfg, R, i) Then
                      i = i - 1
                    Else
                      trouv = True
                    End If
                  End If
                Loop
              Case 4
                R = NewR
                i = NewC + 1
                Do While (i < .Cols.Count) And (Not trouv)
                  If Not .Cols(i).Visible Then
                    i = i + 1

                  Else
                    If fg_CellDisabled(vsfg, R, i) Then
                      i = i + 1
                    Else
                      trouv = True
                    End If
                  End If
                Loop

            End Select
            ' Select is called from inside the event. The result stays False when a free cell is
            ' found, and is True when none is found.
            If trouv Then
              .Select(R, i)
            Else
              ' No free cell lies in the direction of travel, so the search wraps. Forward, it
              ' goes from the old cell to the end of its row, then from the first scrollable
              ' column of each following row. Backward, it goes toward the top the same way,
              ' starting each earlier row at the last column.
              Select Case NewSt
                Case 1, 4
                  R = OldR : i = OldC
                  If R < 0 Then R = 0
                  Do While (R < .Rows.Count) And (Not trouv)
                    If fg_RowHidden(vsfg, R) Then
                      R = R + 1

                    Else
                      i = i + 1
                      Do While (i < .Cols.Count) And (Not trouv)
                        If Not .Cols(i).Visible Then
                          i = i + 1

                        Else
                          If fg_CellDisabled(vsfg, R, i) Then
                            i = i + 1
                          Else
                            trouv = True
                          End If
                        End If
                      Loop
                      If Not trouv Then
                        i = .Cols.Fixed - 1
                        R = R + 1
                      End If
                    End If
                  Loop
                Case 2, 3
                  R = OldR : i = OldC
                  Do While (R >= .Rows.Fixed) And (Not trouv)
                    If fg_RowHidden(vsfg, R) Then
                      R = R - 1

                    Else
                      i = i - 1
                      Do While (i >= .Cols.Fixed) And (Not trouv)
                        If Not .Cols(i).Visible Then
                          i = i - 1

                        Else
                          If fg_CellDisabled(vsfg, R, i) Then
                            i = i - 1
                          Else
                            trouv = True
                          End If
                        End If
                      Loop
                      If Not trouv Then
                        i = .Cols.Count
                        R = R - 1
                      End If
                    End If
                  Loop
              End Select

              If trouv Then
                .Select(R, i)
              Else
                Results = True
              End If

            End If
          End If
        Else
          Results = False
        End If

      Else
        ' A negative new row or column returns True, which cancels the change when assigned to
        ' e.Cancel.
        Results = True
      End If

    End With
    fg_BeforeRowColChangeCancelSet = Results

  End Function
  Function fg_RowHidden(ByVal vsfg As C1FlexGrid, ByVal Row As Short) As Object
    'Description : visible True si visible, sinon false
    ' True si la qui est invisible en affichage, ou en saisie ou sous un GROUPBY
    ' Code pour une cellule invisible :  trouve une autre cellule
    With vsfg
      If (.Rows(Row).Visible) Then
        ' A row that is Visible but has zero display height is also treated as hidden.
        If .Rows.Item(Row).HeightDisplay = 0 Then Return True
      Else
        Return True
      End If
    End With
    Return False
  End Function
  Function fg_CellDisabled(ByVal vsfg As C1FlexGrid, ByVal Row As Long, ByVal Col As Long) As Boolean
    With vsfg
      Dim ca As CellStyle
      ca = .GetCellStyle(Row, Col)
      ' With no cell style the function returns False, so the cell counts as enabled.
      If Not (ca Is Nothing) Then
        ' Disabled is read from colours only. A cell is enabled when its back colour is Window,
        ' Info or InactiveCaption and its fore colour is neither Window nor GrayText. Color
        ' equality also compares the known-colour name, so the same ARGB value made with
        ' Color.FromArgb counts as disabled.
        Select Case ca.BackColor
          Case SystemColors.Window, SystemColors.Info, SystemColors.InactiveCaption
            Select Case ca.ForeColor
              Case SystemColors.Window, SystemColors.GrayText : fg_CellDisabled = True
              Case Else : fg_CellDisabled = False
            End Select
          Case Else : fg_CellDisabled = True
        End Select
      End If
    End With
  End Function
  Sub fg_KeyPressEditNum(ByVal fg As C1FlexGrid, ByVal e As C1.Win.C1FlexGrid.KeyPressEditEventArgs, Optional ByVal FormatCell As String = "")
    ' Cette procédure accepte -,+, virgule et chiffre et vérifie qu'il n'y a pas plus d'une virgule ou d'un -
    Dim fl As String
    If FormatCell = "" Then
      fl = fg.Cols(e.Col).Format
    Else
      fl = FormatCell
    End If

    ' With no format from the argument or the column, every key is accepted unchecked.
    If fl <> "" Then

      ' Only backspace, minus, digits, '.', Ctrl+C and Ctrl+V (3 and 22) get through. '+' and
      ' every other key fall to Case Else and are dropped.
      Select Case Asc(e.KeyChar)
        Case 8
          ' delete
        Case 45
          ' -
          If fl.IndexOf("+") < 0 Then
            ' le + n'est pas autorisé
            If fg.Editor.Text.IndexOf("-") >= 0 Then
              ' Il y a deja un -
              e.Handled = True
            Else
              ' A minus reaches here only when the format has no '+' and the text has no '-'. It
              ' is kept only with the caret at the start.
              Dim txt As TextBox
              txt = TryCast(fg.Editor, TextBox)
              If txt.SelectionStart <> 0 Then e.Handled = True
            End If
          End If
        ' Digits stop once the text is longer than 12 characters, sign and separator included.
        ' With 13 characters typed, the next digit beeps.
        Case 48 To 57
          ' Intervale des chiffres
          If fg.Editor.Text.ToString.Length > 12 Then
            Beep() : e.Handled = True
          End If
        Case 46
          ' virgule
          If fl.IndexOf(".") > 0 Then
            ' '.' is allowed only when the format holds a '.' after its first character.
            If fg.Editor.Text.IndexOf(GftSepDecimal) > 0 Then
              ' Deja une Virgule
              Beep() : e.Handled = True
            Else
              ' When GftSepDecimal is not '.', the key is swallowed and the separator is appended
              ' at the end of the text whatever the caret position. The caret is then moved to the
              ' end.
              If GftSepDecimal <> "." Then
                fg.Editor.Text = fg.Editor.Text & GftSepDecimal
                Dim t As TextBox = TryCast(fg.Editor, TextBox)
                t.SelectionStart = t.Text.Length
                e.Handled = True
              End If
            End If
          Else
            Beep() : e.Handled = True
          End If
        Case 3, 22
          ' Copier/coller
        Case Else
          e.Handled = True
      End Select


    End If
  End Sub

  Sub fg_ComboList_BeforeEditClear()
    MtComboList_ID = ""
    MtComboList_Text = ""
  End Sub

  Sub fg_ComboList_BeforeEditAdd(ByVal ItemId As Integer, ByVal ItemText As String)
    fg_ComboList_BeforeEditAdd(CStr(ItemId), ItemText)
  End Sub


  ''' <summary>
  ''' The ID and text lists are parallel: entry n of one belongs to entry n of the other. A
  ''' separator is added only when a list is already non-empty, so an empty first text or ID leaves
  ''' no slot and shifts later entries against their partners.
  ''' </summary>
  Sub fg_ComboList_BeforeEditAdd(ByVal ItemId As String, ByVal ItemText As String)
    ' Ajoute une ligne à une liste déroulante en cours d'utilisation
    If MtComboList_ID <> "" Then MtComboList_ID = MtComboList_ID & "|"
    MtComboList_ID = MtComboList_ID & ItemId
    If MtComboList_Text <> "" Then MtComboList_Text = MtComboList_Text & "|"
    MtComboList_Text = MtComboList_Text & ItemText
  End Sub

  Sub fg_ComboList_BeforeEditAdd_Total(ByVal vsfg As C1FlexGrid, ByVal CombolistComplete As String, Optional ByVal SortText As Boolean = True)
    Dim aDim1(), Dim2() As String, i As Short
    ' The input is '#id;text' entries joined by '|'. An empty string leaves the current lists
    ' untouched and applies them again.
    If CombolistComplete <> "" Then
      If CombolistComplete.EndsWith("|") Then CombolistComplete = Left$(CombolistComplete, CombolistComplete.Length - 1)
      fg_ComboList_BeforeEditClear()
      aDim1 = CombolistComplete.Split("|")
      ' Entries not starting with '#' are skipped, and each kept entry must contain ';' or
      ' Dim2(1) throws.
      If UBound(aDim1) >= 0 Then
        For i = 0 To CShort(aDim1.Count - 1)
          If Left$(aDim1(i), 1) = "#" Then
            Dim2 = aDim1(i).Split(";")
            If MtComboList_ID <> "" Then MtComboList_ID = MtComboList_ID & "|"
            MtComboList_ID = MtComboList_ID & Mid$(Dim2(0), 2)
            If MtComboList_Text <> "" Then MtComboList_Text = MtComboList_Text & "|"
            MtComboList_Text = MtComboList_Text & Dim2(1)
          End If
        Next
      End If
    End If
    If SortText Then fg_ComboList_Sort()
    vsfg.ComboList = MtComboList_Text
  End Sub

  Function fg_ComboListFromLstControl(ByVal lst As ListBox) As String
    ' Ne va pas vraiment dans ce module
    Dim comboList As String, txt As String, val As Integer, i As Short
    comboList = "" : txt = ""

    With lst
      ' Every item but the last ends with '|', so the result has no trailing separator. It matches
      ' the input of fg_ComboList_BeforeEditAdd_Total.
      For i = 0 To CShort(.Items.Count - 2)
        lst_GetItem(lst, i, txt, val)
        comboList = comboList & "#" & val & ";" & txt & "|"
      Next
      i = CShort(.Items.Count - 1)
      lst_GetItem(lst, i, txt, val)
      comboList = comboList & "#" & val & ";" & txt
    End With
    fg_ComboListFromLstControl = comboList
  End Function
  Sub fg_ComboList_BeforeEditSet(ByVal vsfg As C1FlexGrid, Optional ByVal SortText As Boolean = True)
    'Remplis la combolist avec les infos connu (qui auraient été inséré via fg_ComboList_BeforeEditAdd)
    If SortText Then fg_ComboList_Sort()
    vsfg.ComboList = MtComboList_Text
  End Sub
  Private Sub fg_ComboList_Sort()
    If MtComboList_Text <> "" Then
      Dim aidp() As String = MtComboList_Text.Split("|")
      Dim aIDt() As String = MtComboList_ID.Split("|")

      ' McboSort is cleared here, so DataMap entries from fg_DataMap_Add that
      ' fg_DataMap_AddToColVsfg has not yet applied are lost.
      McboSort.Items.Clear() : McboSort.Sorted = True	' pour avoir la liste triée sur le text
      Dim i As Short
      For i = 0 To CShort(aidp.Count - 1)
        ' Val then CInt turns each ID into an integer: a non-numeric ID becomes 0 and "12abc"
        ' becomes 12. The ID list must hold at least as many entries as the text list.
        lst_Add(McboSort, aidp(i), CInt(Val(aIDt(i))))
      Next
      MtComboList_Text = ""
      MtComboList_ID = ""
      For i = 0 To CShort(McboSort.Items.Count - 1)
        If i > 0 Then

          MtComboList_Text = MtComboList_Text & "|"
          MtComboList_ID = MtComboList_ID & "|"

        End If
        MtComboList_Text = MtComboList_Text & lst_FindTextForIndex(McboSort, i)
        MtComboList_ID = MtComboList_ID & CStr(lst_FindItmdForIndex(McboSort, i))
      Next
      McboSort.Items.Clear()
    End If

  End Sub
  Function fg_ComboList_ChangeEdit_ID(ByVal vsfg As C1FlexGrid) As Integer
    ' Retourne l'id du texte selectionné sur la liste déroulante (avec le texte du combolist) a utiliser dans l'evenement vsfg_ChangeEdit

    fg_ComboList_ChangeEdit_ID = -1	' wo.RowData aurait été mieux. Malheureusement, on ne peux pas
    ' SelectedIndex indexes straight into MtComboList_ID. This holds only while vsfg.ComboList is
    ' the same MtComboList_Text in the same order, and CInt throws on a non-numeric ID.
    If Not (vsfg.ComboBoxEditor.SelectedIndex = -1) Then
      Dim sComboId As String
      Dim aID() As String
      sComboId = MtComboList_ID
      aID = sComboId.Split("|")
      Dim c%
      c = vsfg.ComboBoxEditor.SelectedIndex
      fg_ComboList_ChangeEdit_ID = CInt(aID(c))
    End If
  End Function
  Function fg_ComboList_ChangeEditString_ID(ByVal vsfg As C1FlexGrid) As String
    ' Retourne l'id du texte selectionné sur la liste déroulante (avec le texte du combolist) a utiliser dans l'evenement vsfg_ChangeEdit

    fg_ComboList_ChangeEditString_ID = "-1" ' wo.RowData aurait été mieux. Malheureusement, on ne peux pas
    If Not (vsfg.ComboBoxEditor.SelectedIndex = -1) Then
      Dim sComboId As String
      Dim aID() As String
      sComboId = MtComboList_ID
      aID = sComboId.Split("|")

      fg_ComboList_ChangeEditString_ID = aID(vsfg.ComboBoxEditor.SelectedIndex)
    End If
  End Function
  Function fg_ComboList_ChangeEdit_Text(ByVal vsfg As C1FlexGrid) As String
    ' Retourne le texte selectionné sur la liste déroulante (avec le texte du combolist) a utiliser dans l'evenement vsfg_ChangeEdit
    fg_ComboList_ChangeEdit_Text = ""	' wo.RowData aurait été mieux. Malheureusement, on ne peux pas
    If Not (vsfg.ComboBoxEditor.SelectedIndex = -1) Then
      Dim sCombotext As String
      Dim aText() As String : sCombotext = MtComboList_Text
      aText = sCombotext.Split("|")
      fg_ComboList_ChangeEdit_Text = aText(vsfg.ComboBoxEditor.SelectedIndex)
    End If
  End Function


  Function fg_FindUserData(ByVal fg As C1.Win.C1FlexGrid.C1FlexGrid, ByVal Item As Object) As Integer
    'retourne la ligne de l'objet passé au parametre dans le UserData
    '-1 si pas trouve
    Dim i As Integer = 0
    Dim Res As Integer = -1

    Do While i < fg.Rows.Count And Res = -1
      Dim Value As Object = fg.Rows(i).UserData
      ' Item must not be Nothing. Equals on a boxed Integer matches only a boxed Integer of the
      ' same value, so a Long in UserData never matches. Fixed rows are searched too, and the
      ' first match wins.
      If Item.Equals(Value) Then
        Res = i
      End If

      i = i + 1
    Loop

    fg_FindUserData = Res
  End Function

  Sub fg_FindCellData(ByVal fg As C1.Win.C1FlexGrid.C1FlexGrid, ByVal Item As Object, ByRef ResultRow As Integer, ByRef ResultCol As Integer)
    'retourne la ligne et la colonne de l'objet passé au parametre dans le UserData d'une cellule
    '-1 si pas trouve
    Dim itemRowPos As Integer = 0
    Dim itemColPos As Integer = 0
    ResultRow = -1
    ResultCol = -1

    Do While itemRowPos < fg.Rows.Count And ResultRow = -1
      itemColPos = 0
      Do While itemColPos < fg.Cols.Count And ResultRow = -1
        Dim Value As Object = fg.GetUserData(itemRowPos, itemColPos)
        ' The scan runs row by row, left to right, fixed cells included. The first match ends both
        ' loops, and ResultRow and ResultCol stay -1 when nothing is found.
        If Item.Equals(Value) Then
          ResultRow = itemRowPos
          ResultCol = itemColPos
        End If
        itemColPos = itemColPos + 1
      Loop
      itemRowPos = itemRowPos + 1
    Loop

  End Sub


  Sub fg_SetCellFontBold(ByRef fg As C1FlexGrid, ByVal Row1 As Integer, ByVal Col1 As Integer, ByVal Row2 As Integer, ByVal Col2 As Integer, ByVal Valeur As Boolean)
    'Permet de mettre en gras une cellule
    Dim MyCellule As CellRange
    MyCellule = fg.GetCellRange(Row1, Col1, Row2, Col2)

    If Valeur = True Then
      ' New Font(font, style) replaces all style flags. Bold therefore drops underline or
      ' strikeout, and False resets to Regular rather than removing bold alone.
      MyCellule.StyleNew.Font = New Drawing.Font(MyCellule.StyleNew.Font, FontStyle.Bold)
    Else
      MyCellule.StyleNew.Font = New Drawing.Font(MyCellule.StyleNew.Font, FontStyle.Regular)
    End If


  End Sub

  Sub fg_SetCellBackColor(ByRef fg As C1FlexGrid, ByVal Row1 As Integer, ByVal Col1 As Integer, ByVal Row2 As Integer, ByVal Col2 As Integer, ByVal wColor As System.Drawing.Color)
    'Permet de mettre en Couleur de fond une cellule
    Dim MyCellule As CellRange
    MyCellule = fg.GetCellRange(Row1, Col1, Row2, Col2)

    MyCellule.StyleNew.BackColor = wColor

  End Sub

  Sub fg_SelectRow(ByVal vsfg As C1FlexGrid, ByVal Row As Long)
    ' Permet de sélectionner une ligne entière
    With vsfg
      ' HighLight Always keeps the selection shown when the grid has no focus. The range starts at
      ' column 0, so fixed columns are included.
      .HighLight = HighLightEnum.Always
      .Select(Row, 0, Row, .Cols.Count - 1)
    End With
  End Sub

  Sub fg_SetCellForeColor(ByRef fg As C1FlexGrid, ByVal Row1 As Integer, ByVal Col1 As Integer, ByVal Row2 As Integer, ByVal Col2 As Integer, ByVal wColor As System.Drawing.Color)
    'Permet de mettre en couleur de texte une cellule
    Dim MyCellule As CellRange
    MyCellule = fg.GetCellRange(Row1, Col1, Row2, Col2)

    MyCellule.StyleNew.ForeColor = wColor

  End Sub

  Sub fg_SetCellFontUnderline(ByRef fg As C1FlexGrid, ByVal Row1 As Integer, ByVal Col1 As Integer, ByVal Row2 As Integer, ByVal Col2 As Integer, ByVal Valeur As Boolean)
    'Permet de mettre en souligné une cellule
    Dim MyCellule As CellRange
    MyCellule = fg.GetCellRange(Row1, Col1, Row2, Col2)

    If Valeur = True Then
      ' As with bold, this replaces every other style flag.
      MyCellule.StyleNew.Font = New Drawing.Font(MyCellule.StyleNew.Font, FontStyle.Underline)
    Else
      MyCellule.StyleNew.Font = New Drawing.Font(MyCellule.StyleNew.Font, FontStyle.Regular)
    End If


  End Sub

  Sub fg_SetCellFontStrike(ByRef fg As C1FlexGrid, ByVal Row1 As Integer, ByVal Col1 As Integer, ByVal Row2 As Integer, ByVal Col2 As Integer, ByVal Valeur As Boolean)
    'Permet de mettre en strike une cellule
    Dim MyCellule As CellRange
    MyCellule = fg.GetCellRange(Row1, Col1, Row2, Col2)

    If Valeur = True Then
      MyCellule.StyleNew.Font = New Drawing.Font(MyCellule.StyleNew.Font, FontStyle.Strikeout)
    Else
      MyCellule.StyleNew.Font = New Drawing.Font(MyCellule.StyleNew.Font, FontStyle.Regular)
    End If


  End Sub

  Function fg_ComboListFromOldComboList(ByVal oldCombolist As String, ByRef ListeId() As Integer) As String
    ' A utiliser pour récupérer automatiquement une combo list sans les id
    '   Supprime l'id du combolist et Retourne les id correspondants dans ListeId

    Dim aCombo1(), aCombo2() As String
    aCombo1 = oldCombolist.Split("|")
    Dim newcombolist As String
    Dim R As String
    Dim r2 As Integer


    Dim i As Integer = aCombo1.Count
    ' ListeId gets one slot per entry, in entry order. Entries without an ID get -99998888 so
    ' positions stay aligned. Example: "#5;Red|Blue" returns "Red|Blue" with ListeId {5,
    ' -99998888}.
    ReDim ListeId(i - 1)
    newcombolist = ""

    For Each R In aCombo1
      If newcombolist <> "" Then newcombolist = newcombolist & "|"
      If Left$(R, 1) = "#" Then
        aCombo2 = R.Split(";")
        newcombolist = newcombolist & aCombo2(1)
        ListeId(r2) = CInt(Val(Mid$(aCombo2(0), 2)))
      Else
        newcombolist = newcombolist & R
        ListeId(r2) = -99998888	' un entier arbitraire
      End If
      r2 = r2 + 1
    Next
    Return newcombolist
  End Function

  Sub fg_Print(ByVal vsfg As C1FlexGrid, ByVal TypePrint As PrintGridFlags, Optional ByVal Title As String = "iX")
    ' Impression standard du C1FlexGrid
    ' Impression    :Le titre est ajouté automatiquement


    If Title = "iX" Then
      ' A Title of "iX" means the default title: the translated word followed by GtNomLogiciel.
      vsfg.PrintGrid(d_TraduitTexte("Impression") & GtNomLogiciel, TypePrint)
    Else
      vsfg.PrintGrid(Title, TypePrint)
    End If
  End Sub

  Function fg_SetRowDataCurrent(ByVal fg As C1FlexGrid, ByVal RowDataLong As Integer) As Boolean
    'A utiliser pour placer le curseur sur une ligne dont on connait le userdata
    'retour vrai si trouvé, faux sinon
    Dim r As Integer

    ' RowDataLong is passed as a boxed Integer, so row UserData must hold Integer values to be
    ' found. The cursor goes to column 0 of that row.
    r = fg_FindUserData(fg, RowDataLong)
    If r <> -1 Then
      fg.Select(r, 0)
      Return True

    End If
    Return False

  End Function
  Function fg_ComboList_ReadTextKey(ByVal vsfg As C1FlexGrid, ByVal Key As String) As String
    ' Retourne le text correspendant à la clé
    fg_ComboList_ReadTextKey = ""
    Dim aid() As String, aText() As String, i As Short, trouv As Boolean

    aid = MtComboList_ID.Split("|")
    For i = 0 To CShort(aid.Count - 1)
      ' The match is exact and case-sensitive. The first matching ID wins, and its text is read
      ' from the same position.
      If Key = aid(i) Then trouv = True : Exit For
    Next
    If trouv Then
      aText = MtComboList_Text.Split("|")
      fg_ComboList_ReadTextKey = aText(i)
    End If
  End Function

  Sub fg_setCellFontSize(ByRef fg As C1FlexGrid, ByVal Row1 As Integer, ByVal Col1 As Integer, ByVal Row2 As Integer, ByVal Col2 As Integer, ByVal sSize As Single)
    'Permet de mettre en une taille de texte a une cellule
    Dim MyCellule As CellRange
    MyCellule = fg.GetCellRange(Row1, Col1, Row2, Col2)

    ' The font is built from name and size only, so bold, underline and strikeout are dropped. The
    ' size is in points.
    MyCellule.StyleNew.Font = New Drawing.Font(MyCellule.StyleNew.Font.Name, sSize)

  End Sub

  Function fg_ColFromColData(ByVal fg As C1.Win.C1FlexGrid.C1FlexGrid, ByVal Item As Object) As Integer
    'retourne la colonne de l'objet passé au parametre dans le userdata de la col
    '-1 si pas trouve
    Dim i As Integer = 0
    Dim Res As Integer = -1
    Do While i < fg.Cols.Count And Res = -1
      Dim Value As Object = fg.Cols(i).UserData
      If Item.Equals(Value) Then
        Res = i
      End If

      i = i + 1
    Loop

    fg_ColFromColData = Res
  End Function

  Sub fg_ComboListFromLstControlNew(ByVal fg As C1FlexGrid, ByVal lst As ListBox)
    ' Transforme une liste en listbox en combolist pour fg
    'ici on utilise mes procedures de gestion des combolist :
    'avec fg_ComboList_BeforeEditClear ; fg_ComboList_BeforeEditAdd et fg_ComboList_BeforeEditSet
    Dim comboList As String, txt As String, val As Integer, i As Short
    comboList = "" : txt = ""
    ' An empty ListBox leaves the grid with an empty combo list.
    fg_ComboList_BeforeEditClear()
    With lst
      If lst.Items.Count > 0 Then
        For i = 0 To CShort(.Items.Count - 1)
          lst_GetItem(lst, i, txt, val)
          fg_ComboList_BeforeEditAdd(val, txt)

        Next
      End If
    End With
    fg_ComboList_BeforeEditSet(fg, True)
  End Sub

End Module
