' Supports the article editing form: the optional price grid, the list of items copied from an
' origin list into a destination list, the drawing and image pickers, the tree of article groups
' saved through a table adapter, and the combo boxes filled from lookup tables. Edits reach the
' form's change state by calling ModificationDonnees or by setting bModification directly and
' enabling the "id_sauver" tool. Group nodes are named "G" followed by the group id, and "G0" is
' the root, which cannot be renamed or deleted. The load handler fills the lists, makes a blank
' article current, calls Debut, and only then clears the add and change flags.
#Region " Imports "

Imports Velox300
Imports Velox300.v_mod_DbVelox
Imports Velox300.dsiDATA
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinListView

#End Region

Partial Public Class FrmMajArticles
    Inherits System.Windows.Forms.Form

#Region " Variables Modules "


#End Region

#Region " Variables Locales "


#End Region

#Region " Procedures Sub "

#Region " Traitements Locaux "


    ''' <summary>
    ''' Runs on both CheckedChanged and Click, so one mouse click can run it twice. When the box is
    ''' unchecked, grid text is present and DepuisFichier is False, the user is asked to confirm,
    ''' with No as the default button. Yes disables and clears the grid section. No checks the box
    ''' again.
    ''' </summary>
    Private Sub ChkGrille_CheckedChanged(sender As Object, e As EventArgs) Handles ChkGrille.CheckedChanged, ChkGrille.Click

        Dim mtMessage As String = d_TraduitTexte("ConfirmerSuppressionGrille?")

        ' Called before any branch, so the form counts as changed even when the user refuses the
        ' removal.
        ModificationDonnees()

        If ChkGrille.Checked = False Then
            If DepuisFichier = False And Not (String.IsNullOrEmpty(TxtGrille.Text.Trim)) Then

                If d_Message(mtMessage, "", Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button2, Msg_Style.Application) = MsgBoxResult.Yes Then
                    GrpGrille.Enabled = False
                    For Each Ctrl As Control In GrpGrille.Controls
                        Ctrl.Enabled = GrpGrille.Enabled
                    Next

                    ChkPasExact.Enabled = False
                    ChkPasExact.Checked = False
                    TxtGrille.Text = String.Empty
                    LblFormatImport.Text = String.Empty
                    LblFichierImport.Text = String.Empty
                    UsbFormatEtFichier()


                    ' Resets rows 1 and 2 in columns 1 to 3, the columns that the load handler
                    ' captions Min, Max and Pas.
                    FgInitGrille(1, 1) = 0
                    FgInitGrille(1, 2) = 0
                    FgInitGrille(1, 3) = 0
                    FgInitGrille(2, 1) = 0
                    FgInitGrille(2, 2) = 0
                    FgInitGrille(2, 3) = 0

                Else
                    ' Setting Checked again raises CheckedChanged, and the nested call takes the
                    ' checked branch and enables GrpGrille. The loop below then copies that
                    ' enabled state to each child control.
                    ChkGrille.Checked = True

                    For Each Ctrl As Control In GrpGrille.Controls
                        Ctrl.Enabled = GrpGrille.Enabled
                    Next
                End If

            Else

                GrpGrille.Enabled = False
                For Each Ctrl As Control In GrpGrille.Controls
                    Ctrl.Enabled = GrpGrille.Enabled
                Next

                ChkPasExact.Enabled = False
                ChkPasExact.Checked = False

            End If
        Else

            GrpGrille.Enabled = True
            ' Same effect as the For Each loops above, but indexed with Short, so the count is
            ' converted to Short first.
            For i As Short = 0 To CShort(GrpGrille.Controls.Count - 1S)
                GrpGrille.Controls(i).Enabled = GrpGrille.Enabled
            Next

            ChkPasExact.Enabled = True

        End If

    End Sub

    Private Sub ChkNonRemise_CheckedChanged(sender As Object, e As EventArgs) Handles ChkNonRemise.CheckedChanged

        ModificationDonnees()

    End Sub

    Private Sub ChkPasExact_CheckedChanged(sender As Object, e As EventArgs) Handles ChkPasExact.CheckedChanged

        ModificationDonnees()

    End Sub

    ''' <summary>
    ''' Trims and upper-cases the key before looking for any destination item whose key equals it,
    ''' so the match depends on keys being stored in that form.
    ''' </summary>
    Private Function ContainKey(ByVal Key As String) As Boolean

        Key = Key.Trim.ToUpper

        Return (From Item In LstDestination.Items
                Where Item.Key = Key
                Select Item).ToList.Count > 0

    End Function

    ''' <summary>
    ''' Returns one more than the number of destination items whose Value equals OldValue. For
    ''' example, two existing copies of a value give 3.
    ''' </summary>
    Private Function ItemNewKey(ByVal OldValue As String) As Integer

        Return (From Item As UltraListViewItem In LstDestination.Items
                Where Item.Value.Equals(OldValue)
                Select Item).ToList.Count + 1

    End Function

    ''' <summary>
    ''' Copies only the first selected origin item. Its key is the origin key followed by a number,
    ''' starting from ItemNewKey and raised until no destination key matches, ignoring case. For
    ''' example, origin key "A" with A1 and A2 already present starts at 3, and moves to 4 if an
    ''' "A3" already exists. Nothing happens when nothing is selected.
    ''' </summary>
    Private Sub BtnAjouterClick()

        If LstOrigine.SelectedItems.Count > 0 Then
            Dim NewItem As New UltraListViewItem
            Dim n As Integer
            n = ItemNewKey(LstOrigine.SelectedItems(0).Value)
            Do While (From Item As UltraListViewItem In LstDestination.Items
                      Where String.Equals(Item.Key, CStr(LstOrigine.SelectedItems(0).Key & n), StringComparison.OrdinalIgnoreCase)).Any
                n += 1
            Loop
            NewItem.Key = CStr(LstOrigine.SelectedItems(0).Key & n)
            NewItem.Value = LstOrigine.SelectedItems(0).Value
            LstDestination.Items.Add(NewItem)

            ModificationDonnees()
        End If

    End Sub


    Private Sub BtnAjouter_Click(sender As Object, e As EventArgs) Handles BtnAjouter.Click

        BtnAjouterClick()

    End Sub

    Private Sub DessinArticle_DoubleClick(sender As Object, e As EventArgs) Handles DessinArticle.DoubleClick

        FrmListDessin()

    End Sub

    Private Sub BtnListe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnListeDessin.Click

        FrmListDessin()

    End Sub

    ''' <summary>
    ''' The drawing is loaded only when the dialog reports GbDessinOk and GIndex falls inside
    ''' GImgListeDessin. Its binBMP bytes are read through a memory stream. TxtDessin is set from
    ''' DessinNumeroEnregistrement, not from the dialog.
    ''' </summary>
    Private Sub FrmListDessin()

        FrmListeDessins.ShowDialog(Me)

        If FrmListeDessins.GbDessinOk = True Then
            If FrmListeDessins.GImgListeDessin IsNot Nothing Then
                If FrmListeDessins.GIndex >= 0 And FrmListeDessins.GIndex < FrmListeDessins.GImgListeDessin.Count Then
                    DessinArticle.Image = System.Drawing.Image.FromStream(New System.IO.MemoryStream(FrmListeDessins.GImgListeDessin(FrmListeDessins.GIndex).binBMP))
                    TxtDessin.Text = DessinNumeroEnregistrement.ToString
                End If
            End If
        End If

        ' Libération des ressources
        FrmListeDessins.Dispose()

    End Sub

    Private Sub BtnGrille_Click(sender As Object, e As EventArgs) Handles BtnGrille.Click

        FrmGrille()

    End Sub

    ''' <summary>
    ''' AjusteGrille runs before the current grid text, import file and import format are passed to
    ''' the grid dialog. Nothing is read back from the dialog here.
    ''' </summary>
    Private Sub FrmGrille()

        AjusteGrille()

        FrmMajGrille.MtGrille = TxtGrille.Text
        FrmMajGrille.MtFichierImport = LblFichierImport.Text
        FrmMajGrille.MtFormatImport = LblFormatImport.Text

        FrmMajGrille.ShowDialog(Me)

        ' Libération des ressources
        FrmMajGrille.Dispose()

    End Sub


    ''' <summary>
    ''' Removes only the first selected item. The selection is cleared before removal, and the
    ''' remove button is disabled once the destination list is empty.
    ''' </summary>
    Private Sub BtnSupprimerClick()

        Dim Item As UltraListViewItem
        If LstDestination.SelectedItems.Count > 0 Then
            Item = LstDestination.SelectedItems(0)
            LstDestination.SelectedItems.Clear()
            LstDestination.Items.Remove(Item)
            BtnSupprimer.Enabled = LstDestination.Items.Count > 0
            ModificationDonnees()

        End If

    End Sub

    Private Sub BtnSupprimer_Click(sender As Object, e As EventArgs) Handles BtnSupprimer.Click

        BtnSupprimerClick()

    End Sub

#End Region

#End Region

#Region " Procedures LienVersDonnees "

#Region " Groupe "

    Private Sub v_frm_MajArticles_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim LeftLabel As Integer
        Dim LeftTextBox As Integer
        Dim TabIndexText As Integer

        ' The icon is taken from FrmMajAffaires, and the wait state opened here is closed by
        ' d_FinAttente near the end.
        Icon = FrmMajAffaires.Icon
        d_DebutAttente(False)
        d_FrmModalLoad(Me)

        ' Traductions
        Text = GtNomLogicielCourt & " : " & Text
        MtTxtGrp = d_TraduitTexte("Groupe")
        MtTxtFormat = d_TraduitTexte("Format import")
        MtTxtFichier = d_TraduitTexte("Fichier import")
        FgInitGrille.Cols(1).Caption = d_TraduitTexte("Min")
        FgInitGrille.Cols(2).Caption = d_TraduitTexte("Max")
        FgInitGrille.Cols(3).Caption = d_TraduitTexte("Pas")
        d_TraduitUTC(Onglets)

        ' Saved after the software name prefix is added, so OldCaption holds the translated,
        ' prefixed title.
        OldCaption = Text

        tvw_Subs.Tvw_SetWindowTheme(Tvw.Handle)
        OngletsSelectedTabChanged(0)

        RemplirListArticle()
        ' A blank article is the current one until Debut shows the first on file, so that an
        ' articles file with none opens and takes its first.
        Garticle = DataTableArticles.Newtbl_ArticlesRow
        ' A blank reference on the new unsaved row marks that no article has been shown yet.
        Garticle.tReference = String.Empty

        zListeGammes(CboGamme)
        zListeGammes(CboGammeCompatible)
        zListeRegroupements(CboRegroupement)

        ' When this display flag is set, the width and height price fields swap vertical positions
        ' and tab order, so the two fields appear in the opposite order.
        If CInt(ReadFlag("E_Affichage_HxL")) <> 0 Then

            LeftLabel = LblPrixLargeur.Top
            LeftTextBox = TxtPrixLargeur.Top
            TabIndexText = TxtPrixLargeur.TabIndex

            LblPrixLargeur.Top = LblPrixHauteur.Top
            TxtPrixLargeur.Top = TxtPrixHauteur.Top
            TxtPrixLargeur.TabIndex = TxtPrixHauteur.TabIndex

            LblPrixHauteur.Top = LeftLabel
            TxtPrixHauteur.Top = LeftTextBox
            TxtPrixHauteur.TabIndex = TabIndexText

        End If

        ' Paramètres et Affichage    
        Debut()

        'init
        bAjout = False
        bModification = False

        ' Adding needs origin items and removing needs destination items. BtnSupprimerClick keeps
        ' the remove button in step afterwards.
        BtnAjouter.Enabled = LstOrigine.Items.Count > 0
        BtnSupprimer.Enabled = LstDestination.Items.Count > 0

        ShowGrp(Tvw)

        d_FinAttente()

        ' Si augmentation de prix : démarrage
        If MbAugmentationPrix = True Then
            ' The timer is enabled only after loading ends, so the price increase starts on a
            ' fully displayed form.
            TmrDemarrage.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' A new group is added only when the name dialog is not cancelled and a node is selected. It
    ''' becomes a child of the selected node, and its parent id comes from that node's name.
    ''' </summary>
    Private Sub NewGrp()

        frmNomMaj.GFtTraitement = "NEWGRP"
        frmNomMaj.ShowDialog(Me)
        If frmNomMaj.GbAnnuler = False Then
            If Tvw.SelectedNode IsNot Nothing Then
                Dim IdGrp As Integer = GrpGetNewId()

                Dim childNode As TreeNode = Tvw.SelectedNode.Nodes.Add("G" & IdGrp, frmNomMaj.GFtNom)

                Dim data As tbl_GrpRow = GDataTableGrp.Newtbl_GrpRow
                data.IdGrp = IdGrp
                data.tNomGrp = frmNomMaj.GFtNom
                data.IdGrpParent = Cctrl_KeyValue(Tvw.SelectedNode.Name)
                ' The order stores the new node's depth in the tree. CByte limits it to 0 to 255
                ' and fails above that.
                data.oOrdre = CByte(childNode.Level)
                GDataTableGrp.Addtbl_GrpRow(data)

                ' The row is written to the database at once, not when the article is saved.
                GTableAdapterGrp.Update(CType(data, DataRow))
                Tvw.SelectedNode = childNode
                childNode.EnsureVisible()
            End If

        End If
        frmNomMaj.Dispose()

    End Sub

    ''' <summary>
    ''' The root "G0" is skipped. The name dialog opens with the current text, and the node and row
    ''' change only if the row is found by id.
    ''' </summary>
    Private Sub RenGrp()

        If Tvw.SelectedNode IsNot Nothing Then
            If Tvw.SelectedNode.Name.Equals("G0") = False Then

                Dim data As tbl_GrpRow
                Dim IdGrp As Integer

                frmNomMaj.GFtNom = Tvw.SelectedNode.Text
                frmNomMaj.GFtTraitement = "RENGRP"
                frmNomMaj.ShowDialog(Me)
                If frmNomMaj.GbAnnuler = False Then
                    IdGrp = Cctrl_KeyValue(Tvw.SelectedNode.Name)
                    data = GDataTableGrp.FindByIdGrp(IdGrp)
                    If RecordExist(data) = True Then
                        Tvw.SelectedNode.Text = frmNomMaj.GFtNom
                        data.tNomGrp = frmNomMaj.GFtNom
                        GTableAdapterGrp.Update(CType(data, DataRow))
                    End If
                End If
                frmNomMaj.Dispose()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Deletes without confirmation. Tvw_AfterSelect enables the delete tool only for non-root
    ''' groups that have no child nodes and no articles.
    ''' </summary>
    Private Sub DelGrp()
        If Tvw.SelectedNode IsNot Nothing Then
            If Tvw.SelectedNode.Name.Equals("G0") = False Then

                Dim data As tbl_GrpRow
                Dim IdGrp As Integer

                IdGrp = Cctrl_KeyValue(Tvw.SelectedNode.Name)
                data = GDataTableGrp.FindByIdGrp(IdGrp)

                If RecordExist(data) = True Then
                    ' Delete only marks the row. Update sends the deletion, and the row is taken
                    ' out of the table below only if it is still there after the update.
                    data.Delete()
                    GTableAdapterGrp.Update(CType(data, DataRow))

                    If GDataTableGrp.Contains(data) Then
                        GDataTableGrp.Removetbl_GrpRow(data)
                    End If

                    Tvw.SelectedNode.Remove()

                End If

            End If
        End If

    End Sub

    ' Lier Article à Groupe Tvw
    Private Sub ShowLienArticleEtGrp()
        ' The group whose node name is "G" followed by the article's PtrIdGrp is selected, if that
        ' node is found.
        Dim FindNode As TreeNode = Nothing

        If Tvw_FindNode(Tvw, "G" & Garticle.PtrIdGrp, FindNode) = True Then
            Tvw.SelectedNode = FindNode
            FindNode.EnsureVisible()
        End If

        TxtImage.Text = Garticle.tImage

        ' GtCheminImages is joined directly to the file name, so it must end with a path
        ' separator. Loading the bytes through a memory stream leaves the file unlocked. A missing
        ' file clears both the picture and the stored name.
        If System.IO.File.Exists(GtCheminImages & TxtImage.Text) Then
            ImageArticle.Image = System.Drawing.Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(GtCheminImages & TxtImage.Text)))
        Else
            ImageArticle.Image = Nothing
            TxtImage.Text = String.Empty
        End If

        Tvw.Select()

    End Sub

    ''' <summary>
    ''' The image is loaded from the images folder. A file chosen elsewhere is copied there first,
    ''' replacing any file with the same name.
    ''' </summary>
    Private Sub SelectImage()

        Dim FileInfo As System.IO.FileInfo
        Dim Result As DialogResult
        Dim Ex As Exception

        Ofd.Title = d_TraduitTexte("Choisir un Fichier Image")
        Ofd.FileName = String.Empty
        Ofd.InitialDirectory = GtCheminImages
        Ofd.Filter = "Pictures(*.png;*.bmp;*.ico;*.rle;*.wmf;*.emf;*.gif;*.jpg)|*.png;*.bmp;*.ico;*.rle;*.wmf;*.emf;*.gif;*.jpg"
        Ofd.FilterIndex = 1


        Result = Ofd.ShowDialog(Me)
        If Result = Windows.Forms.DialogResult.OK Then
            FileInfo = New System.IO.FileInfo(Ofd.FileName)
            ' The folder comparison adds a trailing backslash and upper-cases both sides, so it
            ' ignores case and matches the separator that ends GtCheminImages.
            If (FileInfo.DirectoryName & "\").ToUpper.Equals(GtCheminImages.ToUpper) = False Then
                Try
                    ' If the copy fails, the error is shown only when GbVisualBasic is True, and
                    ' the method exits without changing the image or the change state.
                    System.IO.File.Copy(Ofd.FileName, GtCheminImages & FileInfo.Name, True)
                Catch ex01 As Exception
                    Ex = ex01
                    If GbVisualBasic = True Then
                        MessageBox.Show(Ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    Ofd.Dispose()
                    Exit Sub
                End Try
            End If

            ' The picture is always read from the images folder copy, and only the file name is
            ' kept in TxtImage.
            ImageArticle.Image = System.Drawing.Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(GtCheminImages & FileInfo.Name)))
            TxtImage.Text = FileInfo.Name
            bModification = True
            Utb.Tools("id_sauver").SharedProps.Enabled = True
        End If

        Ofd.Dispose()

    End Sub

    Private Sub BtnListeImage_Click(sender As Object, e As EventArgs) Handles BtnListeImage.Click

        SelectImage()

    End Sub

    Private Sub ImageArticle_DoubleClick(sender As Object, e As EventArgs) Handles ImageArticle.DoubleClick

        SelectImage()

    End Sub

    ''' <summary>
    ''' Clearing the image counts as a change and enables saving.
    ''' </summary>
    Private Sub BtnEffacerImage_Click(sender As Object, e As EventArgs) Handles BtnEffacerImage.Click

        ImageArticle.Image = Nothing
        TxtImage.Text = String.Empty
        bModification = True
        Utb.Tools("id_sauver").SharedProps.Enabled = True

    End Sub

    ''' <summary>
    ''' Returns True when no row in DataTableArticles has this group id in PtrIdGrp, so it checks
    ''' only the rows loaded in that table.
    ''' </summary>
    Private Function isEmptyGrp(ByVal IdGrp As Integer) As Boolean

        Dim data As tbl_ArticlesRow

        data = (From row As tbl_ArticlesRow In DataTableArticles
                Where row.PtrIdGrp = IdGrp).FirstOrDefault

        Return (data Is Nothing)

    End Function

    Private Sub Tvw_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles Tvw.AfterSelect

        ' Static, so its value persists between selections for the life of the form.
        Static NomNoeudPrecedent As String = String.Empty

        Dim IdGrp As Integer

        IdGrp = Cctrl_KeyValue(Tvw.SelectedNode.Name)

        If bModification = False Then
            ' A selection can only turn the change flag on. It does so when the new node's name
            ' differs from NomNoeudPrecedent, and the save tool follows the flag.
            bModification = e.Node.Name.Equals(NomNoeudPrecedent) = False
            Utb.Tools("id_sauver").SharedProps.Enabled = bModification
        End If

        UtbGrp.Tools("id_rengrp").SharedProps.Enabled = e.Node.Name.Equals("G0") = False

        ' Deleting needs a non-root node with no child nodes and no articles. Renaming needs only
        ' a non-root node.
        UtbGrp.Tools("id_delgrp").SharedProps.Enabled = e.Node.Name.Equals("G0") = False And (e.Node.Nodes.Count = 0 And isEmptyGrp(IdGrp))

        Usb.Panels("id_grp").Text = MtTxtGrp & " : " & e.Node.Text


    End Sub

