Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors

Module d_mod_ListControl


    Private Structure ListControl_Structure
        Public ItemText As String
        Public ItemData As Integer
        Public Overrides Function ToString() As String
            Return ItemText
        End Function
    End Structure

    ''' <summary>
    ''' Builds the "#key;value|" string for combo filling, ordered by key or by value. Example:
    ''' {2:"B", 1:"A"} by key gives "#1;A|#2;B|". An empty dictionary gives an empty string.
    ''' </summary>
    Public Function ToCboString(ByRef Dic As Dictionary(Of Integer, String), Optional bOrderByKey As Boolean = True, Optional ByRef PremierEtat As Integer = -1) As String
        Dim tRapp As String = String.Empty
        Dim ListKVP As List(Of KeyValuePair(Of Integer, String))

        If bOrderByKey Then
            ListKVP = (From Kvp As KeyValuePair(Of Integer, String) In Dic Order By Kvp.Key Select Kvp).ToList
        Else
            ListKVP = (From Kvp As KeyValuePair(Of Integer, String) In Dic Order By Kvp.Value Select Kvp).ToList

        End If
        For Each Kvp As KeyValuePair(Of Integer, String) In ListKVP
            tRapp &= "#" & Kvp.Key & ";" & Kvp.Value & "|"
            ' Only a caller passing 0 gets a key back: the first nonzero key in the chosen order.
            ' The default -1 is never changed.
            If PremierEtat = 0 Then PremierEtat = Kvp.Key
        Next
        Return tRapp
    End Function

    ''' <summary>
    ''' Dic ends up pointing to a new dictionary. Other references to the old instance keep the old
    ''' order.
    ''' </summary>
    Public Sub SortByValue(ByRef Dic As Dictionary(Of Integer, String))
        Dim SortedDic As New Dictionary(Of Integer, String)

        For Each kvp As KeyValuePair(Of Integer, String) In (From Kv As KeyValuePair(Of Integer, String) In Dic Order By Kv.Value)
            SortedDic.Add(kvp.Key, kvp.Value)
        Next

        Dic = SortedDic
    End Sub
    ''' <summary>
    ''' Returns the value, not a Boolean. Both a Nothing dictionary and a missing key give an empty
    ''' string, so a stored empty value looks the same as a missing one.
    ''' </summary>
    Public Function Contains(ByRef Dic As Dictionary(Of Integer, String), ByVal Key As Integer) As String
        If Dic IsNot Nothing Then
            If Dic.ContainsKey(Key) Then
                Return Dic.Item(Key)
            End If
        End If
        Return String.Empty
    End Function

    ''' <summary>
    ''' A Nothing list gives an empty string instead of an exception.
    ''' </summary>
    Public Function ToString(ByRef ListStr As List(Of String), ByVal tSeparateur As String) As String
        If ListStr IsNot Nothing Then
            Dim TabStr As String() = ListStr.ToArray
            Return String.Join(tSeparateur, TabStr)
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' permet d'ajouter une valeur sur la list d'un controle
    ''' </summary>
    ''' <param name="ListControl"></param>
    ''' <param name="ItemText"></param>
    ''' <param name="ItemData"></param>
    ''' <remarks></remarks>
    Public Sub lst_Add(ByVal ListControl As Object, ByVal ItemText As String, ByVal ItemData As Integer)
        ' The item is stored as a ListControl_Structure. All the ItemData lookups below cast items
        ' back to this type, so the list must be filled only through lst_Add or lst_Insert.
        Dim LC As New ListControl_Structure()
        LC.ItemText = ItemText
        LC.ItemData = ItemData
        ListControl.Items.Add(LC)
    End Sub

    ''' <summary>
    ''' permet de retourner la valeur d'affichage gràce à la TEXTE comme index
    ''' a utiliser si ItemSourceText defini
    ''' </summary>
    ''' <param name="ListControl"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function lst_FindTextForSelectedIndex(ByVal ListControl As Object) As String
        ' Uses ToString, so it works for any item type. Returns an empty string when nothing is
        ' selected.
        If IsNothing(ListControl.SelectedItem) Then
            Return ""
        Else
            Return ListControl.SelectedItem.ToString
        End If
    End Function

    ''' <summary>
    ''' permet de retourner la valeur ITEMDATA gràce à la TEXT comme index
    ''' a utiliser si ItemSourceText defini
    ''' </summary>
    ''' <param name="ListControl"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function lst_FindItmdForSelectedIndex(ByVal ListControl As Object) As Integer
        Dim TmpListStructure As ListControl_Structure

        ' -1 means no selection.
        If IsNothing(ListControl.SelectedItem) Then
            Return -1
        Else
            TmpListStructure = ListControl.SelectedItem
            Return TmpListStructure.ItemData
        End If
    End Function

    ''' <summary>
    ''' permet de retourner la valeur d'affichage gràce à lindex
    ''' </summary>
    ''' <param name="ListControl"></param>
    ''' <param name="Index"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function lst_FindTextForIndex(ByVal ListControl As Object, ByVal Index As Short) As String
        Dim tTmp As String = ""
        ' Returns an empty string when Index is at or past the end of the list.
        If Index < ListControl.items.Count Then tTmp = ListControl.items(Index).ToString
        Return tTmp
    End Function

    ''' <summary>
    ''' permet de retourner la valeur ITEMDATA gràce à lindex
    ''' </summary>
    ''' <param name="ListControl"></param>
    ''' <param name="Index"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function lst_FindItmdForIndex(ByVal ListControl As Object, ByVal Index As Short) As Integer
        Dim TmpListStructure As ListControl_Structure
        Dim iTmp As Integer = -1
        ' Returns -1 when Index is at or past the end of the list.
        If Index < ListControl.items.Count Then
            TmpListStructure = ListControl.items(Index)
            iTmp = TmpListStructure.ItemData
        End If
        Return iTmp
    End Function

    ''' <summary>
    ''' retourne lindex 
    ''' </summary>
    ''' <param name="ListControl"></param>
    ''' <param name="FindItemData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function lst_FindIndexForItmd(ByVal ListControl As Object, ByVal FindItemData As Integer) As Short
        Dim Index As Short = 0
        Dim IndexFound As Short = -1
        Dim TmpListStructure As ListControl_Structure

        ' Linear search that stops at the first match. Returns -1 when nothing matches.
        While Index < ListControl.Items.Count And IndexFound = -1
            TmpListStructure = ListControl.Items(Index)
            If TmpListStructure.ItemData = FindItemData Then
                IndexFound = Index
            Else
                Index = Index + 1
            End If
        End While
        Return IndexFound
    End Function

    ''' <summary>
    ''' retourne la valeur itemdata d'un combo grace au text
    ''' </summary>
    ''' <param name="ListControl"></param>
    ''' <param name="ItemText"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function lst_FindItmdForText(ByVal ListControl As Object, ByVal ItemText As String) As Integer
        Dim Index As Integer = 0
        Dim TmpListStructure As ListControl_Structure
        ' Matching ignores case through ToUpper. ItemText must not be Nothing. Returns -1 when no
        ' item matches.
        Dim tAComparer As String = ItemText.ToUpper
        Dim itmdFound As Integer = -1
        While Index < ListControl.Items.Count And itmdFound = -1
            TmpListStructure = ListControl.Items(Index)
            If TmpListStructure.ItemText.ToUpper = tAComparer Then
                itmdFound = TmpListStructure.ItemData
                Exit While
            Else
                Index = Index + 1
            End If
        End While
        Return itmdFound
    End Function

    ''' <summary>
    ''' retourne la valeur itemdata d'un combo
    ''' </summary>
    ''' <param name="ListControl"></param>
    ''' <param name="FindItemData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function lst_FindTextForItmd(ByVal ListControl As Object, ByVal FindItemData As Integer) As String
        Dim Index As Integer = 0
        Dim tTextRapp As String = ""
        Dim TmpListStructure As ListControl_Structure

        ' Stops at the first item with this ItemData. Returns an empty string when none matches.
        While Index < ListControl.Items.Count And tTextRapp = ""
            TmpListStructure = ListControl.Items(Index)
            If TmpListStructure.ItemData = FindItemData Then
                tTextRapp = TmpListStructure.ItemText
                Exit While
            Else
                Index = Index + 1
            End If
        End While
        Return tTextRapp
    End Function

    ''' <summary>
    ''' positionne l index d'un combo en fonction d'un itemdata
    ''' </summary>
    ''' <param name="ListControl"></param>
    ''' <param name="FindItemData"></param>
    ''' <remarks></remarks>
    Public Sub lst_SetListIndexForItmd(ByVal ListControl As Object, ByVal FindItemData As Integer)

        Dim Index As Integer = 0
        Dim IndexFound As Integer = -1
        Dim TmpListStructure As ListControl_Structure

        While Index < ListControl.Items.Count And IndexFound = -1
            TmpListStructure = ListControl.Items(Index)
            If TmpListStructure.ItemData = FindItemData Then
                IndexFound = Index
            Else
                Index = Index + 1
            End If
        End While
        ' -1 when not found, which clears the current selection.
        ListControl.SelectedIndex = IndexFound
    End Sub

    ''' <summary>
    ''' positionne l index d'un combo en fonction d'un itemtext
    ''' </summary>
    ''' <param name="ListControl"></param>
    ''' <param name="ItemText"></param>
    ''' <remarks></remarks>
    Public Sub lst_SetListIndexForText(ByVal ListControl As Object, ByVal ItemText As String)
        Dim Index As Integer = 0
        Dim IndexFound As Integer = -1
        Dim tAComparer As String = ItemText.ToUpper

        With ListControl
            While Index < .Items.Count And IndexFound = -1
                ' Compares ToString, so items of any type can be matched, without case.
                If .Items(Index).ToString.ToUpper = tAComparer Then
                    IndexFound = Index
                Else
                    Index = Index + 1
                End If
            End While
            .SelectedIndex = IndexFound
        End With
    End Sub

    ''' <summary>
    ''' A variable typed UltraComboEditor selects this overload; an Object selects the late-bound
    ''' one. It compares DisplayText and ignores DataValue.
    ''' </summary>
    Public Sub lst_SetListIndexForText(ByRef ListControl As UltraComboEditor, ByVal ItemText As String)
        Dim Index As Integer = 0
        Dim IndexFound As Integer = -1
        Dim tAComparer As String = ItemText.ToUpper

        With ListControl
            For Index = 0 To .ValueList.ValueListItems.Count - 1
                If .ValueList.ValueListItems.Item(Index).DisplayText.ToUpper.Equals(tAComparer) Then
                    IndexFound = Index
                    ' Setting Index past the bound ends the For loop at the first match.
                    Index = .ValueList.ValueListItems.Count
                End If
            Next
            .SelectedIndex = IndexFound
        End With
    End Sub

    ''' <summary>
    ''' Récupérer un item LC.Item(x)
    ''' </summary>
    ''' <param name="ListControl">Nom du LC</param>
    ''' <param name="Index">Index de l'objet dans le LC</param>
    ''' <param name="ItemText">Affichage de l'objet</param>
    ''' <param name="ItemData">Information associé</param>
    ''' <remarks></remarks>
    Public Sub lst_GetItem(ByVal ListControl As Object, ByVal Index As Integer, ByRef ItemText As String, ByRef ItemData As Integer)
        ' Only an empty list is guarded. In that case ItemText and ItemData keep the caller's
        ' values.
        If ListControl.items.count >= 1 Then
            Dim TmpListStructure As ListControl_Structure
            TmpListStructure = ListControl.Items(Index)
            ItemText = TmpListStructure.ItemText
            ItemData = TmpListStructure.ItemData
        End If
    End Sub

    ''' <summary>
    ''' permet dinserer une valeur sur la list d'un controle
    ''' </summary>
    ''' <param name="ListControl"></param>
    ''' <param name="ItemText"></param>
    ''' <param name="ItemData"></param>
    ''' <remarks></remarks>
    Public Sub lst_Insert(ByVal ListControl As Object, ByVal ItemText As String, ByVal ItemData As Integer, ByVal Index As Integer)
        Dim LC As New ListControl_Structure()
        LC.ItemText = ItemText
        LC.ItemData = ItemData
        ListControl.Items.insert(Index, LC)
    End Sub


    Public Sub d_lstSetListIndex(ByVal LstControl As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal FindItemData As Integer)

        Dim Index As Integer = -1

        With LstControl
            Dim i As Integer = 0
            While i < .ValueList.ValueListItems.Count
                ' DataValue is an Object, so this comparison is late-bound against the Integer.
                If .ValueList.ValueListItems(i).DataValue = FindItemData Then
                    Index = i
                    ' Ends the loop at the first match. With no match, -1 clears the selection.
                    i = .ValueList.ValueListItems.Count
                Else
                    i = i + 1
                End If
            End While
            .SelectedIndex = Index
        End With
    End Sub


    ''' <summary>
    ''' Returns the selected Value as an Integer. With no selection, Nothing becomes 0, the same as
    ''' an item whose value is 0.
    ''' </summary>
    Public Function d_lstItemDataIndex(ByVal lst As Infragistics.Win.UltraWinEditors.UltraComboEditor) As Integer
        If lst.SelectedIndex <> -1 Then
            Return lst.Value
        Else
            Return Nothing
        End If
    End Function


End Module
