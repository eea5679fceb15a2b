' Edit and navigation logic for four linked grids (matières, gammes, familles, décors) and the
' status bar that mirrors the current selection in each. A row's UserData holds its database id,
' or -1 for a row added but not yet saved. Moving to a matière refills the gamme grid, and moving
' to a gamme refills the famille and décor grids; each handler then copies the refilled grids'
' current rows into the Mi/Mt fields. The save and BeforeEdit paths read those fields. Each
' handler acts only while its grid's MbXxxOK flag is True.
Imports C1.Win.C1FlexGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports C1.Win.C1Input
Partial Public Class FrmMajArticlesUtilisation3
    Inherits System.Windows.Forms.Form

#Region " Declaration des variables"

#End Region

#Region " Gestion Decor"

    ''' <summary>
    ''' Saves the décor name from the current FgDecors row, creating a tbl_Couleurs row if the grid
    ''' row still carries the -1 marker. Otherwise it updates the existing row found by id. The row
    ''' also stores the current matière, gamme and décor plus-value, so MiMatiere, MiGamme and
    ''' MsPlusValueDecors must already match the selection.
    ''' </summary>
    Private Sub SauverDecor(ByVal tDecor As String)

        ' The text is truncated to 32 characters before trimming, so leading spaces count toward
        ' the limit: two leading spaces plus 38 characters give 32 characters, then 30 after the
        ' trim.
        tDecor = Microsoft.VisualBasic.Left(tDecor, 32)
        tDecor = tDecor.Trim

        Dim r As Velox300.tbl_CouleursRow

        ' A -1 is set by FgDecors_AfterAddRow; any other UserData must be an iCouleur present in
        ' DataTableCouleurs, or FindByiCouleur gives no row for the assignments below.
        If DirectCast(FgDecors.Rows(FgDecors.Row), RowCol).UserData = -1 Then
            r = DataTableCouleurs.Newtbl_CouleursRow
            ' The new id comes from MiPlusGrandNumero.Item(3). It is written to the grid row too,
            ' so a second save of the same row takes the update branch instead of inserting again.
            r.iCouleur = MiPlusGrandNumero.Item(3)
            MiDecor = MiPlusGrandNumero.Item(3)
            DirectCast(FgDecors.Rows(FgDecors.Row), RowCol).UserData = MiPlusGrandNumero.Item(3)

            DataTableCouleurs.Addtbl_CouleursRow(r)
        Else

            r = DataTableCouleurs.FindByiCouleur(CInt(DirectCast(FgDecors.Rows(FgDecors.Row), RowCol).UserData))
        End If
        r.tCouleur = tDecor
        r.iMatiereValeur = MiMatiere
        r.iGammeValeur = MiGamme
        r.sPlusValue = MsPlusValueDecors

        ' Only this row is sent to the database. zChercherMax is then called, which follows every
        ' save here.
        TableAdapterCouleurs.Update(r)
        zChercherMax()

    End Sub

#End Region

