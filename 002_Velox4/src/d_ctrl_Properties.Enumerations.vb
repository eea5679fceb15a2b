' Holds the enums, per-property record and event delegate types for a properties user control,
' plus the handlers for its custom-view definition grid. In that grid, edits and selection
' inversion both go through defineView_SetChanged, which sets MbDefineView_IsChanged and enables
' the Save toolbar tool. defineView_Close calls defineView_SaveChanges to settle pending changes
' before it swaps the definition panel back to the property panel. BeforeRowColChange steers the
' cursor away from column 5 and from node rows.
Imports System.Drawing
Imports Infragistics.Win.UltraWinToolbars
Imports C1.Win.C1FlexGrid

Partial Public Class d_ctrl_Properties
    Inherits System.Windows.Forms.UserControl

#Region "Enumerations"
    Private Enum Enum_TypeProp As Byte
        Prop_Title = 0
        Prop_Boolean = 1
        Prop_Num = 2
        Prop_Alpha = 3
        Prop_Combo = 4
        ''' <summary>
        ''' Prop_Void has the same value 0 as Prop_Title, so a comparison cannot tell the two apart.
        ''' </summary>
        Prop_Void = Prop_Title
    End Enum

    Private Enum Enum_TypeRow As Byte
        RowType_First = 1
        RowType_Title = 2
        RowType_BeforeTitle = 3
        RowType_AfterTitle = 4
        RowType_Props = 5
    End Enum

    Public Enum evralixProp_TypeAffichage As Integer
        Client = 1
        Dossier = 2
        Repere = 3
        ClientAdresses = 4
        Autre = 99
    End Enum

    Public Enum evralixProp_ViewMode As Byte
        Automatic = 1
        OneColTitle = 2
        OneCol = 3
        TwoCols = 4
    End Enum
#End Region

    ''' <summary>
    ''' Holds one property's key, label, value, display flags and the fgRow and fgCol cell it
    ''' occupies.
    ''' </summary>
    Private Structure VecProp_Type
        Public Key As String
        Public KeyOriginal As String
        Public TypeProp As Enum_TypeProp
        Public Label As String
        Public LabelImage As Image
        Public LabelBold As Boolean
        Public LabelForeColor As Color
        Public LabelWidth As Integer
        Public InfoA As String
        Public InfoB As String
        Public RowHeight As Short
        Public IsCollapsed As Boolean
        Public Visible As Boolean
        Public InActiveView As Boolean
        Public Enabled As Boolean
        Public NoMeaning As Boolean
        Public Forbidden As Boolean
        Public ValueHasChanged As Boolean
        Public Value As String
        Public ValueImage As Image
        Public ValueWidth As Integer
        Public ValueForeColor As Color
        Public fgRow As Short
        Public fgCol As Short
    End Structure

    Public Delegate Sub prop_AfterEditEventHandler(ByVal Key As String, ByVal Row As Short, ByVal Text As String)
    Public Delegate Sub prop_AfterRowChangeEventHandler(ByVal Key As String, ByVal Row As Short)
    ''' <summary>
    ''' Cancel is ByRef so that a handler can set it True to veto the edit.
    ''' </summary>
    Public Delegate Sub prop_BeforeEditEventHandler(ByVal Key As String, ByVal Row As Short, ByVal Text As String, ByRef Cancel As Boolean)
    Public Delegate Sub prop_ButtonClickEventHandler(ByVal Key As String, ByVal Row As Short, ByVal Text As String)
    Public Delegate Sub prop_StartEditEvtEventHandler(ByRef Cancel As Boolean)


#Region "Defininition d'une Vue personnalisée"

    Private Sub fgDefineView_BeforeRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles fgDefineView.BeforeRowColChange
        'Autoriser la sélection SAUF si nouvelle ligne est = NODE SAUF si nouvelle colonne est la colonne visible masquée
        'SI ligne = Node alors changer la sélection dans le sens du déplacement pour se trouver sur la ligne suivante possible

        If (e.NewRange.r1 < 0) Then Return
        ' Column 5 cannot hold the cursor, so the change is cancelled and column 4 of the same row
        ' is selected instead; for example, a move to (3,5) ends on (3,4).
        If e.NewRange.c1 = 5 Then
            e.Cancel = True
            fgDefineView.Select(e.NewRange.r1, 4)
        ElseIf fgDefineView.Rows(e.NewRange.r1).IsNode Then
            e.Cancel = True
            If e.NewRange.r1 > e.OldRange.r1 Then
                '---Bas
                If e.NewRange.r1 + 1 < fgDefineView.Rows.Count Then
                    fgDefineView.Select(e.NewRange.r1 + 1, e.NewRange.c1)
                End If
            Else
                '---Haut
                If e.NewRange.r1 - 1 > 0 Then
                    fgDefineView.Select(e.NewRange.r1 - 1, e.NewRange.c1)
                End If
            End If
        End If

    End Sub

    Private Sub fgDefineView_AfterEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles fgDefineView.AfterEdit
        Call defineView_SetChanged()
    End Sub

    Private Sub defineView_InverseSelection()
        Dim liRow As Short
        Dim liCol As Short
        With fgDefineView
            .BeginUpdate()
            liCol = .Col
            ' Only columns 1 to 4 are flipped, but the view is still marked changed whatever the
            ' column.
            If liCol >= 1 And liCol <= 4 Then
                ' Starts at row 2, so the first two rows are never toggled.
                For liRow = 2 To .Rows.Count - 1
                    ' Cells whose check state is zero are skipped, so only cells that carry a
                    ' check box are flipped.
                    If .GetCellCheck(liRow, liCol) Then
                        If .GetCellCheck(liRow, liCol) = CheckEnum.Checked Then
                            .SetCellCheck(liRow, liCol, CheckEnum.Unchecked)
                        Else
                            .SetCellCheck(liRow, liCol, CheckEnum.Checked)
                        End If
                    End If
                Next liRow
            End If
            .EndUpdate()
        End With
        Call defineView_SetChanged()
    End Sub

    Private Sub defineView_Close()
        ' The panels are swapped only when SaveChanges allows it; answering Cancel keeps the
        ' definition panel open.
        If defineView_SaveChanges() = True Then
            pnlProp.Visible = True
            pnlProp.BringToFront()
            fgProp.Focus()
            pnlDefineView.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the caller may go on: nothing changed, the user answered Yes (saved) or No
    ''' (discarded). Cancel returns False, and any other answer also leaves the Boolean default,
    ''' False.
    ''' </summary>
    Private Function defineView_SaveChanges() As Boolean
        Select Case MbDefineView_IsChanged
            Case True
                Select Case d_Message(d_TraduitTexte("Modifications non sauvegardees! Sauver?"), "", Msg_Icons.Question, Msg_Buttons.YesNoCancel, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
                    Case MsgBoxResult.Yes
                        Call defineView_Save()
                        Return True
                    Case MsgBoxResult.Cancel
                        Return False
                    Case MsgBoxResult.No
                        Return True
                End Select
            Case Else
                Return True
        End Select
    End Function

    ''' <summary>
    ''' Only the first change enables Save and sets the flag; later calls do nothing, and nothing
    ''' here clears the flag.
    ''' </summary>
    Private Sub defineView_SetChanged()
        If MbDefineView_IsChanged = False Then
            utb.Tools("ID_DefineView_Save").SharedProps.Enabled = True
            MbDefineView_IsChanged = True
        End If
    End Sub

#End Region

End Class
