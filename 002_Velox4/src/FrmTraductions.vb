''' <summary>
''' Keeps a translation table (tbl_Traductions) in a database of its own and moves text between it
''' and the article descriptions and six list tables. On load, the connection and table adapter are
''' created first, then the table is read into DataTableTrad and ListTraduction and bound to the
''' grid. "Initialiser" (Importer) clears every row's bDejaTraite flag, then records article
''' descriptions under origin "A" and list labels under origin "D" in one language column, marking
''' each row it meets as done. It then saves and deletes the rows still unmarked. "Appliquer"
''' (Exporter) copies non-empty values of one language column back into those descriptions and
''' labels, rewrites the "D" keys to the same text and saves everything. Grid edits enable the save
''' tool, and the grid is reloaded after each run.
''' </summary>
Public Class FrmTraductions

#Region "DECLARATIONS"
    Const MoColtOrigine As Byte = 0
    Const MoColtCle As Byte = 1
    Const MoColbDejaTraite As Byte = 2
    Const MoColtLangue1 As Byte = 3
    Const MoColtLangue2 As Byte = 4
    Const MoColtLangue3 As Byte = 5
    Const MoColtLangue4 As Byte = 6

    ''' <summary>
    ''' Opened by InitConnection; when the open returns Nothing, TableAdapterTrad is never created.
    ''' </summary>
    Public GcnTrad As System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' Scratch row shared by the import and export loops, holding the last result of
    ''' FindBytOriginetCle.
    ''' </summary>
    Dim Traduction As Trad300.tbl_TraductionsRow
    ''' <summary>
    ''' Built from DataTableTrad by RemplirGrid and bound to the grid; Importer indexes it to reset
    ''' the flags, so it must hold the same rows as DataTableTrad.
    ''' </summary>
    Dim ListTraduction As List(Of Trad300.tbl_TraductionsRow)
    ''' <summary>
    ''' Replaced by a fresh read on every RemplirGrid, so any changes not yet saved are lost there.
    ''' </summary>
    Dim DataTableTrad As Trad300.tbl_TraductionsDataTable
    Dim TableAdapterTrad As Velox4.Trad300TableAdapters.tbl_TraductionsTableAdapter
#End Region

#Region "PROCEDURES UTILISATEUR"

#Region "PROCEDURES MAJ"
    ''' <summary>
    ''' For every row whose origin is not "A" in any letter case, sets tCle to the text in ChampTrad
    ''' when that text is neither DBNull nor empty. After an export the list keys then equal the
    ''' labels that ExporterFichier just wrote, so the next import finds those labels by key.
    ''' </summary>
    Private Sub AdapterClefTrad(ByVal ChampTrad As String)
        Dim ListArtTrad As List(Of Trad300.tbl_TraductionsRow) = (From Trad In DataTableTrad Where Not Trad.tOrigine.ToUpper.Equals("A") Order By Trad.tOrigine, ChampTrad Select Trad).ToList
        Dim MiCpt As Integer = ListArtTrad.Count - 1
        Dim Pc As Byte
        For i As Integer = 0 To ListArtTrad.Count - 1
            Pc = Int((i + 1) / (MiCpt + 1) * 100)
            ' The DBNull test runs first through AndAlso, so IsNullOrEmpty never receives DBNull.
            If Not IsDBNull(ListArtTrad(i)(ChampTrad)) AndAlso Not String.IsNullOrEmpty(ListArtTrad(i)(ChampTrad)) Then
                ListArtTrad(i).tCle = ListArtTrad(i)(ChampTrad) & String.Empty
            End If
        Next
    End Sub

    Private Sub Importer()
        Dim rc As System.Data.DataTable
        Dim tVar As String
        Dim MiCpt As Integer
        Dim MiChoix As Byte
        Dim MiPc As Byte

        ' ListTraduction is filled by RemplirGrid, which must have run before this.
        MiCpt = ListTraduction.Count - 1
        ' Val yields 0 for text that is not a number, and a cancelled box gives an empty string,
        ' so both reach Case Else.
        MiChoix = Val(InputBox(d_TraduitTexte("Quelle langue ?"), d_TraduitTexte("Initialiser"), "0"))
        Select Case MiChoix
            Case 1 To 4
                d_DebutAttente(False)
                ' The choice names the column; for example, 2 gives "tLangue2".
                tVar = "tLangue" & MiChoix
                UsbPanelVisible(True)
                For i As Integer = 0 To MiCpt
                    ' Status bar percentage of the rows done: with 10 rows the fifth shows 50 and
                    ' the last 100.
                    MiPc = Int((i + 1) / (MiCpt + 1) * 100)
                    Usb.Panels("Pourcent").ProgressBarInfo.Value = MiPc
                    Usb.Refresh()
                    Application.DoEvents()
                    ' With every flag cleared, only the rows met again by the imports below are
                    ' kept by the DELETE further down.
                    ListTraduction.Item(i).bDejaTraite = False
                Next
                ' GetChanges returns Nothing when no row changed, for example when the table is
                ' empty, so Update is skipped in that case.
                rc = DataTableTrad.GetChanges
                If rc IsNot Nothing Then
                    TableAdapterTrad.Update(rc)
                End If

                ' Articles go under origin "A" and all six lists share origin "D", so the same
                ' label in two lists maps to one translation row.
                ImporterArticles(tVar)
                ImporterFichier("tbl_Divers", "tLibelle", tVar)
                ImporterFichier("tbl_Regroupements", "tTexte", tVar)
                ImporterFichier("tbl_Couleurs", "tCouleur", tVar)
                ImporterFichier("tbl_Familles", "tFamille", tVar)
                ImporterFichier("tbl_Gammes", "tGamme", tVar)
                ImporterFichier("tbl_Matieres", "tMatiere", tVar)

                ' The flags and new rows must reach the database before the DELETE, because the
                ' DELETE reads bDejaTraite from the database, not from the DataTable.
                TableAdapterTrad.Update(DataTableTrad.GetChanges)
                ' Removes every translation whose article or label was not found in this import.
                Dim Sql As String = "DELETE FROM tbl_Traductions WHERE bDejaTraite=0"
                dsiDATA.Execute(GcnTrad, Sql, False)

                ' The reload brings the in-memory table back in line with the rows deleted by the
                ' SQL above.
                RemplirGrid()
                InitFgTrad()
                d_FinAttente()
                d_MessageOk(d_TraduitTexte("Termine!"), "", Msg_Icons.Information)
                UsbPanelVisible(False)
            Case Else
                MessageBox.Show(d_TraduitTexte("Mauvais choix !"))
        End Select
    End Sub

    ''' <summary>
    ''' Copies the stored translations of one language into the labels of articles and lists and
    ''' writes them to Velox400, then rewrites the list keys to match.
    ''' </summary>
    Private Sub Exporter()
        Dim MoCle As String = String.Empty
        Dim MiChoix As Byte
        Dim tVar As String

        ' Unlike Importer, the box defaults to "1", so pressing OK without typing exports the
        ' first language.
        MiChoix = Val(InputBox(d_TraduitTexte("Quelle langue ?"), d_TraduitTexte("Initialiser"), "1"))
        Select Case MiChoix
            Case 1 To 4
                d_DebutAttente(False)
                UsbPanelVisible(True)
                tVar = "tLangue" & MiChoix

                ' The list exports look rows up by their current key, so they must run before
                ' AdapterClefTrad rewrites those keys.
                ExporterArticles(tVar)
                ExporterFichier("tbl_Divers", "tLibelle", tVar)
                ExporterFichier("tbl_Regroupements", "tTexte", tVar)
                ExporterFichier("tbl_Couleurs", "tCouleur", tVar)
                ExporterFichier("tbl_Familles", "tFamille", tVar)
                ExporterFichier("tbl_Gammes", "tGamme", tVar)
                ExporterFichier("tbl_Matieres", "tMatiere", tVar)

                AdapterClefTrad(tVar)

                ' The translated labels are written to Velox400 through their adapters, as the
                ' keys below are to Trad400.
                TableAdapterArticles.Update(DataTableArticles)
                TableAdapterDivers.Update(DataTableDivers)
                TableAdapterRegroupements.Update(DataTableRegroupements)
                TableAdapterCouleurs.Update(DataTableCouleurs)
                TableAdapterFamilles.Update(DataTableFamilles)
                TableAdapterGammes.Update(DataTableGammes)
                TableAdapterMatieres.Update(DataTableMatieres)

                ' The key changes made by AdapterClefTrad are saved only when
                ' dsiDATA.DataTableExists accepts the change set.
                Dim rct As System.Data.DataTable = DataTableTrad.GetChanges
                If dsiDATA.DataTableExists(rct) Then
                    TableAdapterTrad.Update(rct)
                End If

                RemplirGrid()
                InitFgTrad()
                d_FinAttente()
                d_MessageOk(d_TraduitTexte("Termine!"), "", Msg_Icons.Information)

                UsbPanelVisible(False)
            Case Else
                MessageBox.Show(d_TraduitTexte("Mauvais choix !"))
        End Select
    End Sub

    Private Sub ImporterArticles(ByVal ChampTrad As String)
        '-----------------------------------------------------------------------------
        '
        '   Importer les libelles des articles dans la base des traductions
        '       avec le champ de traduction
        '
        '-----------------------------------------------------------------------------
        Dim Pc As Byte
        Dim MoTexteArt As String = String.Empty
        Dim MiCpt As Integer

        MiCpt = DataTableArticles.Rows.Count - 1
        ' The projection copies the reference and description, so this loop only reads the
        ' articles and changes nothing in them.
        Dim ListArt = (From Art In DataTableArticles Select Art.tReference, Art.mDescription).ToList

        For i As Integer = 0 To MiCpt
            Pc = Int((i + 1) / (MiCpt + 1) * 100)
            Usb.Panels("Pourcent").ProgressBarInfo.Value = Pc
            Usb.Refresh()
            Application.DoEvents()

            ' The reference is the key under origin "A"; a reference of exactly "*" is skipped.
            MoTexteArt = ListArt(i).tReference
            '     Pas de maj si la clé vaut '*'
            If Not MoTexteArt.Equals("*") Then
                ' Looks up the row by the pair of origin and key, for example ("A", reference).
                Traduction = DataTableTrad.FindBytOriginetCle("A", MoTexteArt)
                If dsiDATA.RecordExist(Traduction) Then
                    Traduction.bDejaTraite = True
                    ' With an empty ChampTrad the row is only marked or created, and no text is
                    ' stored.
                    If Not String.IsNullOrEmpty(ChampTrad) Then
                        ' Left keeps at most 255 characters, so a 300-character description is
                        ' stored as its first 255.
                        Traduction(ChampTrad) = Microsoft.VisualBasic.Left(ListArt(i).mDescription, 255)
                    End If
                Else
                    ' Each new row has the same origin, key and done flag as a row found above, so
                    ' the next run finds it by the same lookup.
                    Dim LeNewTrad As Trad300.tbl_TraductionsRow = DataTableTrad.Newtbl_TraductionsRow
                    LeNewTrad.tOrigine = "A"
                    LeNewTrad.tCle = MoTexteArt
                    LeNewTrad.bDejaTraite = True
                    If Not String.IsNullOrEmpty(ChampTrad) Then
                        LeNewTrad(ChampTrad) = Microsoft.VisualBasic.Left(ListArt(i).mDescription, 255)
                    End If
                    DataTableTrad.Addtbl_TraductionsRow(LeNewTrad)
                End If
            End If
        Next
    End Sub

    Private Sub ExporterArticles(ByVal ChampTrad As String)
        '-----------------------------------------------------------------------------
        '
        '   Exporter les libelles des articles depuis la base des traductions
        '       avec le champ de traduction
        '
        '-----------------------------------------------------------------------------
        Dim Pc As Byte
        Dim MoTexteArt As String = String.Empty
        Dim MiCpt As Integer

        MiCpt = DataTableArticles.Rows.Count - 1
        ' This list holds the article rows themselves, so setting mDescription below changes
        ' DataTableArticles, which Exporter then saves.
        Dim ListArt = (From Art In DataTableArticles Select Art).ToList
        For i As Integer = 0 To MiCpt
            Pc = Int((i + 1) / (MiCpt + 1) * 100)
            Usb.Panels("Pourcent").ProgressBarInfo.Value = Pc
            Usb.Refresh()
            Application.DoEvents()

            MoTexteArt = ListArt(i).tReference
            '     Pas de maj si la clé vaut '*'

            If Not MoTexteArt.Equals("*") Then
                Traduction = DataTableTrad.FindBytOriginetCle("A", MoTexteArt)

                If dsiDATA.RecordExist(Traduction) Then
                    ' An empty or null translation leaves the description unchanged, so a language
                    ' that is only partly filled never blanks an article.
                    If Not IsDBNull(Traduction(ChampTrad)) AndAlso Not String.IsNullOrEmpty(Traduction(ChampTrad)) Then
                        ListArt.Item(i).mDescription = Traduction(ChampTrad)
                    End If
                End If
            End If
        Next
    End Sub

    Private Sub ImporterFichier(ByVal Table As String, ByVal Champ As String, ByVal ChampTrad As String)
        Dim MoTexteArt As String
        Dim MiCpt As Integer
        Dim ListTexte As List(Of String) = Nothing
        Dim ListTrad As List(Of Trad300.tbl_TraductionsRow) = (From Trad In DataTableTrad Where Trad.tOrigine.ToUpper.Equals("D") Order By Trad.tCle Select Trad).ToList
        Dim pc As Byte

        ' Each case picks the label column of one list table. A name other than these six leaves
        ' ListTexte as Nothing.
        Select Case Table
            Case "tbl_Divers"
                Dim ListDiv As List(Of Velox300.tbl_DiversRow) = (From Div In DataTableDivers Select Div).ToList
                ListTexte = (From Fic In ListDiv Select Fic.tLibelle).ToList
            Case "tbl_Regroupements"
                Dim ListDiv As List(Of Velox300.tbl_RegroupementsRow) = (From Div In DataTableRegroupements Select Div).ToList
                ListTexte = (From Fic In ListDiv Select Fic.tTexte).ToList
            Case "tbl_Couleurs"
                Dim ListDiv As List(Of Velox300.tbl_CouleursRow) = (From Div In DataTableCouleurs Select Div).ToList
                ListTexte = (From Fic In ListDiv Select Fic.tCouleur).ToList
            Case "tbl_Familles"
                Dim ListDiv As List(Of Velox300.tbl_FamillesRow) = (From Div In DataTableFamilles Select Div).ToList
                ListTexte = (From Fic In ListDiv Select Fic.tFamille).ToList
            Case "tbl_Gammes"
                Dim ListDiv As List(Of Velox300.tbl_GammesRow) = (From Div In DataTableGammes Select Div).ToList
                ListTexte = (From Fic In ListDiv Select Fic.tGamme).ToList
            Case "tbl_Matieres"
                Dim ListDiv As List(Of Velox300.tbl_MatieresRow) = (From Div In DataTableMatieres Select Div).ToList
                ListTexte = (From Fic In ListDiv Select Fic.tMatiere).ToList
        End Select

        MiCpt = ListTexte.Count - 1
        For i As Integer = 0 To MiCpt
            pc = Int((i + 1) / (MiCpt + 1) * 100)
            Usb.Panels("Pourcent").ProgressBarInfo.Value = pc
            Usb.Refresh()
            Application.DoEvents()
            ' The label text is itself the key. On import the same text is also copied into the
            ' language column, so the key and that language start equal.
            MoTexteArt = ListTexte.Item(i)
            '     Pas de maj si la clé vaut '*'
            If Not MoTexteArt.Equals("*") Then
                ' All six lists share origin "D", so only the text tells their rows apart.
                Traduction = DataTableTrad.FindBytOriginetCle("D", MoTexteArt)
                If dsiDATA.RecordExist(Traduction) Then
                    Traduction.bDejaTraite = True
                    If Not String.IsNullOrEmpty(ChampTrad) Then
                        Traduction(ChampTrad) = Microsoft.VisualBasic.Left(ListTexte.Item(i), 255)
                    End If
                Else
                    Dim LeNewTrad As Trad300.tbl_TraductionsRow = DataTableTrad.Newtbl_TraductionsRow
                    LeNewTrad.tOrigine = "D"
                    LeNewTrad.tCle = MoTexteArt
                    LeNewTrad.bDejaTraite = True
                    If Not String.IsNullOrEmpty(ChampTrad) Then
                        LeNewTrad(ChampTrad) = Microsoft.VisualBasic.Left(ListTexte.Item(i), 255)
                    End If
                    DataTableTrad.Addtbl_TraductionsRow(LeNewTrad)
                End If
            End If

        Next

    End Sub

    Private Sub ExporterFichier(ByVal Table As String, ByVal Champ As String, ByVal ChampTrad As String)

        Dim MoTexteArt As String
        Dim MiCpt As Integer
        Dim pc As Byte
        ' Declared as Object so that the row lists of the six types share one loop through late
        ' binding.
        Dim ListTexte As Object = Nothing

        Select Case Table
            Case "tbl_Divers"
                Dim ListDiv As List(Of Velox300.tbl_DiversRow) = (From Div In DataTableDivers Select Div).ToList
                ListTexte = ListDiv
            Case "tbl_Regroupements"
                Dim ListDiv As List(Of Velox300.tbl_RegroupementsRow) = (From Div In DataTableRegroupements Select Div).ToList
                ListTexte = ListDiv
            Case "tbl_Couleurs"
                Dim ListDiv As List(Of Velox300.tbl_CouleursRow) = (From Div In DataTableCouleurs Select Div).ToList
                ListTexte = ListDiv
            Case "tbl_Familles"
                Dim ListDiv As List(Of Velox300.tbl_FamillesRow) = (From Div In DataTableFamilles Select Div).ToList
                ListTexte = ListDiv
            Case "tbl_Gammes"
                Dim ListDiv As List(Of Velox300.tbl_GammesRow) = (From Div In DataTableGammes Select Div).ToList
                ListTexte = ListDiv

            Case "tbl_Matieres"
                Dim ListDiv As List(Of Velox300.tbl_MatieresRow) = (From Div In DataTableMatieres Select Div).ToList
                ListTexte = ListDiv
        End Select

        MiCpt = ListTexte.Count - 1
        For i As Integer = 0 To MiCpt
            pc = Int((i + 1) / (MiCpt + 1) * 100)
            Usb.Panels("Pourcent").ProgressBarInfo.Value = pc
            Usb.Refresh()
            Application.DoEvents()

            ' Late-bound read of the column named Champ, for example tCouleur for tbl_Couleurs.
            MoTexteArt = ListTexte(i).Item(Champ)

            '     Pas de maj si la clé vaut '*'
            If Not MoTexteArt.Equals("*") Then
                Traduction = DataTableTrad.FindBytOriginetCle("D", MoTexteArt)
                If dsiDATA.RecordExist(Traduction) Then
                    If Not IsDBNull(Traduction(ChampTrad)) AndAlso Not String.IsNullOrEmpty(Traduction(ChampTrad)) Then
                        ' Writes into the row object of the list table, which Exporter later saves
                        ' through that table's adapter.
                        ListTexte(i).Item(Champ) = CStr(Traduction(ChampTrad))
                    End If
                End If
            End If
        Next
    End Sub
