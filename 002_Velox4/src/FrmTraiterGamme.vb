' Moves the current affair's work lines from an origin gamme and colour to a destination gamme and
' colour, reprices them, and shows the affair's prices before and after. On load, the work file is
' copied to a .BAK file and the current prices are read from FrmMajAffaires into the left-hand
' fields. Traiter then rewrites the matching lines through the association tables, logs each
' change to Velox.LOG and shows the new totals in the "Bis" fields. BtnGarder keeps the result and
' drops the backup. BtnFermer, or any other close while Annuler is still True, writes the original
' prices back to FrmMajAffaires and restores the work file from the backup. Traiter,
' TraiterFichierLignes and PrixImpose share Sw and LogFile while the log is open.
Imports System.IO
Imports Velox4.Velox300
Imports Velox4.DF_Travail

Public Class FrmTraiterGamme
    ''' <summary>
    ''' Log writer created by Traiter; TraiterFichierLignes and PrixImpose write to it, so it is
    ''' only usable between its creation and the Sw.Close in Traiter's Finally block.
    ''' </summary>
    Public Sw As StreamWriter
    ''' <summary>
    ''' Suffix that AddMaskFormat appends to the input mask of every price box.
    ''' </summary>
    Dim MtMask As String
    ''' <summary>
    ''' Origine and Destination are gamme numbers read from the two gamme combos at the start of
    ''' Traiter.
    ''' </summary>
    Dim Origine As Short
    Dim Destination As Short
    ''' <summary>
    ''' Material of the origin gamme, set when CboOrigine changes; TraiterFichierLignes compares it
    ''' with MatiereDestination.
    ''' </summary>
    Dim MatiereOrigine As Short
    ''' <summary>
    ''' Colour numbers read in Traiter, 0 when no colour is selected; a CouleurDestination of 0
    ''' leaves each line's colour as it was.
    ''' </summary>
    Dim CouleurOrigine As Short
    Dim MatiereDestination As Short
    Dim CouleurDestination As Short
    ''' <summary>
    ''' Set True whenever TraiterFichierLignes or PrixImpose writes an entry; Traiter uses it to
    ''' decide whether to show the log and enable the view tool.
    ''' </summary>
    Dim LogFile As Boolean
    ''' <summary>
    ''' True from Load until BtnGarder or BtnFermer clears it; while it is True, FormClosing rolls
    ''' the affair back.
    ''' </summary>
    Dim Annuler As Boolean

    ''' <summary>
    ''' Must run before any line is changed: the .BAK copy, which overwrites any older one, is what
    ''' FinTraitementGamme(True) restores on cancel.
    ''' </summary>
    Private Sub DebutTraitementGamme()
        File.Copy(GtFichierWork, GtFichierWork & ".BAK", True)

        OuvreDBWork()
        v_OpenDataTableWorkLignes()
    End Sub

    ''' <summary>
    ''' Sends the original-zone fields, filled at load by LirePrixAffaire(False), back to
    ''' FrmMajAffaires. The argument slots mirror LirePrixAffaire. With Gb_TauxTVA, the TVA amount
    ''' and TTC are passed and the two middle slots are 0. Otherwise TxtTVA carries the TPS amount,
    ''' TxtTTC the TVQ amount and TxtTTCCAN the total, with the TVA slot at 0.
    ''' </summary>
    Private Sub EcrirePrixAffaire()
        If Gb_TauxTVA Then
            FrmMajAffaires.EcrirePrix(TxtPrixBrut.Value, TxtRemisable.Value, TxtNet.Value, TxtRemise.Value, TxtTVA.Value, 0, 0, TxtTTC.Value)
        Else
            FrmMajAffaires.EcrirePrix(TxtPrixBrut.Value, TxtRemisable.Value, TxtNet.Value, TxtRemise.Value, 0, TxtTVA.Value, TxtTTC.Value, TxtTTCCAN.Value)
        End If
    End Sub

    ''' <summary>
    ''' On cancel, the work database is closed first so its file can be overwritten by the backup.
    ''' It is then reopened and the line table reloaded, so the in-memory rows match the restored
    ''' file. In both cases the backup is deleted afterwards, so a later session never reuses it.
    ''' </summary>
    Private Sub FinTraitementGamme(ByVal bAnnuler As Boolean)
        If bAnnuler Then
            FermeDbWork()

            If File.Exists(GtFichierWork & ".BAK") Then
                File.Copy(GtFichierWork & ".BAK", GtFichierWork, True)

            End If

            OuvreDBWork()

            v_OpenDataTableWorkLignes()
        End If

        File.Delete(GtFichierWork & ".BAK")
    End Sub

    ''' <summary>
    ''' The treat tool is enabled only when all four combos have a selection; each SelectionChanged
    ''' handler calls this first.
    ''' </summary>
    Private Sub TraiterEnabled()
        Dim Enabled As Boolean = True

        If CboOrigine.SelectedIndex = -1 Then Enabled = False
        If CboDestination.SelectedIndex = -1 Then Enabled = False
        If CboCouleurOrigine.SelectedIndex = -1 Then Enabled = False
        If CboCouleurDestination.SelectedIndex = -1 Then Enabled = False

        Utb.Tools("Id_traiter").SharedProps.Enabled = Enabled
    End Sub

    Private Sub CboCouleurDestination_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboCouleurDestination.SelectionChanged
        Dim iCouleurNoDestination As Short = 0
        Dim sPlusValue As Single

        TraiterEnabled()

        ' The selected colour's plus-value is looked up in DataTableCouleurs. FirstOrDefault on a
        ' Single gives 0 when no colour row matches, which hides the box.
        iCouleurNoDestination = d_lstItemDataIndex(CboCouleurDestination)
        With DataTableCouleurs.Where(Function(Col) Col.iCouleur = iCouleurNoDestination)
            sPlusValue = .Select(Function(Col) Col.sPlusValue).FirstOrDefault
        End With

        TxtPlusValueCouleurDestination.Value = sPlusValue
        TxtPlusValueCouleurDestination.Visible = sPlusValue <> 0
    End Sub

    Private Sub CboCouleurOrigine_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboCouleurOrigine.SelectionChanged
        Dim iCouleurNoOrigine As Short = 0
        Dim sPlusValue As Single

        TraiterEnabled()

        ' Same lookup as for the destination colour, applied to the origin colour box.
        iCouleurNoOrigine = d_lstItemDataIndex(CboCouleurOrigine)
        With DataTableCouleurs.Where(Function(Col) Col.iCouleur = iCouleurNoOrigine)
            sPlusValue = .Select(Function(Col) Col.sPlusValue).FirstOrDefault
        End With

        txtPlusValueCouleurOrigine.Value = sPlusValue
        txtPlusValueCouleurOrigine.Visible = sPlusValue <> 0
    End Sub

    ''' <summary>
    ''' Besides material and plus-value, the destination gamme supplies sCoursDevise and
    ''' sRemiseFournisseur. TxtPlusValueGammeDestination, TxtCoursGamme and TxtRemiseGamme are later
    ''' passed to CalculePrixArticle for every repriced line.
    ''' </summary>
    Private Sub CboDestination_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDestination.SelectionChanged
        Dim iGammeNo As Short
        Dim SqlQueryItem As String

        TraiterEnabled()

        If CboDestination.SelectedIndex > -1 Then
            iGammeNo = d_lstItemDataIndex(CboDestination)
            Dim QueryItem = DataTableGammes.Where(Function(Item) Item.iGamme = iGammeNo).Select(Function(Item) New With {Item.iMatiereValeur, Item.sPlusValue, Item.sCoursDevise, Item.sRemiseFournisseur}).FirstOrDefault
            MatiereDestination = QueryItem.iMatiereValeur

            TxtPlusValueGammeDestination.Value = QueryItem.sPlusValue
            TxtCoursGamme.Value = QueryItem.sCoursDevise
            TxtRemiseGamme.Value = QueryItem.sRemiseFournisseur
            TxtPlusValueGammeDestination.Visible = QueryItem.sPlusValue <> 0

            ' Keeps colours tied to no gamme or to this one and, when the gamme has a material, to
            ' no material or to that one. Example: gamme 5 with material 3 gives "(iGammeValeur=0
            ' OR iGammeValeur=5) AND (iMatiereValeur=0 OR iMatiereValeur=3)"; with material 0,
            ' only the first bracket is used.
            SqlQueryItem = "(iGammeValeur=0 OR iGammeValeur=" & CStr(iGammeNo) & ")"
            If MatiereDestination <> 0 Then SqlQueryItem = SqlQueryItem & " AND (iMatiereValeur=0 OR iMatiereValeur=" & CStr(MatiereDestination) & ")"

            v_ListeCouleurs(CboCouleurDestination, SqlQueryItem)

            ' A lone colour is selected directly. Otherwise the first "*" entry found is removed
            ' and the selection is cleared, so the user must pick a colour before TraiterEnabled's
            ' check can pass.
            If CboCouleurDestination.ValueList.ValueListItems.Count = 1 Then
                CboCouleurDestination.SelectedIndex = 0
            Else
                For i = 0 To CboCouleurDestination.ValueList.ValueListItems.Count - 1  'Suppression de l'article '*'
                    If CboCouleurDestination.ValueList.ValueListItems.Item(i).DisplayText = "*" Then
                        CboCouleurDestination.ValueList.ValueListItems.RemoveAt(i)
                        Exit For
                    End If
                Next

                CboCouleurDestination.SelectedIndex = -1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors CboDestination_SelectionChanged for the origin gamme, but reads only material and
    ''' plus-value; the colour list is filtered and trimmed the same way.
    ''' </summary>
    Private Sub CboOrigine_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboOrigine.SelectionChanged
        Dim iGammeNo As Short
        Dim SqlQueryItem As String

        TraiterEnabled()

        If CboOrigine.SelectedIndex > -1 Then
            iGammeNo = d_lstItemDataIndex(CboOrigine)
            Dim QueryItem = DataTableGammes.Where(Function(Item) Item.iGamme = iGammeNo).Select(Function(Item) New With {Item.iMatiereValeur, Item.sPlusValue}).FirstOrDefault

            MatiereOrigine = QueryItem.iMatiereValeur
            txtPlusValueGammeOrigine.Value = QueryItem.sPlusValue
            txtPlusValueGammeOrigine.Visible = QueryItem.sPlusValue <> 0

            SqlQueryItem = "(iGammeValeur=0 OR iGammeValeur=" & CStr(iGammeNo) & ")"
            If MatiereOrigine <> 0 Then SqlQueryItem = SqlQueryItem & " AND (iMatiereValeur=0 OR iMatiereValeur=" & CStr(MatiereOrigine) & ")"

            v_ListeCouleurs(CboCouleurOrigine, SqlQueryItem)

            If CboCouleurOrigine.ValueList.ValueListItems.Count = 1 Then
                CboCouleurOrigine.SelectedIndex = 0
            Else
                For i = 0 To CboCouleurOrigine.ValueList.ValueListItems.Count - 1  'Suppression de l'article '*'
                    If CboCouleurOrigine.ValueList.ValueListItems.Item(i).DisplayText = "*" Then
                        CboCouleurOrigine.ValueList.ValueListItems.RemoveAt(i)
                        Exit For
                    End If
                Next

                CboCouleurOrigine.SelectedIndex = -1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Cancel path: restores the original prices in FrmMajAffaires and the work file from the
    ''' backup. It then clears Annuler so FormClosing does not repeat the rollback.
    ''' </summary>
    Private Sub BtnFermer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnFermer.Click
        Me.EcrirePrixAffaire()
        Me.FinTraitementGamme(True)
        Annuler = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keep path: the changed lines stay, the backup is deleted and FrmMajAffaires is flagged as
    ''' modified; Annuler is cleared so FormClosing does not undo this.
    ''' </summary>
    Private Sub BtnGarder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnGarder.Click
        Me.FinTraitementGamme(False)
        Annuler = False

        FrmMajAffaires.bModificationLignes = True

        FrmMajAffaires.Modification(True)
        Me.Close()
    End Sub

    Private Sub Utb_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Utb.ToolClick
        Select Case e.Tool.Key
            Case "id_traiter" : Traiter()
            Case "id_voir" : Voir()
        End Select
    End Sub

    ''' <summary>
    ''' Reads the four selections; colours left unselected count as 0.
    ''' </summary>
    Private Sub Traiter()
        Dim bContinue As Boolean

        Origine = d_lstItemDataIndex(CboOrigine)
        Destination = d_lstItemDataIndex(CboDestination)
        CouleurOrigine = 0
        CouleurDestination = 0
        If CboCouleurOrigine.SelectedIndex <> -1 Then CouleurOrigine = d_lstItemDataIndex(CboCouleurOrigine)
        If CboCouleurDestination.SelectedIndex <> -1 Then CouleurDestination = d_lstItemDataIndex(CboCouleurDestination)

        'Test. LObjectif étant d'arrivé à un prix verification que CouleurDestination est différent de 0 sinon bloquage
        bContinue = True
        ' An origin colour without a destination colour stops the treatment. With no origin
        ' colour, every line of the origin gamme matches whatever its colour.
        If CouleurOrigine <> 0 And CouleurDestination = 0 Then bContinue = False

        ' The log is recreated on each run (append False) in the system default encoding; its
        ' first two lines record the chosen gamme pair and colour pair.
        If bContinue Then
            'Ouverture du fichier Log
            Sw = New StreamWriter(GtCheminTmp & "Velox.LOG", False, System.Text.Encoding.Default)

            Sw.WriteLine(d_TraduitTexte("ChangementGamme") & " " & CboOrigine.ValueList.ValueListItems(CboOrigine.SelectedIndex).DisplayText & " -> " & CboDestination.ValueList.ValueListItems(CboDestination.SelectedIndex).DisplayText & ".")
            Sw.WriteLine(d_TraduitTexte("ChangementCouleur") & " " & CboCouleurOrigine.ValueList.ValueListItems(CboCouleurOrigine.SelectedIndex).DisplayText & " -> " & CboCouleurDestination.ValueList.ValueListItems(CboCouleurDestination.SelectedIndex).DisplayText & ".")

            'traitement des lignes
            Try
                ' Try/Finally closes the log even if a line's processing throws, so Velox.LOG can
                ' still be opened by Voir.
                TraiterFichierLignes()
            Finally
                'Fermeture du fichier 
                Sw.Close()
            End Try

            ' The log is shown automatically only when something was written to it.
            If LogFile Then
                Utb.Tools("id_voir").SharedProps.Enabled = True
                Voir()
            Else
                Utb.Tools("id_voir").SharedProps.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Walks every work line and rewrites only lines of type 0 or 2 that are in gamme Origine and
    ''' match the colour test. Each change is logged, and lines that cannot be mapped are resolved
    ''' through dialogs. Afterwards the rows are saved, the whole affair is repriced and the new
    ''' prices appear in the Bis zone.
    ''' </summary>
    Private Sub TraiterFichierLignes()
        Dim NouvelArticle As Velox300.tbl_ArticlesRow
        Dim NouvelArticleAssoc As Velox300.tbl_Articles_AssociationsRow
        Dim NouvelleCouleur As Velox300.tbl_CouleursRow
        Dim NouvelleReference As String = String.Empty
        Dim ReferenceOrigine As String
        Dim DescriptionOrigine As String
        Dim bTrouve As Boolean
        Dim NoAssociation As Integer
        Dim tradImpose As String
        Dim tradAssocNonExiste As String
        Dim tradChgtRef As String
        Dim tradArtNonTrouve As String
        Dim tradArtNonCompatible As String
        Dim tradArtExistePlus As String
        Dim tradChassisHorsTarif As String
        Dim iLigneTarif As Single
        Dim sCoursDeviseW As Single
        Dim sRemiseFournisseurW As Single

        tradChgtRef = d_TraduitTexte("tradChangementReference")
        tradAssocNonExiste = d_TraduitTexte("tradAssociationExistePas")
        tradImpose = d_TraduitTexte("tradPrixImpose")
        tradArtNonTrouve = d_TraduitTexte("tradArticleNonTrouve")
        tradArtNonCompatible = d_TraduitTexte("tradArticleNonCompatible")
        tradArtExistePlus = d_TraduitTexte("tradArticleExistePlus")
        tradChassisHorsTarif = d_TraduitTexte("tradChassisHorsTarif")

        ' With no lines, a message is shown and nothing is repriced; LogFile keeps its previous
        ' value.
        If DataTableWorkLignes.Rows.Count = 0 Then
            d_Message(d_TraduitTexte("PasDeLignes!"), String.Empty, Msg_Icons.Information, Msg_Buttons.OkOnly, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
            Exit Sub
        End If

        LogFile = False

        'DataTableWorkLignes
        Dim QueryWl = DataTableWorkLignes.AsEnumerable().Select(Function(Wl) Wl).ToList
        ' ToList holds the table's own row objects, so assignments to QueryWl(i) edit
        ' DataTableWorkLignes directly.
        For i = 0 To QueryWl.Count - 1
            'Boucle sur toutes les lignes 
            Select Case QueryWl(i).iTypeLigne
                Case 0
                    ' Example: with CouleurOrigine 0, any line of gamme Origine matches. With
                    ' CouleurOrigine 12, lines of colour 12 or colour 0 match, but a line of
                    ' colour 7 does not.
                    If QueryWl(i).iGamme = Origine And (QueryWl(i).iCouleur = CouleurOrigine Or CouleurOrigine = 0 Or QueryWl(i).iCouleur = 0) Then
                        ' Trimmed, upper-cased reference used for every lookup. An empty reference
                        ' leaves bTrouve True, so the line is untouched and no dialog opens.
                        ReferenceOrigine = QueryWl(i).tReference.Trim.ToUpper
                        DescriptionOrigine = EVRALIXTrimEnd(QueryWl(i).mLibelle)
                        bTrouve = True

                        If ReferenceOrigine <> String.Empty Then
                            NouvelArticle = DataTableArticles.FindBytReference(ReferenceOrigine)
                            If RecordExist(NouvelArticle) Then
                                ' A gamme-bound article is swapped through the association table.
                                ' Its own association row gives lAssociation, and the destination
                                ' gamme's row with the same lAssociation gives the new reference.
                                ' The first lookup uses the article's own iGamme, not Origine.
                                If NouvelArticle.iGamme <> 0 Then 'Article de type Article tarif
                                    bTrouve = False

                                    'Recherche de l'identifiant d'Association de l'article de la gamme Origine avec ReferenceOrigine
                                    Dim Query = DataTableArticlesAssociations.AsEnumerable().Where(Function(ArtAssoc) ArtAssoc.iGamme = NouvelArticle.iGamme And ArtAssoc.tReference.Trim.ToUpper.Equals(ReferenceOrigine))
                                    NouvelArticleAssoc = Query.Select(Function(ArtAssoc) ArtAssoc).FirstOrDefault
                                    If RecordExist(NouvelArticleAssoc) Then
                                        NoAssociation = NouvelArticleAssoc.lAssociation

                                        'Recherche de l'Article de la gamme Destination avec l'identifiant d'Association 
                                        Dim Query2 = DataTableArticlesAssociations.AsEnumerable().Where(Function(ArtAssoc) ArtAssoc.iGamme = Destination And ArtAssoc.lAssociation = NoAssociation)
                                        NouvelArticleAssoc = Query2.Select(Function(ArtAssoc) ArtAssoc).FirstOrDefault
                                        If RecordExist(NouvelArticleAssoc) Then
                                            NouvelleReference = NouvelArticleAssoc.tReference
                                            LogFile = True
                                            Sw.WriteLine(tradChgtRef & " '" & ReferenceOrigine & "' -> '" & NouvelleReference & "'")
                                            NouvelArticle = DataTableArticles.FindBytReference(NouvelleReference)
                                            ' The line takes the new reference, gamme and
                                            ' description, plus the colour if one was chosen. The
                                            ' plus-value of the line's resulting colour is passed
                                            ' to CalculePrixArticle as the colour surcharge,
                                            ' together with the destination gamme's plus-value,
                                            ' rate and discount.
                                            If RecordExist(NouvelArticle) Then  'TOUT ALLAIT BIEN
                                                bTrouve = True

                                                'WORK
                                                QueryWl(i).tReference = NouvelleReference
                                                QueryWl(i).iGamme = Destination
                                                QueryWl(i).mLibelle = EVRALIXTrimEnd(NouvelArticle.mDescription)
                                                If CouleurDestination <> 0 Then QueryWl(i).iCouleur = CouleurDestination
                                                'Récupération de la plus-value de la couleur destination
                                                Dim iLigneTrait As Integer
                                                ' The index is copied to a local so the lambda does
                                                ' not capture the For loop variable.
                                                iLigneTrait = i

                                                Dim QueryCol = DataTableCouleurs.AsEnumerable().Where(Function(Col) Col.iCouleur = QueryWl(iLigneTrait).iCouleur)
                                                NouvelleCouleur = QueryCol.Select(Function(Col) Col).FirstOrDefault
                                                Dim PrixHForfaitCouleur As Single = NouvelleCouleur.sPlusValue
                                                'Impose
                                                PrixImpose(QueryWl(i), tradImpose, ReferenceOrigine, DescriptionOrigine)
                                                'Calcul des prix 
                                                CalculePrixArticle(QueryWl(i), iLigneTarif, sCoursDeviseW, sRemiseFournisseurW, 0, 0, NouvelArticle, TxtPlusValueGammeDestination.Value, PrixHForfaitCouleur, TxtCoursGamme.Value, TxtRemiseGamme.Value, False, False)
                                            Else
                                                ' The association names a reference missing from
                                                ' DataTableArticles; bTrouve stays False, so the
                                                ' user is asked for a reference below.
                                                LogFile = True
                                                Sw.WriteLine(tradArtNonTrouve & " " & NouvelleReference)
                                            End If
                                        Else 'Pas de ligne associée dans cette gamme , verif si c'est un article tarif compatible avec ancien prix article dans gamme origine (numeroArticle2 <> 0)
                                            If (NouvelArticle.iGamme = 0) And (MatiereOrigine = MatiereDestination Or NouvelArticle.iMatiere = 0) And QueryWl(i).iNumero2 <> 0 Then bTrouve = True 'on garde la même reference
                                        End If
                                    Else
                                        If (NouvelArticle.iGamme = 0) And (MatiereOrigine = MatiereDestination Or NouvelArticle.iMatiere = 0) And QueryWl(i).iNumero2 <> 0 Then bTrouve = True 'on garde la même reference
                                    End If
                                Else
                                    'on garde la même reference

                                    'WORK
                                    QueryWl(i).iGamme = Destination
                                    ' Articles not bound to a gamme keep their reference and only
                                    ' move gamme and colour. In this branch the price is computed
                                    ' before PrixImpose, whereas the association branches call
                                    ' PrixImpose first.
                                    If CouleurDestination <> 0 Then QueryWl(i).iCouleur = CouleurDestination
                                    'Récupération de la plus-value de la couleur destination
                                    Dim iLigneTrait As Integer
                                    iLigneTrait = i
                                    Dim QueryCol = DataTableCouleurs.AsEnumerable().Where(Function(Col) Col.iCouleur = QueryWl(iLigneTrait).iCouleur)
                                    NouvelleCouleur = QueryCol.Select(Function(Col) Col).FirstOrDefault
                                    Dim PrixHForfaitCouleur As Single = NouvelleCouleur.sPlusValue
                                    'Calcul des prix 
                                    CalculePrixArticle(QueryWl(i), iLigneTarif, sCoursDeviseW, sRemiseFournisseurW, 0, 0, NouvelArticle, TxtPlusValueGammeDestination.Value, PrixHForfaitCouleur, TxtCoursGamme.Value, TxtRemiseGamme.Value, False, False)

                                    'Impose
                                    PrixImpose(QueryWl(i), tradImpose, ReferenceOrigine, DescriptionOrigine)
                                End If
                            Else
                                ' A reference missing from DataTableArticles is only logged.
                                ' bTrouve stays True, so no replacement is asked for and the line
                                ' is left unchanged.
                                LogFile = True
                                Sw.WriteLine(tradArtExistePlus & " " & ReferenceOrigine)
                            End If
                        End If

                        ' Unresolved line: FrmTraiterGammeActionAssociation asks the user for a
                        ' destination reference in the destination gamme.
                        If bTrouve = False Then   'On a pas trouvé dans l'association ou on à  pas trouvé la reference origine dans la table pricing
                            LogFile = True
                            Sw.WriteLine(ReferenceOrigine & " " & tradAssocNonExiste)
                            'Appel de FrmTraiteGammeActionAssociation
                            With FrmTraiterGammeActionAssociation
                                .MtReferenceOrigine = ReferenceOrigine
                                .MtGammeOrigine = CboOrigine.ValueList.ValueListItems(CboOrigine.SelectedIndex).DisplayText
                                .MtGammeDestination = CboDestination.ValueList.ValueListItems(CboDestination.SelectedIndex).DisplayText
                                .MiNumeroGamme = d_lstItemDataIndex(CboDestination)
                                .ShowDialog(Me)

                                ' An empty answer leaves the line unchanged apart from the log.
                                ' The tab indents this entry under the "association missing" one.
                                ' A reference the user gives that is not in DataTableArticles
                                ' changes nothing.
                                If Not String.IsNullOrEmpty(.MtReferenceDestination) Then
                                    NouvelleReference = .MtReferenceDestination
                                    LogFile = True
                                    Sw.WriteLine(Convert.ToChar(9) & tradChgtRef & " '" & ReferenceOrigine & "' -> '" & NouvelleReference & "'")
                                    NouvelArticle = DataTableArticles.FindBytReference(NouvelleReference)
                                    If RecordExist(NouvelArticle) Then  'TOUT ALLAIT BIEN
                                        bTrouve = True
                                        'WORK
                                        QueryWl(i).tReference = NouvelleReference
                                        QueryWl(i).iGamme = Destination

                                        If CouleurDestination <> 0 Then QueryWl(i).iCouleur = CouleurDestination

                                        QueryWl(i).mLibelle = EVRALIXTrimEnd(NouvelArticle.mDescription)

                                        'Récupération de la plus-value de la couleur destination
                                        Dim iLigneTrait As Integer
                                        iLigneTrait = i

                                        Dim QueryCol = DataTableCouleurs.AsEnumerable().Where(Function(Col) Col.iCouleur = QueryWl(iLigneTrait).iCouleur)
                                        NouvelleCouleur = QueryCol.Select(Function(Col) Col).FirstOrDefault
                                        Dim PrixHForfaitCouleur As Single = NouvelleCouleur.sPlusValue

                                        'Calcul des prix 
                                        CalculePrixArticle(QueryWl(i), iLigneTarif, sCoursDeviseW, sRemiseFournisseurW, 0, 0, NouvelArticle, TxtPlusValueGammeDestination.Value, PrixHForfaitCouleur, TxtCoursGamme.Value, TxtRemiseGamme.Value, False, False)

                                        'Impose
                                        PrixImpose(QueryWl(i), tradImpose, ReferenceOrigine, DescriptionOrigine)
                                    End If
                                End If

                                ' Disposing the default instance means the next unresolved line
                                ' gets a freshly created form.
                                .Dispose()
                            End With
                            'Fin
                        End If
                    End If
                ' Type 2 lines have no reference to map. They are logged with their iNumero1 and
                ' moved to the destination gamme and colour, and only their imposed price is
                ' reviewed; CalculePrixArticle is not called for them.
                Case 2
                    If QueryWl(i).iGamme = Origine And (QueryWl(i).iCouleur = CouleurOrigine Or CouleurOrigine = 0 Or QueryWl(i).iCouleur = 0) Then
                        ' The reference is blank here; PrixImpose shows the translated
                        ' "ChassisHorsTarif" text for non-type-0 lines instead.
                        ReferenceOrigine = String.Empty
                        DescriptionOrigine = EVRALIXTrimEnd(QueryWl(i).mLibelle)
                        LogFile = True
                        Sw.WriteLine(tradChassisHorsTarif & " (" & QueryWl(i).iNumero1 & ")")

                        'WORK
                        QueryWl(i).iGamme = Destination
                        If CouleurDestination <> 0 Then QueryWl(i).iCouleur = CouleurDestination

                        'Impose
                        PrixImpose(QueryWl(i), tradImpose, ReferenceOrigine, DescriptionOrigine)
                    End If
            End Select
        Next 'Boucle sur les lignes
        ' The modified rows go through FrmMajAffaires before the whole-affair recalculation. The
        ' totals are then recomputed and shown in the destination zone by LirePrixAffaire(True).
        FrmMajAffaires.UpdateWorkLignes(DataTableWorkLignes, TableAdapterWorkLignes, DataRowState.Modified)

        'Calcul de tous les prix

        CalculerPrixLignes(0, 0, True)
        FrmMajAffaires.CalculPrixTotalAffaire()
        FrmMajAffaires.CalculPrixEcranAffaire()

        LirePrixAffaire(True)
    End Sub

    ''' <summary>
    ''' Only lines with a non-zero imposed price are reviewed. The log entry is split: the label is
    ''' written before the dialog and the price after it, so the line ends with the new price if the
    ''' user changed it, else the old one. A change sets both sPrixImpose and sPrixImposeNet to the
    ''' same value.
    ''' </summary>
    Private Sub PrixImpose(ByRef Wl As DF_Travail.tbl_WorkLignesRow, ByVal tradImpose As String, ByVal ReferenceOrigine As String, ByVal DescriptionOrigine As String)
        'Verification si il y avait un prixImpose , si oui , Appel de FrmTraiterGammePrixImpose
        If Wl.sPrixImpose <> 0 Then
            LogFile = True
            Sw.Write(Convert.ToChar(9) & tradImpose)
            If Wl.iTypeLigne = 0 Then
                FrmTraiterGammePrixImpose.MtReference = ReferenceOrigine
            Else
                FrmTraiterGammePrixImpose.MtReference = d_TraduitTexte("ChassisHorsTarif")
            End If
            FrmTraiterGammePrixImpose.MtDescription = DescriptionOrigine
            FrmTraiterGammePrixImpose.MsAncienPrix = Wl.sPrixImpose
            FrmTraiterGammePrixImpose.ShowDialog(Me)
            If FrmTraiterGammePrixImpose.MbChangerPrix Then
                Wl.sPrixImpose = FrmTraiterGammePrixImpose.MsNouveauPrix
                Wl.sPrixImposeNet = FrmTraiterGammePrixImpose.MsNouveauPrix
            End If
            Sw.WriteLine(" " & CStr(Wl.sPrixImpose))
            FrmTraiterGammePrixImpose.Dispose()

        End If 'Prix imposé
    End Sub

    ''' <summary>
    ''' Shows Velox.LOG in FrmLog; FormClosing deletes that file, so it is only viewable while this
    ''' form is open.
    ''' </summary>
    Private Sub Voir()
        FrmLog.MtFileName = GtCheminTmp & "Velox.LOG"
        FrmLog.ShowDialog(Me)
        FrmLog.Dispose()
    End Sub

    ''' <summary>
    ''' With Gb_TauxTVA the suffix is emptied, then appended to the input mask of both the
    ''' original-zone and the Bis price boxes.
    ''' </summary>
    Private Sub AddMaskFormat()
        If Gb_TauxTVA Then MtMask = String.Empty

        'Masquage fonctionne avec un input MASK  le point est imporant 
        TxtPrixBrut.MaskInput &= MtMask
        TxtRemisable.MaskInput &= MtMask
        TxtRemise.MaskInput &= MtMask
        TxtNet.MaskInput &= MtMask
        TxtTVA.MaskInput &= MtMask
        TxtTTC.MaskInput &= MtMask
        TxtTTCCAN.MaskInput &= MtMask

        TxtPrixBrutBis.MaskInput &= MtMask
        TxtRemisableBis.MaskInput &= MtMask
        TxtRemiseBis.MaskInput &= MtMask
        TxtNetBis.MaskInput &= MtMask
        TxtTVABis.MaskInput &= MtMask
        TxtTTCBis.MaskInput &= MtMask
        TxtTTCBisCAN.MaskInput &= MtMask
    End Sub

    ''' <summary>
    ''' Order matters: the original prices are read into the left-hand fields and the backup is
    ''' taken before any treatment. Annuler is set True near the end, so from then on any close
    ''' rolls back unless a button clears it.
    ''' </summary>
    Private Sub FrmTraiterGamme_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = FrmMajAffaires.Icon

        d_FrmModalLoad(Me)
        d_DebutAttente(False)

        Me.AddMaskFormat()  'Masquage

        'chargement des combos
        v_ListeGammes(CboOrigine)
        v_ListeGammes(CboDestination)

        'Initialise les prix de l'affaire
        LirePrixAffaire(False)

        'Debut du traitement
        Me.DebutTraitementGamme()

        Utb.Tools("id_traiter").SharedProps.Enabled = False
        Utb.Tools("id_voir").SharedProps.Enabled = False

        InitForCANADA()

        Annuler = True

        d_FinAttente()
    End Sub

    ''' <summary>
    ''' When Gb_TauxTVA is False, the tax labels switch to TPS and TVQ, rates show three decimals,
    ''' and the TTC CAN and TVQ rate boxes appear. Rate boxes are editable only when Gb_TauxTVA is
    ''' True.
    ''' </summary>
    Private Sub InitForCANADA()
        If Not Gb_TauxTVA Then
            LblOrgTva.Text = d_TraduitTexte("TPS") : LblOrgTtc.Text = d_TraduitTexte("TVQ")
            LblDestTva.Text = d_TraduitTexte("TPS") : LblDestTtc.Text = d_TraduitTexte("TVQ")

            TxtTauxTVA.FormatString = "0.000" : TxtTauxTVQ.FormatString = "0.000" : TxtTauxTVABis.FormatString = "0.000" : TxtTauxTVQBis.FormatString = "0.000"
        End If
        LblOrgTtcCAN.Visible = Not Gb_TauxTVA : TxtTTCCAN.Visible = Not Gb_TauxTVA : TxtTauxTVQ.Visible = Not Gb_TauxTVA
        LblDestTtcCAN.Visible = Not Gb_TauxTVA : TxtTTCBisCAN.Visible = Not Gb_TauxTVA : TxtTauxTVQBis.Visible = Not Gb_TauxTVA

        TxtTauxTVA.Enabled = Gb_TauxTVA : TxtTauxTVQ.Enabled = Gb_TauxTVA
        TxtTauxTVABis.Enabled = Gb_TauxTVA : TxtTauxTVQBis.Enabled = Gb_TauxTVA
    End Sub

    ''' <summary>
    ''' Reads every price figure from FrmMajAffaires. NouveauPrix False fills the original zone,
    ''' which is done once at load and later reused by EcrirePrixAffaire; True fills the Bis zone
    ''' after treatment. Without Gb_TauxTVA, the TVA boxes hold TPS values, the TTC boxes the TVQ
    ''' amount and the CAN boxes the total.
    ''' </summary>
    Private Sub LirePrixAffaire(ByVal NouveauPrix As Boolean)
        Dim sPrixBrut As Single
        Dim sRemisable As Single
        Dim sNet As Single
        Dim iRemise As Single
        Dim sTauxRemise As Single
        Dim sTVA As Single
        Dim sTauxTVA As Single
        Dim sTPS As Single
        Dim sTauxTPS As Single
        Dim sTVQ As Single
        Dim sTauxTVQ As Single
        Dim sPrixTTC As Single

        FrmMajAffaires.LirePrix(sPrixBrut, sRemisable, sNet, iRemise, sTauxRemise, sTVA, sTauxTVA, sTPS, sTauxTPS, sTVQ, sTauxTVQ, sPrixTTC)

        If Not NouveauPrix Then  'Affichage du prix dans la zone de transformation
            TxtPrixBrut.Value = sPrixBrut : TxtRemisable.Value = sRemisable : TxtNet.Value = sNet
            TxtRemise.Value = iRemise : TxtTauxRemise.Value = sTauxRemise
            If Gb_TauxTVA Then
                TxtTVA.Value = sTVA : TxtTauxTVA.Value = sTauxTVA : TxtTTC.Value = sPrixTTC
            Else
                TxtTVA.Value = sTPS : TxtTauxTVA.Value = sTauxTPS : TxtTTC.Value = sTVQ : TxtTauxTVQ.Value = sTauxTVQ : TxtTTCCAN.Value = sPrixTTC
            End If

        Else  'Affichage du nouveau prix dans la zone Destination
            TxtPrixBrutBis.Value = sPrixBrut : TxtRemisableBis.Value = sRemisable : TxtNetBis.Value = sNet
            TxtRemiseBis.Value = iRemise : TxtTauxRemiseBis.Value = sTauxRemise
            If Gb_TauxTVA Then
                TxtTVABis.Value = sTVA : TxtTauxTVABis.Value = sTauxTVA : TxtTTCBis.Value = sPrixTTC
            Else
                TxtTVABis.Value = sTPS : TxtTauxTVABis.Value = sTauxTPS : TxtTTCBis.Value = sTVQ : TxtTauxTVQBis.Value = sTauxTVQ : TxtTTCBisCAN.Value = sPrixTTC
            End If

        End If
    End Sub

    ''' <summary>
    ''' The log file is deleted on every close. The rollback runs only while Annuler is still True,
    ''' that is, when the form is closed without BtnGarder or BtnFermer.
    ''' </summary>
    Private Sub FrmTraiterGamme_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If File.Exists(GtCheminTmp & "Velox.LOG") Then File.Delete(GtCheminTmp & "Velox.LOG")

        If Annuler Then
            Me.EcrirePrixAffaire()
            Me.FinTraitementGamme(True)
            Annuler = False
        End If

        d_FrmModalUnLoad(Me)
    End Sub

End Class 'FrmTraiterGamme
