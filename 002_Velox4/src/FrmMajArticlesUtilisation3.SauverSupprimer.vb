#Region " Imports "

Imports Microsoft.VisualBasic.Strings
Imports System.Math
Imports C1.Win.C1FlexGrid
Imports dsiDATA
Imports System.Data
Imports evralixSTRING.Strings
Imports Velox300

#End Region

Partial Public Class FrmMajArticlesUtilisation3
    Inherits System.Windows.Forms.Form

#Region " Publics "

#End Region

#Region " Procédures Friend "

#Region " Nouveau Decor : Décors "
    ''' <summary>
    ''' Commits any open décor edit and drops blank décor rows. It then asks for a name through
    ''' frmNomMaj and, if the name is new, appends a grid row and stores it at once through
    ''' SauverDecor.
    ''' </summary>
    Private Sub zNewDecor()
        'sauver et se mettre à la fin
        FgDecors.FinishEditing()
        ' The last grid row is never a candidate, so only blank rows above it are purged.
        Dim query = (From DelRow As Row In FgDecors.Rows
                Where DelRow.Index < FgDecors.Rows.Count - 1 And
                    String.IsNullOrEmpty(DelRow.Item(1))).ToList

        For Each DelRow In query
            FgDecors.RemoveItem(DelRow.Index)
        Next
        frmNomMaj.GFtTraitement = "DECOR"
        ' After the dialog closes, its result is read from GFtNom and GbAnnuler; an empty name or
        ' a cancel adds nothing.
        frmNomMaj.ShowDialog(Me)
        'ajout dans la grille
        If Not String.IsNullOrEmpty(frmNomMaj.GFtNom) And Not frmNomMaj.GbAnnuler Then
            ' BeginUpdate is only reached in this branch, and both branches of the duplicate test
            ' below end the update.
            FgDecors.BeginUpdate()

            Dim xr As Row
            MtDecor = frmNomMaj.GFtNom.Trim
            'vérification si déjà existant
            Dim LstIn = (From Dec As tbl_CouleursRow In DataTableCouleurs
                         Select Dec.tCouleur).ToList
            ' The name is compared with every tCouleur in DataTableCouleurs, not only the rows
            ' shown in the grid. A duplicate is dropped without any message.
            If Not LstIn.Contains(MtDecor, New StringComparer) Then
                xr = FgDecors.Rows.Add
                MtDecor = frmNomMaj.GFtNom.Trim
                xr.Item(1) = MtDecor
                ' Column 2 is seeded from MsPlusValueDecors, so a new décor starts with the
                ' current décor plus-value.
                xr.Item(2) = MsPlusValueDecors

                'indique que le décor est un nouveau
                xr.UserData = -1

                FgDecors.Select(xr.Index, 1)
                FgDecors.Focus()
                FgDecors.EndUpdate()

                ' Saving runs after EndUpdate, while the new row is still the selected row.
                SauverDecor(MtDecor)
            Else
                FgDecors.EndUpdate()
            End If
        End If
        ' The dialog is disposed on every path: cancel, empty name, duplicate or success.
        frmNomMaj.Dispose()
    End Sub
#End Region

#Region " Sauver Matiere - Gamme - Famille - couleur "

    ''' <summary>
    ''' Runs the grid's ValidateEdit handler directly on the current cell with no check flag, then
    ''' commits the editor and pushes the current matière id and name to SetUtbMatiereTxt. The other
    ''' three zSauver methods follow the same pattern.
    ''' </summary>
    Private Sub zSauverMatiere()
        Dim oEvent As New ValidateEditEventArgs(FgMatieres.Row, FgMatieres.Col, CheckEnum.None)
        ' Row 0 and the last row are skipped; the delete methods use the same bounds before
        ' removing a grid row.
        If FgMatieres.Row > 0 And FgMatieres.Row < FgMatieres.Rows.Count - 1 Then
            FgMatieres_ValidateEdit(FgMatieres, oEvent)
            FgMatieres.FinishEditing()
            ' The values passed are the fields as they stand after the validation call.
            SetUtbMatiereTxt(MiMatiere, MtMatiere)
        End If
    End Sub

    Private Sub zSauverGamme()
        Dim oEvent As New ValidateEditEventArgs(FgGammes.Row, FgGammes.Col, CheckEnum.None)
        If FgGammes.Row > 0 And FgGammes.Row < FgGammes.Rows.Count - 1 Then
            FgGammes_ValidateEdit(FgGammes, oEvent)
            FgGammes.FinishEditing()
            ' A gamme needs both its matière and its own id and name.
            SetUtbGammeTxt(MiMatiere, MtMatiere, MiGamme, MtGamme)
        End If
    End Sub

    Private Sub zSauverFamille()
        Dim oEvent As New ValidateEditEventArgs(FgFamilles.Row, FgFamilles.Col, CheckEnum.None)
        If FgFamilles.Row > 0 And FgFamilles.Row < FgFamilles.Rows.Count - 1 Then
            FgFamilles_ValidateEdit(FgFamilles, oEvent)
            FgFamilles.FinishEditing()
            ' Famille and décor share one setter, told apart only by the column name and label
            ' passed in.
            SetUtbFamilleOrDecorTxt(MiMatiere, MtMatiere, MiGamme, MtGamme, MiFamille, MtFamille, "id_famille", "Famille")
        End If
    End Sub

    Private Sub zSauverDecor()
        Dim oEvent As New ValidateEditEventArgs(FgDecors.Row, FgDecors.Col, CheckEnum.None)
        If FgDecors.Row > 0 And FgDecors.Row < FgDecors.Rows.Count - 1 Then
            FgDecors_ValidateEdit(FgDecors, oEvent)
            FgDecors.FinishEditing()
            SetUtbFamilleOrDecorTxt(MiMatiere, MtMatiere, MiGamme, MtGamme, MiDecor, MtDecor, "id_decors", "Decor")
        End If
    End Sub

