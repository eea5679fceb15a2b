Imports C1.Win.C1FlexGrid

''' <summary>
''' Lists the flag definitions of one kind in a grid, shows each current value read with ReadFlag,
''' and writes back with WriteFlag only the rows edited since the last save.
''' </summary>
Public Class FrmOptions
    ''' <summary>
    ''' The caller sets this before showing the form: True lists the station flags, False the
    ''' enterprise flags of tbl_FlagDefinition.
    ''' </summary>
    Public GFbFlagStation As Boolean

    ' constantes des colonnes de la Grille "FgOptions"
    Const MoColtNomFlag As Byte = 1
    Const MoColtTypeFlag As Byte = 2
    Const MoColsValeurMin As Byte = 3
    Const MoColsValeurMax As Byte = 4
    Const MoColtValeursPossible As Byte = 5
    Const MoColtValeurParDefaut As Byte = 6
    Const MoColValeur As Byte = 7

    ''' <summary>
    ''' Flag definitions in grid order: item i of this list is shown on grid row i + 1.
    ''' </summary>
    Dim ListeFlags As List(Of System_VLX.tbl_FlagDefinitionRow)

    Private Sub ConstituerGrid()
        ' Column 0 is kept narrow and can't be resized.
        FgOptions.Cols(0).Width = 15
        FgOptions.Cols(0).AllowResizing = False

        FgOptions.Cols(MoColtNomFlag).Caption = d_TraduitTexte("Nom")
        FgOptions.Cols(MoColtTypeFlag).Caption = d_TraduitTexte("Type")
        FgOptions.Cols(MoColsValeurMin).Caption = d_TraduitTexte("Min")
        FgOptions.Cols(MoColsValeurMax).Caption = d_TraduitTexte("Max")
        FgOptions.Cols(MoColtValeursPossible).Caption = d_TraduitTexte("Valeurs possibles")
        FgOptions.Cols(MoColtValeurParDefaut).Caption = d_TraduitTexte("Défaut")
        FgOptions.Cols(MoColValeur).Caption = d_TraduitTexte("Valeur")

        ' Only the value can be edited; the definition columns are read-only.
        For i As Integer = 1 To FgOptions.Cols.Count - 1
            FgOptions.Cols(i).AllowEditing = (i = MoColValeur)
            FgOptions.Cols(i).TextAlign = TextAlignEnum.LeftCenter
            FgOptions.Cols(i).TextAlignFixed = TextAlignEnum.CenterCenter
        Next

        ' Load fills the rows before this runs, so the columns are sized to the flag values as
        ' well as to the captions.
        FgOptions.AutoSizeCols()
    End Sub

    Private Sub ConstituerListe()
        ' Keeps only the flags whose station setting equals GFbFlagStation, sorted by name.
        ListeFlags = (From Flag As System_VLX.tbl_FlagDefinitionRow In g_mod_DbSystem.DataTableFlagDef Where Flag.bFlagStation = GFbFlagStation Order By Flag.tNomFlag).ToList

        ' Only the header row is kept, so any earlier rows are dropped before the list is
        ' refilled.
        FgOptions.Rows.Count = 1
        For i As Integer = 0 To ListeFlags.Count - 1
            Dim Flag As System_VLX.tbl_FlagDefinitionRow = ListeFlags(i)
            FgOptions.Rows.Count += 1
            FgOptions.Item(i + 1, MoColtNomFlag) = Flag.tNomFlag
            ' Concatenating with String.Empty turns a null column into an empty string, so cells
            ' never receive DBNull.
            FgOptions.Item(i + 1, MoColtTypeFlag) = Flag.Item("tTypeFlag") & String.Empty
            FgOptions.Item(i + 1, MoColsValeurMin) = Flag.Item("sValeurMin") & String.Empty
            FgOptions.Item(i + 1, MoColsValeurMax) = Flag.Item("sValeurMax") & String.Empty
            FgOptions.Item(i + 1, MoColtValeursPossible) = Flag.Item("tValeursPossible") & String.Empty
            FgOptions.Item(i + 1, MoColtValeurParDefaut) = Flag.Item("tValeurParDefaut") & String.Empty
            ' A Yes/No flag shows as a check box, the others as text.
            If (Flag.Item("tTypeFlag") & String.Empty) = "B" Then
                ' A stored "-1" converts to True and shows as checked, and "0" shows as unchecked.
                ' These are the same strings SauverListe writes back.
                FgOptions.SetCellCheck(i + 1, MoColValeur, If(CBool(ReadFlag(Flag.tNomFlag)), CheckEnum.Checked, CheckEnum.Unchecked))
            Else
                FgOptions.Item(i + 1, MoColValeur) = CStr(ReadFlag(Flag.tNomFlag))
            End If
            ' UserData marks the rows changed since the last save.
            FgOptions.Rows(i + 1).UserData = False
        Next
    End Sub

    Private Sub SauverListe()
        ' Row 0 is the header, so the loop starts at 1.
        For i As Integer = 1 To FgOptions.Rows.Count - 1
            If CBool(FgOptions.Rows(i).UserData) Then
                Dim tNomFlag As String = FgOptions.Item(i, MoColtNomFlag)
                ' Only a Yes/No row has a check box (Checked or Unchecked) in the value cell, so
                ' this test picks the boolean rows.
                If FgOptions.GetCellCheck(i, MoColValeur) <> CheckEnum.None Then
                    WriteFlag(tNomFlag, If(FgOptions.GetCellCheck(i, MoColValeur) = CheckEnum.Checked, "-1", "0"))
                Else
                    WriteFlag(tNomFlag, FgOptions.Item(i, MoColValeur) & String.Empty)
                End If
                FgOptions.Rows(i).UserData = False
            End If
        Next
        ' Disabling OK also tells FormClosing that nothing is left to save.
        BtnOk.Enabled = False
    End Sub

    Private Sub FrmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        d_DebutAttente(False)
        d_FrmModalLoad(Me)
        Me.Icon = FrmMajAffaires.Icon
        If GFbFlagStation Then
            Me.Text = d_TraduitTexte("Options station")
        Else
            Me.Text = d_TraduitTexte("Options entreprise")
        End If

        ' The rows are filled before ConstituerGrid so that AutoSizeCols can measure them.
        ConstituerListe()
        ConstituerGrid()
        d_FinAttente()
    End Sub

    Private Sub FrmOptions_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' BtnOk.Enabled is the unsaved-changes flag.
        If BtnOk.Enabled = True Then
            ' Yes saves and closes, No closes without saving, and Cancel keeps the form open.
            Select Case d_Message(d_TraduitTexte("ModificationsNonSauvees!Sauver?"), "", Msg_Icons.Question, Msg_Buttons.YesNoCancel, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
                Case DialogResult.Yes
                    SauverListe()
                Case DialogResult.Cancel
                    e.Cancel = True
            End Select
        End If
        ' The modal unload runs only when the form really closes.
        If e.Cancel = False Then d_FrmModalUnLoad(Me)
    End Sub

    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOk.Click
        SauverListe()
    End Sub

    Private Sub FgOptions_BeforeEdit(ByVal sender As Object, ByVal e As RowColEventArgs) Handles FgOptions.BeforeEdit
        ' A flag with possible values is chosen from a list of them ("a|b|c" or "a;b;c").
        If e.Row >= 1 Then FgOptions.ComboList = (FgOptions.Item(e.Row, MoColtValeursPossible) & String.Empty).Replace(";", "|")
    End Sub

    Private Sub FgOptions_ValidateEdit(ByVal sender As Object, ByVal e As ValidateEditEventArgs) Handles FgOptions.ValidateEdit
        ' Check box edits are not numeric and skip the range test.
        If e.Checkbox <> CheckEnum.None Then Exit Sub
        Dim Valeur As String = FgOptions.Editor.Text.Trim
        Select Case FgOptions.Item(e.Row, MoColtTypeFlag) & String.Empty
            Case "O", "I", "L", "S", "C"
                ' Val gives 0 for an empty cell. With no Min and no Max, both are 0, so only the
                ' numeric test applies. With Min 1 and Max 10, an entry of 12 is refused and the
                ' edit is cancelled.
                Dim sMin As Single = Val(FgOptions.Item(e.Row, MoColsValeurMin) & String.Empty)
                Dim sMax As Single = Val(FgOptions.Item(e.Row, MoColsValeurMax) & String.Empty)
                ' The range is checked only when the definition gives one (Max above Min).
                If Not IsNumeric(Valeur) OrElse (sMax > sMin AndAlso (d_txtNumVal(Valeur) < sMin OrElse d_txtNumVal(Valeur) > sMax)) Then
                    d_Message(d_TraduitTexte("Valeur incorrecte"), "", Msg_Icons.Exclamation, Msg_Buttons.OkOnly, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
                    e.Cancel = True
                End If
        End Select
    End Sub

    Private Sub FgOptions_AfterEdit(ByVal sender As Object, ByVal e As RowColEventArgs) Handles FgOptions.AfterEdit
        ' Each edited row is marked so that SauverListe writes only that row's flag.
        FgOptions.Rows(e.Row).UserData = True
        BtnOk.Enabled = True
    End Sub

    Private Sub FgOptions_KeyPressEdit(ByVal sender As Object, ByVal e As KeyPressEditEventArgs) Handles FgOptions.KeyPressEdit
        ' A typed '.' becomes GftSepDecimal, so decimal input always uses that separator.
        If Asc(e.KeyChar) = Asc(".") AndAlso (FgOptions.Item(e.Row, MoColtTypeFlag) & String.Empty) = "S" Then
            e.KeyChar = GftSepDecimal
        End If
    End Sub

End Class
