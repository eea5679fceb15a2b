Option Strict On
Option Explicit On

Imports Infragistics.Win.UltraWinToolbars
''' <summary>
''' Thin wrappers over Infragistics toolbar tools. Each one reads or sets a single property.
''' </summary>
Module d_mod_UTB_Toolbar
    '***************************************************************
    '*                                                             *
    '* Outils pour manipuler une toolbar                                     *
    '*                                                             *
    '*      utb_State_ReadChecked                                       *
    '*      utb_State_SetChecked                                       *
    '*                                                             *
    '***************************************************************
    'Retourne la valeur d'un StateButtonTool dans une toolbar
    Public Function utb_State_ReadChecked(ByVal utbStateButtonTool As StateButtonTool) As Boolean
        utb_State_ReadChecked = utbStateButtonTool.Checked
    End Function

    'Retourne l'index de la liste de la combobox d'une toolbar
    Public Function utb_Combo_GetIndex(ByRef utbComboboxTool As ComboBoxTool) As Integer

        '1er cas Pour une toolbar
        utb_Combo_GetIndex = utbComboboxTool.SelectedIndex

    End Function

    '******************************************
    '* nombre d'element dans une liste d'une com
    '* d'une toolbar (cas combobox  0 a ...
    '******************************************
    Public Function utb_Combo_ListCount(ByRef utbComboBoxTool As ComboBoxTool) As Short

        utb_Combo_ListCount = CShort(utbComboBoxTool.ValueList.ValueListItems.Count) 'ok 2008.2

    End Function

    '**************************************************************
    '* Sélectionne la ligne à l'index choisi dans une combo box
    '* d'une toolbar
    '**************************************************************
    Public Sub utb_Combo_SetIndex(ByRef utbComboboxTool As ComboBoxTool, ByVal Index As Integer)
        With utbComboboxTool
            Select Case Index
                ' Only the upper bound is checked. An index at or above the item count is ignored
                ' without notice, and a negative index reaches SelectedIndex unchanged.
                Case Is < .ValueList.ValueListItems.Count

                    .SelectedIndex = Index
            End Select
        End With

    End Sub

    '**************************************************************
    '* Fixe une valeur à un StateButtonTool dans une toolbar
    '**************************************************************
    Public Sub utb_State_SetChecked(ByVal utbStateButtonTool As StateButtonTool, ByVal SetChecked As Boolean)

        utbStateButtonTool.Checked = SetChecked

    End Sub

End Module
