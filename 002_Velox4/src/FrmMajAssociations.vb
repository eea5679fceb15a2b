''' <summary>
''' Lets the user pair article references between two ranges chosen in the combos and store each
''' pair as a shared association number in the article-associations table. BtnTraiter loads both
''' ranges into the two lists, records each item's stored number in NumerosAssociations and its
''' partner in Liens and the item Tags; the Tags then carry the user's link edits until ButtonOk
''' compares them with Liens and writes the changes. The two selection handlers keep the lists in
''' step, and the Draw region frames the two text boxes when the shown pair is linked. The toolbar
''' can also export all associations to a CSV file or reconcile each reference's rows with the
''' ranges that hold it.
''' </summary>
Public Class FrmMajAssociations

    ''' <summary>
    ''' bCanDraw and bCanClear are one-shot requests consumed by the next panel paint; bCanChangeImg
    ''' lets ToolTipTxt update the tooltip once per link-state change.
    ''' </summary>
    Private bCanDraw, bCanClear, bCanChangeImg As Boolean
    ''' <summary>
    ''' Re-entrancy guards: each list's selection handler changes the other list's selection, and
    ''' these flags stop that change from running the other handler.
    ''' </summary>
    Private bCanActiveOrg As Boolean = True
    Private bCanActiveDest As Boolean = True
    ''' <summary>
    ''' Keyed by range number; Associationpossible refills it with the ranges of the origin group
    ''' whenever that group has rows.
    ''' </summary>
    Public bPresentDansGamme As New Dictionary(Of Integer, Boolean)
    ''' <summary>
    ''' Frame and connector geometry, computed once in InitForDraw from the positions of the two
    ''' text boxes.
    ''' </summary>
    Private P1, P2 As Point
    Private Couleur As Color
    Private Stylo1, Stylo2 As Pen
    Private RectOrig, RectDest As Rectangle
    ''' <summary>
    ''' Range numbers captured when BtnTraiter is clicked; ButtonOk uses them after the combos have
    ''' been locked.
    ''' </summary>
    Private Origine, Destination As Integer
    Private ImgLier, ImgDeLier As Image

    ''' <summary>
    ''' Row 0 is for origin items and row 1 for destination items; each cell holds the partner's
    ''' index plus one as loaded, so 0 means no link was stored.
    ''' </summary>
    Private Liens(1, 1) As Integer
    ''' <summary>
    ''' Stored association number of each list item at load time (row 0 origin, row 1 destination),
    ''' 0 when the reference has none in that range.
    ''' </summary>
    Private NumerosAssociations(1, 1) As Long

    ''' <summary>
    ''' Keys of the link and link-break images in the image list Iml.
    ''' </summary>
    Private Const MtLink As String = "Link"
    Private Const MtLinkBreak As String = "LinkBreak"

    Private Associations As List(Of Velox300.tbl_Articles_AssociationsRow)

#Region "Subs Fonctions"

    ''' <summary>
    ''' Creates a row for one reference in one range with the given number and saves it at once
    ''' through the adapter; when GbVisualBasic is off, any error is swallowed without a message.
    ''' </summary>
    Private Sub AjoutAssociation(ByVal Gamme As Integer, ByVal Reference As String, ByVal Association As Integer)

        Dim dR As Velox300.tbl_Articles_AssociationsRow

        dR = DataTableArticlesAssociations.Newtbl_Articles_AssociationsRow

        Try
            dR.iGamme = Gamme
            dR.tReference = Reference
            dR.lAssociation = Association

            If Not DataTableArticlesAssociations.Contains(dR) Then
                DataTableArticlesAssociations.Addtbl_Articles_AssociationsRow(dR)
                TableAdapterArticleAssociations.Update(dR)
            End If

        Catch ex As Exception
            If GbVisualBasic Then
                MessageBox.Show(ex.Message, "AjoutAssociation", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Linked state: the button shows the break image, so the next click unlinks, and the frame
    ''' around the two text boxes is drawn.
    ''' </summary>
    Private Sub ArticlesLies()
        BtnLiaison.Visible = True
        bCanChangeImg = True

        BtnLiaison.BackgroundImage = ImgDeLier
        ShowLink()
    End Sub

    ''' <summary>
    ''' Unlinked state: the button shows the link image, so the next click links, and the frame is
    ''' erased.
    ''' </summary>
    Private Sub ArticlesNonLies()
        BtnLiaison.Visible = True
        bCanChangeImg = True
        BtnLiaison.BackgroundImage = ImgLier
        HideLink()
    End Sub

    ''' <summary>
    ''' Returns to the range-selection stage: lists hidden and emptied, combos and toolbar tools
    ''' re-enabled, pending changes dropped.
    ''' </summary>
    Private Sub EtatOriginal()

        LstOrigine.Visible = False
        LstDestination.Visible = False

        TxtOrigine.Visible = False
        TxtDestination.Visible = False

        LstOrigine.Items.Clear()
        LstDestination.Items.Clear()

        CboOrigine.Enabled = True
        CboDestination.Enabled = True
        BtnTraiter.Enabled = True

        Utb.Tools("id_visualiser").SharedProps.Enabled = True
        Utb.Tools("id_reconcilier").SharedProps.Enabled = True

        BtnLiaison.Visible = False

        Utb.Tools("id_annuler").SharedProps.Enabled = False
        BtnOk.Enabled = False
        HideLink()
    End Sub

    ''' <summary>
    ''' Merging two groups is refused when any range holding a row of the destination group also
    ''' holds a row of the origin group, since the merged group would then hold two references of
    ''' one range. Example: origin group 5 has rows in ranges 1 and 2, destination group 8 in ranges
    ''' 2 and 3; range 2 matches, so the result is False.
    ''' </summary>
    Private Function Associationpossible(ByVal AssOrigine As Integer, ByVal AssDestination As Integer) As Boolean
        Dim bAssociationPossible As Boolean = True

        Dim listArticlesAssociations = (From ArtAssoc In DataTableArticlesAssociations
                                        Where ArtAssoc.lAssociation = AssOrigine
                                        Select ArtAssoc).ToList
        If dsiDATA.RecordExist(listArticlesAssociations) Then

            bPresentDansGamme.Clear()

            For I = 0 To listArticlesAssociations.Count - 1
                If Not bPresentDansGamme.ContainsKey(listArticlesAssociations(I).iGamme) Then
                    bPresentDansGamme.Add(listArticlesAssociations(I).iGamme, True)
                End If
            Next I
        End If

        Dim listOfGammes = (From ArtAssoc In DataTableArticlesAssociations
                            Where ArtAssoc.lAssociation = AssDestination
                            Select ArtAssoc.iGamme).ToList
        If dsiDATA.RecordExist(listOfGammes) Then
            ' Cross join of the destination group's ranges with the origin ranges in the
            ' dictionary; any pair with the same key is a conflict.
            Dim List = (From Gamme In listOfGammes
                        From Item In bPresentDansGamme
                       Where (Gamme = Item.Key) And (Item.Value = True)
                       Select ValIGamme = Item.Key, ValBooleen = Item.Value).ToList
            If dsiDATA.RecordExist(List) Then
                If List.Count > 0 Then
                    bAssociationPossible = False
                End If
            End If
        End If
        Return bAssociationPossible
    End Function

    ''' <summary>
    ''' OK is enabled by the first link or unlink click and stays on until EtatOriginal.
    ''' </summary>
    Private Sub TesterBtnOk()
        If BtnOk.Enabled = False Then
            BtnOk.Enabled = True
        End If
    End Sub

    Private Sub CboOrigine_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboOrigine.SelectionChanged
        ' Processing needs a destination chosen and different from the origin; the destination
        ' handler below checks the mirror case.
        BtnTraiter.Enabled = ((CboDestination.SelectedIndex <> -1) _
                              And (CboDestination.SelectedIndex <> CboOrigine.SelectedIndex))
    End Sub

    Private Sub CboDestination_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboDestination.SelectionChanged
        BtnTraiter.Enabled = ((CboOrigine.SelectedIndex <> -1) _
                              And (CboDestination.SelectedIndex <> CboOrigine.SelectedIndex))
    End Sub

    Private Sub Utb_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Utb.ToolClick
        Select Case e.Tool.Key
            Case "id_visualiser" : UtbToolVisualiser()
            Case "id_reconcilier" : UtbToolReconciler()
            Case "id_annuler" : UtbToolAnnuler()
        End Select
    End Sub

    ''' <summary>
    ''' Asks for confirmation only when OK is enabled, that is when link changes are pending.
    ''' </summary>
    Private Sub UtbToolAnnuler()
        If BtnOk.Enabled Then
            If d_Message(d_TraduitTexte("Confirmez-vous?") _
                         , "" _
                         , Msg_Icons.Question _
                         , Msg_Buttons.YesNo _
                         , Msg_DefaultButtons.Default_Button1 _
                         , Msg_Style.Application) = MsgBoxResult.Yes Then
                EtatOriginal()
            End If
        Else
            EtatOriginal()
        End If
    End Sub

    Private Sub BtnLiaison_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLiaison.Click
        TesterBtnOk()
        ' The button image tells which action applies: the link image means the shown pair is not
        ' yet linked.
        If BtnLiaison.BackgroundImage.Equals(ImgLier) Then
            If (LstOrigine.SelectedItems.Count > 0 And LstDestination.SelectedItems.Count > 0) Then
                ' Each item's Tag takes the partner's index, the same form BtnTraiter uses for
                ' stored links.
                LstOrigine.SelectedItems(0).Tag = LstDestination.SelectedItems(0).Index
                LstDestination.SelectedItems(0).Tag = LstOrigine.SelectedItems(0).Index
                ArticlesLies()
            End If
        Else
            If (LstOrigine.SelectedItems.Count > 0 And LstDestination.SelectedItems.Count > 0) Then
                ' -1 in Tag marks the item as unlinked; ButtonOk reads this when saving.
                LstOrigine.SelectedItems(0).Tag = -1
                LstDestination.SelectedItems(0).Tag = -1
                ArticlesNonLies()
            End If
        End If
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ButtonOk()
    End Sub

    ''' <summary>
    ''' Saves in two passes: first deletes destination rows whose link was removed or moved, then
    ''' reloads the table and, for each linked origin item, creates, extends or merges association
    ''' numbers. Only destination-side rows are deleted; origin rows keep their number.
    ''' </summary>
    Private Sub ButtonOk()

        Dim ArticleOrg, ArticleDest As String
        Dim NumOrg, NumDest, NumAssociation As Integer
        Dim Association As Boolean = False
        Dim TexteMessage As String

        Dim listArticlesAssociations As New List(Of Velox300.tbl_Articles_AssociationsRow)

        ' Next free number, taken before any deletion; DefaultIfEmpty gives 0 on an empty table,
        ' so the first number is 1.
        Dim LargerValue = (From Art In DataTableArticlesAssociations Select Art.lAssociation).DefaultIfEmpty.Max + 1

        For I = 0 To LstDestination.Items.Count - 1
            ' Liens holds the loaded partner index plus one. Example: destination item 3 loaded
            ' with origin item 0 gives Liens(1, 3) = 1; if its Tag is now -1 (0 after adding one)
            ' or 2 (3), the values differ and its old row is deleted.
            If (LstDestination.Items(I).Tag + 1) <> Liens(1, I) And Liens(1, I) > 0 Then
                listArticlesAssociations = (From Art In DataTableArticlesAssociations Where Art.iGamme = Destination And Art.lAssociation = NumerosAssociations(1, I) Select Art).ToList
                If dsiDATA.RecordExist(listArticlesAssociations) Then
                    For J As Integer = 0 To listArticlesAssociations.Count - 1
                        listArticlesAssociations(J).Delete()
                        TableAdapterArticleAssociations.Update(listArticlesAssociations(J))
                        If DataTableArticlesAssociations.Contains(listArticlesAssociations(J)) Then
                            DataTableArticlesAssociations.Removetbl_Articles_AssociationsRow(listArticlesAssociations(J))
                        End If
                    Next J
                End If
            End If
        Next I

        ' Reloads from the database so the second pass sees the stored state after the deletions.
        DataTableArticlesAssociations = TableAdapterArticleAssociations.GetData()
        Associations = (From Assoc In DataTableArticlesAssociations Order By Assoc.iGamme Ascending, Assoc.tReference Ascending Select Assoc).ToList

        For I = 0 To LstOrigine.Items.Count - 1
            NumOrg = LstOrigine.Items(I).Tag
            ArticleOrg = CStr(LstOrigine.Items(I).Value)

            ' FirstOrDefault yields 0 when the origin reference has no association in the origin
            ' range.
            NumAssociation = (From Assoc In DataTableArticlesAssociations Where Assoc.iGamme = Origine And Assoc.tReference.Equals(ArticleOrg) Select Assoc.lAssociation).FirstOrDefault

            If NumOrg >= 0 Then

                ArticleDest = CStr(LstDestination.Items(NumOrg).Value)

                NumDest = (From Assoc In DataTableArticlesAssociations Where Assoc.iGamme = Destination And Assoc.tReference.Equals(ArticleDest) Select Assoc.lAssociation).FirstOrDefault

                ' Both references already have different, non-zero numbers, so the two groups are
                ' merged if no range would be duplicated. Example: origin 4, destination 9 means
                ' every row of group 9 becomes 4.
                If NumAssociation <> NumDest And NumAssociation * NumDest <> 0 Then
                    Association = Associationpossible(NumAssociation, NumDest)
                    If Association = True Then

                        ' Every row of the destination's group, in every range, takes the origin's
                        ' number and is saved at once, so the two groups become one.
                        listArticlesAssociations = (From Art In DataTableArticlesAssociations Where Art.lAssociation = NumDest Select Art).ToList
                        If dsiDATA.RecordExist(listArticlesAssociations) Then
                            For J As Integer = 0 To listArticlesAssociations.Count - 1
                                listArticlesAssociations(J).lAssociation = NumAssociation
                                TableAdapterArticleAssociations.Update(listArticlesAssociations(J))
                            Next J
                        End If

                    Else
                        TexteMessage = d_TraduitTexte("Association impossible entre '") & ArticleOrg & "' " & _
                         d_TraduitTexte("ET '") & ArticleDest & "' !"
                        d_Message(TexteMessage _
                                  , "" _
                                  , Msg_Icons.Question _
                                  , Msg_Buttons.OkOnly _
                                  , Msg_DefaultButtons.Default_Button1 _
                                  , Msg_Style.Application)

                    End If
                End If

                ' Neither side has a number: both get a fresh one, and LargerValue moves on so
                ' each new pair is distinct. Example: stored max 12 gives 13, then 14 for the next
                ' pair.
                If NumAssociation = 0 And NumDest = 0 Then
                    Dim X As Integer = LargerValue
                    LargerValue = LargerValue + 1
                    AjoutAssociation(Origine, ArticleOrg, X)
                    AjoutAssociation(Destination, ArticleDest, X)
                End If

                ' Only the origin has a number: the destination reference joins that group.
                If NumAssociation <> 0 And NumDest = 0 Then
                    Dim X As Integer = NumAssociation
                    AjoutAssociation(Destination, ArticleDest, X)
                End If

                ' Only the destination has a number: the origin reference joins that group.
                If NumAssociation = 0 And NumDest <> 0 Then
                    Dim X As Integer = NumDest
                    AjoutAssociation(Origine, ArticleOrg, X)
                End If

            End If

        Next I

        ' Resetting empties the lists; the next edit starts again from BtnTraiter.
        EtatOriginal()

    End Sub


    ''' <summary>
    ''' Goes through rows sorted by reference; for each new reference it looks up the ranges that
    ''' hold it in the articles table and moves all its association rows to the first such range, or
    ''' deletes them all when none does. Changes are saved in one batch, then the table is reloaded.
    ''' </summary>
    Private Sub UtbToolReconciler()

        Dim LargerValue As Integer
        Dim Supression As Boolean
        Dim AncienRef As String = String.Empty
        Dim ActRef As String = String.Empty
        Dim ListeGamme As New List(Of Short)

        Dim Associations = (From Art In DataTableArticlesAssociations Order By Art.tReference Ascending Select Art).ToList
        If dsiDATA.RecordExist(Associations) Then
            For I = 0 To Associations.Count - 1
                ActRef = Associations(I).tReference
                If ActRef <> AncienRef Then
                    ' LargerValue is reused here to hold the target range number for the current
                    ' reference.
                    LargerValue = 0
                    Supression = False

                    ListeGamme = (From UneGamme In DataTableArticles Where UneGamme.tReference.Equals(ActRef) Select UneGamme.iGamme).ToList

                    If dsiDATA.RecordExist(ListeGamme) Then
                        ' The first matching article row in table order decides the range; the
                        ' query does not sort.
                        LargerValue = ListeGamme(0)
                    Else
                        Supression = True
                    End If

                    AncienRef = ActRef
                End If

                If Supression Then
                    Associations(I).Delete()
                Else
                    If Associations(I).iGamme <> LargerValue Then
                        Associations(I).iGamme = LargerValue
                    End If
                End If
            Next I

            ' GetChanges returns Nothing when no row was changed, which the check below guards
            ' against.
            Dim DataTableChanges As DataTable = DataTableArticlesAssociations.GetChanges
            If dsiDATA.DataTableExists(DataTableChanges) Then
                TableAdapterArticleAssociations.Update(DataTableChanges)
                DataTableArticlesAssociations = TableAdapterArticleAssociations.GetData
            End If

            ' The confirmation appears only when the table had rows to check.
            MessageBox.Show("OK", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Fills both lists with the references of the chosen ranges, sorted, then reads the stored
    ''' association numbers and links items that share one. Key is the list index, and Tag starts at
    ''' -1 (unlinked) until a shared number is found.
    ''' </summary>
    Private Sub BtnTraiter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTraiter.Click

        Origine = CboOrigine.Value
        Destination = CboDestination.Value

        Dim ListeRefOrg = (From Ref In DataTableArticles Where Ref.iGamme = Origine _
                    Order By Ref.tReference Ascending _
                    Select Ref.tReference).ToList

        LstOrigine.Items.Clear()
        LstOrigine.SelectedItems.Clear()

        If ListeRefOrg IsNot Nothing Then
            For I As Integer = 0 To ListeRefOrg.Count - 1
                Dim item As Infragistics.Win.UltraWinListView.UltraListViewItem = New Infragistics.Win.UltraWinListView.UltraListViewItem
                item.Key = I
                item.Value = ListeRefOrg(I)
                item.Tag = -1
                LstOrigine.Items.Add(item)
            Next
        End If

        Dim ListeRefDest = (From Ref In DataTableArticles Where Ref.iGamme = Destination _
                    Order By Ref.tReference Ascending _
                    Select Ref.tReference).ToList

        LstDestination.Items.Clear()
        LstDestination.SelectedItems.Clear()

        If ListeRefDest IsNot Nothing Then
            For I As Integer = 0 To ListeRefDest.Count - 1
                Dim item As Infragistics.Win.UltraWinListView.UltraListViewItem = New Infragistics.Win.UltraWinListView.UltraListViewItem
                item.Key = I
                item.Value = ListeRefDest(I)
                item.Tag = -1
                LstDestination.Items.Add(item)
            Next
        End If

        ' -1 when a list is empty; both arrays are sized to the longer list. Example: 3 origin and
        ' 5 destination items give Cpt1 = 2, Cpt2 = 4, arrays (1, 4).
        Dim Cpt1 As Integer = LstOrigine.Items.Count - 1
        Dim Cpt2 As Integer = LstDestination.Items.Count - 1
        Dim CptMax As Integer = Cpt1
        Dim Num As Integer

        If CptMax <= Cpt2 Then CptMax = Cpt2
        ' With both lists empty CptMax would be -1; forcing 0 keeps the ReDim bounds valid.
        If CptMax < 0 Then CptMax = 0

        ReDim Liens(1, CptMax)
        ReDim NumerosAssociations(1, CptMax)

        Dim listAssociations = (From ArtAssoc In DataTableArticlesAssociations
                                Where ArtAssoc.iGamme = Origine
                                Select ArtAssoc.tReference, ArtAssoc.lAssociation).ToList

        If dsiDATA.RecordExist(listAssociations) Then
            For I As Integer = 0 To Cpt1
                For J As Integer = 0 To listAssociations.Count - 1
                    ' If a reference has several rows in this range, the last match in the query
                    ' wins.
                    If LstOrigine.Items(I).Value = listAssociations(J).tReference Then NumerosAssociations(0, I) = listAssociations(J).lAssociation
                Next J
            Next I
        End If

        listAssociations = (From ArtAssoc In DataTableArticlesAssociations
                            Where ArtAssoc.iGamme = Destination
                            Select ArtAssoc.tReference, ArtAssoc.lAssociation).ToList

        If dsiDATA.RecordExist(listAssociations) Then
            For I As Integer = 0 To Cpt2
                For J As Integer = 0 To listAssociations.Count - 1
                    If LstDestination.Items(I).Value = listAssociations(J).tReference Then NumerosAssociations(1, I) = listAssociations(J).lAssociation
                Next J
            Next I
        End If

        For I As Integer = 0 To Cpt1
            Num = NumerosAssociations(0, I)

            ' 0 means no stored number and is never paired.
            If Num > 0 Then
                For J As Integer = 0 To Cpt2
                    If Num = NumerosAssociations(1, J) Then
                        ' Liens keeps partner index plus one as the loaded reference for ButtonOk;
                        ' Tag keeps the plain index for editing. If several destination items
                        ' share the number, the last one becomes the origin item's partner.
                        Liens(0, I) = J + 1
                        Liens(1, J) = I + 1
                        LstOrigine.Items(I).Tag = J
                        LstDestination.Items(J).Tag = I
                    End If
                Next J
            End If
        Next I

        LstOrigine.Visible = True
        LstDestination.Visible = True

        TxtOrigine.Visible = True
        TxtDestination.Visible = True

        CboOrigine.Enabled = False
        CboDestination.Enabled = False
        BtnTraiter.Enabled = False
        BtnLiaison.Visible = False

        Utb.Tools("id_annuler").SharedProps.Enabled = True
        Utb.Tools("id_visualiser").SharedProps.Enabled = False
        Utb.Tools("id_reconcilier").SharedProps.Enabled = False
        LstOrigine.Enabled = (LstOrigine.Items.Count > 0)
        LstDestination.Enabled = (LstDestination.Items.Count > 0)

        ' Selecting the first origin item runs its selection handler, which shows the item and its
        ' stored partner if any.
        If LstOrigine.Items.Count > 0 Then LstOrigine.SelectedItems.Add(LstOrigine.Items(0))

    End Sub

    ''' <summary>
    ''' Writes the associations as a CSV table in the temp folder: a timestamp line, a header of
    ''' range names, then one line per association number with each reference in its range's column,
    ''' and finally opens the file. The file is created or emptied before the confirmation, so
    ''' answering No leaves it empty.
    ''' </summary>
    Private Sub UtbToolVisualiser()

        Dim CptA, CptC As Integer
        Dim LCSV As String = ","
        ' Sentinel that matches no association number, so the first row always starts a new line.
        Dim LigneDpt As Integer = -999
        Dim GammesCSV As New List(Of Short)
        Dim ListeGamme As New List(Of Velox300.tbl_GammesRow)
        Dim Associations As New List(Of Velox300.tbl_Articles_AssociationsRow)
        Dim ctr As System.IO.StreamWriter
        Dim myChaine As String = _
            d_TraduitTexte("ATTENTION_CSV1") & " " & _
            d_TraduitTexte("ATTENTION_CSV2") & " " & _
            d_TraduitTexte("ATTENTION_CSV3")

        Try
            ctr = New System.IO.StreamWriter(GtCheminTmp & "Associat.CSV", False, System.Text.Encoding.UTF8)
        Catch IO As System.IO.IOException
            MessageBox.Show(d_TraduitTexte("ATTENTION_UTILISE"), "EVRALIX", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        If d_Message(myChaine _
                     , "" _
                     , Msg_Icons.Question _
                     , Msg_Buttons.YesNo _
                     , Msg_DefaultButtons.Default_Button1 _
                     , Msg_Style.Application) = MsgBoxResult.Yes Then

            d_DebutAttente(False)
            ctr.WriteLine("VELOX - " & Now.ToString("G"))
            ctr.WriteLine()

            GammesCSV.Clear()

            ListeGamme = (From Gamme In DataTableGammes _
                           Order By Gamme.iGamme Ascending _
                           Select Gamme).ToList
            If dsiDATA.RecordExist(ListeGamme) Then
                For I As Integer = 0 To ListeGamme.Count - 1
                    ' Only ranges with a number above 0 get a column; the leading comma leaves the
                    ' first column for the association number.
                    If ListeGamme.Item(I).iGamme > 0 Then
                        GammesCSV.Add(ListeGamme.Item(I).iGamme)
                        ctr.Write(LCSV & ListeGamme.Item(I).tGamme.Trim)
                    End If
                Next I
            End If

            ctr.WriteLine()

            CptC = 0

            ' Sorting by number then range lets each line be written left to right in a single
            ' pass over the columns.
            Associations = (From Art In DataTableArticlesAssociations _
                            Order By Art.lAssociation Ascending, Art.iGamme Ascending _
                            Select Art).ToList
            If dsiDATA.RecordExist(Associations) Then
                For I As Integer = 0 To Associations.Count - 1
                    If LigneDpt <> Associations(I).lAssociation Then
                        ctr.WriteLine()
                        CptC = 0
                        LigneDpt = Associations(I).lAssociation
                        ctr.Write(LigneDpt)
                    End If
                    ' CptC is the next unwritten column; empty cells are written until the row's
                    ' range column is reached. Example: columns for ranges 1, 2 and 3, group 7
                    ' with rows in ranges 1 and 3 gives "7,REFA,,REFC".
                    For CptA = CptC To GammesCSV.Count - 1
                        If GammesCSV.Item(CptA) = Associations(I).iGamme Then
                            ctr.Write(LCSV & Associations(I).tReference)
                            CptC = CptA + 1
                            Exit For
                        Else
                            ctr.Write(LCSV)
                        End If
                    Next CptA
                Next I

                ctr.WriteLine()
                ctr.WriteLine("(EOF)")
            End If

            ctr.Close()

            Try
                ' The file is opened by the program associated with the extension.
                Process.Start(GtCheminTmp & "Associat.CSV")
            Catch ex As Exception
                MessageBox.Show(ex.Message, "EVRALIX", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            d_FinAttente()
        Else
            ctr.Close()
        End If

    End Sub

#End Region

#Region "Form"

    ''' <summary>
    ''' InitForDraw must run before any paint, since the paint handlers use the pens and rectangles
    ''' it builds.
    ''' </summary>
    Sub FrmMajAssociations_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Me.Icon = My.Forms.FrmMajAffaires.Icon
        d_FrmModalLoad(Me)

        InitForDraw()

        v_ListeGammes(CboOrigine)
        v_ListeGammes(CboDestination)

        ' No item images are shown in either list.
        LstOrigine.ViewSettingsList.ImageSize = Size.Empty
        LstDestination.ViewSettingsList.ImageSize = Size.Empty

        Associations = (From Assoc In DataTableArticlesAssociations _
                        Order By Assoc.iGamme, Assoc.tReference Ascending _
                        Select Assoc).ToList

        EtatOriginal()

        ' EtatOriginal enables Traiter, so it is disabled again until both combos are set.
        BtnTraiter.Enabled = False
    End Sub

    Private Sub FrmMajAssociations_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Stylo1 IsNot Nothing Then Stylo1.Dispose()
        If Stylo2 IsNot Nothing Then Stylo2.Dispose()
        ' Pens created in InitForDraw are released here.
        If Associations IsNot Nothing Then Associations.Clear()

        d_FrmModalUnLoad(Me)
    End Sub

#End Region

#Region "ListView"

    Private Sub LstDestination_ItemSelectionChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles LstDestination.ItemSelectionChanged

        ' Only the destination entries are described; the origin handler below mirrors them.
        If bCanActiveDest Then
            bCanActiveOrg = False
            bCanActiveDest = False

            If LstDestination.SelectedItems.Count > 0 Then
                TxtDestination.Text = CStr(LstDestination.SelectedItems(0).Value)

                Dim NumOrg As Integer = CInt(LstDestination.SelectedItems(0).Tag)
                ' A linked item selects its partner in the origin list and shows the linked state.
                If NumOrg >= 0 Then
                    LstOrigine.SelectedItems.Clear()
                    LstOrigine.SelectedItems.Add(LstOrigine.Items(NumOrg))
                    TxtOrigine.Text = CStr(LstOrigine.SelectedItems(0).Value)
                    ArticlesLies()
                Else
                    If LstOrigine.SelectedItems.Count > 0 Then
                        ' An origin selection linked to some other item is cleared so that it does
                        ' not appear beside this unlinked one.
                        If LstOrigine.SelectedItems(0).Tag >= 0 Then
                            LstOrigine.SelectedItems.Clear()
                            TxtOrigine.Text = ""
                        End If
                    End If
                    ArticlesNonLies()
                End If
            Else
                TxtDestination.Text = ""

            End If

            ToolTipTxt()
            bCanActiveOrg = True
            bCanActiveDest = True
        End If

    End Sub

    Private Sub LstOrigine_ItemSelectionChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles LstOrigine.ItemSelectionChanged

        If bCanActiveOrg Then
            bCanActiveOrg = False
            bCanActiveDest = False

            If LstOrigine.SelectedItems.Count > 0 Then
                TxtOrigine.Text = CStr(LstOrigine.SelectedItems(0).Value)

                Dim NumDest As Integer = CInt(LstOrigine.SelectedItems(0).Tag)
                If NumDest >= 0 Then
                    LstDestination.SelectedItems.Clear()
                    LstDestination.SelectedItems.Add(LstDestination.Items(NumDest))
                    TxtDestination.Text = CStr(LstDestination.SelectedItems(0).Value)
                    ArticlesLies()
                Else
                    If LstDestination.SelectedItems.Count > 0 Then
                        If LstDestination.SelectedItems(0).Tag >= 0 Then
                            LstDestination.SelectedItems.Clear()
                            TxtDestination.Text = ""
                        End If
                    End If
                    ArticlesNonLies()
                End If
            Else
                TxtOrigine.Text = ""
            End If

            ToolTipTxt()
            bCanActiveOrg = True
            bCanActiveDest = True
        End If

    End Sub

#End Region

#Region "Draw"

    ''' <summary>
    ''' Each call draws only when its flag was set, then resets the flag, so every ShowLink or
    ''' HideLink leads to one frame drawn or erased.
    ''' </summary>
    Private Sub Pnl_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Pnl.Paint
        DrawLink(e.Graphics)
        ClearLink(e.Graphics)
    End Sub

    ''' <summary>
    ''' Frames sit 2 px outside each text box and are 3 px larger; P1 is the middle of the origin
    ''' frame's right edge, P2 the middle of the destination frame's left edge. Example: box at (10,
    ''' 20) sized 100 x 21 gives RectOrig (8, 18, 103, 24) and P1 (111, 30).
    ''' </summary>
    Private Sub InitForDraw()

        Couleur = Color.OrangeRed
        RectOrig = New Rectangle(TxtOrigine.Location.X - 2, TxtOrigine.Location.Y - 2, TxtOrigine.Width + 3, TxtOrigine.Height + 3)
        RectDest = New Rectangle(TxtDestination.Location.X - 2, TxtDestination.Location.Y - 2, TxtDestination.Width + 3, TxtDestination.Height + 3)
        P1 = New Point(TxtOrigine.Location.X - 2 + (TxtOrigine.Width + 3), TxtOrigine.Location.Y - 2 + (TxtOrigine.Height + 3) / 2)
        P2 = New Point(TxtDestination.Location.X - 2, TxtDestination.Location.Y - 2 + (TxtDestination.Height + 3) / 2)
        Stylo1 = New Pen(Couleur, 1)
        ' The erase pen uses the window colour, so ClearLink paints over the frame in the
        ' background colour.
        Stylo2 = New Pen(SystemColors.Window, 1)

        ImgLier = Iml.Images(MtLink)
        ImgDeLier = Iml.Images.Item(MtLinkBreak)

    End Sub

    Private Sub DrawLink(ByVal G As Graphics)
        If bCanDraw Then
            bCanDraw = False
            G.DrawRectangle(Stylo1, RectOrig)
            G.DrawLine(Stylo1, P1, P2)
            G.DrawRectangle(Stylo1, RectDest)

            G.Dispose()
        End If
    End Sub

    Private Sub ClearLink(ByVal G As Graphics)

        If bCanClear Then
            bCanClear = False
            G.DrawRectangle(Stylo2, RectOrig)
            G.DrawLine(Stylo2, P1, P2)
            G.DrawRectangle(Stylo2, RectDest)

            G.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Sets the request and invalidates the panel; the drawing happens in Pnl_Paint.
    ''' </summary>
    Private Sub ShowLink()
        bCanDraw = True
        Pnl.Invalidate()
    End Sub

    Private Sub HideLink()
        bCanClear = True
        Pnl.Invalidate()
    End Sub

    Private Sub BtnLiaison_BackgroundImageChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLiaison.BackgroundImageChanged
        ToolTipTxt()
    End Sub

    ''' <summary>
    ''' Tooltip text follows the button image; bCanChangeImg makes it update once after each
    ''' ArticlesLies or ArticlesNonLies call and then stay as it is.
    ''' </summary>
    Private Sub ToolTipTxt()
        If bCanChangeImg Then
            Dim info As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
            If BtnLiaison.BackgroundImage.Equals(ImgLier) Then
                info = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Lier", Infragistics.Win.ToolTipImage.Info, String.Empty, Infragistics.Win.DefaultableBoolean.True)
            Else
                info = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("DeLier", Infragistics.Win.ToolTipImage.Info, String.Empty, Infragistics.Win.DefaultableBoolean.True)

            End If

            Utt.SetUltraToolTip(BtnLiaison, info)

            bCanChangeImg = False
        End If
    End Sub

#End Region

End Class
