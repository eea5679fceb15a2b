' Event handlers for the article maintenance form. Edits reach ModificationDonnees through the
' value-change handlers. Leaving the current article by closing, New or Open first goes through
' AnnulerDeplacement, which can save through InitSauverArticle. Toolbar keys are dispatched to
' navigation, save, save-as and delete routines. These routines work on Garticle (the current
' row), DataTableArticles with TableAdapterArticles for storage, and ListArticles for navigation,
' and they share the flags bAjout, bModification and MbNewArt. The article-type radio buttons
' rebuild the dimension choices and show or hide the groups and tab that belong to each type.
Partial Public Class FrmMajArticles
    Inherits System.Windows.Forms.Form

#Region "Variables d'etat"
#End Region

    ''' <summary>
    ''' bAjout is kept while the save prompt runs, so a new article is checked and saved as new,
    ''' and is cleared once closing goes ahead. If the user cancels closing, the saved value is put
    ''' back so the form stays in add mode.
    ''' </summary>
    Private Sub FrmMajArticles_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim MbpAjout As Boolean
        MbpAjout = bAjout
        ' Closing goes ahead only when AnnulerDeplacement reports no cancel, which means no
        ' pending change, No, or Yes with a successful save. MbFormClosing records which way it
        ' went.
        If AnnulerDeplacement() = False Then
            bAjout = False
            MbFormClosing = True
            d_FrmModalUnLoad(Me)
        Else
            e.Cancel = True
            bAjout = MbpAjout
            MbFormClosing = False
        End If
        ' This is cleared on both paths, so TmrDemarrage stops calling AugmentationPrix even when
        ' the user cancels closing.
        MbAugmentationPrix = False
    End Sub


#Region "Properties"
#End Region

#Region "Variables Privees"
#End Region

    Private Sub FrmMajArticles_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' bModification is reset after these calls. Any value-change events raised while the
        ' article and its links are being shown therefore do not make the first navigation ask to
        ' save.
        ShowLienArticleEtGrp()
        zModificationTB(False)
        bModification = False

    End Sub

#Region "Gestion_Formulaire"

    ''' <summary>
    ''' Returns True when the user picks Cancel, or picks Yes and the save is refused. Yes saves
    ''' before continuing and No discards the changes. With no pending change there is no prompt
    ''' and it returns False.
    ''' </summary>
    Private Function AnnulerDeplacement() As Boolean
        Dim Bannule As Boolean

        ' False is the default result, so the No answer and the case with no pending change both
        ' let the caller continue.
        Bannule = False
        If bModification = True Then
            Select Case MessageBox.Show(d_TraduitTexte("ModificationsNonSauvees!Sauver?"), "", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case Windows.Forms.DialogResult.Yes
                    ' A failed save (InitSauverArticle returning False when the reference is
                    ' rejected) becomes a cancel, so the caller does not move away from the
                    ' unsaved data.
                    Bannule = Not InitSauverArticle()
                Case Windows.Forms.DialogResult.No
                Case Windows.Forms.DialogResult.Cancel
                    Bannule = True
            End Select
        End If
        AnnulerDeplacement = Bannule
    End Function


#End Region

#Region "Gestion_Boutons_Toolbar"

    ''' <summary>
    ''' Saves only when the reference passes validation, and returns whether it saved. A new row
    ''' that is not yet in a table is first put into ListArticles so navigation can reach it.
    ''' </summary>
    Public Function InitSauverArticle() As Boolean
        ' The validation result doubles as the return value. When it is False nothing below runs,
        ' and add mode and the displayed article stay as they were.
        InitSauverArticle = zVerificationReference()
        If InitSauverArticle Then
            If Garticle.RowState = DataRowState.Detached Then
                ListArticles.Add(Garticle)
            End If
            SauverArticle()
            ' Once saved, the row is no longer new. AfficherArticle then redisplays it from the
            ' saved data, and MbNewArt is dropped.
            bAjout = False
            AfficherArticle()
            MbNewArt = False
        End If
    End Function

    ''' <summary>
    ''' Fills LstDestination from mArticlesLIES, a comma-separated list of double-quoted references.
    ''' Each entry is expected to start with a quote. The closing quote is searched from position 2,
    ''' and the text between the quotes becomes the item.
    ''' </summary>
    Private Sub DecomposerArticlesLies()
        Dim Pos As Short
        Dim Chaine As String
        Dim KeyChaine As Integer
        Dim ListeOptions As String

        ListeOptions = Garticle.mArticlesLIES
        LstDestination.Items.Clear()
        If ListeOptions.Length > 0 Then
            Do
                ' For example, with "AB","C" the closing quote is at 4, so Chaine = Mid(s, 2, 2) =
                ' AB. The remainder after the quote, ,"C" plus a space, loses its leading comma
                ' and gives "C" on the next pass.
                Pos = InStr(2, ListeOptions, """")
                If Pos > 0 Then
                    Chaine = Mid(ListeOptions, 2, Pos - 2)
                    KeyChaine = ItemNewKey(Chaine)
                    ' The key joins the text with the number from ItemNewKey, so the same
                    ' reference listed twice still gets a separate item key.
                    LstDestination.Items.Add(Chaine & CStr(KeyChaine), Chaine)
                    ' The appended space keeps a remainder after the last entry. With "C" the rest
                    ' becomes spaces, InStr finds no quote, and the loop exits.
                    ListeOptions = Mid(ListeOptions & " ", Pos + 1)
                    If Strings.Left(ListeOptions, 1) = "," Then ListeOptions = Strings.Right(ListeOptions, Len(ListeOptions) - 1)
                Else
                    Exit Do
                End If
            Loop
        End If
    End Sub

    Private Sub LstDestination_ItemDoubleClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemDoubleClickEventArgs) Handles LstDestination.ItemDoubleClick
        BtnSupprimerClick()
    End Sub

    Private Sub LstDestination_ItemSelectionChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles LstDestination.ItemSelectionChanged
        ' The remove button is usable only while something is selected in the destination list.
        ' Double-click offers the same action directly.
        BtnSupprimer.Enabled = LstDestination.SelectedItems.Count > 0
    End Sub

    Private Sub LstOrigine_ItemDoubleClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemDoubleClickEventArgs) Handles LstOrigine.ItemDoubleClick
        BtnAjouterClick()
    End Sub

    Private Sub LstOrigine_ItemSelectionChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles LstOrigine.ItemSelectionChanged
        ' Mirrors the destination list: adding needs a selection in LstOrigine.
        BtnAjouter.Enabled = LstOrigine.SelectedItems.Count > 0
    End Sub

    ''' <summary>
    ''' Save-as. The shared FrmListe picker is set up to list the articles sorted on the first
    ''' column and to accept a typed value. The current reference is passed in, and the chosen or
    ''' typed key becomes the reference for the saved copy.
    ''' </summary>
    Private Sub SauverSousArticle()
        Dim Description As String
        Dim Art As Velox300.tbl_ArticlesRow

        FrmListe.MoTypeListe = FrmListe.dsiTypeListe.dsiTypeListe_Articles
        FrmListe.FgListe.DataSource = DataTableArticles
        FrmListe.FgListe.Sort(C1.Win.C1FlexGrid.SortFlags.Ascending, 0)
        FrmListe.MbSaisirValeur = True
        FrmListe.MtNouvelleValeur = String.Empty
        FrmListe.GtReference = TxtReference.Text
        FrmListe.ShowDialog(Me)
        If Not FrmListe.MbAnnule Then
            Dim MbCreer As Boolean
            MbCreer = True
            ' The key is trimmed before the lookup, so surrounding spaces do not create a second
            ' reference.
            Description = FrmListe.MtKey.Trim
            Art = DataTableArticles.FindBytReference(Description)
            bAjout = False
            ' An existing reference is overwritten only after confirmation, with No as the default
            ' button. Answering No leaves the table and the displayed article unchanged.
            If dsiDATA.RecordExist(Art) Then
                If d_Message(d_TraduitTexte("EnregistrementExisteDeja!Ecraser"), "", Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button2, Msg_Style.Application) = MsgBoxResult.Yes Then
                    ' The two-argument SauverArticle fills the existing row under the chosen
                    ' reference. That row is then pushed to the database on its own and becomes
                    ' the current article.
                    SauverArticle(Art, Description)
                    TableAdapterArticles.Update(Art)
                    Garticle = Art
                    AfficherArticle()
                End If
            Else
                ' When the reference is new, a fresh row is filled, added to the table, sent to
                ' the database, and ListArticles is rebuilt so navigation includes it.
                Garticle = DataTableArticles.Newtbl_ArticlesRow
                SauverArticle(Garticle, Description)
                DataTableArticles.Addtbl_ArticlesRow(Garticle)
                TableAdapterArticles.Update(Garticle)
                RemplirListArticle()
                AfficherArticle()
            End If
            bAjout = False
            MbNewArt = False
        End If
        ' This is disposed whether or not the user cancelled, so each save-as starts from a new
        ' default instance of the picker.
        FrmListe.Dispose()
    End Sub

    ''' <summary>
    ''' Reconfigures the form for the article type chosen by a radio button. The type is the last
    ''' character of the button name, so OptArticle3 gives 3. The translated labels live in Static
    ''' locals that persist between calls and are refreshed before the dimension combo is rebuilt.
    ''' </summary>
    Private Sub OptArticle_Click(ByVal sender As RadioButton)
        Static IndiceIHM As Short
        Static ComboLargeurHauteur As String
        Static ComboDimLargeurs As String
        Static ComboDimHauteurs As String
        Static ComboLongueur As String
        Static ComboRienDim As String
        Static ComboImprDevis As String
        Static ComboImprDevisLibre As String

        Dim Rbt As RadioButton = CType(sender, RadioButton)
        Dim IndexOption As Short = CShort(Rbt.Name.Substring(Rbt.Name.Length - 1))

        ' CheckedChanged fires for the button being cleared as well as for the one being set. Only
        ' the checked one does the work.
        If Rbt.Checked = True Then
            If IndiceIHM <> -1 Then
                ComboRienDim = d_TraduitTexte("Rien")
                ComboDimLargeurs = d_TraduitTexte("Largeur")
                ComboDimHauteurs = d_TraduitTexte("Hauteur")
                ComboLongueur = d_TraduitTexte("Longueur")
                ComboImprDevis = d_TraduitTexte("ImprDev")
                ComboImprDevisLibre = d_TraduitTexte("ImprDevLibre")
                ComboLargeurHauteur = d_TraduitTexte("Largeur et Hauteur")
            End If

            ' Each case adds only the dimension choices valid for its type, with fixed data
            ' values: 0 none, 1 width and height, 2 widths, 3 heights, 4 length. SelectedIndex 0
            ' picks the first added item. For types 0 and 3 that is value 1; for types 1, 2, 4, 5,
            ' 6 and 7 it is value 0.
            CboDimension.ValueList.ValueListItems.Clear()
            ' Storing the type in TxtOption raises its ValueChanged handler, so a type change
            ' counts as a modification.
            TxtOption.Value = IndexOption
            Select Case IndexOption
                Case 0
                    LblCompatible.Visible = False
                    CboDimension.ValueList.ValueListItems.Add(1, ComboLargeurHauteur)
                    CboDimension.SelectedIndex = 0
                    ConfigChassis()
                    GrpDessin.Visible = True
                    GrpImage.Visible = True
                    ' Tab 2 (the link tab) is shown only for types 0, 1 and 4. The drawing group
                    ' follows the same three types.
                    Onglets.Tabs(2).Visible = True
                Case 1
                    LblCompatible.Visible = False
                    CboDimension.ValueList.ValueListItems.Add(0, ComboRienDim)
                    CboDimension.ValueList.ValueListItems.Add(1, ComboLargeurHauteur)
                    CboDimension.ValueList.ValueListItems.Add(4, ComboLongueur)
                    CboDimension.SelectedIndex = 0
                    ConfigChassis()
                    CboDimension.Visible = True
                    LblDimension.Visible = True
                    TxtDessin.Text = String.Empty
                    GrpDessin.Visible = True
                    GrpImage.Visible = True
                    Onglets.Tabs(2).Visible = True
                Case 2
                    LblCompatible.Visible = True
                    CboDimension.ValueList.ValueListItems.Add(0, ComboRienDim)
                    CboDimension.ValueList.ValueListItems.Add(1, ComboLargeurHauteur)
                    CboDimension.ValueList.ValueListItems.Add(2, ComboDimLargeurs)
                    CboDimension.ValueList.ValueListItems.Add(3, ComboDimHauteurs)
                    CboDimension.ValueList.ValueListItems.Add(4, ComboLongueur)
                    CboDimension.SelectedIndex = 0
                    GrpImprDev.Text = ComboImprDevis
                    ConfigOption()
                    TxtDessin.Text = String.Empty
                    GrpDessin.Visible = False
                    GrpImage.Visible = True
                    Onglets.Tabs(2).Visible = False
                Case 3
                    LblCompatible.Visible = True
                    CboDimension.ValueList.ValueListItems.Add(1, ComboLargeurHauteur)
                    CboDimension.SelectedIndex = 0
                    GrpImprDev.Text = ComboImprDevisLibre
                    ConfigVitrage()
                    TxtDessin.Text = String.Empty
                    GrpDessin.Visible = False
                    GrpImage.Visible = True
                    Onglets.Tabs(2).Visible = False
                Case 4
                    LblCompatible.Visible = True
                    CboDimension.ValueList.ValueListItems.Add(0, ComboRienDim)
                    CboDimension.ValueList.ValueListItems.Add(1, ComboLargeurHauteur)
                    CboDimension.ValueList.ValueListItems.Add(2, ComboDimLargeurs)
                    CboDimension.ValueList.ValueListItems.Add(3, ComboDimHauteurs)
                    CboDimension.ValueList.ValueListItems.Add(4, ComboLongueur)
                    CboDimension.SelectedIndex = 0
                    GrpImprDev.Text = ComboImprDevisLibre
                    ConfigLibre()
                    GrpDessin.Visible = True
                    GrpImage.Visible = True
                    Onglets.Tabs(2).Visible = True
                Case 5, 6
                    LblCompatible.Visible = False
                    TxtGrille.Text = String.Empty
                    CboDimension.ValueList.ValueListItems.Add(0, ComboRienDim)
                    CboDimension.SelectedIndex = 0
                    GrpImprDev.Text = ComboImprDevisLibre
                    ConfigRemarque()
                    TxtDessin.Text = String.Empty
                    GrpDessin.Visible = False
                    GrpImage.Visible = True
                    Onglets.Tabs(2).Visible = False
                Case 7
                    LblCompatible.Visible = True
                    CboDimension.ValueList.ValueListItems.Add(0, ComboRienDim)
                    CboDimension.SelectedIndex = 0
                    GrpImprDev.Text = ComboImprDevis
                    ConfigOption()
                    GrpDessin.Visible = False
                    GrpImage.Visible = True
                    TxtGrille.Text = String.Empty
                    TxtDessin.Text = String.Empty
                    Onglets.Tabs(2).Visible = False
            End Select

            ' An empty drawing reference clears the preview, covering the types that blanked
            ' TxtDessin above.
            If String.IsNullOrEmpty(TxtDessin.Text) Then
                DessinArticle.Image = Nothing
            End If

            ' When the type is picked by hand rather than loaded (DepuisFichier False), range,
            ' material, family and decor go back to 0 before the screen is refreshed, since values
            ' from the previous type may not apply.
            If Not DepuisFichier Then
                TxtGamme.Value = 0
                TxtMatiere.Value = 0
                TxtFamille.Value = 0
                TxtDecor.Value = 0
                MiseAJourEcran(True)
            End If
        End If
    End Sub

    Private Sub OptArticle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptArticle0.CheckedChanged, OptArticle1.CheckedChanged, OptArticle2.CheckedChanged, OptArticle3.CheckedChanged, OptArticle4.CheckedChanged, OptArticle5.CheckedChanged, OptArticle6.CheckedChanged, OptArticle7.CheckedChanged
        OptArticle_Click(sender)
    End Sub

    ''' <summary>
    ''' Same name-suffix trick as the article type: optImprDev2 stores 2 in TxtImprDev, whose change
    ''' handler marks the article modified.
    ''' </summary>
    Private Sub optImprDev_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optImprDev0.CheckedChanged, optImprDev1.CheckedChanged, optImprDev2.CheckedChanged
        Dim Rbt As RadioButton = CType(sender, RadioButton)
        Dim IndexOption As Short = CShort(Rbt.Name.Substring(Rbt.Name.Length - 1))

        TxtImprDev.Value = IndexOption
    End Sub

    ''' <summary>
    ''' One dispatcher serves both toolbars, keyed by tool Key.
    ''' </summary>
    Private Sub Utb_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Utb.ToolClick, UtbGrp.ToolClick
        Select Case e.Tool.Key
            Case "id_newgrp"
                NewGrp()
            Case "id_rengrp"
                RenGrp()
            Case "id_delgrp"
                DelGrp()
            Case "id_nouveau"
                ' New is guarded by the save prompt here. Open does its own check inside zOuvrir,
                ' and Close is guarded by FormClosing.
                If AnnulerDeplacement() = False Then NouveauArticle()
            Case "id_ouvrir"
                zOuvrir()
            Case "id_sauver"
                ' The save result is not needed here. On failure InitSauverArticle leaves the form
                ' as it was.
                InitSauverArticle()
            Case "id_sauversous"
                SauverSousArticle()
            Case "id_supprimer"
                SupprimerArticle()
            Case "id_debut"
                Debut()
            Case "id_precedent"
                Precedent()
            Case "id_suivant"
                Suivant()
            Case "id_fin"
                Fin()
            Case "id_annuler"
                ' Cancel reloads the current article in edit mode, or restarts a blank article
                ' when adding.
                If bAjout = False Then
                    AfficherArticle()
                Else
                    NouveauArticle()
                End If
            Case "id_fermer"
                Close()
        End Select
    End Sub


    ''' <summary>
    ''' Deleting is refused in add mode, because the new row has not been stored yet. After
    ''' confirmation (default No), the row is marked deleted. Only the deleted rows are pulled out
    ''' with GetChanges and sent through the adapter.
    ''' </summary>
    Private Sub SupprimerArticle()
        Dim Message As String
        Dim DataTableSupp As DataTable

        Message = d_TraduitTexte("ConfirmerSuppression?")
        If bAjout = False Then
            If d_Message(Message, "", Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button2, Msg_Style.Application) = MsgBoxResult.Yes Then
                Garticle.Delete()
                DataTableSupp = DataTableArticles.GetChanges(DataRowState.Deleted)
                ' GetChanges gives Nothing when there are no deleted rows. In that case no update
                ' or list rebuild happens, but the form still moves to the next article.
                If dsiDATA.DataTableExists(DataTableSupp) Then
                    TableAdapterArticles.Update(CType(DataTableSupp, Velox300.tbl_ArticlesDataTable))
                    ' The row marked as deleted is still held by DataTableArticles. Removing it
                    ' and rebuilding ListArticles keeps navigation from landing on it.
                    If DataTableArticles.Contains(Garticle) Then
                        DataTableArticles.Removetbl_ArticlesRow(Garticle)
                    End If
                    RemplirListArticle()
                End If
                Suivant()
            End If
        Else
            Message = d_TraduitTexte("SuppressionInterdite!Ajout")
            d_MessageOk(Message, "", Msg_Icons.Information)
        End If
    End Sub

    Private Sub zOuvrir()
        Dim Annuler As Boolean

        ' Opening another article first goes through the save prompt. A cancel there leaves the
        ' form untouched and skips the selection dialog.
        Annuler = AnnulerDeplacement()
        If Not Annuler Then
            FrmSelectArticle.ShowDialog(Me)
            If FrmSelectArticle.GbAnnule = False Then
                bAjout = False
                ' The chosen reference is looked up in the table, and its position in ListArticles
                ' becomes the navigation index.
                Garticle = DataTableArticles.FindBytReference(FrmSelectArticle.GtReference)
                IndiceArt = ListArticles.IndexOf(Garticle)
                AfficherArticle()
                ' The navigation buttons follow the position. At the first article, Debut and
                ' Precedent are off. At the last, Suivant and Fin are off. In between, all four
                ' are on. For example, with 5 articles index 4 takes the second branch. An index
                ' of -1 matches no branch and leaves them as they were.
                If IndiceArt = 0 Then
                    Utb.Tools("id_Debut").SharedProps.Enabled = False
                    Utb.Tools("id_precedent").SharedProps.Enabled = False
                    Utb.Tools("id_Suivant").SharedProps.Enabled = True
                    Utb.Tools("id_fin").SharedProps.Enabled = True
                ElseIf IndiceArt = ListArticles.Count - 1 Then
                    Utb.Tools("id_Debut").SharedProps.Enabled = True
                    Utb.Tools("id_precedent").SharedProps.Enabled = True
                    Utb.Tools("id_Suivant").SharedProps.Enabled = False
                    Utb.Tools("id_fin").SharedProps.Enabled = False
                ElseIf (IndiceArt > 0) And (IndiceArt < ListArticles.Count - 1) Then
                    Utb.Tools("id_Debut").SharedProps.Enabled = True
                    Utb.Tools("id_precedent").SharedProps.Enabled = True
                    Utb.Tools("id_Suivant").SharedProps.Enabled = True
                    Utb.Tools("id_fin").SharedProps.Enabled = True
                End If
                Utb.Tools("id_supprimer").SharedProps.Enabled = True
            End If
            ' These run even when the selection dialog was cancelled, so the dialog is always
            ' disposed after use.
            MbNewArt = False
            FrmSelectArticle.Dispose()
        End If
    End Sub

#End Region

#Region "Gestion_Onglets"

    ''' <summary>
    ''' Only the panel of the active tab is enabled. Tab 2 also loads the options list when it is
    ''' opened. Other indexes leave the panels as they are.
    ''' </summary>
    Private Sub OngletsSelectedTabChanged(ByVal TabIndex As Integer)
        Select Case TabIndex
            Case 0
                PnlUtilisation.Enabled = True
                PnlPrix.Enabled = False
                PnlLiaison.Enabled = False
            Case 1
                PnlUtilisation.Enabled = False
                PnlPrix.Enabled = True
                PnlLiaison.Enabled = False
            Case 2
                PnlUtilisation.Enabled = False
                PnlPrix.Enabled = False
                PnlLiaison.Enabled = True
                zLireListeOptions()
        End Select

    End Sub

    Private Sub Onglets_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles Onglets.SelectedTabChanged
        OngletsSelectedTabChanged(e.Tab.Index)
    End Sub

#End Region

#Region "Gestion_Prix"

#Region "Timer"
    ''' <summary>
    ''' AugmentationPrix is called on every tick as long as MbAugmentationPrix is True. FormClosing
    ''' clears the flag.
    ''' </summary>
    Private Sub TmrDemarrage_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrDemarrage.Tick
        If MbAugmentationPrix Then
            AugmentationPrix()
        End If
    End Sub


#End Region

    ''' <summary>
    ''' Each of the value handlers below sends the edit to ModificationDonnees, the single place
    ''' where a change to the article is recorded.
    ''' </summary>
    Private Sub TxtDecor_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDecor.ValueChanged
        ModificationDonnees()
    End Sub


    Private Sub TxtDescription_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDescription.ValueChanged
        ModificationDonnees()
    End Sub

    Private Sub TxtDessin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDessin.TextChanged
        ModificationDonnees()
    End Sub

    Private Sub TxtDimension_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDimension.ValueChanged
        ModificationDonnees()
    End Sub

    Private Sub FgInitGrille_AfterEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles FgInitGrille.AfterEdit
        ModificationDonnees()
    End Sub


    Private Sub TxtFamille_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtFamille.ValueChanged
        ModificationDonnees()
    End Sub

    Private Sub TxtFamilleCompatible_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtFamilleCompatible.ValueChanged
        ModificationDonnees()
    End Sub

    Private Sub TxtGamme_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtGamme.ValueChanged
        ModificationDonnees()
    End Sub

    Private Sub TxtGammeCompatible_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtGammeCompatible.ValueChanged
        ModificationDonnees()
    End Sub

    Private Sub TxtGrille_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtGrille.ValueChanged
        ModificationDonnees()
    End Sub

    Private Sub txtLargeurMinimum_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ModificationDonnees()
    End Sub

    Private Sub txtLargeurMaximum_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ModificationDonnees()
    End Sub

    Private Sub txtHauteurMinimum_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHauteurMinimum.ValueChanged
        ModificationDonnees()
    End Sub

    Private Sub txtHauteurMaximum_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHauteurMaximum.ValueChanged
        ModificationDonnees()
    End Sub

    Private Sub TxtImprDev_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtImprDev.ValueChanged
        ModificationDonnees()
    End Sub


    ''' <summary>
    ''' Leaving a width field hands the control to the shared numeric helper, with False as its
    ''' second argument. The matching GotFocus handlers below use d_txtGotFocus.
    ''' </summary>
    Private Sub txtLargeurMinimum_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLargeurMinimum.LostFocus
        d_txtNumLostFocus(txtLargeurMinimum, False)
    End Sub

    Private Sub txtLargeurMaximum_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLargeurMaximum.LostFocus
        d_txtNumLostFocus(txtLargeurMaximum, False)
    End Sub

    ''' <summary>
    ''' This one handler covers both width fields, so a change to either is recorded once through
    ''' ModificationDonnees.
    ''' </summary>
    Private Sub txtLargeurMinimum_ValueChanged_1(sender As Object, e As EventArgs) Handles txtLargeurMinimum.ValueChanged, txtLargeurMaximum.ValueChanged
        ModificationDonnees()
    End Sub

    Private Sub txtLargeurMinimum_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLargeurMinimum.GotFocus
        d_txtGotFocus(txtLargeurMinimum)
    End Sub

    Private Sub txtLargeurMaximum_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLargeurMaximum.GotFocus
        d_txtGotFocus(txtLargeurMaximum)
    End Sub

    Private Sub TxtComplementL_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtComplementL.ValueChanged
        ModificationDonnees()
    End Sub

    Private Sub TxtComplementH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtComplementH.ValueChanged
        ModificationDonnees()
    End Sub

    Private Sub TxtMatiere_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMatiere.ValueChanged
        ModificationDonnees()
    End Sub


    Private Sub TxtMatiereCompatible_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMatiereCompatible.ValueChanged
        ModificationDonnees()
    End Sub

    Private Sub TxtOption_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtOption.ValueChanged
        ModificationDonnees()
    End Sub

    Private Sub TxtPrixForfait_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPrixForfait.ValueChanged
        ModificationDonnees()
    End Sub

    Private Sub TxtPrixLargeur_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPrixLargeur.ValueChanged
        ModificationDonnees()
    End Sub

    Private Sub TxtPrixHauteur_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPrixHauteur.ValueChanged
        ModificationDonnees()
    End Sub

    Private Sub TxtPrixLongueur_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPrixLongueur.ValueChanged
        ModificationDonnees()
    End Sub

    Private Sub TxtPrixPerimetre_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPrixPerimetre.ValueChanged
        ModificationDonnees()
    End Sub

    Private Sub TxtPrixSurface_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPrixSurface.ValueChanged
        ModificationDonnees()
    End Sub

#End Region

    ''' <summary>
    ''' Cancelling BeforeExitEditMode keeps the user in the reference field until
    ''' zVerificationReference accepts the value.
    ''' </summary>
    Private Sub TxtReference_BeforeExitEditMode(ByVal sender As System.Object, ByVal e As Infragistics.Win.BeforeExitEditModeEventArgs) Handles TxtReference.BeforeExitEditMode
        If zVerificationReference() Then
            Return
        End If
        e.Cancel = True
    End Sub

#Region "Methodes"


    ''' <summary>
    ''' Only the argument is trimmed and upper-cased. Stored tReference values are compared exactly
    ''' as they are. For example, " ab " finds a row stored as AB but not one stored as ab.
    ''' </summary>
    Private Function zExisteReference(ByVal Reference As String) As Boolean
        Reference = Reference.Trim.ToUpper
        Dim query = From UneReference As Velox300.tbl_ArticlesRow In DataTableArticles _
                    Where UneReference.tReference = Reference Select UneReference.tReference

        Return query.ToList.Count > 0
    End Function

#End Region

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