#End Region

    Private Sub InitUsb()
        ' Appending String.Empty turns a Nothing path into "" for the panel text.
        Usb.Panels("Trad300").Text = GtFichierTrad & String.Empty
        Usb.Panels("Velox300").Text = GtFichierData & String.Empty
    End Sub

    Private Sub RemplirGrid()
        d_DebutAttente(False)
        ' Reads the whole table again, replacing DataTableTrad and with it any unsaved grid edits.
        DataTableTrad = TableAdapterTrad.GetData()
        ListTraduction = (From Trad In DataTableTrad Select Trad).ToList
        Me.FgTrad.DataSource = ListTraduction
        With Me.FgTrad
            For i As Integer = 0 To .Cols.Count - 1
                ' Leaves columns 1 and 3 to 6 visible, the positions named by MoColtCle and
                ' MoColtLangue1 to MoColtLangue4; origin, done flag and any later columns are
                ' hidden.
                If i = 0 Or i = 2 Or i > 6 Then
                    .Cols(i).Visible = False
                End If
            Next
        End With
        ' The data was just read, so there is nothing to save.
        Utb.Tools("id_enregistrer").SharedProps.Enabled = False
        d_FinAttente()
    End Sub

    '--------------------------------------------------------------------------
    '
    '   Sauver Grid
    '   -----------
    '
    '--------------------------------------------------------------------------
    Private Sub SauverGrid()
        ' Only modified rows are written; rows added or deleted in memory are not part of this
        ' save.
        TableAdapterTrad.Update(DataTableTrad.GetChanges(Data.DataRowState.Modified))
        Utb.Tools("id_enregistrer").SharedProps.Enabled = False
    End Sub
