''' <summary>
''' Copies jobs, their lines and their clients between the local database and a separate Access
''' transfer file, in the direction set by MbImportation before the form loads. On load, export mode
''' lists the local jobs flagged bATransferer. Import mode asks for a file, opens a connection to
''' it, loads its three tables into the fields below and lists every job in it. The user moves job
''' numbers from LstListe into LstAtraiter, and OK runs TraiterImportation or TraiterTransfert over
''' those numbers, then closes the form. Both routines copy each job and its lines first, collect
''' the job's client code, and copy those clients afterwards, asking before any existing job or
''' client is overwritten.
''' </summary>
Public Class FrmImportExportAffaires

    ''' <summary>
    ''' True for import, False for export; it must be set before the form loads, because Load,
    ''' Shown, ListeAffaires, BtnOk and FormClosing all branch on it.
    ''' </summary>
    Public MbImportation As Boolean
    ''' <summary>
    ''' Path of the chosen import file. Load resets it to empty and CheminImportation sets it only
    ''' when the dialog returns OK. Shown and FormClosing treat an empty value as meaning no file
    ''' was opened.
    ''' </summary>
    Private FichierImportation As String
    ''' <summary>
    ''' Shared by the three import adapters below; it is opened in CheminImportation and closed in
    ''' FormClosing.
    ''' </summary>
    Private CnImportation As System.Data.OleDb.OleDbConnection
    Private DataTableAffImp As Velox300.tbl_AffairesDataTable
    Private TableAdapterAffImp As Velox4.Velox300TableAdapters.tbl_AffairesTableAdapter
    Private DataTableLignesImp As Velox300.tbl_LignesDataTable
    Private TableAdapterLignesImp As Velox4.Velox300TableAdapters.tbl_LignesTableAdapter
    Private DataTableClientsImp As Velox300.tbl_ClientsDataTable
    Private TableAdapterClientsImp As Velox4.Velox300TableAdapters.tbl_ClientsTableAdapter

    ''' <summary>
    ''' Import-mode setup: asks for the transfer file, points the three import adapters at one
    ''' connection to it, loads the file's jobs, lines and clients, and fills the job list.
    ''' </summary>
    Private Sub CheminImportation()
        Dim LtError As String = String.Empty
        ' The station ini entry is used only while the file it names still exists; otherwise the
        ' program's default transfer path takes its place.
        Dim LtRep As String = d_cls_IniFiles.ReadIniStation(8, "Divers", "FichierTrfAffaires", "")
        If Not String.IsNullOrEmpty(LtRep) Then
            If Not System.IO.File.Exists(LtRep) Then
                LtRep = String.Empty
            End If
        End If
        If String.IsNullOrEmpty(LtRep) Then
            LtRep = g_mod_VLX_VarSubs.GtCheminTrf
        End If
        LtError = d_TraduitTexte("ImportationAffaires")
        Ofd.InitialDirectory = LtRep
        ' The pattern half of the filter is the exact file name, so the dialog lists only files
        ' with that name.
        Ofd.Filter = LtError & "|VeloxTrfAff400.mdb"
        Ofd.Title = d_TraduitTexte("Velox")
        Dim LhRetour As System.Windows.Forms.DialogResult = Ofd.ShowDialog(Me)
        If LhRetour = Windows.Forms.DialogResult.OK Then
            FichierImportation = Ofd.FileName
            Try
                ' The three adapters below share this single connection, so all three tables come
                ' from the same file.
                CnImportation = dsiDATA.OpenConnection(FichierImportation, 3)
                TableAdapterAffImp = New Velox4.Velox300TableAdapters.tbl_AffairesTableAdapter
                TableAdapterAffImp.Connection = CnImportation
                DataTableAffImp = TableAdapterAffImp.GetData
                TableAdapterLignesImp = New Velox4.Velox300TableAdapters.tbl_LignesTableAdapter
                TableAdapterLignesImp.Connection = CnImportation
                DataTableLignesImp = TableAdapterLignesImp.GetData
                TableAdapterClientsImp = New Velox4.Velox300TableAdapters.tbl_ClientsTableAdapter
                TableAdapterClientsImp.Connection = CnImportation
                DataTableClientsImp = TableAdapterClientsImp.GetData
                ' The list is filled only after all three tables have loaded, because
                ' TraiterImportation later reads all three.
                ListeAffaires()
                Exit Sub
            Catch ex As Exception
                ' On failure the message appears only when GbVisualBasic is set, and the list
                ' stays empty, although FichierImportation already holds the path.
                If GbVisualBasic Then MessageBox.Show(ex.Message, FichierImportation)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Fills LstListe with job numbers: every job in the import file in import mode, or only the
    ''' local jobs with bATransferer set in export mode.
    ''' </summary>
    Private Sub ListeAffaires()
        Dim LlListe As List(Of Integer)
        LstListe.Items.Clear()
        If MbImportation Then
            LlListe = (From Affaire In DataTableAffImp _
                          Select Affaire.lNumero _
                          ).ToList
        Else
            LlListe = (From Affaire In DataTableAffaires _
                           Where Affaire.bATransferer _
                           Select Affaire.lNumero _
                           ).ToList
        End If
        If dsiDATA.RecordExist(LlListe) Then
            For LiBcle As Integer = 0 To LlListe.Count - 1
                ' The custom format pads to eight digits and keeps the slash as a literal, so
                ' 1234567 shows as "01/234567". This text is what LstAtraiter holds and what
                ' d_txtNumVal reads back in the processing routines.
                LstListe.Items.Add(LlListe(LiBcle).ToString("00/000000"))
            Next
        End If
    End Sub
    ''' <summary>
    ''' Imports each job listed in LstAtraiter from the import file into the local database. It then
    ''' imports the distinct clients those jobs refer to, and afterwards re-reads the job, client
    ''' and lines data.
    ''' </summary>
    Private Sub TraiterImportation()
        Dim LiNumAffaire As Integer
        Dim LtArt As String
        Dim LbErr As Boolean
        Dim LlListeClients As List(Of String) = New List(Of String)
        Dim LrClientImp As Velox300.tbl_ClientsRow
        Dim LrClient As Velox300.tbl_ClientsRow
        Dim LrLigneVlx As Velox300.tbl_LignesRow
        Dim LlLigneImp As List(Of Velox300.tbl_LignesRow) = New List(Of Velox300.tbl_LignesRow)
        Dim LlLigneVlx As List(Of Velox300.tbl_LignesRow) = New List(Of Velox300.tbl_LignesRow)
        Dim LrAffaireImp As Velox300.tbl_AffairesRow
        Dim LrAffaire As Velox300.tbl_AffairesRow
        Dim Vclient As List(Of Velox300.tbl_ClientsRow)
        For LiBcle As Integer = 0 To LstAtraiter.Items.Count - 1
            LiNumAffaire = d_txtNumVal(LstAtraiter.Items(LiBcle))
            ' Only numbers that still exist in the import file are processed; any other number is
            ' skipped silently.
            LrAffaireImp = DataTableAffImp.FindBylNumero(LiNumAffaire)
            If dsiDATA.RecordExist(LrAffaireImp) Then
                LbErr = False
                ' The local job is looked up in the database itself, not in DataTableAffaires, so
                ' the check holds even when the in-memory table is stale.
                If TableAdapterAffaires.GetDataBylNumero(LiNumAffaire).Count > 0 Then
                    LrAffaire = TableAdapterAffaires.GetDataBylNumero(LiNumAffaire).Item(0)
                Else
                    LrAffaire = Nothing
                End If
                If dsiDATA.RecordExist(LrAffaire) Then
                    If d_Message(d_TraduitTexte("L'Affaire # Existe!"), Format(LiNumAffaire, "00/000000"), Msg_Icons.Question, _
                                 Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button1, Msg_Style.Application) = MsgBoxResult.Yes Then
                        ' The existing local job is deleted and committed before the imported copy
                        ' is inserted below, and the screen's own row of that number is dropped.
                        ' Answering No skips both the job and its lines.
                        LrAffaire.Delete()
                        TableAdapterAffaires.Update(LrAffaire)
                        LrAffaire = DataTableAffaires.FindBylNumero(LiNumAffaire)
                        If dsiDATA.RecordExist(LrAffaire) Then DataTableAffaires.Removetbl_AffairesRow(LrAffaire)
                    Else
                        LbErr = True
                    End If
                End If
                ' Reached when the job was new locally, or after the old job was deleted; the
                ' imported copy is inserted as a new row.
                If Not LbErr Then
                    LrAffaire = DataTableAffaires.Newtbl_AffairesRow
                    Call dsiDATA.CopieChamps(LrAffaireImp, LrAffaire)
                    DataTableAffaires.Addtbl_AffairesRow(LrAffaire)
                    ' The job is committed at once, before its lines are copied, so it is already
                    ' saved when the lines are replaced below.
                    TableAdapterAffaires.Update(LrAffaire)
                    ' Codes are trimmed and upper-cased before deduplication, so " abc" and "ABC"
                    ' count as one client and are asked about only once.
                    LtArt = LrAffaireImp.tClient.Trim.ToUpper
                    If Not LlListeClients.Contains(LtArt) Then LlListeClients.Add(LtArt)
                    LlLigneImp = (From Ligne In DataTableLignesImp Where Ligne.lAffaire = LiNumAffaire Select Ligne).ToList
                    ' The job on screen may be another one, so every line is read first.
                    Call v_mod_DbVelox.v_OpenDtLignes()
                    LlLigneVlx = (From Ligne In DataTableLignes Where Ligne.lAffaire = LiNumAffaire Select Ligne).ToList
                    If dsiDATA.RecordExist(LlLigneVlx) Then
                        For LiBcleLgn As Integer = 0 To LlLigneVlx.Count - 1
                            LlLigneVlx(LiBcleLgn).Delete()
                        Next
                        ' Only the deleted rows are sent to the database. The table is then
                        ' reloaded so that the imported lines are added to a table that matches
                        ' the database.
                        Dim LdDtTriTmp As DataTable = DataTableLignes.GetChanges(DataRowState.Deleted)
                        If dsiDATA.DataTableExists(LdDtTriTmp) Then
                            TableAdapterLignes.Update(LdDtTriTmp)
                            DataTableLignes = TableAdapterLignes.GetData
                        End If
                    End If
                    If dsiDATA.RecordExist(LlLigneImp) Then
                        For LiBcleLgn As Integer = 0 To LlLigneImp.Count - 1
                            LrLigneVlx = DataTableLignes.Newtbl_LignesRow
                            Call dsiDATA.CopieChamps(LlLigneImp(LiBcleLgn), LrLigneVlx)
                            DataTableLignes.Addtbl_LignesRow(LrLigneVlx)
                        Next
                        ' Only the newly added lines are saved, and the table is reloaded so later
                        ' jobs in the loop see what was written.
                        Dim LdDtTriTmp As DataTable = DataTableLignes.GetChanges(DataRowState.Added)
                        If dsiDATA.DataTableExists(LdDtTriTmp) Then
                            TableAdapterLignes.Update(LdDtTriTmp)
                            DataTableLignes = TableAdapterLignes.GetData
                        End If
                    End If
                End If
            End If
        Next
        Vclient = (From Client In DataTableClientsImp Select Client).ToList
        For LiBcle As Integer = 0 To LlListeClients.Count - 1
            LtArt = LlListeClients(LiBcle)
            LbErr = False
            ' A client code with no matching client in the import file is skipped without a
            ' message.
            LrClientImp = DataTableClientsImp.FindBytAbrege(LtArt)
            If dsiDATA.RecordExist(LrClientImp) Then
                ' Loads the local client with this code into DataTableClients, so the lookup on
                ' the next line can find it.
                TableAdapterClients.FillBytAbrege(DataTableClients, LtArt)
                LrClient = DataTableClients.FindBytAbrege(LtArt)
                If dsiDATA.RecordExist(LrClient) Then
                    If d_Message(d_TraduitTexte("Le Client # existe!"), LtArt, Msg_Icons.Question, _
                                 Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button1, Msg_Style.Application) = MsgBoxResult.Yes Then
                        ' Deleting a local client is committed immediately, while the replacement
                        ' row is only added in memory.
                        LrClient.Delete()
                        TableAdapterClients.Update(LrClient)
                        If DataTableClients.Contains(LrClient) Then DataTableClients.Removetbl_ClientsRow(LrClient)
                    Else
                        LbErr = True
                    End If
                End If
                If Not LbErr Then
                    LrClient = DataTableClients.Newtbl_ClientsRow
                    Call dsiDATA.CopieChamps(LrClientImp, LrClient)
                    DataTableClients.Addtbl_ClientsRow(LrClient)
                End If
            End If
        Next
        ' All new clients are saved together here, after the loop, unlike jobs and lines, which
        ' are saved job by job.
        Dim LdDtTmp As DataTable = DataTableClients.GetChanges(DataRowState.Added)
        If dsiDATA.DataTableExists(LdDtTmp) Then
            TableAdapterClients.Update(LdDtTmp)
            DataTableClients = TableAdapterClients.GetData
        End If
        ' Refreshes the job, client and lines data held by v_mod_DbVelox so other screens see the
        ' imported records.
        Call v_mod_DbVelox.v_LireAffaire(0)
        Call v_mod_DbVelox.v_LireClient(0)
        Call v_mod_DbVelox.v_LireLignes(0)
        LlListeClients.Clear()
        d_MessageOk(d_TraduitTexte("Termine!"), String.Empty, Msg_Icons.Information)
    End Sub
    ''' <summary>
    ''' Exports the listed jobs, their lines and their clients from the local database into the
    ''' transfer file chosen in the confirmation form. When that file's name contains the standard
    ''' transfer file name, its three tables are emptied first and nothing is asked. Any other file
    ''' is merged into, with a prompt before each existing job or client is replaced.
    ''' </summary>
    Private Sub TraiterTransfert()
        Dim LiNumAffaire As Integer
        Dim LtSql As String
        Dim LtRef As String
        Dim LtMsg As String
        Dim LiPos As Integer
        Dim LtArt As String
        Dim LbErr As Boolean
        Dim LlListeClients As List(Of String) = New List(Of String)
        Dim LrClientImp As Velox300.tbl_ClientsRow
        Dim LrClient As Velox300.tbl_ClientsRow
        Dim LrLigneImp As Velox300.tbl_LignesRow
        Dim LlLigneVlx As List(Of Velox300.tbl_LignesRow)
        Dim LrAffaireImp As Velox300.tbl_AffairesRow
        Dim LrAffaire As Velox300.tbl_AffairesRow
        Dim CnTransfert As System.Data.OleDb.OleDbConnection
        Dim TaTransfertAffaires As Velox300TableAdapters.tbl_AffairesTableAdapter
        Dim TaTransfertClients As Velox300TableAdapters.tbl_ClientsTableAdapter
        Dim TaTransfertLignes As Velox300TableAdapters.tbl_LignesTableAdapter
        Dim DtTransfertAffaires As Velox300.tbl_AffairesDataTable
        Dim DtTransfertClients As Velox300.tbl_ClientsDataTable
        Dim DtTransfertLignes As Velox300.tbl_LignesDataTable
        Dim FichierTransfert As String = FrmImportExportAffairesConfirmer.MtVers
        Dim LbVeloxTrfAff400 As Boolean
        ' InStr returns the match position, so any nonzero position counts as True; e.g.
        ' "D:\Trf\VeloxTrfAff400.mdb" selects wipe mode.
        If InStr(FichierTransfert, "VeloxTrfAff400.mdb") Then LbVeloxTrfAff400 = True
        ' A missing destination is first created by copying the template file, so the connection
        ' below opens a file that already has the three tables.
        If Not System.IO.File.Exists(FichierTransfert) Then
            d_FileCopy(GtFichierDf_TransfertAffaires, FichierTransfert, True)
        End If
        CnTransfert = dsiDATA.OpenConnection(FichierTransfert, 3)
        TaTransfertAffaires = New Velox300TableAdapters.tbl_AffairesTableAdapter
        TaTransfertLignes = New Velox300TableAdapters.tbl_LignesTableAdapter
        TaTransfertClients = New Velox300TableAdapters.tbl_ClientsTableAdapter
        TaTransfertAffaires.Connection = CnTransfert
        TaTransfertLignes.Connection = CnTransfert
        TaTransfertClients.Connection = CnTransfert
        DtTransfertAffaires = TaTransfertAffaires.GetData()
        DtTransfertLignes = TaTransfertLignes.GetData()
        DtTransfertClients = TaTransfertClients.GetData()
        ' In wipe mode every row is deleted and the deletions are saved table by table, so the
        ' lookups later in this routine find nothing and no prompt is needed.
        If LbVeloxTrfAff400 Then
            dsiDATA.DatatableDeleteAllRows(DtTransfertAffaires)
            dsiDATA.DatatableDeleteAllRows(DtTransfertLignes)
            dsiDATA.DatatableDeleteAllRows(DtTransfertClients)
            Dim LtTbl As System.Data.DataTable = DtTransfertAffaires.GetChanges(DataRowState.Deleted)
            If dsiDATA.DataTableExists(LtTbl) Then TaTransfertAffaires.Update(LtTbl)
            LtTbl = DtTransfertLignes.GetChanges(DataRowState.Deleted)
            If dsiDATA.DataTableExists(LtTbl) Then TaTransfertLignes.Update(LtTbl)
            LtTbl = DtTransfertClients.GetChanges(DataRowState.Deleted)
            If dsiDATA.DataTableExists(LtTbl) Then TaTransfertClients.Update(LtTbl)
        End If

        Dim LlAffaireVlx As List(Of Velox300.tbl_AffairesRow) = (From Affaire In DtTransfertAffaires Select Affaire).ToList
        Dim LlClientTrf As List(Of Velox300.tbl_ClientsRow) = (From Vclient In DtTransfertClients Select Vclient).ToList
        Dim LlLigneTrf As List(Of Velox300.tbl_LignesRow) = (From vLigne In DtTransfertLignes Select vLigne).ToList
        For LiBcle As Integer = 0 To LstAtraiter.Items.Count - 1
            LiNumAffaire = d_txtNumVal(LstAtraiter.Items(LiBcle))
            LrAffaire = TableAdapterAffaires.GetDataBylNumero(LiNumAffaire)(0)
            If dsiDATA.RecordExist(LrAffaire) Then
                LbErr = False
                ' Duplicates are checked only in merge mode; after a wipe the file has no job to
                ' clash with.
                If Not LbVeloxTrfAff400 Then
                    LrAffaireImp = DtTransfertAffaires.FindBylNumero(LiNumAffaire)
                    If LrAffaireImp IsNot Nothing Then
                        If d_Message(d_TraduitTexte("L'Affaire # existe!"), Format(LiNumAffaire, "00/000000"), Msg_Icons.Question, _
                                     Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button1, Msg_Style.Application) = MsgBoxResult.Yes Then
                            LrAffaireImp.Delete()
                            TaTransfertAffaires.Update(LrAffaireImp)
                            If DtTransfertAffaires.Contains(LrAffaireImp) Then DtTransfertAffaires.Removetbl_AffairesRow(LrAffaireImp)
                        Else
                            LbErr = True
                        End If
                    End If
                End If
                If Not LbErr Then
                    LrAffaireImp = DtTransfertAffaires.Newtbl_AffairesRow
                    Call dsiDATA.CopieChamps(LrAffaire, LrAffaireImp)
                    DtTransfertAffaires.Addtbl_AffairesRow(LrAffaireImp)
                    ' Each job is saved to the file as soon as it is copied.
                    TaTransfertAffaires.Update(LrAffaireImp)
                    LtArt = LrAffaire.tClient.Trim.ToUpper
                    If Not LlListeClients.Contains(LtArt) Then LlListeClients.Add(LtArt)
                    ' Local lines are taken in entry order (lOrdreSaisie), so they are appended to
                    ' the file in the order they were entered.
                    LlLigneVlx = (From Line In DataTableLignes Where Line.lAffaire = LiNumAffaire Order By Line.lOrdreSaisie Select Line).ToList
                    If Not LbVeloxTrfAff400 Then
                        ' In merge mode the file's existing lines for this job are removed by SQL
                        ' and the table reloaded, so the job's lines are replaced rather than
                        ' doubled.
                        LtSql = "Delete FROM tbl_Lignes WHERE lAffaire=" & LiNumAffaire
                        dsiDATA.DeleteAll(CnTransfert, LtSql, True)
                        DtTransfertLignes = TaTransfertLignes.GetData()
                    End If
                    If dsiDATA.RecordExist(LlLigneVlx) Then
                        For LiBcleLgn As Integer = 0 To LlLigneVlx.Count - 1
                            LrLigneImp = DtTransfertLignes.Newtbl_LignesRow
                            Call dsiDATA.CopieChamps(LlLigneVlx(LiBcleLgn), LrLigneImp)
                            DtTransfertLignes.Addtbl_LignesRow(LrLigneImp)
                            ' Each line is written to the file as soon as it is added.
                            TaTransfertLignes.Update(LrLigneImp)
                        Next
                    End If
                    ' The local flag is cleared only after the job and its lines are written, so
                    ' the job leaves the export list from then on.
                    LrAffaire.bATransferer = False
                    TableAdapterAffaires.Update(LrAffaire)
                End If
            End If
        Next
        For LiBcle As Integer = 0 To LlListeClients.Count - 1
            LtArt = LlListeClients(LiBcle)
            LbErr = False
            ' Loads the local client with this code so it can be copied to the file.
            TableAdapterClients.FillBytAbrege(DataTableClients, LtArt)
            LrClientImp = DataTableClients.FindBytAbrege(LtArt)
            If dsiDATA.RecordExist(LrClientImp) Then
                If Not LbVeloxTrfAff400 Then
                    LrClient = DtTransfertClients.FindBytAbrege(LtArt)
                    If dsiDATA.RecordExist(LrClient) Then
                        LtRef = d_TraduitTexte("Le Client xx Existe!")
                        LtMsg = LtRef
                        LiPos = InStr(LtRef.ToUpper, "XX")
                        If LiPos Then
                            LtMsg = Microsoft.VisualBasic.Left(LtRef, LiPos - 1)
                            LtMsg &= LtArt
                            LtMsg &= Microsoft.VisualBasic.Mid(LtRef, LiPos + 2)
                        End If
                        If d_Message(d_TraduitTexte("Le Client # Existe!"), LtArt, Msg_Icons.Question, _
                                     Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button1, Msg_Style.Application) = MsgBoxResult.Yes Then
                            LrClient.Delete()
                            TaTransfertClients.Update(LrClient)
                            If DtTransfertClients.Contains(LrClient) Then DtTransfertClients.Removetbl_ClientsRow(LrClient)
                        Else
                            LbErr = True
                        End If
                    End If
                End If
                ' Reached when the client is new in the file, or after the old one was deleted.
                ' Each client is saved individually.
                If Not LbErr Then
                    LrClient = DtTransfertClients.Newtbl_ClientsRow
                    Call dsiDATA.CopieChamps(LrClientImp, LrClient)
                    DtTransfertClients.Addtbl_ClientsRow(LrClient)
                    TaTransfertClients.Update(LrClient)
                End If
            End If
        Next
        ' Each job row is copied while its local flag is still set, so the copies arrive flagged;
        ' this statement clears the flag on every job in the file.
        LtSql = "UPDATE tbl_Affaires SET bATransferer=0"
        Call dsiDATA.Execute(CnTransfert, LtSql, True)
        LlListeClients.Clear()
        Call v_mod_DbVelox.v_LireAffaire(0)
        Call v_mod_DbVelox.v_LireClient("")
        Call v_mod_DbVelox.v_LireLignes(0)
        ' The final message names the destination file.
        d_MessageOk(d_TraduitTexte("Voir fichier '#'"), FichierTransfert, Msg_Icons.Information)
    End Sub

    ''' <summary>
    ''' Copies the selected job into the work list unless the same text is already there, and
    ''' enables OK once the list has any entry.
    ''' </summary>
    Private Sub BtnAjout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAjout.Click
        Dim LtStr As String
        Dim LiNum As Integer
        Dim LbOk As Boolean = True
        If LstListe.SelectedIndex > -1 Then
            LtStr = LstListe.Items(LstListe.SelectedIndex)
            For LiNum = 0 To LstAtraiter.Items.Count - 1
                If LtStr.Equals(LstAtraiter.Items(LiNum)) Then LbOk = False
            Next
            If LbOk Then LstAtraiter.Items.Add(LstListe.Items(LstListe.SelectedIndex))
            BtnOk.Enabled = (LstAtraiter.Items.Count > 0)
        End If

    End Sub

    Private Sub BtnFermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFermer.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Export asks the confirmation form first, with the count, the source data file and the ini
    ''' destination file. The transfer runs and this form closes only if that form reports
    ''' MbOKTraitement, and the confirmation form is disposed either way. Import runs at once.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If Not MbImportation Then
            Dim LtFichier As String = d_cls_IniFiles.ReadIniStation(8, "Divers", "FichierTrfAffaires", "")
            FrmImportExportAffairesConfirmer.MiNombre = LstAtraiter.Items.Count
            FrmImportExportAffairesConfirmer.MtDepuis = g_mod_VLX_VarSubs.GtFichierData
            FrmImportExportAffairesConfirmer.MtVers = LtFichier
            FrmImportExportAffairesConfirmer.ShowDialog(Me)
            If FrmImportExportAffairesConfirmer.MbOKTraitement Then
                ' The wait indicator is shown for the length of the transfer and ended before the
                ' form closes.
                Call d_DebutAttente(False)
                TraiterTransfert()
                Call d_mod_TrtForms.d_FinAttente()
                Me.Close()
            End If
            FrmImportExportAffairesConfirmer.Dispose()
        Else
            Call d_DebutAttente(False)
            TraiterImportation()
            Call d_mod_TrtForms.d_FinAttente()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected entry from the work list; once the list is empty, both Remove and OK
    ''' are disabled.
    ''' </summary>
    Private Sub BtnSupprime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSupprime.Click
        If LstAtraiter.SelectedIndex > -1 Then
            LstAtraiter.Items.RemoveAt(LstAtraiter.SelectedIndex)
            If LstAtraiter.Items.Count < 1 Then
                BtnSupprime.Enabled = False
                BtnOk.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces the work list with every job in LstListe, so pressing it twice does not create
    ''' duplicates.
    ''' </summary>
    Private Sub BtnTous_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTous.Click
        LstListe.SelectedIndex = -1
        LstAtraiter.Items.Clear()
        For LiBcle As Integer = 0 To LstListe.Items.Count - 1
            LstAtraiter.Items.Add(LstListe.Items(LiBcle))
        Next
        BtnOk.Enabled = (LstAtraiter.Items.Count > 0)
    End Sub

    ''' <summary>
    ''' Load runs the file dialog before the form is visible; if it was cancelled,
    ''' FichierImportation stays empty and the form closes as soon as it appears.
    ''' </summary>
    Private Sub FrmImportExportAffaires_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If MbImportation And String.IsNullOrEmpty(FichierImportation) Then Me.Close()
    End Sub

    ''' <summary>
    ''' FichierImportation is reset before the mode branch, so a new showing does not reuse a path
    ''' from an earlier one.
    ''' </summary>
    Private Sub FrmImportExportAffaires_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call d_DebutAttente(False)
        Call d_mod_TrtForms.d_FrmModalLoad(Me)
        FichierImportation = String.Empty
        If Not MbImportation Then
            ListeAffaires()
        Else
            CheminImportation()
        End If
        d_FinAttente()
    End Sub

    ''' <summary>
    ''' The import connection is closed only when an import file was chosen, since only then was it
    ''' opened.
    ''' </summary>
    Private Sub FrmImportExportAffaires_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If MbImportation And FichierImportation <> "" Then
            dsiDATA.CloseConnection(CnImportation)
        End If
        Call d_mod_TrtForms.d_FrmModalUnLoad(Me)
    End Sub

    ''' <summary>
    ''' Count is never negative, so any click on the list enables Remove.
    ''' </summary>
    Private Sub LstAtraiter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstAtraiter.Click
        BtnSupprime.Enabled = (LstAtraiter.Items.Count >= 0)
    End Sub

    ''' <summary>
    ''' Count is never negative, so any click on the list enables Add.
    ''' </summary>
    Private Sub LstListe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstListe.Click
        BtnAjout.Enabled = (LstListe.Items.Count >= 0)
    End Sub

End Class
