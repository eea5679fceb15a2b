''' <summary>
''' Lets the user pick one article reference and hands it back to the caller through GtReference,
''' with GbAnnule telling whether the pick was cancelled. The grid lists articles either for the
''' group selected in the tree (ShoWArticleByGrp, TraiterRs) or, once the search box holds text, by
''' reference prefix across all groups (ShowArticleBySearch), with the tree panel collapsed and the
''' group column shown. When GbDepuisAffaire is set, the caller's condition fields and the checked
''' toolbar state button are built into a DataTable.Select expression kept in Filtre, which the
''' affaire listings and the search apply. Hovering a row pops up an image read from a file or from
''' a drawing blob in DataTableDessins. InitUtbTools must run before anything reads the toolbar
''' fields.
''' </summary>
Public Class FrmSelectArticle

#Region " Variable Public "

    ''' <summary>
    ''' Result for the caller: the reference column of the chosen row, or empty when the form closes
    ''' without a selection.
    ''' </summary>
    Public GtReference As String

    ''' <summary>
    ''' Set by the caller before showing; when True the state buttons are shown and listings go
    ''' through Filtre, otherwise the whole articles table is listed by group.
    ''' </summary>
    Public GbDepuisAffaire As Boolean
    ''' <summary>
    ''' Starts True so that any close not passing through SelectArticle reports a cancellation.
    ''' </summary>
    Public GbAnnule As Boolean = True

#End Region

