Imports C1.Win.C1FlexGrid

Partial Public Class d_ctrl_Properties
    Inherits System.Windows.Forms.UserControl


#Region "Code intial"

    'La propriété va se composer d'une "clé", d'un nom de propriété, d'une valeur et le
    'type de propriété (numérique, alphanumérique, boolean ou combo ). Les textes
    'correspondant seront lus dans les fichiers de données (afin qu'ils soient traduisibles).
    'Les propriétés sont généralement rangées par catégories avec un titre associé : elles
    'seront cachées ou visibles par catégories.

#End Region

#Region "Code d'accès aux propriétés"


    Public Function prop_AddCombo(ByVal Caption As String, ByVal Key As String, Optional ByVal ima As Image = Nothing, Optional ByVal Text As String = "", Optional ByVal Id As Integer = 0, Optional ByVal ComboList As String = "") As Integer

        ' When GbVisualBasic is set, a duplicate key halts here. Otherwise the duplicate is added,
        ' and prop_FindRow only ever reaches the first one.
        If GbVisualBasic = True Then
            If m_VEC_KeyExists(Key) = True Then Stop
        End If

        m_VEC_AddRow(Key, Caption, ima)
        MuVecProp(MiVec_NB).TypeProp = Enum_TypeProp.Prop_Combo


        'Dans la liste des valeurs possibles, l'utilisateur visualise des libellés mais il peut y avoir
        'derrière les libellés un code numérique' (exemple : vert, rouge, 0, 1 ,2). Dans h_InfoA il y a
        'la liste des choix séparés par une "|" et dans h_InfoB  le code numérique associé à chaque libellés

        MuVecProp(MiVec_NB).InfoA = ComboList
        MuVecProp(MiVec_NB).InfoB = Id
        MuVecProp(MiVec_NB).Value = Text
        Return MiVec_NB
    End Function

    Public Function prop_AddNumeric(ByVal Caption As String, ByVal Key As String, Optional ByVal ima As Image = Nothing, Optional ByVal Valeur As Object = 0, Optional ByVal NumFormat As String = "", Optional ByVal Min As Object = 0, Optional ByVal Max As Object = 999999) As Integer
        If GbVisualBasic = True Then
            If m_VEC_KeyExists(Key) = True Then Stop
        End If

        m_VEC_AddRow(Key, Caption, ima)
        MuVecProp(MiVec_NB).TypeProp = Enum_TypeProp.Prop_Num
        MuVecProp(MiVec_NB).InfoA = NumFormat
        ' An empty format is stored as "0" so later prop_DisplayValue calls show integers, for
        ' example 3.7 as "4".
        If MuVecProp(MiVec_NB).InfoA = "" Then
            MuVecProp(MiVec_NB).InfoA = "0" 'NumFormat par défaut
        End If
        ' Bounds are kept as "Min;Max", for example 0 and 100 give "0;100".
        MuVecProp(MiVec_NB).InfoB = Min & ";" & Max
        MuVecProp(MiVec_NB).Value = Format(Valeur, MuVecProp(MiVec_NB).InfoA)
        Return MiVec_NB
    End Function

    Public Function prop_AddTitle(ByVal Caption As String, ByVal Key As String, Optional ByVal ima As Image = Nothing) As Integer
        If GbVisualBasic = True Then
            If m_VEC_KeyExists(Key) = True Then Stop
        End If

        m_VEC_AddRow(Key, Caption, ima)
        MuVecProp(MiVec_NB).TypeProp = Enum_TypeProp.Prop_Title
        Return MiVec_NB
    End Function

    Public Sub prop_Combo_ChangeList(ByVal Key As String, Optional ByVal Row As Short = 0, Optional ByVal ComboList As String = "")
        ' Callers pass either a Key or a 1-based Row. A non-empty Key overrides Row, and with
        ' neither the default 0 is used as is.
        If Key <> "" Then Row = prop_FindRow(Key)
        If MuVecProp(Row).TypeProp = Enum_TypeProp.Prop_Combo Then
            MuVecProp(Row).InfoA = ComboList
        End If
    End Sub

    Public Sub prop_Combo_ClearList(ByVal Key As String, Optional ByVal Row As Short = 0)
        If Key <> "" Then Row = prop_FindRow(Key)
        If MuVecProp(Row).TypeProp = Enum_TypeProp.Prop_Combo Then
            MuVecProp(Row).InfoA = ""
        End If
    End Sub

    Public Sub prop_Combo_AddToList(ByVal Key As String, ByVal Valeur As String, ByVal Id As Integer, Optional ByVal Row As Short = 0)
        If Key <> "" Then Row = prop_FindRow(Key)
        If MuVecProp(Row).TypeProp = Enum_TypeProp.Prop_Combo Then
            If MuVecProp(Row).InfoA <> "" Then
                MuVecProp(Row).InfoA = MuVecProp(Row).InfoA & "|"
            End If
            ' Builds the "#Id;Label" items that prop_DisplayValue and prop_ReadValue parse. Id 2
            ' and "Green" appended to "#1;Red" give "#1;Red|#2;Green".
            MuVecProp(Row).InfoA = MuVecProp(Row).InfoA & "#" & Id & ";" & Valeur
        End If
    End Sub

    Public Sub prop_Label_Change(ByVal Key As String, ByVal NewLabel As String, Optional ByVal DoTranslation As Boolean = True)
        Dim iRow As Int32

        If Key <> "" Then
            'C'est à cet endroit que l'on peut agir en cas de choix de langues
            'différentes dans une même sous-application baptisée Velox....

            iRow = prop_FindRow(Key)
            ' Pass DoTranslation False for text that is already translated.
            If DoTranslation Then NewLabel = d_TraduitTexte(NewLabel)
            MuVecProp(iRow).Label = NewLabel
            ' fgRow -1 means the property has no grid cell. The label sits one column left of the
            ' value (fgCol - 1).
            If MuVecProp(iRow).fgRow = -1 Then
                'On n'affiche pas les titres (pour l'instant)
                'Rien a changer dans la grille'
            Else
                ' While MbUpdatingIsFalse is False only the vector changes. The grid picks the
                ' change up on its next redraw.
                If MbUpdatingIsFalse = True Then
                    fgProp.Item(MuVecProp(iRow).fgRow, MuVecProp(iRow).fgCol - 1) = NewLabel
                End If
            End If
        End If

    End Sub

    Public Sub prop_Label_SetBold(ByVal Key As String, ByVal SetBold As Boolean)
        Dim iRow As Int32

        If Key <> "" Then
            'C'est à cet endroit que l'on peut agir en cas de choix d'autre langue
            'différentes dans une sous application Velox....

            iRow = prop_FindRow(Key)

            MuVecProp(iRow).LabelBold = SetBold

            If MuVecProp(iRow).fgRow = -1 Then
                'On n'affiche pas les titres (pour l'instant)
                'Rien a changer dans la grille'
            Else
                If MbUpdatingIsFalse = True Then
                    m_Show_CellBold(MuVecProp(iRow).fgRow, MuVecProp(iRow).fgCol - 1, MuVecProp(iRow).LabelBold)
                End If
            End If
        End If

    End Sub

    Public Sub prop_DisplayValue(ByVal Key As String, Optional ByVal Row As Short = 0, Optional ByVal Value As Object = "", Optional ByVal Id As Integer = 0, Optional ByVal ima As Image = Nothing)
        Dim i, Debut As Int16
        Dim w As String

        If Key <> "" Then Row = prop_FindRow(Key)

        Select Case MuVecProp(Row).TypeProp
            Case Enum_TypeProp.Prop_Alpha
                'Affiche le début de la valeur en respectant le nombre
                'de caractères significatifs.
                'Si le nombre est 0 , toute la valeur sera affichée.

                i = Val(MuVecProp(Row).InfoA)
                If i > 0 Then
                    MuVecProp(Row).Value = Microsoft.VisualBasic.Left(CStr(Value), i)
                Else
                    MuVecProp(Row).Value = CStr(Value)
                End If

            Case Enum_TypeProp.Prop_Boolean
                ' A checked box is stored as "-1" and unchecked as "0". prop_ReadValue treats only
                ' "-1" as True.
                If CBool(Value) Then
                    'L'affichage à une case cochée n'est possible que dans la colonne
                    'une valeur différente de aucune ou -1 sera interprétée comme une case cochée'
                    'Pour qu'on ne puisse pas retrouver l'état vrai dans une cellule directement
                    'utilisable pour le clic souris. DEVALUER LA VALEUR.

                    MuVecProp(Row).Value = "-1"
                Else
                    MuVecProp(Row).Value = "0"
                End If

            Case Enum_TypeProp.Prop_Num
                MuVecProp(Row).Value = Format(Value, MuVecProp(Row).InfoA)

            Case Enum_TypeProp.Prop_Combo
                'le contenu peut être renseigné par ComboID ( code associé à la liste)
                'ou directement par la valeur de la chaîne qui doit s'afficher

                If Value <> "" Then
                    MuVecProp(Row).Value = CStr(Value)
                Else
                    'Value = "" auquel cas on cherche Id dans la liste , ...

                    'D'abord il faut supprimer , le libellé de la grille.'
                    'Informe sur deux colonnes pour choix multiples''

                    w = MuVecProp(Row).InfoA

                    'ne pas chercher libellé de choix possible dans une grille sur
                    'plusieurs colonnes : choix multiple et on cherchera dans
                    'chacun des éléments de la grille'
                    If w = "..." Or w = "|..." Then
                        'on reprend la valeur transmise
                        MuVecProp(Row).Value = CStr(Value)
                    Else
                        'Informe sur deux colonnes'
                        ''Recherche du numéro de début du choix correspondant à ComboID
                        i = InStr(1, w, "#" & Id & ";")
                        If i > 0 Then
                            'On est bien tombé sur la bonne option de la liste'
                            'Le numéro de début suit le séparateur ;

                            i = InStr(i, w, ";")
                            If i > 0 Then

                                'Le libellé de l'option à afficher va du numéro i+1 au Signe |'
                                'signifiant qu'il y a une autre grille possible'

                                Debut = InStr(i, w, "|")
                                ' Combo list format is "#Id;Label|#Id;Label". For
                                ' "#1;Red|#2;Green" and Id 2, "#2;" is found at 8, ";" at 10, no
                                ' later "|", so the label is Mid(w, 11) = "Green". For Id 1, ";"
                                ' is at 3 and "|" at 7, giving Mid(w, 4, 3) = "Red".
                                If Debut > 0 Then
                                    'Si | est présent
                                    MuVecProp(Row).Value = Mid(w, i + 1, Debut - i - 1)
                                Else
                                    'S'il s'agit d'une seule grille prendre jusqu'à la fin'
                                    MuVecProp(Row).Value = Mid(w, i + 1)
                                End If

                                'Pour gérer les collections sur plusieurs colonnes, on traite que la première colonne'
                                'Si une tabulation existe c'est qu'il y en a
                                'Et on élimine dans ce cas ce qui suit la tabulation de valeur

                                Debut = InStr(1, MuVecProp(Row).Value, vbTab)
                                If Debut > 0 Then MuVecProp(Row).Value = Mid(MuVecProp(Row).Value, 1, Debut - 1)

                            End If
                        Else
                            'Il n'y a pas d'option chaîne de caractère à afficher''
                            MuVecProp(Row).Value = ""
                        End If
                    End If
                End If
                ' Keeps the Id so prop_ReadValue can return it even when the label came from
                ' Value.
                MuVecProp(Row).InfoB = Id

        End Select

        ' Each display resets the change flag. An image of Nothing clears any previous one.
        MuVecProp(Row).ValueHasChanged = False
        MuVecProp(Row).ValueImage = ima

        'Si la ligne n'est pas affichée, rien à faire, elle n'est pas visible
        If MuVecProp(Row).fgRow <> -1 Then
            ' Rows not in the grid keep the new value in the vector only.
            m_Show_Value(Row, MuVecProp(Row).fgRow, MuVecProp(Row).fgCol)
            m_AutosizeGrid(MuVecProp(Row).fgCol)
        End If
    End Sub

    Public Sub prop_FixRowHeight(ByVal Key As String, Optional ByVal Row As Short = 0, Optional ByVal RowHeight As Short = 30)
        If Key <> "" Then Row = prop_FindRow(Key)

        If RowHeight <= 16 Then Exit Sub
        ' Heights of 16 or less, and row 0 or below, are ignored.
        If Row <= 0 Then Exit Sub

        MuVecProp(Row).RowHeight = RowHeight
        If MuVecProp(Row).fgRow = -1 Then
            'On n'affiche pas les titres (pour l'instant)
            'Rien a changer dans la grille'
        Else
            If MbUpdatingIsFalse = True Then
                If fgProp.Rows(MuVecProp(Row).fgRow).Height < RowHeight Then fgProp.Rows(MuVecProp(Row).fgRow).Height = RowHeight
            End If
        End If
    End Sub

    Public Sub prop_Disable(ByVal Key As String, Optional ByVal Row As Short = 0, Optional ByVal NoMeaning As Boolean = False)
        If Key <> "" Then Row = prop_FindRow(Key)
        MuVecProp(Row).Enabled = False

        If NoMeaning Then
            MuVecProp(Row).NoMeaning = True
            ' A NoMeaning row loses its grid position and is dropped by the full redraw, not just
            ' greyed.
            MuVecProp(Row).fgRow = -1
            MuVecProp(Row).fgCol = -1
            If MbUpdatingIsFalse = True Then
                m_Show_Grid(0)
            End If
        Else
            ' Disabling without NoMeaning clears a previous NoMeaning flag, so the full redraw
            ' brings the row back, greyed.
            If MuVecProp(Row).NoMeaning Then
                MuVecProp(Row).NoMeaning = False
                If MbUpdatingIsFalse = True Then
                    m_Show_Grid(0)
                End If
            Else
                If MuVecProp(Row).fgRow = -1 Then
                    'On n'affiche pas les titres (pour l'instant)
                    'Rien a changer dans la grille
                Else
                    If MbUpdatingIsFalse = True Then
                        m_Show_DisabledCell(MuVecProp(Row).fgRow, MuVecProp(Row).fgCol)
                    End If
                End If
            End If
        End If
    End Sub

    Public Sub prop_GetPopupParameters(ByVal Key As String, ByRef fgPropGrid As C1FlexGrid, ByRef PopupRow As Integer, ByRef PopupCol As Integer)
        Dim Row As Short

        Row = prop_FindRow(Key)
        ' The ByRef outputs are set only when a row is found. Otherwise they keep the caller's
        ' values.
        If Row <> -1 And Row <= MiVec_NB Then
            fgPropGrid = fgProp
            PopupRow = MuVecProp(Row).fgRow
            PopupCol = MuVecProp(Row).fgCol
        End If
    End Sub

    Public Sub prop_DisableAllRows()
        Dim Row As Short

        ' Rows are 1-based up to MiVec_NB, the last valid entry. Slots beyond it, up to MiVec_DIM,
        ' are spare capacity.
        For Row = 1 To MiVec_NB
            MuVecProp(Row).Enabled = False
        Next Row
        If MbUpdatingIsFalse = True Then
            m_Show_Grid(0)
        End If
    End Sub

    Public Sub prop_Enable(ByVal Key As String, Optional ByVal Row As Short = 0)
        If Key <> "" Then Row = prop_FindRow(Key)
        MuVecProp(Row).Enabled = True

        ' A NoMeaning row has no grid cell, so the grid is rebuilt to show it again. Otherwise
        ' only the label and value cells are recoloured.
        If MuVecProp(Row).NoMeaning Then
            MuVecProp(Row).NoMeaning = False
            m_Show_Grid(0)
        Else
            If MuVecProp(Row).fgRow = -1 Then
                'On n'affiche pas les titres (pour l'instant)
                'On n'affiche pas les lignes forbidden.

            Else
                If MbUpdatingIsFalse = True Then
                    fgProp.GetCellRange(MuVecProp(Row).fgRow, MuVecProp(Row).fgCol - 1, MuVecProp(Row).fgRow, MuVecProp(Row).fgCol).StyleNew.ForeColor = SystemColors.WindowText
                End If
            End If
        End If
    End Sub

    Public Sub prop_EnableAllRows()
        Dim Row As Short

        For Row = 1 To MiVec_NB
            MuVecProp(Row).Enabled = True
            MuVecProp(Row).NoMeaning = False
        Next Row
        If MbUpdatingIsFalse = True Then
            m_Show_Grid(0)
        End If
    End Sub

    Public Sub prop_DisableGrid()
        MbAllowEdit = False
        With fgProp
            ' Clearing the current row leaves no cell selected while editing is off.
            .Row = -1 '' Suppression Focus dans la grille
            .AllowEditing = False
            ' Grey text marks the whole grid as read-only, and prop_EnableGrid restores
            ' WindowText.
            .Styles.Normal.ForeColor = SystemColors.GrayText  '' Sans;. ce réglage, la couleur des clés et des valeurs est gris sombre : le contenu est quasi illisible'
        End With
    End Sub

    Public Sub prop_EnableGrid()
        MbAllowEdit = True
        With fgProp
            .AllowEditing = True
            .Styles.Normal.ForeColor = SystemColors.WindowText
        End With
    End Sub

    Public Sub prop_Forbidden(ByVal Key As String, Optional ByVal Row As Short = 0)
        If Key <> "" Then Row = prop_FindRow(Key)
        MuVecProp(Row).Forbidden = True

        If MuVecProp(Row).fgRow = -1 Then
            'On affiche pas la cellule de toute façon.'
        Else
            If MbUpdatingIsFalse = True Then
                m_Show_Grid(0)
            End If
        End If
    End Sub

    Public Sub prop_UnForbidden(ByVal Key As String, Optional ByVal Row As Short = 0)
        If Key <> "" Then Row = prop_FindRow(Key)
        MuVecProp(Row).Forbidden = False

        If MuVecProp(Row).fgRow = -1 Then
            'On affiche pas la cellule de toute façon.'
        Else
            If MbUpdatingIsFalse = True Then
                m_Show_Grid(0)
            End If
        End If
    End Sub

    Public Sub prop_Label_ChangeImage(ByVal Key As String, ByVal ima As Image)
        If Key <> "" Then
            'C'est à cet endroit que l'on peut agir en cas de choix de langues
            'différentes dans une même sous-application baptisée Velox....

            Dim iRow As Int16
            iRow = prop_FindRow(Key)
            MuVecProp(iRow).LabelImage = ima

            If MuVecProp(iRow).fgRow = -1 Then
                'On n'affiche pas les titres (pour l'instant)
                'Rien a changer dans la grille'
            Else
                If MbUpdatingIsFalse = True Then
                    m_Show_CellImage(MuVecProp(iRow).fgRow, MuVecProp(iRow).fgCol - 1, MuVecProp(iRow).LabelImage)
                End If
            End If
        Else
            Exit Sub
        End If
    End Sub

    Public Sub prop_Collapse(ByVal Key As String, Optional ByVal Row As Short = 0)
        If Key <> "" Then Row = prop_FindRow(Key)
        If MuVecProp(Row).TypeProp <> Enum_TypeProp.Prop_Title Then Exit Sub

        MuVecProp(Row).IsCollapsed = True
        If MbUpdatingIsFalse = True Then
            m_Show_Grid(0)
        End If
    End Sub

    Public Sub prop_ShowAllRows()

        Dim Row As Short

        For Row = 1 To MiVec_NB
            ' Forbidden rows stay out of the view. NoMeaning rows are not excluded, and the grid
            ' is redrawn whether or not MbUpdatingIsFalse is set.
            If MuVecProp(Row).TypeProp <> Enum_TypeProp.Prop_Title Then
                If MuVecProp(Row).Forbidden = False Then
                    MuVecProp(Row).InActiveView = True
                End If
            End If
        Next Row
        'Fini sans maj des lignes'
        m_Show_Grid(0)
    End Sub


    Public Sub prop_ShowRow(ByVal Key As String, Optional ByVal Row As Short = 0)
        If Key <> "" Then Row = prop_FindRow(Key)
        ' Scrolls the cell into view. Rows without a grid cell are left alone.
        If MuVecProp(Row).fgRow <> -1 Then fgProp.ShowCell(MuVecProp(Row).fgRow, MuVecProp(Row).fgCol)
    End Sub

    Public Function prop_ReadComboList(ByVal Key As String, Optional ByVal Row As Short = 0) As String
        ' Rows that are not combos return "".
        prop_ReadComboList = ""
        If Key <> "" Then Row = prop_FindRow(Key)
        If MuVecProp(Row).TypeProp = Enum_TypeProp.Prop_Combo Then
            Return MuVecProp(Row).InfoA
        End If
    End Function

    Public Function prop_ReadText(ByVal Key As String, Optional ByVal Row As Short = 0) As String
        If Key <> "" Then Row = prop_FindRow(Key)
        Return MuVecProp(Row).Value
    End Function

    Public Function prop_ReadLabel(ByVal Key As String, Optional ByVal Row As Short = 0) As String
        If Key <> "" Then Row = prop_FindRow(Key)
        Return MuVecProp(Row).Label
    End Function

    Public Function prop_ReadValue(ByVal Key As String, Optional ByVal Row As Short = 0) As Object
        Dim iw As Integer
        Dim TestVideODT As Boolean
        If Key <> "" Then Row = prop_FindRow(Key)

        Select Case MuVecProp(Row).TypeProp
            Case Enum_TypeProp.Prop_Alpha
                Return MuVecProp(Row).Value

            Case Enum_TypeProp.Prop_Boolean
                If MuVecProp(Row).Value = "-1" Then
                    Return True
                End If
                Return False

            Case Enum_TypeProp.Prop_Num
                Return d_txtNumVal(MuVecProp(Row).Value)

            Case Enum_TypeProp.Prop_Combo
                ' On va chercher la valeur dans le champ InfoB qui contient le code numérique
                ' associé au choix dans la ComboBox, messages ID ...
                ' Sauf que dans certains cas, c'est le champ infoB qui contient le code numérique
                '      le Cas de la liste des choix dans la collection est dournis dans le champ infoA
                iw = Val(MuVecProp(Row).InfoB)

                'choix multiple ou .. est ouvert sur un dialogue'
                If MuVecProp(Row).InfoA.Contains("|#") Then
                    TestVideODT = True
                Else
                    If MuVecProp(Row).InfoA.Contains("#") Then
                        TestVideODT = True
                    Else
                        If MuVecProp(Row).InfoA.Contains("...") Then
                            TestVideODT = True
                        Else
                            TestVideODT = (MuVecProp(Row).InfoA = "")
                        End If
                    End If
                End If

                'on regarde si la zone info Comboliste existe pour voir s i on se fie à ce qui est dans
                'Infob
                If TestVideODT Then
                    Return Val(MuVecProp(Row).InfoB)
                Else
                    Return MuVecProp(Row).Value
                End If

        End Select

        ' Types not listed above return "".
        Return ""

    End Function


    Public Function prop_FindRow(ByVal Key As String) As Short
        Dim i As Int16
        Dim Trouve As Boolean = False

        ' The key is upper-cased before comparing, so a match needs the stored key in upper case.
        Key = Key.ToUpper()
        'balayage de toutes les touches de la variable MuVecProp

        i = 1
        While i <= MiVec_NB And Trouve = False
            If MuVecProp(i).Key = Key Then
                Trouve = True
            Else
                i = i + 1
            End If
        End While

        ' An unknown key shows a message and halts at Stop. Callers rely on every key having been
        ' added first.
        If Trouve = False Then
            'Problème potentiel de gestion de version entre la page de propriété et 
            'le coffre de données.
            'Sans doute un exe non agrégé avec son fichier de données.
            MsgBox("vsfgProp_FindRow : Key not found ! -> " & Key)
            Stop
        End If

        Return i
    End Function

    Private Sub m_Show_CellChanged(ByVal fg_Row As Short, ByVal fg_Col As Short)
        Dim crg As CellRange

        crg = fgProp.GetCellRange(fg_Row, fg_Col)
        ' The bold font is built from the displayed font, so family and size are kept.
        crg.StyleNew.Font = New Font(crg.StyleDisplay.Font, FontStyle.Bold)
    End Sub

    Private Sub m_Show_CellBold(ByVal fg_Row As Short, ByVal fg_Col As Short, ByVal SetBold As Boolean)
        Dim crg As CellRange

        crg = fgProp.GetCellRange(fg_Row, fg_Col)
        If SetBold = True Then
            crg.StyleNew.Font = New Font(crg.StyleDisplay.Font, FontStyle.Bold)
        Else
            crg.StyleNew.Font = New Font(crg.StyleDisplay.Font, FontStyle.Regular)
        End If
    End Sub

    Private Sub m_Show_CellColor(ByVal fg_Row As Short, ByVal fg_Col As Short, ByVal SetForeColor As Color)
        fgProp.GetCellRange(fg_Row, fg_Col).StyleNew.ForeColor = SetForeColor
    End Sub

    Private Sub m_Show_CellImage(ByVal fg_Row As Short, ByVal fg_Col As Short, ByVal SetImage As Image)
        Dim crg As CellRange

        crg = fgProp.GetCellRange(fg_Row, fg_Col)
        fgProp.SetCellImage(fg_Row, fg_Col, SetImage)
        ' The image is drawn left-centred, ahead of the label text.
        crg.StyleNew.ImageAlign = ImageAlignEnum.LeftCenter

    End Sub
#End Region


    ''' <summary>
    ''' Sauvegarde l'état "Collapse" de chacun des "titres"
    ''' </summary>
    Public Sub prop_SaveCollapse()
        Dim Row As Short
        ' Loops over the whole capacity, not just the filled rows. The Key test skips slots with
        ' no key, since a Nothing key also equals "".
        For Row = 1 To MiVec_DIM
            If MuVecProp(Row).TypeProp = Enum_TypeProp.Prop_Title Then
                If MuVecProp(Row).Key <> "" Then
                    ' Each title is written as "<Key>.Collapsed" in the control's section of the
                    ' user file. prop_AutoCollapse reads the same entry back.
                    d_cls_IniFiles.WriteIniXXX(11, MtDefineView_ControlName, MuVecProp(Row).Key & ".Collapsed", CStr(MuVecProp(Row).IsCollapsed), MtDefineView_DataUserFileName)
                End If
            End If
        Next Row
    End Sub

    ''' <summary>
    ''' Collapse automatiquement les titres figurant dans le fichier USER
    ''' </summary>
    Public Sub prop_AutoCollapse()
        Dim Row As Short
        For Row = 1 To MiVec_NB
            If MuVecProp(Row).TypeProp = Enum_TypeProp.Prop_Title Then
                ' A missing entry defaults to 0, meaning not collapsed. This only ever collapses,
                ' so a title that is already collapsed is never expanded here.
                If d_cls_IniFiles.ReadIniXXX(11, MtDefineView_ControlName, MuVecProp(Row).Key & ".Collapsed", CStr(0), MtDefineView_DataUserFileName) Then
                    MuVecProp(Row).IsCollapsed = True
                End If
            End If
        Next Row
    End Sub

    ''' <summary>
    ''' Lecture de la configuration des lignes à montrer en visibilité en fonction du "Type" demandé (Hierarchie collection)
    ''' </summary>
    ''' <param name="Idx">Index du Type demandé. La lecture s'effectue sur le fichier standard Config </param>
    Public Sub prop_TypeActivate(ByVal Idx As Byte)
        Dim Section As String
        Dim Row As Short
        Dim bw As Boolean

        ' The section is the control name plus the type index, for example "frmClient" and 3 give
        ' "frmClient_Type3".
        Section = MtDefineView_ControlName & "_Type" & CStr(Idx)

        For Row = 1 To MiVec_NB 'On utilise ici le nombre actuellement valable, pas la dimension du tableau
            If MuVecProp(Row).TypeProp <> Enum_TypeProp.Prop_Title Then
                ' Forbidden and NoMeaning rows keep their current InActiveView setting. Titles are
                ' never switched here.
                If MuVecProp(Row).Forbidden = False And MuVecProp(Row).NoMeaning = False Then

                    ' A row with no entry in the section defaults to "-1", so it stays in the
                    ' view.
                    bw = d_cls_IniFiles.ReadIniXXX(255, Section, MuVecProp(Row).Key, "-1", MtDefineView_DataConfigFileName)

                    MuVecProp(Row).InActiveView = bw
                End If
            End If
        Next Row
        If MbUpdatingIsFalse = True Then
            m_Show_Grid(0)
        End If

    End Sub


    ''' <summary>
    ''' Evènement sur Clic outil
    ''' </summary>
    Private Sub utb_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles utb.ToolClick
        Select Case e.Tool.Key

            Case "ID_DefineView_Save" : defineView_Save()
            Case "ID_DefineView_Close" : defineView_Close()
            Case "ID_DefineView_SelectAll" : defineView_SelectAll(True)
            Case "ID_DefineView_DeselectAll" : defineView_SelectAll(False)
            Case "ID_DefineView_InverseSelection" : defineView_InverseSelection()

            Case "ID_ShowAll"
                prop_ShowAllRows()

            Case "ID_DefineView"
                ' The layout panel replaces the property panel before the layout editor is filled.
                pnlDefineView.Visible = True
                pnlDefineView.BringToFront()
                pnlProp.Visible = False
                defineView_Show()

            Case "ID_View1", "ID_View1T", "ID_View2", "ID_ViewAuto"
                ' View buttons act only when they become checked. Unchecking one leaves the
                ' current mode.
                If utb_State_ReadChecked(e.Tool) Then
                    Select Case e.Tool.Key
                        Case "ID_View1" : m_ViewMode_Set(evralixProp_ViewMode.OneCol, True)
                        Case "ID_View1T" : m_ViewMode_Set(evralixProp_ViewMode.OneColTitle, True)
                        Case "ID_View2" : m_ViewMode_Set(evralixProp_ViewMode.TwoCols, True)
                        Case "ID_ViewAuto" : m_ViewMode_Set(evralixProp_ViewMode.Automatic, True)
                    End Select
                End If


        End Select
    End Sub

    Public Sub prop_SetCurrentKey(ByVal Key As String, Optional ByVal Row As Short = 0)
        If Key <> "" Then Row = prop_FindRow(Key)
        ' A row without a grid cell cannot be selected, so nothing happens.
        If MuVecProp(Row).fgRow = -1 Then
            Exit Sub
        End If
        fgProp.Select(MuVecProp(Row).fgRow, MuVecProp(Row).fgCol)
        ' Focus is taken only while the grid is visible.
        If fgProp.Visible = True Then fgProp.Focus()
    End Sub


    Public Sub prop_FinishEditing()
        fgProp.FinishEditing()
    End Sub


    Public Shared Function prop_ReadTitle(ByVal View As evralixProp_TypeAffichage, ByVal Idx As Byte, ByVal Defaut As String) As String
        Dim TitleViewFile As String
        Dim ControlName As String
        Dim w, iw As String

        ' The titles are read from Props.DAT in the config data folder.
        TitleViewFile = GtCheminDataConfig & dsiProp_NomFichier

        ControlName = prop_ControlName(View)
        iw = "Type" & CStr(Idx)
        ' For example, Client and index 2 read the key "Type2" in section "frmClient", and Defaut
        ' is returned when it is absent.
        w = d_cls_IniFiles.ReadIniXXX(8, ControlName, iw, Defaut, TitleViewFile)
        Return w
    End Function

    Public Shared Function prop_ControlName(ByVal wValeur As evralixProp_TypeAffichage) As String

        ' An unlisted value returns "", so reads then use an empty section name.
        Dim wControlName As String = ""
        Select Case wValeur
            Case evralixProp_TypeAffichage.Client
                wControlName = "frmClient"

            Case evralixProp_TypeAffichage.Dossier
                wControlName = "frmDossier"

            Case evralixProp_TypeAffichage.Repere
                wControlName = "frmRepere"

            Case evralixProp_TypeAffichage.ClientAdresses
                wControlName = "frmClientAdresses"

            Case evralixProp_TypeAffichage.Autre
                wControlName = "frmAutres"

        End Select

        Return wControlName

    End Function

    Public Sub prop_Label_ForeColor(ByVal Key As String, ByVal Row As Short, ByVal SetColor As Integer)
        If Key <> "" Then Row = prop_FindRow(Key)
        ' SetColor is a Win32 COLORREF (0x00BBGGRR), so 255 gives red.
        MuVecProp(Row).LabelForeColor = ColorTranslator.FromWin32(SetColor)
        If MuVecProp(Row).fgRow = -1 Then
            'On n'affiche pas les titres (pour l'instant)
            'Rien a changer dans la grille'
        Else
            If MbUpdatingIsFalse = True Then
                m_Show_CellColor(MuVecProp(Row).fgRow, MuVecProp(Row).fgCol - 1, MuVecProp(Row).LabelForeColor)
            End If
        End If
    End Sub

End Class
