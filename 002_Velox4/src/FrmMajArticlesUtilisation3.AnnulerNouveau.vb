' Implements the cancel and new-row actions for the material, range, family and decor grids of the
' form, plus the arrow marker that flags the current row. Each cancel routine runs only when its
' MbXxxOK flag is set; it drops the edit, removes rows with no name, disables the grid's cancel,
' save and delete buttons, reloads the selection fields from the current row and passes them to a
' SetUtb routine. The selection fields are shared: range and family/decor text is built from
' MiMatiere, MtMatiere, MiGamme and MtGamme, so the parent grids must already be positioned. Each
' new-row routine asks frmNomMaj for a name, adds the row only if the name is not already in the
' matching data table, then calls the matching Sauver routine.
Imports Velox300.tbl_FamillesTableAdapters
Imports Velox300.tbl_MatieresTableAdapters
Imports Velox300.tbl_GammesTableAdapters
Imports C1.Win.C1FlexGrid
Imports Xceed.Zip
Imports Xceed.FileSystem
Imports Xceed.Compression
Imports Xceed.Compression.Formats

Partial Public Class FrmMajArticlesUtilisation3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the arrow image in column 0 of the current row and empties that column on every other
    ''' data row; nothing happens when the cursor is on the header row 0.
    ''' </summary>
    Private Sub SetArrow(ByRef Fg As C1FlexGrid)
        Dim iLigne As Short
        If Fg.Row > 0 Then
            ' The row identifier is read before the clear so it can be written back to the current
            ' row afterwards.
            iLigne = CShort(CInt(Fg.Rows.Item(Fg.Row).UserData))
        Else
            Exit Sub
        End If
        Try
            Fg.Clear(ClearFlags.Content, 1, 0, Fg.Rows.Count - 1, 0)
            Fg.SetCellImage(Fg.Row, 0, Iml.Images("Arrow"))
            Fg.Rows.Item(Fg.Row).UserData = iLigne
        Catch ex As Exception
            ' Errors are shown only when GbVisualBasic is set; otherwise they are ignored.
            If GbVisualBasic Then MessageBox.Show(ex.Message, "SetArrow", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

#Region " SUR ligne "

#Region " Matiere "

    Private Sub zAnnulerMat()
        Dim listeMaxi As List(Of Row)
        If MbMatOK Then
            ' Passing True cancels the edit in progress rather than committing it.
            FgMatieres.FinishEditing(True)
            ' The index test is true for every row, so every row whose name column is empty is
            ' removed, including new rows that were never named.
            listeMaxi = (From DelRow As Row In FgMatieres.Rows Where DelRow.Index < FgMatieres.Rows.Count And String.IsNullOrEmpty(DelRow.Item(1))).ToList
            For Each enrg As Row In listeMaxi
                FgMatieres.RemoveItem(enrg.Index)
            Next
            'RAZ des boutons
            MAnnulMat.SharedProps.Enabled = False
            MSaveMat.SharedProps.Enabled = False
            MDelMat.SharedProps.Enabled = False
            'Moyen de se positionner a la bonne ligne 
            MiMatiere = CShort(FgMatieres.Rows.Item(FgMatieres.Row).UserData)
            MtMatiere = FgMatieres.Item(FgMatieres.Row, FgMatieres.Col) & String.Empty
            'écriture dans la case correspondante
            SetUtbMatiereTxt(MiMatiere, MtMatiere)
            SetArrow(FgMatieres)
        End If
    End Sub

#End Region
#Region " Gamme "

    Private Sub zAnnulerGam()
        Dim listeMaxi As List(Of Row)
        If MbGamOK Then
            FgGammes.FinishEditing(True)
            listeMaxi = (From DelRow As Row In FgGammes.Rows Where DelRow.Index < FgGammes.Rows.Count And String.IsNullOrEmpty(DelRow.Item(1))).ToList
            For Each enrg As Row In listeMaxi
                FgGammes.RemoveItem(enrg.Index)
            Next
            'RAZ des boutons
            MAnnulGam.SharedProps.Enabled = False
            MSaveGam.SharedProps.Enabled = False
            MDelGam.SharedProps.Enabled = False
            'Moyen de se positionner a la bonne ligne 
            MiMatiere = CShort(FgMatieres.Rows.Item(FgMatieres.Row).UserData)
            MtMatiere = FgMatieres.Item(FgMatieres.Row, FgMatieres.Col) & String.Empty
            MiGamme = CShort(FgGammes.Rows.Item(FgGammes.Row).UserData)
            MtGamme = FgGammes.Item(FgGammes.Row, 1) & String.Empty
            ' Columns 2 to 4 of the current row are copied into fields that zNewGamme later uses
            ' as defaults for a new row.
            MsPlusValueGamme = FgGammes.Item(FgGammes.Row, 2)
            MsRemFournGamme = FgGammes.Item(FgGammes.Row, 3)
            MsValeurDeviseGamme = FgGammes.Item(FgGammes.Row, 4)
            'écriture dans la case correspondante
            SetUtbGammeTxt(MiMatiere, MtMatiere, MiGamme, MtGamme)
            SetArrow(FgGammes)
        End If
    End Sub

#End Region
#Region " Famille "

    Private Sub zAnnulerFam()
        Dim listeMaxi As List(Of Row)
        If MbFamOK Then
            FgFamilles.FinishEditing(True)
            listeMaxi = (From DelRow As Row In FgFamilles.Rows Where DelRow.Index < FgFamilles.Rows.Count And String.IsNullOrEmpty(DelRow.Item(1))).ToList
            For Each enrg As Row In listeMaxi
                FgFamilles.RemoveItem(enrg.Index)
            Next
            'RAZ des boutons
            MAnnulFam.SharedProps.Enabled = False
            MSaveFam.SharedProps.Enabled = False
            MDelFam.SharedProps.Enabled = False
            'Moyen de se positionner a la bonne ligne 
            MiFamille = CShort(FgFamilles.Rows.Item(FgFamilles.Row).UserData)
            MtFamille = FgFamilles.Item(FgFamilles.Row, 1) & String.Empty
            MsRemFournFamille = FgFamilles.Item(FgFamilles.Row, 2)
            'écriture dans la case correspondante
            SetUtbFamilleOrDecorTxt(MiMatiere, MtMatiere, MiGamme, MtGamme, MiFamille, MtFamille, "id_famille", "Famille")
            SetArrow(FgFamilles)
        End If
    End Sub

#End Region
#Region " Decor "

    Private Sub zAnnulerDec()
        Dim listeMaxi As List(Of Row)
        If MbDecOK Then
            FgDecors.FinishEditing(True)
            listeMaxi = (From DelRow As Row In FgDecors.Rows Where DelRow.Index < FgDecors.Rows.Count And String.IsNullOrEmpty(DelRow.Item(1))).ToList
            For Each enrg As Row In listeMaxi
                FgDecors.RemoveItem(enrg.Index)
            Next
            'RAZ des boutons
            MAnnulDec.SharedProps.Enabled = False
            MSaveDec.SharedProps.Enabled = False
            MDelDec.SharedProps.Enabled = False
            'Moyen de se positionner a la bonne ligne 
            MiDecor = CShort(FgDecors.Rows.Item(FgDecors.Row).UserData)
            MtDecor = FgDecors.Item(FgDecors.Row, 1) & String.Empty
            MsPlusValueDecors = FgDecors.Item(FgDecors.Row, 2)
            'écriture dans la case correspondante
            SetUtbFamilleOrDecorTxt(MiMatiere, MtMatiere, MiGamme, MtGamme, MiDecor, MtDecor, "id_decors", "Decor")
            SetArrow(FgDecors)
        End If
    End Sub

#End Region

#End Region

#Region " Nouvelles lignes "

    Private Sub zNewMatiere()
        Dim listemin As List(Of Row)
        Dim listeNoms As List(Of String)
        Dim newEnrg As Row

        ' Without an argument the edit in progress is committed, not cancelled.
        FgMatieres.FinishEditing()
        ' Unlike the cancel routines, the last row is spared: with 5 rows only indices 0 to 3 are
        ' checked, so row 4 stays even with an empty name.
        listemin = (From DelRow As Row In FgMatieres.Rows Where DelRow.Index < FgMatieres.Rows.Count - 1 And String.IsNullOrEmpty(DelRow.Item(1))).ToList
        For Each enrg As Row In listemin
            FgMatieres.RemoveItem(enrg.Index)
        Next
        frmNomMaj.GFtTraitement = "MATIERE"
        frmNomMaj.ShowDialog(Me)
        ' Nothing is added when the dialog was cancelled or returned no name; the dialog is
        ' disposed in every case.
        If Not String.IsNullOrEmpty(frmNomMaj.GFtNom) And Not frmNomMaj.GbAnnuler Then
            FgMatieres.BeginUpdate()
            MtMatiere = frmNomMaj.GFtNom.Trim
            listeNoms = (From Mat In DataTableMatieres Select Mat.tMatiere).ToList
            ' A name already in DataTableMatieres, as judged by the project's StringComparer, adds
            ' no row and gives no message; EndUpdate is still called so the grid redraws.
            If Not listeNoms.Contains(MtMatiere, New StringComparer) Then
                newEnrg = FgMatieres.Rows.Add
                MtMatiere = frmNomMaj.GFtNom.Trim
                newEnrg.Item(1) = MtMatiere
                ' -1 in UserData marks a row with no stored identifier yet, before SauverMatiere
                ' runs.
                newEnrg.UserData = -1
                FgMatieres.Select(newEnrg.Index, 1)
                FgMatieres.Focus()
                FgMatieres.EndUpdate()
                ' The save runs after EndUpdate, with the new row already selected and the grid
                ' focused.
                SauverMatiere(MtMatiere)
            Else
                FgMatieres.EndUpdate()
            End If
        End If
        frmNomMaj.Dispose()
    End Sub

    Private Sub zNewGamme()
        Dim listemin As List(Of Row)
        Dim listeNoms As List(Of String)
        Dim newEnrg As Row

        FgGammes.FinishEditing()
        ' Empty-named rows are removed except the last one, as in zNewMatiere.
        listemin = (From DelRow As Row In FgGammes.Rows Where DelRow.Index < FgGammes.Rows.Count - 1 And String.IsNullOrEmpty(DelRow.Item(1))).ToList
        For Each enrg As Row In listemin
            FgGammes.RemoveItem(enrg.Index)
        Next

        frmNomMaj.GFtTraitement = "GAMME"
        frmNomMaj.ShowDialog(Me)
        If Not String.IsNullOrEmpty(frmNomMaj.GFtNom) And Not frmNomMaj.GbAnnuler Then
            FgGammes.BeginUpdate()
            MtGamme = frmNomMaj.GFtNom.Trim
            listeNoms = (From Gam In DataTableGammes Select Gam.tGamme).ToList
            ' Names are checked against DataTableGammes only, not against the rows shown in the
            ' grid.
            If Not listeNoms.Contains(MtGamme, New StringComparer) Then
                newEnrg = FgGammes.Rows.Add
                MtGamme = frmNomMaj.GFtNom.Trim
                newEnrg.Item(1) = MtGamme
                ' Columns 2 to 4 of the new row take the values last stored in MsPlusValueGamme,
                ' MsRemFournGamme and MsValeurDeviseGamme, for example by zAnnulerGam.
                newEnrg.Item(2) = MsPlusValueGamme
                newEnrg.Item(3) = MsRemFournGamme
                newEnrg.Item(4) = MsValeurDeviseGamme
                newEnrg.UserData = -1
                FgGammes.Select(newEnrg.Index, 1)
                FgGammes.Focus()
                FgGammes.EndUpdate()
                ' The row is added and selected before saving, with UserData -1 as for materials.
                SauverGamme(MtGamme)
            Else
                FgGammes.EndUpdate()
            End If
        End If
        frmNomMaj.Dispose()
    End Sub

    Private Sub zNewFamille()
        Dim listemin As List(Of Row)
        Dim listeNoms As List(Of String)
        Dim newEnrg As Row

        FgFamilles.FinishEditing()
        ' Same clean-up of unnamed rows, keeping the last row of the grid.
        listemin = (From DelRow As Row In FgFamilles.Rows Where DelRow.Index < FgFamilles.Rows.Count - 1 And String.IsNullOrEmpty(DelRow.Item(1))).ToList
        For Each enrg As Row In listemin
            FgFamilles.RemoveItem(enrg.Index)
        Next
        frmNomMaj.GFtTraitement = "FAMILLE"
        frmNomMaj.ShowDialog(Me)
        If Not String.IsNullOrEmpty(frmNomMaj.GFtNom) And Not frmNomMaj.GbAnnuler Then
            FgFamilles.BeginUpdate()
            MtFamille = frmNomMaj.GFtNom.Trim
            listeNoms = (From Fam In DataTableFamilles Select Fam.tFamille).ToList
            ' Duplicates are checked against DataTableFamilles with the project's StringComparer.
            If Not listeNoms.Contains(MtFamille, New StringComparer) Then
                newEnrg = FgFamilles.Rows.Add
                MtFamille = frmNomMaj.GFtNom.Trim
                newEnrg.Item(1) = MtFamille
                ' Column 2 is filled from MsRemFournFamille as zAnnulerFam last left it.
                newEnrg.Item(2) = MsRemFournFamille
                newEnrg.UserData = -1
                FgFamilles.Select(newEnrg.Index, 1)
                FgFamilles.Focus()
                FgFamilles.EndUpdate()
                ' SauverFamille receives the trimmed name while the new row is still marked with
                ' -1.
                SauverFamille(MtFamille)
            Else
                FgFamilles.EndUpdate()
            End If
        End If
        frmNomMaj.Dispose()
    End Sub


#End Region

End Class
