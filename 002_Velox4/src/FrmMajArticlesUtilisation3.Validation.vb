Imports Velox4.DB_Struct.t_Article
Imports Velox4.DB_Struct.t_Devis
Imports DF_Travail
Imports Infragistics.Win.UltraWinToolbars
Partial Public Class FrmMajArticlesUtilisation3
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#Region "declarations Grille Gammes"
#End Region

    ' Barre Gamme

#Region "declarations Grille Familles"
#End Region

    ' Barre Famille

#Region "declarations Grille decors"
#End Region

    ' Barre Décors
#End Region

#Region "Gestion des erreurs"
    ''' <summary>
    ''' Validates every edit in the ranges grid while MbGamOK is True. The label comes from the
    ''' editor when column 1 is edited, otherwise from column 1 of the row. It is trimmed and
    ''' compared, ignoring case, with the ranges of MiMatiere and those whose material is 0.
    ''' </summary>
    Private Sub FgGammes_ValidateEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.ValidateEditEventArgs) Handles FgGammes.ValidateEdit
        If Not MbGamOK Then Exit Sub
        'Recupere la liste des gammes de la matiere
        Dim tGammes = From Gam In DataTableGammes Where (Gam.iMatiereValeur = MiMatiere Or Gam.iMatiereValeur = 0) Select Gam.tGamme
        Dim lsListeGammes As List(Of String) = tGammes.ToList
        'recupere le libelle 
        Dim lsLibelle As String
        Select Case e.Col
            Case 1
                lsLibelle = FgGammes.Editor.Text
            Case Else
                lsLibelle = FgGammes(e.Row, 1) & String.Empty
        End Select

        lsLibelle = lsLibelle.Trim
        FgGammes.BeginUpdate()
        'Test si le libelle existe déjà
        If lsListeGammes.Contains(lsLibelle, New StringComparer) Then
            ' A row whose UserData is -1 is removed when its label repeats an existing one. Any
            ' other row gets back MtGamme in column 1, or keeps the typed number for columns 2 to
            ' 4, and is saved under MtGamme.
            If FgGammes.Rows(FgGammes.Row).UserData = -1 Then
                ' passe en ajout de ligne
                FgGammes.Editor.Text = String.Empty
                FgGammes.RemoveItem(FgGammes.Row)
            Else
                ' remet la valeur initiale
                Select Case e.Col
                    Case 1
                        FgGammes.Editor.Text = MtGamme
                    Case 2
                        MsPlusValueGamme = d_txtNumVal(FgGammes.Editor.Text)
                    Case 3
                        MsRemFournGamme = d_txtNumVal(FgGammes.Editor.Text)
                    Case 4
                        MsValeurDeviseGamme = d_txtNumVal(FgGammes.Editor.Text)
                End Select
                SauverGamme(MtGamme)

            End If
        Else
            'Dans le cas d'une modif de gamme, le libelle n'existe pas et n'est pas sauvé
            'il faut sauver avant le passage de colonne
            Dim lsLibellePrécédent = String.Empty
            ' MiGamme follows the edited row from here, so the family and decor lookups filter on
            ' this range afterwards.
            MiGamme = FgGammes.Rows(e.Row).UserData
            Select Case e.Col
                Case 1
                    lsLibellePrécédent = FgGammes.Editor.Text.Trim
                    MtGamme = FgGammes.Editor.Text.Trim

                Case 2
                    MsPlusValueGamme = d_txtNumVal(FgGammes.Editor.Text)

                Case 3
                    MsRemFournGamme = d_txtNumVal(FgGammes.Editor.Text)

                Case 4
                    MsValeurDeviseGamme = d_txtNumVal(FgGammes.Editor.Text)

            End Select

            ' lsLibellePrécédent is only filled by a column 1 edit. Edits in columns 2 to 4
            ' therefore land here and write the stored value back to the editor instead of saving.
            ' The row is removed only when MtGamme is empty as well.
            If String.IsNullOrEmpty(lsLibellePrécédent) Then
                'remet toutes les cellules à blanc et supprimer la ligne
                Select Case e.Col
                    Case 1
                        FgGammes.Editor.Text = MtGamme
                    Case 2
                        FgGammes.Editor.Text = d_txtNumVal(MsPlusValueGamme)
                    Case 3
                        FgGammes.Editor.Text = d_txtNumVal(MsRemFournGamme)
                    Case 4
                        FgGammes.Editor.Text = d_txtNumVal(MsValeurDeviseGamme)
                End Select
                If String.IsNullOrEmpty(lsLibellePrécédent) And String.IsNullOrEmpty(MtGamme) Then
                    FgGammes.Editor.Text = String.Empty
                    FgGammes.RemoveItem(FgGammes.Row)
                End If
            Else
                SauverGamme(lsLibellePrécédent)
            End If
        End If
        ' Sizes columns 1 to 5 with no extra space. This runs on every path, before EndUpdate.
        FgGammes.AutoSizeCols(1, 5, 0)
        FgGammes.EndUpdate()
        ' After any validation the range buttons stay disabled until something enables them again.
        MAnnulGam.SharedProps.Enabled = False
        MSaveGam.SharedProps.Enabled = False
        MDelGam.SharedProps.Enabled = False

    End Sub

    ''' <summary>
    ''' Same rules as the ranges grid. Only families matching the current material and range
    ''' are compared, with 0 matching any of them.
    ''' </summary>
    Private Sub FgFamilles_ValidateEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.ValidateEditEventArgs) Handles FgFamilles.ValidateEdit
        If Not MbFamOK Then Exit Sub
        'Recupere la liste des familles de la gamme de la matière
        Dim tFamilles = From Fam In DataTableFamilles Where (Fam.iMatiereValeur = MiMatiere Or Fam.iMatiereValeur = 0) And _
                                                       (Fam.iGammeValeur = MiGamme Or Fam.iGammeValeur = 0) Select Fam.tFamille
        Dim lsListeFamilles As List(Of String) = tFamilles.ToList
        'recupere le libelle 
        Dim lsLibelle As String
        Select Case e.Col
            Case 1
                lsLibelle = FgFamilles.Editor.Text
            Case Else
                lsLibelle = FgFamilles(e.Row, 1) & String.Empty
        End Select

        lsLibelle = lsLibelle.Trim
        FgFamilles.BeginUpdate()
        'Test si le libelle existe déjà
        If lsListeFamilles.Contains(lsLibelle, New StringComparer) Then
            If FgFamilles.Rows(FgFamilles.Row).UserData = -1 Then
                ' passe en ajout de ligne
                FgFamilles.Editor.Text = String.Empty
                FgFamilles.RemoveItem(FgFamilles.Row)
            Else
                ' remet la valeur initiale
                Select Case e.Col
                    Case 1
                        FgFamilles.Editor.Text = MtFamille
                    Case 2
                        MsRemFournFamille = d_txtNumVal(FgFamilles.Editor.Text)
                End Select
                SauverFamille(MtFamille)

            End If
        Else
            'Dans le cas d'une modif de famille, le libelle n'existe pas et n'est pas sauvé
            'il faut sauver avant le passage de colonne
            Dim lsLibellePrécédent = String.Empty
            ' MiFamille is read from the row before the save, so the next lookup filters on this
            ' family.
            MiFamille = FgFamilles.Rows(e.Row).UserData
            Select Case e.Col
                Case 1
                    lsLibellePrécédent = FgFamilles.Editor.Text.Trim
                    MtFamille = FgFamilles.Editor.Text.Trim

                Case 2
                    MsRemFournFamille = d_txtNumVal(FgFamilles.Editor.Text)

            End Select

            ' Column 2 edits keep lsLibellePrécédent empty, so the discount is put back in the
            ' editor rather than saved.
            If String.IsNullOrEmpty(lsLibellePrécédent) Then
                'remet toutes les cellules à blanc et supprimer la ligne
                Select Case e.Col
                    Case 1
                        FgFamilles.Editor.Text = MtFamille
                    Case 2
                        FgFamilles.Editor.Text = d_txtNumVal(MsRemFournFamille)
                End Select
                If String.IsNullOrEmpty(lsLibellePrécédent) And String.IsNullOrEmpty(MtFamille) Then
                    FgFamilles.Editor.Text = String.Empty
                    FgFamilles.RemoveItem(FgFamilles.Row)
                End If
            Else
                SauverFamille(lsLibellePrécédent)
            End If
        End If
        ' Sizes columns 1 to 3 of the families grid with no extra space.
        FgFamilles.AutoSizeCols(1, 3, 0)
        FgFamilles.EndUpdate()
        MAnnulFam.SharedProps.Enabled = False
        MSaveFam.SharedProps.Enabled = False
        MDelFam.SharedProps.Enabled = False

    End Sub

    ''' <summary>
    ''' Same rules again for decors, read from DataTableCouleurs and filtered on material and
    ''' range, with 0 matching any of them.
    ''' </summary>
    Private Sub FgDecors_ValidateEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.ValidateEditEventArgs) Handles FgDecors.ValidateEdit
        If Not MbDecOK Then Exit Sub
        'Recupere la liste des décors de la famille de la gamme de la matière
        Dim tDecors = From Dec In DataTableCouleurs Where (Dec.iMatiereValeur = MiMatiere Or Dec.iMatiereValeur = 0) And _
                                                       (Dec.iGammeValeur = MiGamme Or Dec.iGammeValeur = 0) Select Dec.tCouleur
        Dim lsListeDecors As List(Of String) = tDecors.ToList
        'recupere le libelle 
        Dim lsLibelle As String
        Select Case e.Col
            Case 1
                lsLibelle = FgDecors.Editor.Text
            Case Else
                lsLibelle = FgDecors(e.Row, 1) & String.Empty
        End Select

        lsLibelle = lsLibelle.Trim
        FgDecors.BeginUpdate()
        'Test si le libelle existe déjà
        If lsListeDecors.Contains(lsLibelle, New StringComparer) Then
            If FgDecors.Rows(FgDecors.Row).UserData = -1 Then
                ' passe en ajout de ligne
                FgDecors.Editor.Text = String.Empty
                FgDecors.RemoveItem(FgDecors.Row)
            Else
                ' remet la valeur initiale
                Select Case e.Col
                    Case 1
                        FgDecors.Editor.Text = MtDecor
                    Case 2
                        MsPlusValueDecors = d_txtNumVal(FgDecors.Editor.Text)

                End Select
                SauverDecor(MtDecor)

            End If
        Else
            'Dans le cas d'une modif de décor, le libelle n'existe pas et n'est pas sauvé
            'il faut sauver avant le passage de colonne
            Dim lsLibellePrécédent = String.Empty
            ' MiDecor is read from the row before any save, so later decor lookups use this row's
            ' value.
            MiDecor = FgDecors.Rows(e.Row).UserData
            Select Case e.Col
                Case 1
                    lsLibellePrécédent = FgDecors.Editor.Text.Trim
                    MtDecor = FgDecors.Editor.Text.Trim

                Case 2
                    MsPlusValueDecors = d_txtNumVal(FgDecors.Editor.Text)

            End Select

            ' Column 2 edits put MsPlusValueDecors back in the editor without saving. The row is
            ' removed only when MtDecor is also empty.
            If String.IsNullOrEmpty(lsLibellePrécédent) Then
                'remet toutes les cellules à blanc et supprimer la ligne
                Select Case e.Col
                    Case 1
                        FgDecors.Editor.Text = MtDecor
                    Case 2
                        FgDecors.Editor.Text = d_txtNumVal(MsPlusValueDecors)
                End Select
                If String.IsNullOrEmpty(lsLibellePrécédent) And String.IsNullOrEmpty(MtDecor) Then
                    FgDecors.Editor.Text = String.Empty
                    FgDecors.RemoveItem(FgDecors.Row)
                End If
            Else
                SauverDecor(lsLibellePrécédent)
            End If
        End If
        FgDecors.AutoSizeCols(1, 3, 0)
        FgDecors.EndUpdate()
        MAnnulDec.SharedProps.Enabled = False
        MSaveDec.SharedProps.Enabled = False
        MDelDec.SharedProps.Enabled = False

    End Sub

#End Region
    ''' <summary>
    ''' Disposing the default instance after the modal dialog closes makes the next access build a
    ''' fresh form.
    ''' </summary>
    Private Sub Voir()
        FrmVueClassification.ShowDialog(Me)
        FrmVueClassification.Dispose()
    End Sub

    Private Sub Utb_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Utb.ToolClick
        ' Ends the edits in all four grids first, so their ValidateEdit handlers save or remove
        ' rows before the chosen action runs.
        FgMatieres.FinishEditing()
        FgGammes.FinishEditing()
        FgFamilles.FinishEditing()
        FgDecors.FinishEditing()

        ' Keys must match the toolbar tool keys exactly. An unknown key does nothing.
        Dim lsAction As String = e.Tool.Key
        Select Case lsAction
            Case "id_newmat" : zNewMatiere()
            Case "id_savemat" : zSauverMatiere()
            Case "id_delmat" : zDeleteMat()
            Case "id_annulmat" : zAnnulerMat()

            Case "id_newgam" : zNewGamme()
            Case "id_savegam" : zSauverGamme()
            Case "id_delgam" : zDeleteGam()
            Case "id_annulgam" : zAnnulerGam()

            Case "id_newfam" : zNewFamille()
            Case "id_savefam" : zSauverFamille()
            Case "id_delfam" : zDeleteFam()
            Case "id_annulfam" : zAnnulerFam()

            Case "id_newdec" : zNewDecor()
            Case "id_savedec" : zSauverDecor()
            Case "id_deldec" : zDeleteDec()
            Case "id_annuldec" : zAnnulerDec()

            Case "id_close" : Fermer()
            Case "id_voir" : Voir()

        End Select

    End Sub

    Private Sub Fermer()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Comparer used by the duplicate-label checks: case-insensitive under the current culture,
    ''' with Nothing handled as an empty string.
    ''' </summary>
    Private Class StringComparer
        Implements IEqualityComparer(Of String)

        Public Function Equals1(ByVal tStr1 As String, ByVal tStr2 As String) As Boolean Implements IEqualityComparer(Of String).Equals
            ' Appending String.Empty turns Nothing into "", so Nothing and "" compare equal and
            ' Equals never runs on a null reference.
            tStr1 &= String.Empty
            tStr2 &= String.Empty
            Return tStr1.Equals(tStr2, StringComparison.CurrentCultureIgnoreCase)
        End Function

        Public Function GetHashCode1(ByVal tStr1 As String) As Integer Implements IEqualityComparer(Of String).GetHashCode
            ' Nothing is hashed as "".
            tStr1 &= String.Empty
            Return tStr1.GetHashCode()
        End Function
    End Class

End Class