#End Region

#Region " Regroupement "

    ''' <summary>
    ''' Items are sorted by tRegroupement, with oCode as the value. The old items are cleared only
    ''' when rows exist, so an empty table leaves the previous list in place.
    ''' </summary>
    Private Sub zListeRegroupements(ByRef Cbo As UltraWinEditors.UltraComboEditor)

        Dim MtText As String
        Dim List As List(Of DataRow)

        MtText = Cbo.Text

        List = (From Row As DataRow In DataTableRegroupements.Select(String.Empty, "tRegroupement ASC")).ToList

        If RecordExist(List) Then
            Cbo.ValueList.ValueListItems.Clear()
            For Each MyRowData As DataRow In List
                Cbo.ValueList.ValueListItems.Add(MyRowData("oCode"), CStr(MyRowData("tRegroupement")))
            Next

            ' A list with exactly one entry selects it automatically. AutoWidth runs in every
            ' case.
            If Cbo.ValueList.ValueListItems.Count = 1 Then
                Cbo.SelectedIndex = 0
            End If
        End If

        AutoWidth(Cbo)

    End Sub

#End Region

#Region " Gamme "

    ''' <summary>
    ''' Condition is passed to DataTable.Select as a filter expression, and the default empty string
    ''' returns all rows. Items are sorted by tGamme, with iGamme as the value.
    ''' </summary>
    Private Sub zListeGammes(ByRef Cbo As UltraWinEditors.UltraComboEditor, Optional ByVal Condition As String = "")

        Dim MtText As String
        Dim List As List(Of DataRow)

        MtText = Cbo.Text

        List = (From Row As DataRow In DataTableGammes.Select(Condition, "tGamme ASC")).ToList

        If RecordExist(List) Then
            Cbo.ValueList.ValueListItems.Clear()
            For Each MyRowData As DataRow In List
                Cbo.ValueList.ValueListItems.Add(MyRowData("iGamme"), CStr(MyRowData("tGamme")))
            Next

            If Cbo.ValueList.ValueListItems.Count = 1 Then
                Cbo.SelectedIndex = 0
            End If
        End If

        AutoWidth(Cbo)

    End Sub