#End Region

#Region " Suppression Matiere - gamme - famille - decor "

    ''' <summary>
    ''' Deletes the current matière only if no article uses it and no gamme, famille or couleur row
    ''' refers to it. Otherwise it shows "ArtExiste" or "FaitReference" and changes nothing.
    ''' </summary>
    Private Sub zDeleteMat()

        Dim tSel As String
        Dim bMat As Boolean = True
        FgMatieres.FinishEditing()
        ' With MiMatiere = 5 this gives "SELECT COUNT(*) FROM tbl_Articles WHERE iMatiere=5".
        tSel = "SELECT COUNT(*) FROM tbl_Articles" & " WHERE iMatiere=" & Me.MiMatiere
        If RecordCount(GcnVelox, tSel) = 0 Then
            ' These checks read the in-memory tables through their iMatiereValeur link, not the
            ' database.
            If (From rows As DataRow In DataTableGammes.Select("iMatiereValeur=" & MiMatiere)).ToList.Count > 0 Then
                bMat = False
            End If
            If (From rows As DataRow In DataTableFamilles.Select("iMatiereValeur=" & MiMatiere)).ToList.Count > 0 Then
                bMat = False
            End If
            If (From rows As DataRow In DataTableCouleurs.Select("iMatiereValeur=" & MiMatiere)).ToList.Count > 0 Then
                bMat = False
            End If
            If bMat Then
                Dim res As DialogResult
                ' Only a positive id asks for confirmation, with No as the default button; an id
                ' of 0 or less is deleted without asking.
                If MiMatiere > 0 Then
                    res = d_Message(d_TraduitTexte("Confirmez-vous?"), "", Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button2, Msg_Style.Application)
                Else : res = DialogResult.Yes
                End If
                If res = DialogResult.Yes Then
                    Dim xl As tbl_MatieresRow
                    xl = DataTableMatieres.FindByiMatiere(MiMatiere)
                    If RecordExist(xl) Then
                        xl.Delete()
                        ' Update sends the deletion to the database. The Contains test then
                        ' removes the row from the table only if it is still there.
                        TableAdapterMatieres.Update(xl)
                        If DataTableMatieres.Contains(xl) Then
                            DataTableMatieres.Removetbl_MatieresRow(xl)
                        End If

                        ' The table field is replaced by a fresh load, so any earlier reference to
                        ' the old table no longer matches it.
                        DataTableMatieres = TableAdapterMatieres.GetData()
                    End If
                    ' The grid row is removed whether or not a stored row was found. Calling
                    ' AfterRowColChange with no event args then refreshes whatever depends on the
                    ' new current row.
                    If FgMatieres.Row > 0 And FgMatieres.Row < FgMatieres.Rows.Count - 1 Then
                        FgMatieres.BeginUpdate()
                        FgMatieres.RemoveItem(FgMatieres.Row)
                        FgMatieres_AfterRowColChange(FgMatieres, Nothing)
                        FgMatieres.EndUpdate()
                    End If
                End If
            Else
                d_MessageOk(d_TraduitTexte("FaitReference"), "", Msg_Icons.Information)
            End If
        Else
            d_Message(d_TraduitTexte("ArtExiste"), "", Msg_Icons.Information, Msg_Buttons.OkOnly, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
        End If
    End Sub

    ''' <summary>
    ''' Same flow as zDeleteMat one level down: only familles and couleurs are checked through
    ''' iGammeValeur.
    ''' </summary>
    Private Sub zDeleteGam()
        Dim tSel As String
        Dim bGam As Boolean = True
        FgGammes.FinishEditing()
        tSel = "SELECT COUNT(*) FROM tbl_Articles" & " WHERE iGamme=" & MiGamme
        If RecordCount(GcnVelox, tSel) = 0 Then
            If (From rows As DataRow In DataTableFamilles.Select("iGammeValeur=" & MiGamme)).ToList.Count > 0 Then
                bGam = False
            End If
            If (From rows As DataRow In DataTableCouleurs.Select("iGammeValeur=" & MiGamme)).ToList.Count > 0 Then
                bGam = False
            End If
            If bGam Then
                Dim res As DialogResult
                If MiGamme > 0 Then
                    res = d_Message(d_TraduitTexte("Confirmez-vous?"), "", Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button2, Msg_Style.Application)
                Else : res = DialogResult.Yes
                End If
                If res = DialogResult.Yes Then
                    Dim xl As tbl_GammesRow
                    xl = DataTableGammes.FindByiGamme(MiGamme)
                    If RecordExist(xl) Then
                        xl.Delete()
                        TableAdapterGammes.Update(xl)
                        If DataTableGammes.Contains(xl) Then
                            DataTableGammes.Removetbl_GammesRow(xl)
                        End If
                        DataTableGammes = TableAdapterGammes.GetData()
                    End If
                    If FgGammes.Row > 0 And FgGammes.Row < FgGammes.Rows.Count - 1 Then
                        FgGammes.BeginUpdate()
                        FgGammes.RemoveItem(FgGammes.Row)
                        FgGammes_AfterRowColChange(FgGammes, Nothing)
                        FgGammes.EndUpdate()
                    End If
                End If
            Else
                d_MessageOk(d_TraduitTexte("FaitReference"), "", Msg_Icons.Information)
            End If
        Else
            d_Message(d_TraduitTexte("ArtExiste"), "", Msg_Icons.Information, Msg_Buttons.OkOnly, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
        End If

    End Sub

    ''' <summary>
    ''' Only the article count can block this delete, since bFam starts True and nothing here clears
    ''' it.
    ''' </summary>
    Private Sub zDeleteFam()
        Dim tSel As String
        Dim bFam As Boolean = True
        FgFamilles.FinishEditing()
        tSel = "SELECT COUNT(*) FROM tbl_Articles" & " WHERE iFamille=" & MiFamille
        If RecordCount(GcnVelox, tSel) = 0 Then
            If bFam Then
                Dim res As DialogResult
                ' Unlike matière and gamme, an id of 0 also asks for confirmation; only negative
                ' ids skip the prompt.
                If MiFamille >= 0 Then
                    res = d_Message(d_TraduitTexte("Confirmez-vous?"), "", Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button2, Msg_Style.Application)
                Else : res = DialogResult.Yes
                End If
                If res = DialogResult.Yes Then
                    Dim xl As tbl_FamillesRow
                    xl = DataTableFamilles.FindByiFamille(MiFamille)
                    If RecordExist(xl) Then
                        xl.Delete()
                        TableAdapterFamilles.Update(xl)
                        If DataTableFamilles.Contains(xl) Then
                            DataTableFamilles.Removetbl_FamillesRow(xl)
                        End If
                        DataTableFamilles = TableAdapterFamilles.GetData()
                    End If
                    If FgFamilles.Row > 0 And FgFamilles.Row < FgFamilles.Rows.Count - 1 Then
                        FgFamilles.BeginUpdate()
                        FgFamilles.RemoveItem(FgFamilles.Row)
                        FgFamilles_AfterRowColChange(FgFamilles, Nothing)
                        FgFamilles.EndUpdate()
                    End If
                End If
            Else
                d_MessageOk(d_TraduitTexte("FaitReference"), "", Msg_Icons.Information)
            End If
        Else
            d_Message(d_TraduitTexte("ArtExiste"), "", Msg_Icons.Information, Msg_Buttons.OkOnly, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
        End If
    End Sub
    ''' <summary>
    ''' Returns True when no work line uses the colour id. With lines using iCouleur 3 and 7, it
    ''' gives False for 3 and True for 4.
    ''' </summary>
    Private Function iNbrLigneHT(ByVal iColor As Short) As Boolean
        Return (From Ligne In DataTableWorkLignes Where Ligne.iCouleur = iColor Select Ligne).Count = 0
    End Function
    Private Sub zDeleteDec()
        Dim tSel As String
        ' Evaluated from MiDecor before the pending edit is committed.
        Dim bDec As Boolean = iNbrLigneHT(MiDecor)
        FgDecors.FinishEditing()
        tSel = "SELECT COUNT(*) FROM tbl_Articles" & " WHERE iCouleur=" & Me.MiDecor
        If RecordCount(GcnVelox, tSel) = 0 Then
            If bDec Then
                Dim res As DialogResult
                If MiDecor >= 0 Then
                    res = d_Message(d_TraduitTexte("Confirmez-vous?"), "", Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button2, Msg_Style.Application)
                Else : res = DialogResult.Yes
                End If
                If res = DialogResult.Yes Then
                    Dim xl As tbl_CouleursRow
                    xl = DataTableCouleurs.FindByiCouleur(MiDecor)
                    If RecordExist(xl) Then
                        xl.Delete()
                        TableAdapterCouleurs.Update(xl)
                        If DataTableCouleurs.Contains(xl) Then
                            DataTableCouleurs.Removetbl_CouleursRow(xl)
                        End If
                        DataTableCouleurs = TableAdapterCouleurs.GetData()
                    End If
                    If FgDecors.Row > 0 And FgDecors.Row < FgDecors.Rows.Count - 1 Then
                        FgDecors.BeginUpdate()
                        FgDecors.RemoveItem(FgDecors.Row)
                        FgDecors_AfterRowColChange(FgDecors, Nothing)
                        FgDecors.EndUpdate()
                    End If
                End If
            Else
                ' A décor still used by a work line gets the same "ArtExiste" message as one used
                ' by an article.
                d_Message(d_TraduitTexte("ArtExiste"), "", Msg_Icons.Information, Msg_Buttons.OkOnly, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
            End If
        Else
            d_Message(d_TraduitTexte("ArtExiste"), "", Msg_Icons.Information, Msg_Buttons.OkOnly, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
        End If
    End Sub

#End Region

#Region " Sauver = Ajouter/Modifier "

    ''' <summary>
    ''' Adds or updates the matière behind the current grid row. The row's UserData decides the
    ''' path: -1 means add, and any other value is the stored id.
    ''' </summary>
    Private Sub SauverMatiere(ByVal tMatiere As String)

        ' The name is cut before trimming. A 40-character name with two leading spaces keeps its
        ' first 32 characters and ends at 30.
        tMatiere = Strings.Left(tMatiere, 32)
        tMatiere = tMatiere.Trim()
        Dim RowMatiere As tbl_MatieresRow
        'Ajout
        If FgMatieres.Rows(FgMatieres.Row).UserData = -1 Then
            RowMatiere = DataTableMatieres.Newtbl_MatieresRow
            ' The same slot is read three times, so the data row, MiMatiere and the grid row's
            ' UserData all get one id. The grid row then takes the modification path on its next
            ' save.
            RowMatiere.iMatiere = MiPlusGrandNumero(0)
            MiMatiere = MiPlusGrandNumero(0)
            FgMatieres.Rows(FgMatieres.Row).UserData = MiPlusGrandNumero(0)
            DataTableMatieres.Addtbl_MatieresRow(RowMatiere)
        Else
            'Modification
            RowMatiere = DataTableMatieres.FindByiMatiere(CShort(CInt(FgMatieres.Rows(FgMatieres.Row).UserData)))
            ' UserData goes through CInt then CShort, so it must hold an id within Short range
            ' that exists in DataTableMatieres.
            MiMatiere = RowMatiere.iMatiere
        End If

        RowMatiere.tMatiere = tMatiere

        'mise à jour des données
        TableAdapterMatieres.Update(RowMatiere)
        zChercherMax()

    End Sub

    ''' <summary>
    ''' Same add/modify logic as SauverMatiere, with slot 1 for ids. On the modification path
    ''' MiGamme is left unchanged.
    ''' </summary>
    Private Sub SauverGamme(ByVal tGamme As String)
        tGamme = Strings.Left(tGamme, 32)
        tGamme = tGamme.Trim()
        'Ajout
        Dim RowGamme As tbl_GammesRow
        If FgGammes.Rows(FgGammes.Row).UserData = -1 Then
            RowGamme = DataTableGammes.Newtbl_GammesRow()
            RowGamme.iGamme = MiPlusGrandNumero(1)
            MiGamme = MiPlusGrandNumero(1)
            FgGammes.Rows(FgGammes.Row).UserData = MiPlusGrandNumero(1)
            DataTableGammes.Addtbl_GammesRow(RowGamme)
        Else
            'Modification
            RowGamme = DataTableGammes.FindByiGamme(CShort(CInt(FgGammes.Rows(FgGammes.Row).UserData)))
        End If
        RowGamme.tGamme = tGamme
        ' The parent link and the three value fields are rewritten on both paths, so an edit also
        ' moves the gamme under the current matière.
        RowGamme.iMatiereValeur = Me.MiMatiere
        RowGamme.sPlusValue = MsPlusValueGamme
        RowGamme.sRemiseFournisseur = MsRemFournGamme
        RowGamme.sCoursDevise = MsValeurDeviseGamme
        'mise à jour des données

        TableAdapterGammes.Update(RowGamme)
        zChercherMax()


    End Sub

    ''' <summary>
    ''' Same pattern with slot 2 for ids. The famille is linked to both the current matière and the
    ''' current gamme.
    ''' </summary>
    Private Sub SauverFamille(ByVal tFamille As String)

        tFamille = Strings.Left(tFamille, 32)
        tFamille = tFamille.Trim()
        'Ajout
        Dim rowFamille As tbl_FamillesRow
        If FgFamilles.Rows(FgFamilles.Row).UserData = -1 Then
            rowFamille = DataTableFamilles.Newtbl_FamillesRow
            rowFamille.iFamille = MiPlusGrandNumero(2)
            MiFamille = MiPlusGrandNumero(2)
            FgFamilles.Rows(FgFamilles.Row).UserData = MiPlusGrandNumero(2)
            DataTableFamilles.Addtbl_FamillesRow(rowFamille)
        Else
            'Modification
            rowFamille = DataTableFamilles.FindByiFamille(CShort(CInt(FgFamilles.Rows(FgFamilles.Row).UserData)))
        End If
        rowFamille.tFamille = tFamille
        rowFamille.iMatiereValeur = Me.MiMatiere
        rowFamille.iGammeValeur = Me.MiGamme
        ' Only the supplier discount field is copied here; familles get no plus-value or currency
        ' field.
        rowFamille.sRemiseFournisseur = MsRemFournFamille
        'mise à jour des données
        TableAdapterFamilles.Update(rowFamille)
        zChercherMax()

    End Sub

#End Region

#End Region

End Class