#Region " UltraStatus"

    ''' <summary>
    ''' A -1 id resets all four panels, not just the matière one, because no lower level can be
    ''' meaningful without a matière.
    ''' </summary>
    Private Sub SetUtbMatiereTxt(ByVal IdMatiere As Integer, ByVal tMatiere As String)

        If IdMatiere > -1 Then
            Usb.Panels("id_matiere").Text = d_TraduitTexte("Matiere") & ": " & tMatiere & " (" & IdMatiere & ")"
        Else
            Usb.Panels("id_matiere").Text = d_TraduitTexte("Matiere")
            Usb.Panels("id_gamme").Text = d_TraduitTexte("Gamme")
            Usb.Panels("id_famille").Text = d_TraduitTexte("Famille")
            Usb.Panels("id_decors").Text = d_TraduitTexte("Decor")
        End If

    End Sub

    ''' <summary>
    ''' The gamme panel is set first and the matière level is applied after it. A matière id of -1
    ''' therefore overwrites every panel, including the one just written.
    ''' </summary>
    Private Sub SetUtbGammeTxt(ByVal IdMatiere As Integer, ByVal tMatiere As String, ByVal IdGamme As Integer, ByVal tGamme As String)
        If IdGamme > -1 Then
            Usb.Panels("id_gamme").Text = d_TraduitTexte("Gamme") & ": " & tGamme & " (" & IdGamme & ")"

        Else
            Usb.Panels("id_gamme").Text = d_TraduitTexte("Gamme")
            Usb.Panels("id_famille").Text = d_TraduitTexte("Famille")
            Usb.Panels("id_decors").Text = d_TraduitTexte("Decor")
        End If
        SetUtbMatiereTxt(IdMatiere, tMatiere)

    End Sub

    ''' <summary>
    ''' Sets the famille or décor panel chosen by tKeyPanel, then walks up the chain through gamme
    ''' and matière. Because the higher levels run afterwards, a gamme or matière id of -1 clears
    ''' the panel this call just set.
    ''' </summary>
    Private Sub SetUtbFamilleOrDecorTxt(ByVal IdMatiere As Integer, ByVal tMatiere As String, _
    ByVal IdGamme As Integer, ByVal tGamme As String, ByVal IdFamDecor As Integer, ByVal tFamDecor As String, ByVal tKeyPanel As String, ByVal tTxtPanel As String)
        If IdFamDecor > -1 Then
            Usb.Panels(tKeyPanel).Text = d_TraduitTexte(tTxtPanel) & ": " & tFamDecor & " (" & IdFamDecor & ")"
        Else
            Usb.Panels(tKeyPanel).Text = d_TraduitTexte(tTxtPanel)
        End If
        SetUtbGammeTxt(IdMatiere, tMatiere, IdGamme, tGamme)

    End Sub

#End Region

#Region "Evènement C1FlexGrid"

    ''' <summary>
    ''' Marks a freshly added row as unsaved with -1. SauverDecor and FgMatieres_ValidateEdit use
    ''' that marker to choose between insert and update or removal.
    ''' </summary>
    Private Sub FgMatieres_AfterAddRow(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles FgMatieres.AfterAddRow
        If MbMatOK Then
            DirectCast(FgMatieres.Rows(e.Row), RowCol).UserData = -1
            SetArrow(FgMatieres)
        End If

    End Sub

    Private Sub FgGammes_AfterAddRow(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles FgGammes.AfterAddRow
        If MbGamOK Then
            DirectCast(FgGammes.Rows(e.Row), RowCol).UserData = -1
            SetArrow(FgGammes)
        End If
    End Sub

    Private Sub FgFamilles_AfterAddRow(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles FgFamilles.AfterAddRow
        If MbFamOK Then
            DirectCast(FgFamilles.Rows(e.Row), RowCol).UserData = -1
            SetArrow(FgFamilles)
        End If
    End Sub

    Private Sub FgDecors_AfterAddRow(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles FgDecors.AfterAddRow

        If MbDecOK Then
            DirectCast(FgDecors.Rows(e.Row), RowCol).UserData = -1
            SetArrow(FgDecors)
        End If

    End Sub

    ''' <summary>
    ''' After the gamme grid is refilled, the current rows of the famille and décor grids are read
    ''' as well. The gamme-level fields and the status bar therefore match whatever rows those grids
    ''' now show.
    ''' </summary>
    Private Sub FgMatieres_AfterRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles FgMatieres.AfterRowColChange


        If MbMatOK Then

            MiMatiere = DirectCast(FgMatieres.Rows(FgMatieres.Row), RowCol).UserData
            MtMatiere = CStr(FgMatieres.Item(FgMatieres.Row, 1) & String.Empty)

            SetUtbMatiereTxt(MiMatiere, MiMatiere)


            SetArrow(FgMatieres)

            FillFgGammes()
            ' Val converts whatever UserData the refilled grid's current row holds into a number
            ' for MiGamme.
            MiGamme = Val(DirectCast(FgGammes.Rows(FgGammes.Row), RowCol).UserData)
            MtGamme = CStr(FgGammes.Item(FgGammes.Row, 1) & String.Empty)

            MiFamille = Val(DirectCast(FgFamilles.Rows(FgFamilles.Row), RowCol).UserData)
            MtFamille = CStr(FgFamilles.Item(FgFamilles.Row, 1) & String.Empty)

            MiDecor = Val(DirectCast(FgDecors.Rows(FgDecors.Row), RowCol).UserData)
            MtDecor = CStr(FgDecors.Item(FgDecors.Row, 1) & String.Empty)

            SetUtbGammeTxt(MiMatiere, MtMatiere, MiGamme, MtGamme)
            SetUtbFamilleOrDecorTxt(MiMatiere, MtMatiere, MiGamme, MtGamme, MiFamille, MtFamille, "id_famille", "Famille")
            SetUtbFamilleOrDecorTxt(MiMatiere, MtMatiere, MiGamme, MtGamme, MiDecor, MtDecor, "id_decors", "Decor")
            ShowBtnTools(sender)

            FgMatieres.AutoSizeCols()
        End If

    End Sub

    ''' <summary>
    ''' Rows 0 and beyond Count are rejected because row 0 is the header row and has no UserData.
    ''' </summary>
    Private Sub FgGammes_AfterRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles FgGammes.AfterRowColChange

        If MbGamOK Then

            If FgGammes.Row > 0 And FgGammes.Row < FgGammes.Rows.Count Then
                MiGamme = DirectCast(FgGammes.Rows(FgGammes.Row), RowCol).UserData
                MtGamme = CStr(FgGammes.Item(FgGammes.Row, 1) & String.Empty)

                ' Columns 2, 3 and 4 hold the gamme's plus-value, supplier discount and currency
                ' value. They are read before the famille and décor grids are refilled.
                MsPlusValueGamme = FgGammes.Item(FgGammes.Row, 2)
                MsRemFournGamme = FgGammes.Item(FgGammes.Row, 3)
                MsValeurDeviseGamme = FgGammes.Item(FgGammes.Row, 4)

                ' Both child grids depend on MiGamme, so it must be set before these fills.
                FillFgFamilles()
                FillFgDecors()

                SetUtbGammeTxt(MiMatiere, MtMatiere, MiGamme, MtGamme)

                SetArrow(FgGammes)

                MiFamille = Val(DirectCast(FgFamilles.Rows(FgFamilles.Row), RowCol).UserData)
                MtFamille = CStr(FgFamilles.Item(FgFamilles.Row, 1) & String.Empty)

                MiDecor = Val(DirectCast(FgDecors.Rows(FgDecors.Row), RowCol).UserData)
                MtDecor = CStr(FgDecors.Item(FgDecors.Row, 1) & String.Empty)
                SetUtbFamilleOrDecorTxt(MiMatiere, MtMatiere, MiGamme, MtGamme, MiFamille, MtFamille, "id_famille", "Famille")
                SetUtbFamilleOrDecorTxt(MiMatiere, MtMatiere, MiGamme, MtGamme, MiDecor, MtDecor, "id_decors", "Decor")
                FgGammes.AutoSizeCols()
            End If
            ShowBtnTools(sender)
        End If
    End Sub


    Private Sub FgFamilles_AfterRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles FgFamilles.AfterRowColChange

        If MbFamOK Then

            ' Uses the same header and bounds guard as the gamme handler. ShowBtnTools still runs
            ' when the row is out of range.
            If FgFamilles.Row > 0 And FgFamilles.Row < FgFamilles.Rows.Count Then
                MiFamille = Val(DirectCast(FgFamilles.Rows(FgFamilles.Row), RowCol).UserData)
                MtFamille = CStr(FgFamilles.Item(FgFamilles.Row, 1) & String.Empty)

                MsRemFournFamille = Val(FgFamilles.Item(FgFamilles.Row, 2))

                SetUtbFamilleOrDecorTxt(MiMatiere, MtMatiere, MiGamme, MtGamme, MiFamille, MtFamille, "id_famille", "Famille")
                SetArrow(FgFamilles)
                FgFamilles.AutoSizeCols()
            End If
            ShowBtnTools(sender)
        End If
    End Sub

    Private Sub FgDecors_AfterRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles FgDecors.AfterRowColChange

        If MbDecOK Then

            If FgDecors.Row > 0 And FgDecors.Row < FgDecors.Rows.Count Then
                MiDecor = DirectCast(FgDecors.Rows(FgDecors.Row), RowCol).UserData
                MtDecor = CStr(FgDecors.Item(FgDecors.Row, 1) & String.Empty)

                ' This value is the one SauverDecor writes to sPlusValue, so it must follow the
                ' selected décor row.
                MsPlusValueDecors = Val(FgDecors.Item(FgDecors.Row, 2))
                SetUtbFamilleOrDecorTxt(MiMatiere, MtMatiere, MiGamme, MtGamme, MiDecor, MtDecor, "id_decors", "Decor")
                SetArrow(FgDecors)
                FgDecors.AutoSizeCols()
            End If
            ShowBtnTools(sender)
        End If
    End Sub

    ''' <summary>
    ''' Row 1 showing "*" with MiMatiere at 0 is locked against editing. The assignments below still
    ''' run even when the edit is cancelled.
    ''' </summary>
    Private Sub FgMatieres_BeforeEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles FgMatieres.BeforeEdit


        If MbMatOK And e.Row > 0 Then
            If e.Row = 1 And (FgMatieres.Item(e.Row, 1) & String.Empty).Equals("*") And MiMatiere = 0 Then e.Cancel = True

            MiMatiere = DirectCast(FgMatieres.Rows(e.Row), RowCol).UserData
            MtMatiere = CStr(FgMatieres.Item(e.Row, 1) & String.Empty)

        End If

    End Sub

    Private Sub FgGammes_BeforeEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles FgGammes.BeforeEdit

        If MbGamOK And e.Row > 0 Then
            ' And binds tighter than Or, so the test reads as (row 1 is "*" and MiGamme = 0) Or
            ' MiMatiere = -1.
            If e.Row = 1 And (FgGammes.Item(e.Row, 1) & String.Empty).Equals("*") And MiGamme = 0 Or
            MiMatiere = -1 Then
                e.Cancel = True
                ' With no saved matière selected, the edit is cancelled and the gamme fields are
                ' left untouched. For the "*" row the fields are still refreshed after cancelling.
                If MiMatiere = -1 Then Exit Sub
            End If

            MiGamme = DirectCast(FgGammes.Rows(e.Row), RowCol).UserData
            MtGamme = CStr(FgGammes.Item(e.Row, 1) & String.Empty)

            MsPlusValueGamme = FgGammes.Item(e.Row, 2)
            MsRemFournGamme = FgGammes.Item(e.Row, 3)
            MsValeurDeviseGamme = FgGammes.Item(e.Row, 4)

        End If

    End Sub

    Private Sub FgFamilles_BeforeEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles FgFamilles.BeforeEdit


        If MbFamOK And e.Row > 0 Then
            ' Has the same precedence as the gamme test: a famille can't be edited while the
            ' selected gamme is unsaved (-1), and the "*" row with id 0 is locked.
            If e.Row = 1 And (FgFamilles.Item(e.Row, 1) & String.Empty).Equals("*") And MiFamille = 0 Or
            MiGamme = -1 Then
                e.Cancel = True
                If MiGamme = -1 Then Exit Sub
            End If

            MiFamille = DirectCast(FgFamilles.Rows(e.Row), RowCol).UserData
            MtFamille = CStr(FgFamilles.Item(e.Row, 1) & String.Empty)

            MsRemFournFamille = FgFamilles.Item(e.Row, 2)

        End If
    End Sub

    Private Sub FgDecors_BeforeEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles FgDecors.BeforeEdit

        If MbDecOK And e.Row > 0 Then
            ' Décors share the famille rule, because both hang off the selected gamme.
            If e.Row = 1 And (FgDecors.Item(e.Row, 1) & String.Empty).Equals("*") And MiDecor = 0 Or
            MiGamme = -1 Then
                e.Cancel = True
                If MiGamme = -1 Then Exit Sub
            End If

            MiDecor = DirectCast(FgDecors.Rows(e.Row), RowCol).UserData
            MtDecor = CStr(FgDecors.Item(e.Row, 1) & String.Empty)

            MsPlusValueDecors = FgDecors.Item(e.Row, 2)

        End If

    End Sub

    Private Sub FgMatieres_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles FgMatieres.Enter

        If MbMatOK Then ShowBtnTools(sender)

    End Sub

    Private Sub FgGammes_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles FgGammes.Enter

        If MbGamOK Then ShowBtnTools(sender)

    End Sub

    Private Sub FgFamilles_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles FgFamilles.Enter

        If MbFamOK Then ShowBtnTools(sender)

    End Sub
    Private Sub FgDecors_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles FgDecors.Enter

        If MbDecOK Then ShowBtnTools(sender)

    End Sub

    ''' <summary>
    ''' The cancel, save and delete tools become available as soon as the editor text changes.
    ''' FgMatieres_ValidateEdit switches them off again when the edit ends.
    ''' </summary>
    Private Sub FgMatieres_ChangeEdit(ByVal sender As Object, ByVal e As System.EventArgs) Handles FgMatieres.ChangeEdit
        If MbMatOK Then
            MAnnulMat.SharedProps.Enabled = True
            MSaveMat.SharedProps.Enabled = True
            MDelMat.SharedProps.Enabled = True
        End If
    End Sub
    Private Sub FgGammes_ChangeEdit(ByVal sender As Object, ByVal e As System.EventArgs) Handles FgGammes.ChangeEdit
        If MbGamOK Then
            MAnnulGam.SharedProps.Enabled = True
            MSaveGam.SharedProps.Enabled = True
            MDelGam.SharedProps.Enabled = True
        End If
    End Sub

    Private Sub FgFamilles_ChangeEdit(ByVal sender As Object, ByVal e As System.EventArgs) Handles FgFamilles.ChangeEdit
        If MbFamOK Then
            MAnnulFam.SharedProps.Enabled = True
            MSaveFam.SharedProps.Enabled = True
            MDelFam.SharedProps.Enabled = True
        End If
    End Sub

    Private Sub FgDecors_ChangeEdit(ByVal sender As Object, ByVal e As System.EventArgs) Handles FgDecors.ChangeEdit
        If MbDecOK Then

            MAnnulDec.SharedProps.Enabled = True
            MSaveDec.SharedProps.Enabled = True
            MDelDec.SharedProps.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Checks the edited matière name against all names in DataTableMatieres using the
    ''' StringComparer class. A duplicate is refused: a new row (-1) is removed, while an existing
    ''' row reverts to MtMatiere.
    ''' </summary>
    Private Sub FgMatieres_ValidateEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.ValidateEditEventArgs) Handles FgMatieres.ValidateEdit
        If MbMatOK Then
            ' The name list is built before the edit is saved, so the row's own current name is in
            ' it; re-entering that unchanged name takes the duplicate branch and simply reverts.
            Dim Items = (From Mat In DataTableMatieres Select Mat.tMatiere) _
         .ToList
            ' BeginUpdate and EndUpdate bracket the row removal and resizing so the grid repaints
            ' once.
            FgMatieres.BeginUpdate()
            If Items.Contains(FgMatieres.Editor.Text, New StringComparer) Then

                If DirectCast(FgMatieres.Rows(FgMatieres.Row), RowCol).UserData = -1 Then
                    FgMatieres.Editor.Text = String.Empty
                    FgMatieres.RemoveItem(FgMatieres.Row)
                Else
                    FgMatieres.Editor.Text = MtMatiere
                End If

            Else
                If Not String.IsNullOrEmpty(FgMatieres.Editor.Text.Trim) Then
                    ' A name equal to the current MtMatiere is not saved again. Only a real change
                    ' reaches SauverMatiere.
                    If Not FgMatieres.Editor.Text.Trim.Equals(MtMatiere) Then
                        MtMatiere = FgMatieres.Editor.Text.Trim

                        ' The id is read from the edited row e.Row rather than the current row, so
                        ' a -1 new row is passed to SauverMatiere as unsaved.
                        MiMatiere = DirectCast(FgMatieres.Rows(e.Row), RowCol).UserData
                        SauverMatiere(MtMatiere)
                    End If
                Else
                    ' An empty entry restores the previous name. If that is also empty, as on a
                    ' new row that was never named, the row is dropped instead of being kept
                    ' blank.
                    FgMatieres.Editor.Text = MtMatiere
                    If String.IsNullOrEmpty(FgMatieres.Editor.Text.Trim) Then
                        FgMatieres.RemoveItem(FgMatieres.Row)
                    End If
                End If
            End If
            FgMatieres.AutoSizeCols(1, 2, 0)
            FgMatieres.EndUpdate()
            ' The tools are disabled on every exit path, whether the edit was saved, reverted or
            ' removed.
            MAnnulMat.SharedProps.Enabled = False
            MSaveMat.SharedProps.Enabled = False
            MDelMat.SharedProps.Enabled = False
        End If
    End Sub


#End Region
End Class