#End Region

#Region "GESTION DES EVENEMENTS"
#Region "GESTION DES EVENEMENTS DE LA FORM"
    '--------------------------------------------------------------------------
    '
    '   Evénements liés à la Form
    '
    '--------------------------------------------------------------------------

    Private Sub FrmTraductions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        d_DebutAttente(False)

        '   Dimensionner Form en MDI Enfant ou en Modal
        '   -------------------------------------------
        d_FrmModalLoad(Me)

        '   Chargement des données
        '   ----------------------
        InitVisualStyle(Me, FrmMajAffaires.Icon, FgTrad, C1.Win.C1FlexGrid.VisualStyle.Office2007Silver)
        ' The adapter is created here, so this must precede RemplirGrid.
        InitConnection()
        RemplirGrid()
        InitUsb()
        ' Must follow RemplirGrid, because the captions are given to the columns it left visible.
        InitFgTrad()
        d_FinAttente()
    End Sub

    Private Sub InitVisualStyle(ByRef MeFrm As System.Windows.Forms.Form, ByVal FrmIcon As System.Drawing.Icon, ByRef Fg As C1.Win.C1FlexGrid.C1FlexGrid, ByVal Vs As C1.Win.C1FlexGrid.VisualStyle)
        MeFrm.Icon = FrmIcon
        Fg.VisualStyle = Vs
    End Sub

    Private Sub InitFgTrad()
        Dim MiNumLangue As Integer = 0
        Dim TabEntetes() As String = {"Cle", "Langue1", "Langue2", "Langue3", "Langue4"}
        With FgTrad
            Dim i As Integer
            For i = 0 To .Cols.Count - 1
                If .Cols(i).Visible Then
                    ' The first visible column gets "Cle" and the next ones are numbered in turn;
                    ' with columns 1 and 3 to 6 visible they read Cle, Langue1 to Langue4.
                    If MiNumLangue = 0 Then
                        .Cols(i).Caption = d_TraduitTexte("Cle")
                    Else
                        .Cols(i).Caption = d_TraduitTexte("Langue") & MiNumLangue
                    End If
                    MiNumLangue += 1
                End If
            Next
            .AutoSizeCols()
            ' Adds one extra column at the end. That column and the key column (1) are locked
            ' against editing.
            .Cols.Count += 1
            .Cols(1).AllowEditing = False
            .Cols(.Cols.Count - 1).AllowEditing = False
        End With
    End Sub

    '--------------------------------------------------------------------------
    '
    '   Déclenchée avant fermeture de form
    '   ----------------------------------
    '
    '--------------------------------------------------------------------------
    Private Sub FrmTraductions_Closing(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.FormClosing
        '       Vérifier si on doit sauver
        '       --------------------------
        If Utb.Tools("id_enregistrer").SharedProps.Enabled Then
            ' The enabled save tool is the only sign of unsaved edits, so the question is asked
            ' only after an edit.
            If MsgBox(d_TraduitTexte("Sauver ?"), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then SauverGrid()
        End If

        '   Dedimensionner Form en MDI Enfant ou en Modal
        '   ---------------------------------------------
        d_FrmModalUnLoad(Me)
    End Sub

#End Region

#Region "GESTION DES EVENEMENTS DU MENU"
    '--------------------------------------------------------------------------
    '
    '   Gestion du clic sur Utb
    '   -----------------------
    '
    '--------------------------------------------------------------------------
    Private Sub Utb_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Utb.ToolClick
        ' Keys that match no case are ignored.
        Select Case e.Tool.Key
            Case "id_enregistrer"
                SauverGrid()
            Case "id_initialiser"
                Importer()
            Case "id_appliquer"
                Exporter()
            Case "id_fermer"
                Me.Close()
        End Select
    End Sub
#End Region

#Region "GESTION DES EVENEMENTS DU FG"
    '--------------------------------------------------------------------------
    '
    '   Gestion des modif sur le Grid
    '   -----------------------------
    '
    '--------------------------------------------------------------------------

    Private Sub FgTrad_AfterEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles FgTrad.AfterEdit
        ' Marks the grid as having unsaved edits, which SauverGrid and RemplirGrid clear again.
        Utb.Tools("id_enregistrer").SharedProps.Enabled = True
    End Sub
#End Region

#End Region

#Region "PROCEDURES TECHNIQUES"
    '--------------------------------------------------------------------------
    '
    '   Initialisation de la connexion aux base de données
    '   --------------------------------------------------
    '
    '--------------------------------------------------------------------------
    Private Sub InitConnection()
        '-----------------------------------------------------------------------------
        '
        ' InitConnection
        ' --------------
        '
        '       Connections à la base de données
        '       ================================
        '
        '-----------------------------------------------------------------------------
        GcnTrad = dsiDATA.OpenConnection(GtFichierTrad, 3)
        ' When the open fails, the form goes on without an adapter.
        If GcnTrad IsNot Nothing Then
            Try
                TableAdapterTrad = New Trad300TableAdapters.tbl_TraductionsTableAdapter
                TableAdapterTrad.Connection = GcnTrad
            Catch ex As Exception
                ' End stops the whole application, not just this form.
                MessageBox.Show(ex.Message, "InitConnection")
                End
            End Try
        End If

    End Sub

    Private Sub UsbPanelVisible(ByVal bVisible As Boolean)
        ' The progress panel takes the place of the two file-name panels while a run is in
        ' progress.
        Usb.Panels("Pourcent").Visible = bVisible
        Usb.Panels("Trad300").Visible = Not bVisible
        Usb.Panels("Velox300").Visible = Not bVisible
    End Sub
#End Region

End Class
