' Lets the user edit, print and save a simple list held in one of two tables: rows of the Divers
' table whose origin equals MtType (comments, appellations, four extra lists, or VAT rates with a
' value), or the Regroupements rows when MbRegroupements is set. Load fills the grid with
' ConstituerListe and then shapes it with ConstituerGrid. Any edit or deletion enables BtnOk,
' which serves as the unsaved-changes flag. Saving deletes the previously loaded rows, writes the
' grid's cleaned content back as new rows, and reloads the grid. When the form closes, the VAT or
' comment combos on FrmMajAffaires are refreshed.
Imports C1.Win.C1FlexGrid
Imports System.Text.RegularExpressions
Imports Velox300

Public Class FrmMajDivers
    ''' <summary>
    ''' Selects which Divers origin is loaded and saved ("COM", "APP", "DI1" to "DI4", "TVA"). The
    ''' empty string routes SauverListe to the Regroupements save. It must be set before the form
    ''' loads.
    ''' </summary>
    Public MtType As String
    Public MtCaption As String
    ''' <summary>
    ''' When True, the grid shows Regroupements instead of Divers rows. It only affects loading and
    ''' layout; the save path is chosen from MtType alone.
    ''' </summary>
    Public MbRegroupements As Boolean

    ' constantes des colonnes de la Grille "FgDivers"
    Const MoColtOrigine As Byte = 1
    Const MoColtLibelle As Byte = 2
    Const MoColValeur As Byte = 3
    ''' <summary>
    ''' Labels are cut to this many characters before saving; the Divers and TVA builders write the
    ''' same limit as the literal 63.
    ''' </summary>
    Const MoMaxLibelle As Byte = 63

    ''' <summary>
    ''' Scratch table that receives the deleted or added rows from GetChanges, so that only those
    ''' changes are sent to the adapter.
    ''' </summary>
    Dim Dt As DataTable
    ''' <summary>
    ''' The rows loaded for the current origin; DeleteAllRows marks exactly these rows as deleted,
    ''' so it depends on ConstituerListe having run first.
    ''' </summary>
    Dim ListeDivers As List(Of tbl_DiversRow)
    Dim ListeRegroupements As List(Of tbl_RegroupementsRow)

    ''' <summary>
    ''' Hides every data column except the ones used by the current mode, then sets their captions,
    ''' alignment and editing. It is called after ConstituerListe, so its disabling of the
    ''' new/delete tools overrides ShowNewSuppBtn.
    ''' </summary>
    Private Sub ConstituerGrid()
        FgDivers.Cols(0).Width = 15
        FgDivers.Cols(0).AllowResizing = False

        Select Case MbRegroupements = True

            Case False 'Divers
                Select Case MtType
                    Case "COM", "APP", "DI1", "DI2", "DI3", "DI4"
                        ' Column 0 is the fixed row-header column and is left alone; only the
                        ' columns from 1 up are hidden.
                        For i As Integer = 1 To FgDivers.Cols.Count - 1
                            If i <> MoColtLibelle Then
                                FgDivers.Cols(i).Visible = False
                            End If
                        Next

                        Select Case MtType
                            Case "COM"
                                FgDivers.Cols(MoColtLibelle).Caption = d_TraduitTexte("Commentaire")
                            Case "APP"
                                FgDivers.Cols(MoColtLibelle).Caption = d_TraduitTexte("Appellation")
                            Case "DI1", "DI2", "DI3", "DI4"
                                FgDivers.Cols(MoColtLibelle).Caption = d_TraduitTexte("Divers")
                        End Select
                        FgDivers.Cols(MoColtLibelle).TextAlign = TextAlignEnum.LeftCenter
                        FgDivers.Cols(MoColtLibelle).TextAlignFixed = TextAlignEnum.CenterCenter

                        FgDivers.Cols(MoColtLibelle).AllowEditing = True

                    Case "TVA"
                        For i As Integer = 1 To FgDivers.Cols.Count - 1
                            If Not (i = MoColtLibelle) And Not (i = MoColValeur) Then
                                FgDivers.Cols(i).Visible = False
                            End If
                        Next
                        FgDivers.Cols(MoColtLibelle).Caption = d_TraduitTexte("TVA")
                        FgDivers.Cols(MoColtLibelle).TextAlign = TextAlignEnum.LeftCenter
                        FgDivers.Cols(MoColtLibelle).TextAlignFixed = TextAlignEnum.CenterCenter
                        FgDivers.Cols(MoColtLibelle).DataType = GetType(System.String)
                        FgDivers.Cols(MoColtLibelle).AllowEditing = True

                        FgDivers.Cols(MoColValeur).Caption = d_TraduitTexte("Valeur")
                        FgDivers.Cols(MoColValeur).TextAlign = TextAlignEnum.RightCenter
                        FgDivers.Cols(MoColValeur).TextAlignFixed = TextAlignEnum.CenterCenter
                        FgDivers.Cols(MoColValeur).DataType = GetType(System.Single)
                        FgDivers.Cols(MoColValeur).Format = "0.00"

                        FgDivers.Cols(MoColValeur).AllowEditing = True
                End Select

                ' Applies to any non-regroupement type, including an MtType that matches no case
                ' above, whose columns are then left as designed.
                FgDivers.AllowAddNew = True
            Case True 'Regroupements
                FgDivers.AllowAddNew = False
                For i As Integer = 1 To FgDivers.Cols.Count - 1
                    If Not (i = MoColtLibelle) And Not (i = MoColValeur) Then
                        FgDivers.Cols(i).Visible = False
                    End If
                Next
                FgDivers.Cols(MoColtLibelle).Caption = d_TraduitTexte("Regroupement")
                FgDivers.Cols(MoColtLibelle).TextAlign = TextAlignEnum.LeftCenter
                FgDivers.Cols(MoColtLibelle).TextAlignFixed = TextAlignEnum.CenterCenter
                FgDivers.Cols(MoColtLibelle).AllowEditing = True

                FgDivers.Cols(MoColValeur).Caption = d_TraduitTexte("Texte")
                FgDivers.Cols(MoColValeur).TextAlign = TextAlignEnum.LeftCenter
                FgDivers.Cols(MoColValeur).TextAlignFixed = TextAlignEnum.CenterCenter
                FgDivers.Cols(MoColValeur).AllowEditing = True


                ' Regroupement rows can be edited but not added or removed, so both toolbar
                ' buttons are disabled here even though ConstituerListe made them visible.
                Utb.Tools("id_nouveau").SharedProps.Enabled = False
                Utb.Tools("id_supprimer").SharedProps.Enabled = False

        End Select

        ' The new column is added after the hiding loop, so it stays visible and read-only. Each
        ' call appends one more, and SauverListe calls this again after every save.
        FgDivers.Cols.Count += 1
        FgDivers.Cols(FgDivers.Cols.Count - 1).Visible = True
        FgDivers.Cols(FgDivers.Cols.Count - 1).AllowEditing = False

        FgDivers.AutoSizeCols()
    End Sub

    Private Sub ShowNewSuppBtn()
        Utb.Tools("id_nouveau").SharedProps.Visible = True
        Utb.Tools("id_supprimer").SharedProps.Visible = True
        Utb.Tools("id_imprimer").SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
    End Sub

    ''' <summary>
    ''' Reloads the whole table from the database, then rebuilds the grid rows from it. Row 0 is the
    ''' header, so list item i goes to grid row i + 1.
    ''' </summary>
    Private Sub ConstituerListe()
        Select Case MbRegroupements = False
            Case True
                v_mod_DbVelox.DataTableDivers = v_mod_DbVelox.TableAdapterDivers.GetData
                ' Keeps only rows whose tOrigine equals MtType exactly, sorted by label. Rows of
                ' other origins stay in DataTableDivers but are not shown.
                ListeDivers = (From Divers As tbl_DiversRow In v_mod_DbVelox.DataTableDivers Where Divers.tOrigine.Equals(MtType) Order By Divers.tLibelle).Select(Function(Divers) Divers).ToList

                FgDivers.Rows.Count = 1

                Select Case MtType
                    Case "COM", "APP", "DI1", "DI2", "DI3", "DI4"
                        ShowNewSuppBtn()

                        For i As Integer = 0 To ListeDivers.Count - 1
                            FgDivers.Rows.Count += 1
                            FgDivers.Item(i + 1, MoColtLibelle) = ListeDivers(i).tLibelle
                        Next

                    Case "TVA"
                        For i As Integer = 0 To ListeDivers.Count - 1
                            FgDivers.Rows.Count += 1
                            FgDivers.Item(i + 1, MoColtLibelle) = ListeDivers(i).tLibelle
                            ' The VAT value is written as text with two decimals, e.g. 5.5 becomes
                            ' "5.50", formatted with the current culture's separator.
                            FgDivers.Item(i + 1, MoColValeur) = ListeDivers(i).sValeur.ToString("0.00")
                        Next
                End Select
            Case False
                ShowNewSuppBtn()
                v_mod_DbVelox.DataTableRegroupements = v_mod_DbVelox.TableAdapterRegroupements.GetData
                ListeRegroupements = (From Regroupements As tbl_RegroupementsRow In v_mod_DbVelox.DataTableRegroupements Order By Regroupements.oCode).Select(Function(Regroupements) Regroupements).ToList

                FgDivers.Rows.Count = 1

                If ListeRegroupements IsNot Nothing Then
                    For i As Integer = 0 To ListeRegroupements.Count - 1
                        FgDivers.Rows.Count += 1
                        ' The code goes into column 1, which ConstituerGrid hides in this mode;
                        ' RegroupementListToSave reads it back to rebuild the key.
                        FgDivers.Item(i + 1, MoColtOrigine) = ListeRegroupements(i).oCode
                        FgDivers.Item(i + 1, MoColtLibelle) = ListeRegroupements(i).tRegroupement
                        FgDivers.Item(i + 1, MoColValeur) = ListeRegroupements(i).tTexte
                    Next

                End If
        End Select
    End Sub

    ''' <summary>
    ''' Deletion is deferred. The row is hidden and its label blanked, and every save builder skips
    ''' blank labels, so the row disappears only when the list is saved.
    ''' </summary>
    Private Sub ItemDel()
        FgDivers.Rows(FgDivers.Row).Visible = False
        FgDivers.Cols(MoColtLibelle)(FgDivers.Row) = String.Empty
        BtnOk.Enabled = True
    End Sub

    ''' <summary>
    ''' Appends a row and opens the label cell for editing at once; the edit events then enable
    ''' BtnOk.
    ''' </summary>
    Private Sub ItemNew()
        Dim nouvelleLigne As Row
        nouvelleLigne = FgDivers.Rows.Add
        FgDivers.Select(nouvelleLigne.Index, MoColtLibelle)
        FgDivers.StartEditing(nouvelleLigne.Index, MoColtLibelle)
    End Sub

    Private Sub Modification()
        BtnOk.Enabled = True
    End Sub

    ''' <summary>
    ''' Saves, then reloads list and grid from the database so the grid shows what was actually
    ''' stored. Clearing BtnOk afterwards marks the form as having no pending changes.
    ''' </summary>
    Private Sub SauverListe()
        Select Case MtType
            Case "COM", "APP", "DI1", "DI2", "DI3", "DI4"
                SaveDivers()
            Case "TVA"
                SaveTVA()
            ' Regroupements are saved only when MtType is empty; a "TVA" or "COM" type always uses
            ' the Divers paths.
            Case String.Empty
                SaveRegroupements()
        End Select
        ConstituerListe()
        ConstituerGrid()

        BtnOk.Enabled = False
    End Sub

    Private Sub v_frm_MajDivers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' ConstituerListe must run before ConstituerGrid: the list call makes the tools visible
        ' and the grid call then disables them in regroupement mode.
        d_DebutAttente(False)
        d_FrmModalLoad(Me)
        Me.Icon = FrmMajAffaires.Icon
        FgDivers.VisualStyle = VisualStyle.Office2007Silver
        Me.Text = Me.Text & " - " & d_TraduitTexte(MtCaption)

        ' Ctrl+Del triggers the same ToolClick path as the delete button.
        Utb.Tools("id_supprimer").SharedPropsInternal.Shortcut = Shortcut.CtrlDel

        ConstituerListe()
        ConstituerGrid()
        d_FinAttente()
    End Sub

    ''' <summary>
    ''' BtnOk.Enabled tells whether unsaved edits exist. Yes saves and lets the form close, No
    ''' closes without saving, and Cancel keeps the form open.
    ''' </summary>
    Private Sub FrmMajDivers_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If BtnOk.Enabled = True Then
            Select Case d_Message(d_TraduitTexte("ModificationsNonSauvees!Sauver?"), "", Msg_Icons.Question, Msg_Buttons.YesNoCancel, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
                Case DialogResult.Yes
                    SauverListe()
                Case DialogResult.No
                    e.Cancel = False
                Case DialogResult.Cancel
                    e.Cancel = True
            End Select
        End If

        ' The calling form's combos are refreshed only when the close goes ahead; only the TVA and
        ' COM lists have a combo to refresh.
        If e.Cancel = False Then
            Select Case MtType
                Case "TVA"
                    FrmMajAffaires.upropAffaire.prop_Combo_ChangeList("cboTVA", 0, FrmMajAffaires.zListeTVA)
                Case "COM"
                    FrmMajAffaires.upropLignes.prop_Combo_ChangeList("cboSituation", 0, FrmMajAffaires.zListeCommentaires)
                Case "DI1"
                Case "DI2"
                Case "DI3"
                Case "DI4"
                Case "APP"
            End Select
            d_FrmModalUnLoad(Me)
        End If
    End Sub

    Private Sub Utb_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Utb.ToolClick
        Select Case e.Tool.Key
            Case "id_nouveau"
                ItemNew()
            Case "id_supprimer"
                ItemDel()
            Case "id_imprimer"
                Imprimer()
        End Select

    End Sub

#Region "Evénement Modifications"

    ''' <summary>
    ''' Only for VAT rows, fills whichever of label or value is still empty from the text just typed
    ''' in the other column. Columns 2 and 3 are the same as MoColtLibelle and MoColValeur.
    ''' </summary>
    Private Sub FgDivers_ValidateEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.ValidateEditEventArgs) Handles FgDivers.ValidateEdit
        Dim Valeur As String = FgDivers.Editor.Text.Trim
        If MtType = "TVA" Then
            Select Case e.Col
                Case 2 'Libelle
                    ' Val reads only a leading number with a dot as decimal separator, so "abc" or
                    ' a blank gives 0 and the value is filled in.
                    If String.IsNullOrEmpty((FgDivers.Item(e.Row, 3) & String.Empty).ToString.Trim) OrElse Val(FgDivers.Item(e.Row, 3)) = 0 Then
                        Dim tResultValeur As String
                        ' Keeps digits, '.', ',' and '|' (inside brackets '|' is literal). For the
                        ' label "Normal 20,6 %" the result is "20,6", which is stored if IsNumeric
                        ' accepts it under the current culture.
                        Dim rex As New Regex("[^0-9\.|,]")

                        tResultValeur = rex.Replace(Valeur, String.Empty)
                        If IsNumeric(tResultValeur) Then
                            FgDivers.Item(e.Row, 3) = tResultValeur
                        End If

                    End If
                Case 3 'Valeur
                    ' Typing 20 in the value of a row with no label sets the label to "20 %".
                    If String.IsNullOrEmpty((FgDivers.Item(e.Row, 2) & String.Empty).ToString) Then
                        FgDivers.Item(e.Row, 2) = Valeur & " %"
                    End If
            End Select
        End If
    End Sub

    Private Sub FgDivers_AfterEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles FgDivers.AfterEdit
        BtnOk.Enabled = True
    End Sub

    Private Sub FgDivers_ChangeEdit(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FgDivers.ChangeEdit
        BtnOk.Enabled = True
    End Sub

    Private Sub FgDivers_KeyPressEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.KeyPressEditEventArgs) Handles FgDivers.KeyPressEdit
        ' In the TVA list, a typed '.' becomes GftSepDecimal, so decimal input always uses that separator.
        If MtType = "TVA" AndAlso Asc(e.KeyChar) = Asc(".") Then
            e.KeyChar = GftSepDecimal
        End If
    End Sub

    ''' <summary>
    ''' A right click anywhere on the grid opens the toolbar's "id_Fichier" popup menu.
    ''' </summary>
    Private Sub FgDivers_MouseDown(sender As Object, e As MouseEventArgs) Handles FgDivers.MouseDown
        If (e.Button = System.Windows.Forms.MouseButtons.Right) Then
            Utb.ShowPopup("id_Fichier")
        End If
    End Sub

#End Region

#Region "SaveDivers"


    ''' <summary>
    ''' Capitalises only the first character and leaves the rest unchanged. It fails on an empty
    ''' string, so callers pass only trimmed, non-empty labels.
    ''' </summary>
    Private Function FirstLetterMaj(ByVal Texte As String) As String
        Dim c As Char() = Texte.ToCharArray()
        c(0) = Char.ToUpper(c(0))
        Return New String(c)
    End Function

    Private Function DiversListToSave() As List(Of String)
        Dim Lst As List(Of String) = New List(Of String)
        Dim tLibelle As String

        With FgDivers
            ' Stops one row before the end, so the grid's last row is never saved; row 0 is the
            ' header.
            For i As Integer = 1 To .Rows.Count - 2
                ' Truncation happens before trimming, so leading spaces count toward the 63
                ' characters.
                tLibelle = Strings.Left(.Cols(MoColtLibelle)(i), 63)
                If Not String.IsNullOrEmpty(tLibelle.Trim) Then
                    tLibelle = tLibelle.Trim
                    ' Duplicates are compared after trimming and capitalising, so "tva" and "Tva"
                    ' merge, while "abc" and "ABC" become "Abc" and "ABC" and both survive.
                    ' Distinct keeps the first occurrence.
                    tLibelle = FirstLetterMaj(tLibelle)
                    Lst.Add(tLibelle)
                End If
            Next

        End With
        'On supprime tout les doublons de la liste
        Lst = Lst.Distinct.ToList
        Return Lst
    End Function

    ''' <summary>
    ''' Builds label-to-rate pairs with the same cleaning as the Divers labels. When a label
    ''' repeats, the first row's rate wins and later ones are ignored.
    ''' </summary>
    Private Function TVAListToSave() As Dictionary(Of String, Single)
        Dim Lst As Dictionary(Of String, Single) = New Dictionary(Of String, Single)
        Dim tLibelle As String
        Dim tPourcentage As Single
        With FgDivers
            For i As Integer = 1 To .Rows.Count - 2
                ' The value cell is converted to Single before the label is checked, so even rows
                ' later skipped for a blank label go through this conversion.
                tPourcentage = .Cols(MoColValeur)(i)
                tLibelle = Strings.Left(.Cols(MoColtLibelle)(i), 63)
                If Not String.IsNullOrEmpty(tLibelle.Trim) Then
                    tLibelle = tLibelle.Trim
                    tLibelle = FirstLetterMaj(tLibelle)
                    If Not Lst.ContainsKey(tLibelle.Trim) Then
                        Lst.Add(tLibelle, tPourcentage)
                    End If
                End If
            Next
        End With
        Return Lst
    End Function

    ''' <summary>
    ''' Labels here are only truncated, neither trimmed nor capitalised. The key joins code and
    ''' label as "code;label", so the same label under two codes is kept twice.
    ''' </summary>
    Private Function RegroupementListToSave() As Dictionary(Of String, String)
        Dim Lst As Dictionary(Of String, String) = New Dictionary(Of String, String)
        Dim tTexte, tLibelle As String
        Dim tOrigine As Byte

        With FgDivers
            ' Runs to the last row because AllowAddNew is off in regroupement mode.
            For i As Integer = 1 To .Rows.Count - 1
                tOrigine = .Cols(MoColtOrigine)(i)
                tTexte = .Cols(MoColValeur)(i)
                tLibelle = Strings.Left(.Cols(MoColtLibelle)(i), MoMaxLibelle)
                If Not String.IsNullOrEmpty(tLibelle.Trim) Then
                    If Not Lst.ContainsKey(tOrigine & ";" & tLibelle) Then
                        Lst.Add(tOrigine & ";" & tLibelle, tTexte)
                    End If
                End If
            Next
        End With
        Return Lst
    End Function
#End Region

    Private Sub Imprimer()
        FgDivers.PrintGrid(Text, PrintGridFlags.FitToPageWidth Or PrintGridFlags.ShowPageSetupDialog)
    End Sub

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        SauverListe()
    End Sub

    ''' <summary>
    ''' Marks every row loaded for the current origin as deleted and commits only those deletions.
    ''' It then empties the in-memory table, so the rows added next are the only changes it holds.
    ''' </summary>
    Private Sub DeleteAllRows()
        For i As Integer = 0 To ListeDivers.Count - 1
            ListeDivers(i).Delete()
        Next
        Dt = v_mod_DbVelox.DataTableDivers.GetChanges(DataRowState.Deleted)
        If Dt IsNot Nothing Then
            v_mod_DbVelox.TableAdapterDivers.Update(CType(Dt, tbl_DiversDataTable))
            v_mod_DbVelox.DataTableDivers.Clear()
        End If

    End Sub

    Private Sub DeleteAllRowsRg()
        For i As Integer = 0 To ListeRegroupements.Count - 1
            ListeRegroupements(i).Delete()
        Next
        Dt = v_mod_DbVelox.DataTableRegroupements.GetChanges(DataRowState.Deleted)
        If Dt IsNot Nothing Then
            v_mod_DbVelox.TableAdapterRegroupements.Update(CType(Dt, tbl_RegroupementsDataTable))
            v_mod_DbVelox.DataTableRegroupements.Clear()
        End If
    End Sub

    ''' <summary>
    ''' The deletion is committed before the new rows are built, in its own Update call; the new
    ''' rows are then inserted in a second Update.
    ''' </summary>
    Private Sub SaveDivers()
        DeleteAllRows()
        Dim NewLigne As tbl_DiversRow
        Dim ListeDivers As List(Of String) = DiversListToSave()
        If ListeDivers Is Nothing Then Exit Sub

        For i As Integer = 0 To ListeDivers.Count - 1
            Try
                NewLigne = v_mod_DbVelox.DataTableDivers.Newtbl_DiversRow
                NewLigne.tOrigine = MtType
                NewLigne.tLibelle = ListeDivers(i)
                v_mod_DbVelox.DataTableDivers.Addtbl_DiversRow(NewLigne)
            Catch ex As Exception
                If GbVisualBasic Then
                    MessageBox.Show(ex.Message, "FrmMajDivers.SaveDivers", MessageBoxButtons.OK)
                End If
            End Try
        Next

        ' After the Clear in DeleteAllRows, the added rows are the only changes in the table, so
        ' this sends just the new list.
        Dt = v_mod_DbVelox.DataTableDivers.GetChanges(DataRowState.Added)
        If Dt IsNot Nothing Then
            v_mod_DbVelox.TableAdapterDivers.Update(CType(Dt, tbl_DiversDataTable))
            ' The table is reloaded here, and SauverListe reloads it again through
            ' ConstituerListe.
            v_mod_DbVelox.DataTableDivers = v_mod_DbVelox.TableAdapterDivers.GetData
            d_DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Shares the Divers table and its delete-then-insert order with SaveDivers, and also stores
    ''' each label's rate in sValeur.
    ''' </summary>
    Private Sub SaveTVA()
        DeleteAllRows()

        Dim NewLigne As tbl_DiversRow

        Dim dict As Dictionary(Of String, Single) = TVAListToSave()
        If dict Is Nothing Then Exit Sub

        For Each element As KeyValuePair(Of String, Single) In dict
            Try
                NewLigne = v_mod_DbVelox.DataTableDivers.Newtbl_DiversRow
                NewLigne.tOrigine = MtType
                NewLigne.tLibelle = element.Key
                NewLigne.sValeur = element.Value
                v_mod_DbVelox.DataTableDivers.Addtbl_DiversRow(NewLigne)
            Catch ex As Exception
                If GbVisualBasic Then
                    MessageBox.Show(ex.Message, "FrmMajDivers.SaveTVA", MessageBoxButtons.OK)
                End If
            End Try
        Next

        Dt = v_mod_DbVelox.DataTableDivers.GetChanges(DataRowState.Added)
        If Dt IsNot Nothing Then
            v_mod_DbVelox.TableAdapterDivers.Update(CType(Dt, tbl_DiversDataTable))
        End If
    End Sub

    ''' <summary>
    ''' Same delete-then-insert order, applied to the Regroupements table.
    ''' </summary>
    Private Sub SaveRegroupements()
        DeleteAllRowsRg()
        Dim tOrigine() As String
        Dim dict As Dictionary(Of String, String) = RegroupementListToSave()
        If dict Is Nothing Then Exit Sub

        Dim NewLigne As tbl_RegroupementsRow

        For Each element As KeyValuePair(Of String, String) In dict
            Try
                NewLigne = v_mod_DbVelox.DataTableRegroupements.Newtbl_RegroupementsRow
                ' The limit of 2 splits only at the first ';', so a label that contains ';'
                ' survives: "3;A;B" gives code "3" and label "A;B".
                tOrigine = element.Key.Split(New Char() {";"c}, 2)
                ' The code read back from the key must fit in a Byte (0 to 255); otherwise the
                ' conversion throws and the row is skipped by the Catch.
                NewLigne.oCode = CByte(tOrigine(0))
                NewLigne.tRegroupement = tOrigine(1)
                NewLigne.tTexte = element.Value
                v_mod_DbVelox.DataTableRegroupements.Addtbl_RegroupementsRow(NewLigne)
            Catch ex As Exception
                If GbVisualBasic Then
                    MessageBox.Show(ex.Message, "FrmMajDivers.SaveRegroupements", MessageBoxButtons.OK)
                End If
            End Try
        Next

        ' The added rows are the only changes left after DeleteAllRowsRg cleared the table.
        Dt = v_mod_DbVelox.DataTableRegroupements.GetChanges(DataRowState.Added)
        If Dt IsNot Nothing Then
            v_mod_DbVelox.TableAdapterRegroupements.Update(CType(Dt, tbl_RegroupementsDataTable))
        End If
    End Sub

End Class