#Region " Variable Privée "

    ''' <summary>
    ''' Select expression rebuilt from scratch by StateButtonSelected; the search listing reuses
    ''' whatever value it last received.
    ''' </summary>
    Private Filtre As String

    ''' <summary>
    ''' Grid cell under the mouse, stored by MouseEnterCell because MouseMove gets only pixel
    ''' coordinates.
    ''' </summary>
    Private MiRow, MiCol As Integer

    Private MbCheckEvent As Boolean

    ''' <summary>
    ''' Set by SelectArticle so that FormClosing keeps the chosen reference.
    ''' </summary>
    Private MbSelection As Boolean

    ''' <summary>
    ''' Rows kept from the last filtered Select, then narrowed to one group by the listing methods.
    ''' </summary>
    Private ListArt As List(Of DataRow)

    ''' <summary>
    ''' Toolbar tools looked up by key once in InitUtbTools; they stay Nothing until then.
    ''' </summary>
    Private MBtnClear As Infragistics.Win.UltraWinToolbars.ButtonTool
    Private MTxtSearch As Infragistics.Win.UltraWinToolbars.TextBoxTool
    Private MBtnTous As Infragistics.Win.UltraWinToolbars.StateButtonTool
    Private MBtnChassis As Infragistics.Win.UltraWinToolbars.StateButtonTool
    Private MBtnVitrages As Infragistics.Win.UltraWinToolbars.StateButtonTool
    Private MBtnRemarques As Infragistics.Win.UltraWinToolbars.StateButtonTool
    Private MBtnToutSaufVitrages As Infragistics.Win.UltraWinToolbars.StateButtonTool

    ''' <summary>
    ''' Image popup parented to the grid, created in Load and hidden until the mouse is over a data
    ''' row.
    ''' </summary>
    Private MCtrlPopupImg As g_ctrl_ImageToolTip

#End Region

#Region " Constant Privée "

    ' *** Colonnes pour le FlexGrid
    Private Const MoColRef As Byte = 0
    ''' <summary>
    ''' Grid layout: the group column is filled only by the search listing, and the drawing and
    ''' image columns stay hidden but feed the hover popup.
    ''' </summary>
    Private Const MoColGrp As Byte = 1
    Private Const MoColDesc As Byte = 2
    Private Const MoColDess As Byte = 3
    Private Const MoColImg As Byte = 4

#End Region

#Region " Variable Analyse "

    ''' <summary>
    ''' Search text handed in by the caller; Shown applies it once and then empties it.
    ''' </summary>
    Public GtRecherche As String

    ''' <summary>
    ''' Caller-supplied conditions read by StateButtonSelected; zero means the condition is not
    ''' applied, and MoConditionLigne picks between the two filter families (0 or 1, anything else
    ''' adds nothing).
    ''' </summary>
    Public MiConditionGamme As Short
    Public MiConditionMatiere As Short
    Public MoConditionLigne As Byte
    Public MiConditionFamille As Short
    Public MiConditionDecor As Short

#End Region

#Region " Procedure de Form "

    Private Sub FrmSelectArticle_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        d_DebutAttente(False)

        ' Toolbar fields must exist before StateButtonVisible uses them, so InitUtbTools runs
        ' first.
        d_FrmModalLoad(Me)

        Me.Text = d_TraduitTexte("Liste des") & " " & d_TraduitTexte("articles")

        Me.Icon = FrmMajAffaires.Icon

        ' Keeps the grid panel at least twice the minimum width of the tree panel.
        Me.SplitGbl.Panel2MinSize = 2 * Me.SplitGbl.Panel1MinSize

        MCtrlPopupImg = New g_ctrl_ImageToolTip
        MCtrlPopupImg.Parent = FgArticle
        MCtrlPopupImg.Tooltip_Hide()

        Tvw_SetWindowTheme(Tvw.Handle)

        InitUtbTools()

        StateButtonVisible(GbDepuisAffaire)

        v_mod_Grp.ShowGrp(Tvw)
        ' The first group is selected, as Windows does when the tree takes the focus.
        Tvw.SelectedNode = Tvw.Nodes(0)

        d_FinAttente()

    End Sub

    Private Sub FrmSelectArticle_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' Tous is checked here, after Load, so later group changes read its Tag as the active
        ' filter index.
        MBtnTous.Checked = True
        If Not String.IsNullOrEmpty(GtRecherche) Then
            MTxtSearch.Text = GtRecherche
            ShowArticleBySearch()
            ' Cleared so a reused form instance does not replay the same search on its next
            ' showing.
            GtRecherche = String.Empty
        End If
        ' Puts the caret in the search box so the user can type right away.
        CType(Utb.Toolbars("ToolBar").Tools("id_txtsearch"), Infragistics.Win.UltraWinToolbars.TextBoxTool).IsInEditMode = True

    End Sub

    Private Sub FrmSelectArticle_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        GtRecherche = String.Empty
        ' MbSelection tells a deliberate pick apart from any other close (close box, Escape,
        ' BtnFermer), which resets the result.
        If Not MbSelection Then
            GtReference = String.Empty
            GbAnnule = True
        End If
        ' Reset so the next showing of the same instance starts without a selection.
        MbSelection = False
        d_FrmModalUnLoad(Me)

    End Sub

#End Region

#Region " Procedure Privé "

    Private Sub InitUtbTools()

        MBtnClear = CType(Utb.Tools("id_close"), Infragistics.Win.UltraWinToolbars.ButtonTool)
        MTxtSearch = CType(Utb.Tools("id_txtsearch"), Infragistics.Win.UltraWinToolbars.TextBoxTool)
        MBtnTous = CType(Utb.Tools("id_tous"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
        MBtnChassis = CType(Utb.Tools("id_chassis"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
        MBtnVitrages = CType(Utb.Tools("id_vitrages"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
        MBtnRemarques = CType(Utb.Tools("id_remarques"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
        MBtnToutSaufVitrages = CType(Utb.Tools("id_toutsaufvitrages"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
        ' Clear stays disabled until the search box holds text; TraiterZoneDeSearch switches it.
        MBtnClear.SharedProps.Enabled = False

    End Sub

    ''' <summary>
    ''' The state buttons only make sense with the affaire filters, so they are hidden when
    ''' GbDepuisAffaire is False and during a search.
    ''' </summary>
    Private Sub StateButtonVisible(ByVal bEtat As Boolean)

        MBtnTous.SharedProps.Visible = bEtat
        MBtnChassis.SharedProps.Visible = bEtat
        MBtnVitrages.SharedProps.Visible = bEtat
        MBtnRemarques.SharedProps.Visible = bEtat
        MBtnToutSaufVitrages.SharedProps.Visible = bEtat

    End Sub

    ''' <summary>
    ''' Called on every group listing; the group column is hidden here and shown again only by
    ''' TraiterZoneDeSearch while searching.
    ''' </summary>
    Private Sub InitFgArticle()

        ' *** Héadr des colonnes Principal
        FgArticle.Cols(MoColRef).Caption = d_TraduitTexte("Reference")
        FgArticle.Cols(MoColGrp).Caption = d_TraduitTexte("Groupe")
        FgArticle.Cols(MoColDesc).Caption = d_TraduitTexte("Description")

        FgArticle.Cols(MoColGrp).Visible = False
        FgArticle.Cols(MoColDess).Visible = False
        FgArticle.Cols(MoColImg).Visible = False

    End Sub

    ''' <summary>
    ''' Builds Filtre in three layers joined with AND: caller conditions, a fixed usage exclusion
    ''' for the chosen MoConditionLigne, then the usage clause of the button Index. Example:
    ''' MoConditionLigne 0, MiConditionGamme 5, other conditions 0, Index 2 gives "(iGamme=0 OR
    ''' iGamme=5) AND iUtilisation&lt;&gt;2 AND iUtilisation&lt;&gt;7 AND iUtilisation=3". The "=0
    ''' OR" form keeps rows whose column is 0 alongside the matching value.
    ''' </summary>
    Private Sub StateButtonSelected(ByVal Index As Short)

        ' On initialise le filtre
        Filtre = String.Empty

        ' Si champs sont renseignés (a partir du setup)

        ' Filtres généraux
        Select Case MoConditionLigne
            Case 0 'Filtrage ENSEMBLE (certaines Utilisations sont à exclure forcement)
                ' GAMME
                If MiConditionGamme <> 0 Then
                    If Filtre <> "" Then Filtre &= " AND "
                    Filtre &= "(iGamme=0 OR iGamme=" & CStr(MiConditionGamme) & ")"
                End If
                ' MATIERE
                If MiConditionMatiere <> 0 Then
                    If Filtre <> "" Then Filtre &= " AND "
                    Filtre &= "(iMatiere=0 OR iMatiere=" & CStr(MiConditionMatiere) & ")"
                End If
                ' FAMILLE
                If MiConditionFamille <> 0 Then
                    If Filtre <> "" Then Filtre &= " AND "
                    Filtre &= "(iFamille=0 OR iFamille=" & CStr(MiConditionFamille) & ")"
                End If
                ' DECOR
                If MiConditionDecor <> 0 Then
                    If Filtre <> "" Then Filtre &= " AND "
                    Filtre &= "(iCouleur=0 OR iCouleur=" & CStr(MiConditionDecor) & ")"
                End If
            Case 1 'Filtrage La ligne Menuiseries (sauf Accessoires)
                ' GAMME DE COMPATIBILITE
                If MiConditionGamme <> 0 Then
                    If Filtre <> "" Then Filtre &= " AND "
                    Filtre &= "(iGammeCompatible=0 OR iGammeCompatible=" & CStr(MiConditionGamme) & ")"
                End If
                ' MATIERE DE COMPATIBILITE
                If MiConditionMatiere <> 0 Then
                    If Filtre <> "" Then Filtre &= " AND "
                    Filtre &= "(iMatiereCompatible=0 OR iMatiereCompatible=" & CStr(MiConditionMatiere) & ")"
                End If
                ' FAMILLE DE COMPATIBILITE
                If MiConditionFamille <> 0 Then
                    If Filtre <> "" Then Filtre &= " AND "
                    Filtre &= "(iFamilleCompatible=0 OR iFamilleCompatible=" & CStr(MiConditionFamille) & ")"
                End If
            ' Any other MoConditionLigne adds no caller conditions.
            Case Else
        End Select
        ' Filtre Complémentaire
        Select Case MoConditionLigne
            Case 0 'Filtre ENSEMBLE (Utilisations exclues !!!!)
                If Filtre <> "" Then Filtre &= " AND "
                Filtre &= "iUtilisation<>2 AND iUtilisation<>7"
            Case 1 ' Filtre La ligne Menuiseries
                If Filtre <> "" Then Filtre &= " AND "
                Filtre &= "iUtilisation>1"
            Case Else
        End Select

        ' On sélectionne le filtre en fonction du button cliquer/actionner
        Select Case Index
            ' Index is the Tag of the clicked state button; Tous adds no usage clause, so only the
            ' first two layers apply.
            Case 0 ' Tous
            Case 1 ' Chassis
                If Filtre <> "" Then Filtre &= " AND "
                Filtre &= "iUtilisation=0"
            Case 2 ' Vitrages
                If Filtre <> "" Then Filtre &= " AND "
                Filtre &= "iUtilisation=3"
            Case 3 ' ToutSaufVitrages
                If Filtre <> "" Then Filtre &= " AND "
                Filtre &= "iUtilisation<>3"
            Case 4  ' Remarques
                If Filtre <> "" Then Filtre &= " AND "
                Filtre &= "(iUtilisation=5 OR iUtilisation=6)"
            Case Else
        End Select

    End Sub

    ''' <summary>
    ''' Lists the articles of the tree's selected group after a state button click; it relies on
    ''' Filtre having just been rebuilt by StateButtonSelected.
    ''' </summary>
    Private Sub TraiterRs()

        Dim MiIdGrp As Integer
        Dim LstArticle As Object

        d_DebutAttente(False)

        ' The group id is taken from the selected node's name, so a node must be selected when a
        ' state button is clicked.
        MiIdGrp = CInt(tvw_Subs.Cctrl_KeyValue(Tvw.SelectedNode.Name))

        If GbDepuisAffaire Then
            ' Concatenating with String.Empty turns Nothing strings into empty text before they go
            ' into the grid.
            ListArt = DataTableArticles.Select(Filtre).ToList
            LstArticle = (From Art As DataRow In ListArt _
                          Select Art = CType(Art, Velox300.tbl_ArticlesRow) _
                          Where Art.PtrIdGrp = MiIdGrp _
                          Order By Art.tReference _
                          Select New With {.tReference = Art.tReference & String.Empty, _
                                           .tDescription = Art.mDescription & String.Empty, _
                                           .tPathDessin = Art.tDessin & String.Empty, _
                                           .tPathImage = GtCheminImages & Art.tImage & String.Empty}).ToList
        Else
            LstArticle = (From Art As Velox300.tbl_ArticlesRow In DataTableArticles _
                          Where Art.PtrIdGrp = MiIdGrp _
                          Order By Art.tReference _
                          Select New With {.tReference = Art.tReference, _
                                           .tDescription = Art.mDescription, _
                                           .tPathDessin = Art.tDessin, _
                                           .tPathImage = GtCheminImages & Art.tImage}).ToList
        End If

        FgArticle.BeginUpdate()
        ' Keeps only the header row (row 0), so every data row is index 1 or higher.
        FgArticle.Rows.Count = 1

        InitFgArticle()

        ' LstArticle is typed Object, so these member accesses on the anonymous rows are
        ' late-bound.
        For Each Art In LstArticle
            FgArticle.AddItem(New String() {Art.tReference, _
                                            String.Empty, _
                                            Art.tDescription, _
                                            Art.tPathDessin, _
                                            Art.tPathImage})
        Next

        ' More than the header row means at least one article, so OK is enabled only when there is
        ' something to pick.
        BtnOk.Enabled = FgArticle.Rows.Count > 1

        FgArticle.AutoSizeCols()
        FgArticle.EndUpdate()

        d_FinAttente()

    End Sub

    ''' <summary>
    ''' Same listing as TraiterRs but for a given tree key, and in affaire mode it first rebuilds
    ''' Filtre from whichever state button is currently checked. Example: Chassis checked with Tag 1
    ''' adds "iUtilisation=0" before the group narrowing.
    ''' </summary>
    Private Sub ShoWArticleByGrp(ByVal tKey As String)

        Dim MiIdGrp As Integer
        Dim LstArticle As Object

        d_DebutAttente(False)

        MiIdGrp = CInt(tvw_Subs.Cctrl_KeyValue(tKey))

        If GbDepuisAffaire Then
            ' Shows the buttons again, since a previous search may have hidden them.
            StateButtonVisible(True)
            Dim MbtnState As Integer = CInt(Utb.Tools.OfType(Of Infragistics.Win.UltraWinToolbars.StateButtonTool).Where(Function(Sbt) Sbt.Checked = True).Select(Function(Sbt) Sbt.Tag).FirstOrDefault)
            StateButtonSelected(CShort(MbtnState))
            ListArt = DataTableArticles.Select(Filtre).ToList

            LstArticle = (From Art As DataRow In ListArt _
                          Select Art = CType(Art, Velox300.tbl_ArticlesRow) _
                          Where Art.PtrIdGrp = MiIdGrp _
                          Order By Art.tReference _
                          Select New With {.tReference = Art.tReference, _
                                           .tDescription = Art.mDescription & String.Empty, _
                                           .tPathDessin = Art.tDessin & String.Empty, _
                                           .tPathImage = GtCheminImages & Art.tImage & String.Empty}).ToList
        Else
            ' Outside affaire mode no filter applies: every article of the group is listed.
            LstArticle = (From Art As Velox300.tbl_ArticlesRow In DataTableArticles _
                          Where Art.PtrIdGrp = MiIdGrp _
                          Order By Art.tReference _
                          Select New With {.tReference = Art.tReference, _
                                           .tDescription = Art.mDescription, _
                                           .tPathDessin = Art.tDessin, _
                                           .tPathImage = GtCheminImages & Art.tImage}).ToList
        End If

        FgArticle.BeginUpdate()
        FgArticle.Rows.Count = 1

        InitFgArticle()

        For Each Art In LstArticle
            FgArticle.AddItem(New String() {Art.tReference, _
                                            String.Empty, _
                                            Art.tDescription, _
                                            Art.tPathDessin, _
                                            Art.tPathImage})
        Next

        BtnOk.Enabled = FgArticle.Rows.Count > 1

        FgArticle.AutoSizeCols()
        FgArticle.EndUpdate()

        d_FinAttente()

    End Sub

    ''' <summary>
    ''' Returns the tree text of group Id by finding the node named "G" plus the id, falling back to
    ''' the first node's text when none matches.
    ''' </summary>
    Private Function IdGrpToTxtGrp(Id As Integer) As Object

        Dim CurrentNode As TreeNode = Nothing

        If Not Tvw_FindNode(Tvw, "G" & Id, CurrentNode) Then
            CurrentNode = Tvw.Nodes(0)
        End If

        Return CurrentNode.Text

    End Function

    ''' <summary>
    ''' Lists articles of all groups whose reference starts with the search text, compared trimmed
    ''' and upper-cased on both sides, ordered by reference and filtered by the current Filtre.
    ''' Empty or blank text just clears the grid and disables OK.
    ''' </summary>
    Private Sub ShowArticleBySearch()

        d_DebutAttente(False)

        If Not (String.IsNullOrEmpty(MTxtSearch.Text.Trim.ToUpper)) Then

            If GbDepuisAffaire Then
                ' The state buttons are hidden while searching because the search ignores the
                ' tree's group.
                StateButtonVisible(False)
            End If

            ' On réalise le filtre sur les articles
            Dim RsArt As DataRow() = DataTableArticles.Select(Filtre)

            ' On filtre davantage avec le code article
            Dim Lst As IEnumerable(Of Velox300.tbl_ArticlesRow) = (From Art As DataRow In RsArt _
                                                                   Select Art = CType(Art, Velox300.tbl_ArticlesRow) _
                                                                   Where Art.tReference.ToUpper.StartsWith(MTxtSearch.Text.Trim.ToUpper) _
                                                                   Order By Art.tReference)

            Dim LstMArt = (From Art As Velox300.tbl_ArticlesRow In Lst _
                   Select New With {Art.PtrIdGrp, _
                                    Art.tReference, _
                                    .tDescription = Art.mDescription, _
                                    .tPathDessin = Art.tDessin, _
                                    .tPathImage = GtCheminImages & Art.tImage}).ToList

            FgArticle.BeginUpdate()
            FgArticle.Rows.Count = 1

            For Each Art In LstMArt
                FgArticle.AddItem(New String() {Art.tReference, _
                                                CStr(IdGrpToTxtGrp(Art.PtrIdGrp)), _
                                                Art.tDescription, _
                                                Art.tPathDessin, _
                                                Art.tPathImage})
            Next

            BtnOk.Enabled = FgArticle.Rows.Count > 1
            FgArticle.AutoSizeCols()
            FgArticle.EndUpdate()

        Else

            FgArticle.BeginUpdate()
            FgArticle.Rows.Count = 1
            BtnOk.Enabled = FgArticle.Rows.Count > 1
            FgArticle.AutoSizeCols()

            FgArticle.EndUpdate()

        End If

        d_FinAttente()

    End Sub

