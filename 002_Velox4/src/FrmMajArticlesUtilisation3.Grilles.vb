' Fills four linked C1FlexGrid grids (matières, gammes, familles and décors) from the
' v_mod_DbVelox data tables, and sets up the toolbar, the status bar and the translated captions
' around them. FillFgMatieres loads the top grid. FillFgGammes reads the selected matière row's
' UserData key, fills the gammes, then calls FillFgFamilles and FillFgDecors, which filter on both
' the selected matière and gamme keys. In every grid each row carries its record key in UserData,
' and the last row's UserData is set to -1. Each child fill skips the header and that last row of
' its parent. zChercherMax stores the next free number for each table in MiPlusGrandNumero, and
' ShowBtnTools enables buttons from MiMatiere, MiGamme, MiFamille and MiDecor.
Imports C1.Win.C1FlexGrid
Partial Public Class FrmMajArticlesUtilisation3
    Inherits System.Windows.Forms.Form

#Region "Declaration des variables"

    'Matieres

    'Gammes

    'Familles

    'Decors
#End Region

#Region "Procédures Privées"

    ''' <summary>
    ''' Every tool whose Tag is 1 is first hidden and disabled, then only the buttons for the grid
    ''' passed in are shown again. Save and cancel always start disabled. Delete needs the grid's
    ''' key above 0, while new buttons need the parent keys above -1.
    ''' </summary>
    Private Sub ShowBtnTools(ByVal Fg As C1FlexGrid)
        Dim ListBtn = (From Btn As Infragistics.Win.UltraWinToolbars.ToolBase In Utb.Tools Where Btn.Tag = 1 Select Btn).ToList
        '...et on masque tous ces boutons
        With Utb
            ' BeginUpdate and EndUpdate bracket both the hide pass and the show pass, so the
            ' toolbar is not repainted between them.
            .BeginUpdate()
            For Each Btn In ListBtn
                Btn.SharedProps.Visible = False
                Btn.SharedProps.Enabled = False
            Next
            '...puis selon la grille en cours...
            Select Case Fg.Name
                Case FgMatieres.Name
                    MSaveMat.SharedProps.Visible = True
                    MDelMat.SharedProps.Visible = True
                    MAnnulMat.SharedProps.Visible = True

                    MSaveMat.SharedProps.Enabled = False
                    ' A MiMatiere of 0 or -1 keeps MDelMat disabled.
                    MDelMat.SharedProps.Enabled = MiMatiere > 0
                    MAnnulMat.SharedProps.Enabled = False

                Case FgGammes.Name
                    MNewGam.SharedProps.Visible = True
                    MSaveGam.SharedProps.Visible = True
                    MDelGam.SharedProps.Visible = True
                    MAnnulGam.SharedProps.Visible = True
                    MNewGam.SharedProps.Enabled = MiMatiere > -1
                    MSaveGam.SharedProps.Enabled = False
                    MAnnulGam.SharedProps.Enabled = False
                    MDelGam.SharedProps.Enabled = MiGamme > 0

                Case FgFamilles.Name
                    MNewFam.SharedProps.Visible = True
                    MSaveFam.SharedProps.Visible = True
                    MDelFam.SharedProps.Visible = True
                    MAnnulFam.SharedProps.Visible = True
                    ' The neighbouring New buttons follow the selection: a new gamme needs
                    ' MiMatiere > -1, and a new décor also needs MiGamme > -1. With MiMatiere = 2
                    ' and MiGamme = -1, MNewGam is shown and enabled, MNewFam is shown but
                    ' disabled, and MNewDec stays hidden.
                    MNewGam.SharedProps.Visible = MiMatiere > -1
                    MNewGam.SharedProps.Enabled = MiMatiere > -1
                    MNewFam.SharedProps.Enabled = MiMatiere > -1 And MiGamme > -1
                    MNewDec.SharedProps.Visible = MiMatiere > -1 And MiGamme > -1
                    MNewDec.SharedProps.Enabled = MiMatiere > -1 And MiGamme > -1

                    MSaveFam.SharedProps.Enabled = False
                    MAnnulFam.SharedProps.Enabled = False
                    MDelFam.SharedProps.Enabled = MiFamille > 0

                Case FgDecors.Name
                    MNewDec.SharedProps.Visible = True
                    MSaveDec.SharedProps.Visible = True
                    MDelDec.SharedProps.Visible = True
                    MAnnulDec.SharedProps.Visible = True
                    ' These are the same neighbour rules as in the familles case, except that here
                    ' MNewDec is always visible and MNewFam follows the keys.
                    MNewGam.SharedProps.Visible = MiMatiere > -1
                    MNewGam.SharedProps.Enabled = MiMatiere > -1
                    MNewFam.SharedProps.Visible = MiMatiere > -1 And MiGamme > -1
                    MNewFam.SharedProps.Enabled = MiMatiere > -1 And MiGamme > -1
                    MNewDec.SharedProps.Enabled = MiMatiere > -1 And MiGamme > -1

                    MSaveDec.SharedProps.Enabled = False
                    MAnnulDec.SharedProps.Enabled = False
                    MDelDec.SharedProps.Enabled = MiDecor > 0
            End Select
            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' Each status-bar panel is addressed by its key and gets the translated label.
    ''' </summary>
    Private Sub InitUsb()
        With Usb.Panels
            .Item("id_matiere").Text = d_mod_Traductions.d_TraduitTexte("Matiere")
            .Item("id_gamme").Text = d_mod_Traductions.d_TraduitTexte("Gamme")
            .Item("id_famille").Text = d_mod_Traductions.d_TraduitTexte("Famille")
            .Item("id_decors").Text = d_mod_Traductions.d_TraduitTexte("Decor")
        End With
    End Sub

    ''' <summary>
    ''' Each column's current caption serves as the translation key, so a second call on the same
    ''' grid would look up already translated text. Column 0 gets a fixed width of 20.
    ''' </summary>
    Private Sub InitFg(ByRef Fg As C1FlexGrid)
        With Fg
            .BeginUpdate()
            For Each Col As Column In .Cols
                Col.Caption = d_mod_Traductions.d_TraduitTexte(Col.Caption)
                If Col.Index = 0 Then Col.Width = 20
            Next
            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' Index 0 holds the next matière number, 1 the next gamme, 2 the next famille and 3 the next
    ''' décor (from DataTableCouleurs). Each is the table's largest key plus 1, or 1 when the table
    ''' is empty, so keys 3, 7 and 5 give 8.
    ''' </summary>
    Private Sub zChercherMax()
        'Cette procédure recherche les numéros de matière les plus grand pour permettre de créer un nouvel enregistrement
        MiPlusGrandNumero = New List(Of Short)(4)

        ' Add must run before the indexed write: the capacity of 4 creates no elements, so writing
        ' index 0 on an empty list would throw.
        MiPlusGrandNumero.Add(0)
        If v_mod_DbVelox.DataTableMatieres.Rows.Count > 0 Then
            ' CShort throws an OverflowException when the maximum is 32767, since 32768 is outside
            ' the Short range.
            MiPlusGrandNumero(0) = CShort(v_mod_DbVelox.DataTableMatieres.AsEnumerable.Select(Function(Matiere) Matiere.iMatiere).Max + 1)
        Else
            MiPlusGrandNumero(0) = 1
        End If

        MiPlusGrandNumero.Add(0)
        If v_mod_DbVelox.DataTableGammes.Rows.Count > 0 Then
            MiPlusGrandNumero(1) = CShort(v_mod_DbVelox.DataTableGammes.AsEnumerable.Select(Function(Gamme) Gamme.iGamme).Max + 1)
        Else
            MiPlusGrandNumero(1) = 1
        End If

        MiPlusGrandNumero.Add(0)
        If v_mod_DbVelox.DataTableFamilles.Rows.Count > 0 Then
            MiPlusGrandNumero(2) = CShort(v_mod_DbVelox.DataTableFamilles.AsEnumerable.Select(Function(Faimille) Faimille.iFamille).Max + 1)
        Else
            MiPlusGrandNumero(2) = 1
        End If

        MiPlusGrandNumero.Add(0)
        If v_mod_DbVelox.DataTableCouleurs.Rows.Count > 0 Then
            MiPlusGrandNumero(3) = CShort(v_mod_DbVelox.DataTableCouleurs.AsEnumerable.Select(Function(Decor) Decor.iCouleur).Max + 1)
        Else
            MiPlusGrandNumero(3) = 1
        End If

    End Sub

    ''' <summary>
    ''' Rows are only appended, because Rows.Count is never reset here, so the grid must hold just
    ''' its header before the call. Nothing is added when the table is missing or has no records.
    ''' </summary>
    Private Sub FillFgMatieres()
        If dsiDATA.DataTableExists(v_mod_DbVelox.DataTableMatieres) Then

            ' Sorted by name. Each grid row keeps its iMatiere in UserData, which the child fills
            ' filter on.
            MListMatieres = v_mod_DbVelox.DataTableMatieres.AsEnumerable.OrderBy(Function(Matiere) Matiere.tMatiere).ToList

            If dsiDATA.RecordExist(MListMatieres) Then
                With FgMatieres
                    Dim Row As Row
                    Dim Matiere As Velox300.tbl_MatieresRow
                    .BeginUpdate()
                    For Each Matiere In MListMatieres
                        Row = .Rows.Add
                        Row.UserData = Matiere.iMatiere
                        Row.Item(1) = Matiere.tMatiere
                    Next
                    ' This overwrites the last row's key with -1. FillFgGammes only accepts rows 1
                    ' to Count - 2, so that row never drives the child grids. The Count > 1 test
                    ' leaves the header alone.
                    If .Rows.Count > 1 Then .Rows(.Rows.Count - 1).UserData = -1

                    ' Fits columns 1 and 2 to their content with no extra space.
                    .AutoSizeCols(1, 2, 0)
                    .EndUpdate()
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets the grid to its header on every call, then refills it and cascades to the two child
    ''' grids.
    ''' </summary>
    Private Sub FillFgGammes()
        FgGammes.BeginUpdate()
        FgGammes.Rows.Count = 1

        ' Excludes the header and the last row. The selected row's UserData is its iMatiere, set
        ' by FillFgMatieres or by SauverMatiere for a new entry.
        If FgMatieres.Row > 0 And FgMatieres.Row < FgMatieres.Rows.Count - 1 Then
            ' With a header plus three matières (Count 4), only Row 1 or 2 passes the check above.
            ' MListGammes is reassigned only here, so after a failed check it keeps the previous
            ' list.
            MListGammes = v_mod_DbVelox.DataTableGammes.AsEnumerable.Where(Function(Gamme) Gamme.iMatiereValeur = FgMatieres.Rows(FgMatieres.Row).UserData).OrderBy(Function(Gamme) Gamme.tGamme).ToList
            ' A MiMatiere of -1 leaves only the header even when matching gammes exist.
            If dsiDATA.RecordExist(MListGammes) And MiMatiere > -1 Then
                Dim Row As Row
                Dim Gamme As Velox300.tbl_GammesRow
                For Each Gamme In MListGammes
                    Row = FgGammes.Rows.Add
                    Row.UserData = Gamme.iGamme
                    Row.Item(1) = Gamme.tGamme
                    ' The three numeric columns pass through d_txtNumVal, whereas the famille and
                    ' décor values are written as stored.
                    Row.Item(2) = d_mod_VarSub.d_txtNumVal(Gamme.sPlusValue)
                    Row.Item(3) = d_mod_VarSub.d_txtNumVal(Gamme.sRemiseFournisseur)
                    Row.Item(4) = d_mod_VarSub.d_txtNumVal(Gamme.sCoursDevise)
                Next
                If FgGammes.Rows.Count > 1 Then FgGammes.Rows(FgGammes.Rows.Count - 1).UserData = -1
            End If
        End If
        ' Both children read FgGammes.Row and its UserData, so they run after the gammes are
        ' filled. With no valid matière, FgGammes keeps only its header, and the children stay
        ' empty.
        FillFgFamilles()
        FillFgDecors()

        ' Sizing happens after the children are filled, still inside this grid's BeginUpdate.
        FgGammes.AutoSizeCols(1, 5, 0)
        FgGammes.EndUpdate()
    End Sub

    ''' <summary>
    ''' The filter reads FgMatieres.Row as well, so it relies on that selection still matching the
    ''' one used to fill FgGammes.
    ''' </summary>
    Private Sub FillFgFamilles()
        FgFamilles.BeginUpdate()
        FgFamilles.Rows.Count = 1

        ' Selecting the header or the -1 last row of FgGammes leaves this grid empty.
        If FgGammes.Row > 0 And FgGammes.Row < FgGammes.Rows.Count - 1 Then

            MListFamilles = v_mod_DbVelox.DataTableFamilles.AsEnumerable.Where(Function(Famille) Famille.iMatiereValeur = FgMatieres.Rows(FgMatieres.Row).UserData And Famille.iGammeValeur = FgGammes.Rows(FgGammes.Row).UserData).OrderBy(Function(Famille) Famille.tFamille).ToList
            ' Needs both MiMatiere and the selected range's key above -1.
            If dsiDATA.RecordExist(MListFamilles) And MiMatiere > -1 And FgGammes.Rows(FgGammes.Row).UserData > -1 Then
                Dim Row As Row
                Dim Famille As Velox300.tbl_FamillesRow
                For Each Famille In MListFamilles
                    Row = FgFamilles.Rows.Add
                    Row.UserData = Famille.iFamille
                    Row.Item(1) = Famille.tFamille
                    Row.Item(2) = Famille.sRemiseFournisseur
                Next
                If FgFamilles.Rows.Count > 1 Then FgFamilles.Rows(FgFamilles.Rows.Count - 1).UserData = -1
            End If
        End If

        FgFamilles.AutoSizeCols(1, 3, 0)
        FgFamilles.EndUpdate()
    End Sub

    ''' <summary>
    ''' Mirrors FillFgFamilles against DataTableCouleurs: rows are keyed by iCouleur and sorted by
    ''' tCouleur, with the same matière and gamme filters and the same -1 marker on the last row.
    ''' </summary>
    Private Sub FillFgDecors()
        FgDecors.BeginUpdate()
        FgDecors.Rows.Count = 1

        If FgGammes.Row > 0 And FgGammes.Row < FgGammes.Rows.Count - 1 Then
            MListDecors = v_mod_DbVelox.DataTableCouleurs.AsEnumerable.Where(Function(Decor) Decor.iMatiereValeur = FgMatieres.Rows(FgMatieres.Row).UserData And Decor.iGammeValeur = FgGammes.Rows(FgGammes.Row).UserData).OrderBy(Function(Decor) Decor.tCouleur).ToList
            If dsiDATA.RecordExist(MListDecors) And MiMatiere > -1 And FgGammes.Rows(FgGammes.Row).UserData > -1 Then
                Dim Row As Row
                Dim Decor As Velox300.tbl_CouleursRow
                For Each Decor In MListDecors
                    Row = FgDecors.Rows.Add
                    Row.UserData = Decor.iCouleur
                    Row.Item(1) = Decor.tCouleur
                    Row.Item(2) = Decor.sPlusValue
                Next
                If FgDecors.Rows.Count > 1 Then FgDecors.Rows(FgDecors.Rows.Count - 1).UserData = -1
            End If
        End If
        ' Columns 1 to 3 are resized even when only the header remains.
        FgDecors.AutoSizeCols(1, 3, 0)
        FgDecors.EndUpdate()
    End Sub

#End Region
End Class