#End Region

#Region " Matieres "

    ''' <summary>
    ''' Works the same way as the range list, using iMatiere and tMatiere from DataTableMatieres. An
    ''' empty result leaves the existing items unchanged.
    ''' </summary>
    Private Sub zListeMatieres(ByRef Cbo As UltraWinEditors.UltraComboEditor, Optional ByVal Condition As String = "")

        Dim MtText As String
        Dim List As List(Of DataRow)

        MtText = Cbo.Text

        List = (From Row As DataRow In DataTableMatieres.Select(Condition, "tMatiere ASC")).ToList

        If RecordExist(List) Then
            Cbo.ValueList.ValueListItems.Clear()
            For Each MyRowData As DataRow In List
                Cbo.ValueList.ValueListItems.Add(MyRowData("iMatiere"), CStr(MyRowData("tMatiere")))
            Next

            If Cbo.ValueList.ValueListItems.Count = 1 Then
                Cbo.SelectedIndex = 0
            End If
        End If

        AutoWidth(Cbo)

    End Sub

#End Region

#Region " Familles "

    ''' <summary>
    ''' Works the same way, using iFamille and tFamille, with the optional filter applied to
    ''' DataTableFamilles.
    ''' </summary>
    Private Sub zListeFamilles(ByRef Cbo As UltraWinEditors.UltraComboEditor, Optional ByVal Condition As String = "")

        Dim MtText As String
        Dim List As List(Of DataRow)

        MtText = Cbo.Text

        List = (From Row As DataRow In DataTableFamilles.Select(Condition, "tFamille ASC")).ToList

        If RecordExist(List) Then
            Cbo.ValueList.ValueListItems.Clear()
            For Each MyRowData As DataRow In List
                Cbo.ValueList.ValueListItems.Add(MyRowData("iFamille"), CStr(MyRowData("tFamille")))
            Next

            If Cbo.ValueList.ValueListItems.Count = 1 Then
                Cbo.SelectedIndex = 0
            End If
        End If

        AutoWidth(Cbo)

    End Sub

#End Region

#Region " Couleurs "

    ''' <summary>
    ''' Works the same way, using iCouleur and tCouleur. A single matching colour is selected
    ''' automatically.
    ''' </summary>
    Private Sub zListeCouleurs(ByRef Cbo As UltraWinEditors.UltraComboEditor, Optional ByVal Condition As String = "")

        Dim MtText As String
        Dim List As List(Of DataRow)

        MtText = Cbo.Text

        List = (From Row As DataRow In DataTableCouleurs.Select(Condition, "tCouleur ASC")).ToList

        If RecordExist(List) Then
            Cbo.ValueList.ValueListItems.Clear()
            For Each MyRowData As DataRow In List
                Cbo.ValueList.ValueListItems.Add(MyRowData("iCouleur"), CStr(MyRowData("tCouleur")))
            Next

            If Cbo.ValueList.ValueListItems.Count = 1 Then
                Cbo.SelectedIndex = 0
            End If
        End If

        AutoWidth(Cbo)

    End Sub

#End Region

#End Region

End Class