#End Region

#Region " Manipulation sur Click "

    ''' <summary>
    ''' Any change of tree selection, by user or code, refreshes the grid for that group.
    ''' </summary>
    Private Sub Tvw_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles Tvw.AfterSelect

        ShoWArticleByGrp(e.Node.Name)

    End Sub

    ''' <summary>
    ''' Leaves the form with an empty result and GbAnnule True; FormClosing then resets the same
    ''' values because MbSelection stays False.
    ''' </summary>
    Private Sub BtnFermer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnFermer.Click

        GtReference = String.Empty
        GbAnnule = True

        Me.Close()

    End Sub

    ''' <summary>
    ''' Only a data row is accepted; row 0 is the header, and nothing happens when no valid row is
    ''' current. MbSelection is set before Close so FormClosing keeps the chosen reference.
    ''' </summary>
    Private Sub SelectArticle()

        If FgArticle.Row > 0 And FgArticle.Row <= FgArticle.Rows.Count - 1 Then
            GtReference = CStr(FgArticle(FgArticle.Row, MoColRef))
            GbAnnule = False
            MbSelection = True
            Me.Close()
        End If

    End Sub

    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click

        SelectArticle()

    End Sub

    Private Sub FgArticle_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FgArticle.DoubleClick

        SelectArticle()

    End Sub

    Private Sub FgArticle_MouseEnterCell(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles FgArticle.MouseEnterCell

        MiRow = e.Row
        MiCol = e.Col

    End Sub

    ''' <summary>
    ''' Shows the popup for the row under the mouse: the image path column first, and if that file
    ''' does not exist, the drawing column. For the drawing, a name longer than four characters
    ''' loses ".BMP" and the rest is used as IdDessin, e.g. "12.bmp" becomes 12; shorter names use
    ''' -1. A found blob is written once under GtCheminTmp with the cell's name and shown from
    ''' there; with no blob the popup is hidden.
    ''' </summary>
    Private Sub FgArticle_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FgArticle.MouseMove

        Dim PtTooltip As Point
        Dim objImgTooltip As Bitmap
        Dim tDessin, tPathDessin, tRef As String
        Dim bytImgData() As Byte

        ' Row 0 is the header and the stored row may be past the last row after the grid was
        ' refilled, so both hide the popup.
        If MiRow > 0 And MiRow < FgArticle.Rows.Count Then

            PtTooltip = FgArticle.PointToScreen(e.Location)
            ' Offset so the popup does not sit under the cursor.
            PtTooltip.Offset(10, 10)

            tPathDessin = CStr(FgArticle.Item(MiRow, MoColImg))
            tDessin = CStr(FgArticle.Item(MiRow, MoColDess))
            tRef = CStr(FgArticle.Item(MiRow, MoColRef))

            If d_FileExists(tPathDessin) Then
                MCtrlPopupImg.Tooltip_Show(PtTooltip, New Size(0, 0), -1, tPathDessin, tRef, True)
            Else
                If tDessin.Length > 4 Then
                    tDessin = tDessin.ToUpper.Replace(".BMP", "")
                Else
                    tDessin = CStr(-1)
                End If
                bytImgData = (From Dess As Velox300.tbl_DessinsRow In DataTableDessins _
                              Where Dess.IdDessin = CInt(tDessin) _
                              Select Dess.binBMP).FirstOrDefault
                If Not bytImgData Is Nothing Then
                    objImgTooltip = Image.FromStream(New System.IO.MemoryStream(bytImgData))
                    tDessin = GtCheminTmp & FgArticle.Item(MiRow, MoColDess)
                    ' The temp file is written only when absent, so later hovers reuse the file
                    ' already on disk.
                    If Not d_FileExists(tDessin) Then
                        objImgTooltip.Save(tDessin)
                    End If
                    objImgTooltip.Dispose()
                    MCtrlPopupImg.Tooltip_Show(PtTooltip, New Size(0, 0), -1, tDessin, tRef, True)
                Else
                    MCtrlPopupImg.Tooltip_Hide()
                End If
            End If
        Else
            MCtrlPopupImg.Tooltip_Hide()
        End If

    End Sub

    Private Sub FgArticle_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles FgArticle.MouseLeave

        MCtrlPopupImg.Tooltip_Hide()

    End Sub

    ''' <summary>
    ''' Each state button carries its filter index in its Tag, which goes to StateButtonSelected
    ''' before the grid is rebuilt for the selected group.
    ''' </summary>
    Private Sub Utb_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Utb.ToolClick
        Select Case e.Tool.Key
            Case MBtnClear.Key
                ClearZoneDeSearch()
            Case MBtnTous.Key
                StateButtonSelected(CShort(MBtnTous.Tag))
                TraiterRs()
            Case MBtnChassis.Key
                StateButtonSelected(CShort(MBtnChassis.Tag))
                TraiterRs()
            Case MBtnVitrages.Key
                StateButtonSelected(CShort(MBtnVitrages.Tag))
                TraiterRs()
            Case MBtnRemarques.Key
                StateButtonSelected(CShort(MBtnRemarques.Tag))
                TraiterRs()
            Case MBtnToutSaufVitrages.Key
                StateButtonSelected(CShort(MBtnToutSaufVitrages.Tag))
                TraiterRs()
        End Select
    End Sub

    ''' <summary>
    ''' Every change of the search text switches between search and group listing.
    ''' </summary>
    Private Sub Utb_ToolValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles Utb.ToolValueChanged
        Select Case e.Tool.Key
            Case MTxtSearch.Key
                TraiterZoneDeSearch()
        End Select
    End Sub

#End Region

#Region " Sub de Resize "

    ''' <summary>
    ''' Non-empty search text collapses the tree panel; that collapsed state then drives the clear
    ''' button, the group column and which listing runs. Emptying the text brings the tree back and
    ''' relists its selected group.
    ''' </summary>
    Private Sub TraiterZoneDeSearch()

        SplitGbl.Panel1Collapsed = MTxtSearch.Text.Length > 0
        MBtnClear.SharedProps.Enabled = SplitGbl.Panel1Collapsed
        FgArticle.Cols(1).Visible = SplitGbl.Panel1Collapsed

        If SplitGbl.Panel1Collapsed Then
            ShowArticleBySearch()
        Else
            ShoWArticleByGrp(Tvw.SelectedNode.Name)
        End If

    End Sub

    Private Sub ClearZoneDeSearch()
        MTxtSearch.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Puts the splitter back at the tree panel's minimum width on every resize.
    ''' </summary>
    Private Sub FrmSelectArticle_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged

        SplitGbl.SplitterDistance = SplitGbl.Panel1MinSize

    End Sub

#End Region

End Class
