' Fills a tree view from the work lines table, saves the current record under a chosen or
' generated number, and builds the delimited item strings used by the form's combo cells.
' InitSauverAffaire drives saving: it may call zNouveauNumero and the FrmListe dialog to choose a
' number, adds a new row to DataTableAffaires when bAjout is set, commits it, then calls
' EcrireFichierLignes. EcrireFichierLignes replaces the stored lines of that number with copies of
' the work lines. Gaffaire, bAjout and the shared data tables carry state between these methods.
' bAjout must be cleared before EcrireFichierLignes runs, or it stops.
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class FrmMajAffaires
    Inherits System.Windows.Forms.Form

#Region "Declarations"

    ''' <summary>
    ''' Cell key of the number cell in the upropAffaire grid.
    ''' </summary>
    Private Const Mt_Grid_Affaire As String = "tAffaire"

    ''' <summary>
    ''' Cell keys read by zGammeChange and zGammeDecor.
    ''' </summary>
    Private Const Mt_Grid_Gamme As String = "cboGamme"
    Private Const Mt_Grid_DecorLP As String = "cboDecorLP"
    Private Const Mt_Grid_DecorOpt As String = "cboDecorOpt"

#End Region

    ''' <summary>
    ''' Rows with iNumero2 = 0 become children of a single root node. Rows with a non-zero iNumero2
    ''' become children of the most recent such node. A child row that comes before any top-level
    ''' row is dropped.
    ''' </summary>
    Public Sub ListeDesLignes()

        Dim NodeLigne As System.Windows.Forms.TreeNode
        Dim NumLigne, TxtLigne As String
        Dim FirstLigneNode As System.Windows.Forms.TreeNode = Nothing
        Dim EncoursPos, NumeroImage, ImageBleu, ImageDessin, ImageVert As Short
        Dim imageVariante, ImageForfaitEntete As Short

        ' If loading fails, the method returns quietly and the tree keeps its previous content.
        Try
            DataTableWorkLignes = TableAdapterWorkLignes.GetData
        Catch ex As Exception
            Exit Sub
        End Try

        If Not (DataTableExists(DataTableWorkLignes)) Then Exit Sub

        GetImgIndex(ImageBleu, ImageDessin, ImageVert, imageVariante, ImageForfaitEntete)

        Tvw.Nodes.Clear()

        NodeLignes = Tvw.Nodes.Add("LIG", d_TraduitTexte("Resume"), "Tree View", "Tree View")

        For Each DRow As DF_Travail.tbl_WorkLignesRow In DataTableWorkLignes

            ' The label is the first 50 characters of the trimmed text, cut at the first carriage
            ' return; "Porte" + CR + "detail" gives "Porte".
            TxtLigne = Microsoft.VisualBasic.Left(EVRALIXTrimEnd(DRow.mLibelle), 50)
            EncoursPos = Microsoft.VisualBasic.InStr(TxtLigne, System.Convert.ToChar(13))
            If EncoursPos <> 0 Then TxtLigne = Microsoft.VisualBasic.Left(TxtLigne, EncoursPos - 1)
            TxtLigne = TxtLigne.Trim()

            ' Node keys take the form "LIG" plus this key, for example "LIG003_01_00" for 3, 1, 0.
            NumLigne = zFormatCleLigne(DRow.iNumero1, DRow.iNumeroVar, DRow.iNumero2)

            ' Image choice for top-level rows: type 2 with variant 0 gets the green image, other
            ' variant 0 rows get the drawing image, type 2 variants get the flat-rate header
            ' image, and other variants get the variant image.
            If DRow.iNumero2 = 0 Then

                If ((DRow.iTypeLigne = 2) And (DRow.iNumeroVar = 0)) Then

                    If DRow.iNumeroVar = 0 Then
                        NumeroImage = ImageVert
                    Else
                        NumeroImage = ImageForfaitEntete
                    End If
                Else
                    If DRow.iNumeroVar = 0 Then
                        NumeroImage = ImageDessin
                    ElseIf DRow.iTypeLigne = 2 Then
                        NumeroImage = ImageForfaitEntete
                    Else
                        NumeroImage = imageVariante
                    End If

                End If

                If MbNumLignesOnTvw Then ShowNumOnTvw(TxtLigne, DRow)

                TxtLigne = TxtLigne.Trim()
                FirstLigneNode = NodeLignes.Nodes.Add("LIG" & NumLigne, TxtLigne, NumeroImage, NumeroImage)

            Else

                ' Child rows always use the blue image.
                If FirstLigneNode IsNot Nothing Then

                    TxtLigne = TxtLigne.Trim()
                    NodeLigne = FirstLigneNode.Nodes.Add("LIG" & NumLigne, TxtLigne, ImageBleu, ImageBleu)

                End If

            End If

        Next

        If NodeLignes IsNot Nothing Then
            NodeLignes.Expand()

        End If

        ' Nodes(0) is the root added above, and it is selected only when at least one line was
        ' added under it.
        If ((Tvw.Nodes IsNot Nothing) AndAlso (Tvw.Nodes(0).Nodes.Count > 0)) Then
            Tvw.SelectedNode = NodeLignes
        End If

        VLX_SHOW()

        ' The modification state is reset once the tree has been rebuilt.
        zInitModificationFalse()

    End Sub

    ''' <summary>
    ''' Picks the record number, creates the row when adding, saves the record and its lines, then
    ''' refreshes the display. Every path that passes prop_Update_Begin ends with
    ''' prop_Update_End(False) and the default cursor.
    ''' </summary>
    Private Sub InitSauverAffaire()
        Dim TrouveNum As Boolean
        Dim NumDisponible As Integer
        Dim TxtSite, TxtChrono As String
        Dim RowAffaire As Velox300.tbl_AffairesRow

        ' Outside GbVisualBasic, and without Cle_Presente, changing an existing record shows
        ' FrmDemo and cancels the save. This happens before prop_Update_Begin, so no matching end
        ' call is needed.
        If Not GbVisualBasic Then

            If Not Cle_Presente Then

                If RecordExist(Gaffaire) And GbModificationAffaire Then

                    FrmDemo.ShowDialog(Me)
                    FrmDemo.Dispose()
                    Exit Sub

                End If

            End If

        End If

        upropAffaire.prop_Update_Begin()

        ' An existing record keeps its own number. Otherwise NumDisponible stays 0, which sends
        ' the flow into number selection.
        If Not bAjout Then
            If RecordExist(Gaffaire) Then
                NumDisponible = Gaffaire.lNumero
            Else
                NumDisponible = 0
            End If
        End If

        If NumDisponible = 0 Then

            ' A client must be present before a number is chosen, so an empty client cell triggers
            ' SelectOrCreateClient first.
            If String.IsNullOrEmpty(upropAffaire.prop_ReadText(Gt_Grid_Client, 0).ToString.Trim) Then SelectOrCreateClient()

            TrouveNum = False
            FrmListe.MoTypeListe = FrmListe.dsiTypeListe.dsiTypeListe_Affaires
            FrmListe.MbSaisirValeur = True
            ' The dialog opens with the next free number already proposed.
            FrmListe.MtNouvelleValeur = zNouveauNumero()

            FrmListe.ShowDialog(Me)

            If Not FrmListe.MbAnnule Then

                NumDisponible = d_txtNumVal(FrmListe.MtKey)

                ' The site code overwrites characters 3-4 of the 8-digit number. For site 7 and
                ' number 123, "00000123" becomes "00070123", which gives 70123.
                If GoNumeroSite > 0 Then
                    TxtSite = Microsoft.VisualBasic.Right("00" & GoNumeroSite, 2)
                    TxtChrono = Microsoft.VisualBasic.Right("00000000" & NumDisponible, 8)
                    Mid$(TxtChrono, 3, 2) = TxtSite
                    NumDisponible = Val(TxtChrono)
                End If

                TrouveNum = True

                DataTableAffaires = TableAdapterAffaires.GetDataBylNumero(NumDisponible)

                RowAffaire = DataTableAffaires.FindBylNumero(NumDisponible)

                ' If the chosen number is already used, Yes deletes that record and switches to
                ' add mode so it is recreated. No discards the number.
                If RecordExist(RowAffaire) Then

                    If d_Message(d_TraduitTexte("EnregistrementExisteDeja!Ecraser"), "", Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button1, Msg_Style.Application) = MsgBoxResult.No Then
                        TrouveNum = False
                    Else

                        v_SupprimerAffaire(NumDisponible)

                        bAjout = True

                    End If
                End If

                If TrouveNum Then
                    upropAffaire.prop_DisplayValue(Mt_Grid_Affaire, 0, "00/000000", 0, Nothing)
                Else
                    NumDisponible = 0
                End If
            Else
                NumDisponible = 0
            End If

            FrmListe.Dispose()

        Else
            TrouveNum = True
        End If

        ' In edit mode the number is always taken back from Gaffaire, or becomes 0 when there is
        ' none.
        If Not bAjout Then

            If RecordExist(Gaffaire) Then
                NumDisponible = Val(Gaffaire.lNumero)
            Else
                NumDisponible = 0
            End If

        End If

        If NumDisponible <> 0 Or bAjout = True Then

            ' Add mode without a number (dialog cancelled) only restores the UI and leaves.
            If NumDisponible = 0 Then

                EnableAllTab()
                VLX_SHOW()
                upropAffaire.prop_RowChanged_Clear()

                upropAffaire.prop_Update_End(False)

                Me.Cursor = Cursors.Default

                Exit Sub

            Else

                ' The new row gets its number and joins DataTableAffaires before SauverAffaire and
                ' UpdateAffaire run.
                If bAjout = True Then

                    Gaffaire = DataTableAffaires.Newtbl_AffairesRow
                    Gaffaire.lNumero = NumDisponible

                    DataTableAffaires.Addtbl_AffairesRow(Gaffaire)

                End If

                SauverAffaire()

                UpdateAffaire(DataTableAffaires, TableAdapterAffaires, CType(-1, DataRowState))

                If bAjout = True Then
                    ' The stored next number includes any site digits. bAjout must be cleared here
                    ' because EcrireFichierLignes stops when it is still set.
                    WriteFlag("E_Affaires_ProchainNumero", (NumDisponible + 1).ToString)
                    bAjout = False
                End If

            End If

            EcrireFichierLignes()

            AfficherAffaire()

        End If

        EnableAllTab()
        VLX_SHOW()

        upropAffaire.prop_RowChanged_Clear()

        upropAffaire.prop_Update_End(False)

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Deletes every stored line of the current number and commits the deletions. It then adds one
    ''' row per work line and commits the additions. Requires Gaffaire to be set and bAjout to be
    ''' false.
    ''' </summary>
    Private Sub EcrireFichierLignes()

        Dim RowLigne As Velox300.tbl_LignesRow
        Dim NumAffaire As Integer
        Dim ListLinesW As List(Of DF_Travail.tbl_WorkLignesRow) = Nothing

        If bAjout Then
            MessageBox.Show("Affaire AddNew : Not Logic", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Stop
        Else
            NumAffaire = Gaffaire.lNumero
        End If

        oldAffaire = NumAffaire

        d_DebutAttente(False)

        ' ToList materialises the rows before the Delete calls below, so the loop does not
        ' enumerate the table it modifies.
        MListLignes = (From Line In DataTableLignes Where (Line.lAffaire = NumAffaire) Order By Line.lOrdreSaisie Select Line).ToList

        If DataTableExists(DataTableWorkLignes) Then

            ListLinesW = (From WLine In DataTableWorkLignes Select WLine).ToList

        End If

        For Each Ligne As Velox300.tbl_LignesRow In MListLignes
            Ligne.Delete()
        Next

        ' Deletions are committed first. With no work lines, the record ends up with no lines at
        ' all.
        UpdateLignes(NumAffaire, DataTableLignes, TableAdapterLignes, DataRowState.Deleted)

        Dim I As Integer = 0
        Dim J As Integer = 0

        If RecordExist(ListLinesW) Then

            For Each WLine As DF_Travail.tbl_WorkLignesRow In ListLinesW

                ' lOrdreSaisie follows the work table's order in steps of 100: 100, 200, 300 and
                ' so on.
                I += 1
                J = I * 100
                RowLigne = DataTableLignes.Newtbl_LignesRow

                RowLigne.lAffaire = NumAffaire
                RowLigne.iTypeLigne = WLine.iTypeLigne
                RowLigne.lOrdreSaisie = J
                RowLigne.iNumero1 = WLine.iNumero1
                RowLigne.iNumero2 = WLine.iNumero2
                RowLigne.iNumeroVar = WLine.iNumeroVar
                RowLigne.tReference = WLine.tReference
                RowLigne.iGamme = WLine.iGamme
                RowLigne.iCouleur = WLine.iCouleur
                RowLigne.iDimension1 = WLine.iDimension1
                RowLigne.iDimension2 = WLine.iDimension2

                RowLigne.sQuantite = WLine.sQuantite
                RowLigne.sPrix = WLine.sPrix
                RowLigne.sPrixImpose = WLine.sPrixImpose

                RowLigne.iGammePere = WLine.iGammePere
                RowLigne.iFamillePere = WLine.iFamillePere
                RowLigne.iMatierePere = WLine.iMatierePere
                RowLigne.iTypeDimPere = WLine.iTypeDimPere
                RowLigne.iDim1Pere = WLine.iDim1Pere
                RowLigne.iDim2Pere = WLine.iDim2Pere
                RowLigne.iTypeDim = WLine.iTypeDim
                RowLigne.tDessin = WLine.tDessin

                If Not WLine.IsbinVLXNull Then
                    ' Cloned so the new row holds its own byte array instead of sharing the work
                    ' row's array.
                    RowLigne.binVLX = DirectCast(WLine.binVLX.Clone(), Byte())
                End If

                RowLigne.iImprDev = WLine.iImprDev

                RowLigne.sPrixAvecOptions = WLine.sPrixAvecOptions
                RowLigne.sPrixOptNonIncl = WLine.sPrixOptNonIncl
                RowLigne.sPrixNet = WLine.sPrixNet
                RowLigne.sPrixAvecOptionsNet = WLine.sPrixAvecOptionsNet
                RowLigne.sPrixOptNonInclNet = WLine.sPrixOptNonInclNet
                RowLigne.bNonRemisable = WLine.bNonRemisable
                RowLigne.sPrixImposeNet = WLine.sPrixImposeNet
                RowLigne.tCommentaire = WLine.tCommentaire

                RowLigne.bDescriptionArticle = WLine.bDescriptionArticle

                RowLigne.bImprimerApres = WLine.bImprimerApres
                RowLigne.oCodeRegroupement = WLine.oCodeRegroupement

                ' Rows flagged as article descriptions are stored with an empty label.
                If Not WLine.bDescriptionArticle Then
                    RowLigne.mLibelle = EVRALIXTrimEnd(WLine.mLibelle)
                Else
                    RowLigne.mLibelle = ""
                End If

                DataTableLignes.Addtbl_LignesRow(RowLigne)

            Next

        End If

        UpdateLignes(NumAffaire, DataTableLignes, TableAdapterLignes, DataRowState.Added)

        d_FinAttente()

    End Sub

    ''' <summary>
    ''' Creation de la clé de la ligne.
    ''' </summary>
    Private Function zFormatCleLigne(Numero1 As Short, NumeroVar As Short, Numero2 As Short) As String
        ' Zero-padded to 3, 2 and 2 digits; for example (12, 0, 3) gives "012_00_03". Larger
        ' values simply widen their part.
        Return Format(Numero1, "000") & "_" & Format(NumeroVar, "00") & "_" & Format(Numero2, "00")
    End Function

    ''' <summary>
    ''' When the selected gamme changes, reloads the LP decor list with that gamme's colours. If the
    ''' previous decor no longer appears, the cell is cleared. MoldGamme stops the reload from
    ''' repeating for the same gamme.
    ''' </summary>
    Private Sub zGammeChange()

        Dim GammeNow As Short
        Dim OldDecorLP, CompList As String

        GammeNow = CType(upropAffaire.prop_ReadValue(Mt_Grid_Gamme, 0), Short)

        If GammeNow <> MoldGamme Then

            ' Items take the form "#id;text|", so wrapping the old text as ";text|" matches it
            ' against a whole item text rather than a fragment.
            OldDecorLP = ";" & upropAffaire.prop_ReadText(Mt_Grid_DecorLP, 0) & "|"

            CompList = v_ListeCouleurs_Combolist(GammeNow)

            upropAffaire.prop_Combo_ChangeList(Mt_Grid_DecorLP, 0, CompList)

            If Not (CompList.Contains(OldDecorLP)) Then upropAffaire.prop_DisplayValue(Mt_Grid_DecorLP, 0, "", 0, Nothing)

            MoldGamme = GammeNow

        End If

    End Sub

    Private Sub zGammeDecor()

        ' Copies the three current combo values into the global preferred values.
        GiGammePreferee = CType(upropAffaire.prop_ReadValue(Mt_Grid_Gamme, 0), Short)
        GiDecorLPPrefere = CType(upropAffaire.prop_ReadValue(Mt_Grid_DecorLP, 0), Short)
        GiDecorOPTPrefere = CType(upropAffaire.prop_ReadValue(Mt_Grid_DecorOpt, 0), Short)

    End Sub

    ''' <summary>
    ''' Builds "#Id;Name|" items sorted by name and rebuilds GListDocs from name to Id.
    ''' Dictionary.Add throws if two documents share a name.
    ''' </summary>
    Private Function zListeDocuments() As String

        Dim TxtListe As String = String.Empty
        Dim LIsteSort = (From TxtDoc In GDataTableDocuments Order By TxtDoc.tNomDocument Select TxtDoc).ToList

        GListDocs = New Generic.Dictionary(Of String, Integer)

        If LIsteSort IsNot Nothing Then

            For Each DRow As Velox300.tbl_DocumentsRow In LIsteSort

                TxtListe += "#" & DRow.Id & ";" & DRow.tNomDocument & "|"
                GListDocs.Add(DRow.tNomDocument, DRow.Id)

            Next

        Else
            TxtListe = String.Empty
        End If

        Return TxtListe

    End Function

    ''' <summary>
    ''' Uses DataTableDivers rows whose tOrigine is "TVA" in any case, sorted by rate. Each rate is
    ''' shown multiplied by 100, so 0.2 appears as 20. PremierTVA receives the lowest scaled rate,
    ''' or "0" when the list is empty.
    ''' </summary>
    Public Function zListeTVA() As String

        Dim TxtTVA As String = String.Empty

        Dim LIsteSort = (From TVA In DataTableDivers Where TVA.tOrigine.ToUpper.Equals("TVA") Order By TVA.sValeur Select New With {.sValeur = TVA.sValeur * 100.0F, .tLibelle = TVA.tLibelle}).ToList()

        If LIsteSort IsNot Nothing Then

            For Index = 0 To LIsteSort.Count - 1
                TxtTVA += "#" & LIsteSort.Item(Index).sValeur & ";" & LIsteSort.Item(Index).tLibelle & "|"
            Next

            If LIsteSort.Count > 0 Then PremierTVA = LIsteSort.Item(0).sValeur Else PremierTVA = CStr(0)

        End If

        Return TxtTVA

    End Function

    ''' <summary>
    ''' Enables or disables the save tool of the given tab together with the cancel tool. Both tabs
    ''' toggle the same id_annuler tool on UtbAffaire.
    ''' </summary>
    Private Sub zModificationTB(ByVal bValeur As Boolean, ByVal Index As FrmMajAffaires.Onglet)

        Dim ToolBaseCommand As Infragistics.Win.UltraWinToolbars.ToolBase

        Select Case Index

            Case FrmMajAffaires.Onglet.Affaire

                ToolBaseCommand = UtbAffaire.Tools("id_saveaffaire")
                ToolBaseCommand.SharedProps.Enabled = bValeur

                ToolBaseCommand = UtbAffaire.Tools("id_annuler")
                ToolBaseCommand.SharedProps.Enabled = bValeur

            Case FrmMajAffaires.Onglet.Lignes

                ToolBaseCommand = UtbLignes.Tools("id_sauver")
                ToolBaseCommand.SharedProps.Enabled = bValeur

                ToolBaseCommand = UtbAffaire.Tools("id_annuler")
                ToolBaseCommand.SharedProps.Enabled = bValeur

        End Select

    End Sub

    ''' <summary>
    ''' Starts from the stored next number, clamped to 0..99999999, and applies the site digits. It
    ''' then steps up by one until v_AffaireExiste returns False. For example, if 70123 and 70124
    ''' exist, the result is 70125.
    ''' </summary>
    Private Function zNouveauNumero() As Integer

        Dim bDispo As Boolean
        Dim lNumero As Integer
        Dim TxtSite As String
        Dim TxtChrono As String

        d_DebutAttente(False)

        lNumero = CType(ReadFlag("E_Affaires_ProchainNumero"), Integer)

        If lNumero < 0 Then lNumero = 0
        If lNumero > 99999999 Then lNumero = 99999999

        If GoNumeroSite > 0 Then
            TxtSite = Microsoft.VisualBasic.Right("00" & GoNumeroSite, 2)
            TxtChrono = Microsoft.VisualBasic.Right("00000000" & lNumero, 8)
            Mid$(TxtChrono, 3, 2) = TxtSite
            lNumero = Val(TxtChrono)
        End If

        Do

            bDispo = True

            If v_AffaireExiste(lNumero) Then
                lNumero = lNumero + 1
                bDispo = False
            End If

        Loop While Not bDispo

        d_FinAttente()

        Return lNumero

    End Function

    ''' <summary>
    ''' Moves to the record with the highest lNumero unless AnnulerDeplacement vetoes the move. An
    ''' empty table returns no value and nothing happens.
    ''' </summary>
    Private Sub zFin()

        Dim TxtSql As String
        Dim lNumero As Integer?

        If AnnulerDeplacement(FrmMajAffaires.Onglet.Affaire) Then Exit Sub

        TxtSql = "SELECT Max(lNumero) AS Id FROM tbl_Affaires"

        lNumero = CType(ExecuteScalar(GcnVelox, TxtSql, False), Integer?)

        If lNumero.HasValue Then

            DataTableAffaires = TableAdapterAffaires.GetDataBylNumero(lNumero.Value)

            ' AfficherAffaire is called only when v_LireAffaire returns False.
            If Not v_LireAffaire(lNumero.Value) Then AfficherAffaire()

        End If

    End Sub

    ''' <summary>
    ''' Static mm blocks re-entrant calls while the method is running. Static ml remembers the
    ''' number already confirmed, so the owner prompt appears once per record. Other users must
    ''' accept with OK to take over; Cancel refuses the change and resets ml. An ownerless record is
    ''' claimed silently. The first accepted change sets GbModificationAffaire and enables the save
    ''' tools.
    ''' </summary>
    Public Sub Modification(bVerifierProprietaire As Boolean)

        Static ml As Integer

        Static mm As Boolean

        Dim Valider As Boolean
        Dim NumAffaire As Integer
        Dim ProprioAffaire As String
        Dim Responsable1 As String
        Dim Msg As String

        If mm Then Exit Sub

        ' Comparing a String to Nothing with = is also True for "", so both cases are normalised
        ' to empty.
        If Responsable = Nothing Then Responsable = String.Empty

        mm = True

        If Not bAffichageEnCours Then

            If bVerifierProprietaire Then

                Valider = True

                NumAffaire = 0
                ProprioAffaire = Responsable.Trim.ToUpper
                Responsable1 = GtNomUtilisateur.Trim.ToUpper

                If RecordExist(Gaffaire) Then
                    If Gaffaire.RowState <> DataRowState.Deleted Then
                        NumAffaire = Gaffaire.lNumero
                    Else
                        NumAffaire = 0
                    End If
                Else
                    NumAffaire = 0
                End If

                If NumAffaire <> ml Then

                    If ProprioAffaire <> Responsable1 And ProprioAffaire <> "" And NouveauResponsable = "" Then

                        Msg = d_TraduitTexte("Affaire_Proprio_1") & " '" & ProprioAffaire & "'. " &
                        d_TraduitTexte("Affaire_Proprio_2")

                        Select Case d_Message(Msg, "", Msg_Icons.Question _
                          , Msg_Buttons.OkCancel, Msg_DefaultButtons.Default_Button1, Msg_Style.Application)

                        Case MsgBoxResult.Ok
                            ml = NumAffaire
                            NouveauResponsable = GtNomUtilisateur

                        Case Else
                            Valider = False
                            ml = 0

                        End Select

                    Else
                        If ProprioAffaire = "" Then
                            ml = NumAffaire
                            NouveauResponsable = GtNomUtilisateur

                        End If
                    End If
                End If

                If Valider Then
                    If Not GbModificationAffaire Then
                        GbModificationAffaire = True
                        zModificationTB(True, FrmMajAffaires.Onglet.Affaire)
                    End If
                End If

            End If

        Else

            ' While a display is in progress, no check is made and ml is reset, so the next edit
            ' asks again.
            ml = 0

        End If
        mm = False

    End Sub

    ''' <summary>
    ''' Reads state texts 1 to 10 from the flags and keeps the non-empty ones under their number.
    ''' The list is then formatted by ToCboString, which also receives PremierEtat.
    ''' </summary>
    Private Function zListeEtats() As String

        Dim TxtListe As String
        Dim I As Integer
        Dim TxtEtat As String
        Dim ValidEtat As Boolean
        Dim DicoEtats As New Generic.Dictionary(Of Integer, String)

        TxtListe = String.Empty

        For I = 1 To 10

            TxtEtat = CStr(ReadFlag("E_Affaires_TexteEtat" & I))

            ValidEtat = Not String.IsNullOrEmpty(TxtEtat)

            If ValidEtat Then

                DicoEtats.Add(I, TxtEtat)

            End If

        Next I

        TxtListe = ToCboString(DicoEtats, False, PremierEtat)

        Return TxtListe

    End Function

    ''' <summary>
    ''' Five fixed price types are listed in this order with codes 1, 5, 2, 3 and 4, so the
    ''' displayed order differs from the code order.
    ''' </summary>
    Private Function zListeTypePrix() As String

        Dim TxtListe, TxtEtat As String
        Dim I As Integer

        TxtListe = String.Empty

        TxtEtat = "Remise en Pourcentage sur le Prix Total"
        I = 1
        AjouterTexte(TxtListe, I, TxtEtat)

        TxtEtat = "Remise en Pourcentage sur les Details de lignes"
        I = 5
        AjouterTexte(TxtListe, I, TxtEtat)

        TxtEtat = "Remise en Francs sur le Prix Total"
        I = 2
        AjouterTexte(TxtListe, I, TxtEtat)

        TxtEtat = "Prix Net Impose"
        I = 3
        AjouterTexte(TxtListe, I, TxtEtat)

        TxtEtat = "Prix TTC Impose"
        I = 4
        AjouterTexte(TxtListe, I, TxtEtat)

        Return TxtListe

    End Function

End Class
