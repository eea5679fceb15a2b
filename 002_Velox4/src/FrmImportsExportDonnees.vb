' Moves data in both directions between the shared in-memory tables of v_mod_DbVelox and a zipped
' transfer Access database, all from one dialog. ImportationAuto sets two mode flags and shows the
' form modally, and Load reads those flags to choose manual import, automatic import or export.
' Import unzips the file and counts the rows in each transfer table to decide which sections to
' load. It then either clears the local tables or merges into them key by key, saves through the
' table adapters and reloads each shared table from the database. Export fills a fresh copy of a
' template database with the checked sections and zips it, adding the company file when asked.
' Every transfer-side adapter shares the CnExport connection, and every loop reports its progress
' through FillPbar.
Imports System.IO
Imports System.Data.OleDb
Imports Infragistics.Win
Public Class FrmImportsExportDonnees
    ''' <summary>
    ''' Connection to the transfer database. Import opens it on the unzipped file and export opens
    ''' it on the fresh template copy. Each transfer-side table adapter in the class is pointed at
    ''' it, even after CloseConnection has run on it. ADO.NET data adapters open a closed connection
    ''' for the length of GetData or Update and close it again afterwards.
    ''' </summary>
    Dim CnExport As OleDbConnection
    ''' <summary>
    ''' Mode flags that ImportationAuto sets before the dialog shows and Load reads to pick the
    ''' mode. Load tests MbImportation first, so a manual import wins when both flags are True, and
    ''' with both False the dialog opens for export. MbImportationAuto also makes Importe use the
    ''' automatic zip and replace existing rows without asking. FormClosing resets both flags to
    ''' False.
    ''' </summary>
    Public MbImportation As Boolean
    Public MbImportationAuto As Boolean
    ''' <summary>
    ''' Scale factor used in every progress value: each loop passes row index times (PBar.Width * 14
    ''' \ row count) to FillPbar, which caps the result at 100. With a 200-pixel bar and 50 rows the
    ''' step is 2800 \ 50 = 56, so rows 0, 1 and 2 give 0, 56 and 112, and the last is capped to
    ''' 100.
    ''' </summary>
    Const MiMultiPlicateNbr As Int16 = 14
    ''' <summary>
    ''' Entry point for callers. It stores the mode flags, blocks in ShowDialog until the form
    ''' closes, and then disposes the form, so each instance serves a single run. For example,
    ''' (False, True) runs the automatic import and (False, False) opens the export screen.
    ''' </summary>
    Public Sub ImportationAuto(ByVal bImport As Boolean, ByVal bImportAuto As Boolean)
        MbImportation = bImport
        MbImportationAuto = bImportAuto
        ShowDialog()
        Dispose()
    End Sub
    ''' <summary>
    ''' Both mode flags are cleared on every close, so Importe has to finish every read of
    ''' MbImportationAuto before it calls Close. d_FrmModalUnLoad pairs with the d_FrmModalLoad call
    ''' at the end of Load.
    ''' </summary>
    Private Sub FrmExportDonnees_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        MbImportation = False
        MbImportationAuto = False
        d_FrmModalUnLoad(Me)
    End Sub
    ''' <summary>
    ''' Both import paths run the whole import from inside Load through InitForImport, so the work
    ''' starts before the form has been shown in its normal layout. The export path only fills the
    ''' three filter combos and waits for the OK button.
    ''' </summary>
    Private Sub FrmExportDonnees_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Icon = FrmMajAffaires.Icon
        If MbImportation Then
            Text = "Import"
            ' MessageBox.Show returns a DialogResult, which is compared here with vbYes; both Yes
            ' values are 6, so the test holds. Answering No closes the form before any file is
            ' touched.
            Dim reponse As Integer = MessageBox.Show(d_TraduitTexte("Confirmer_Importation"), "Importation", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If reponse = vbYes Then
                InitForImport()
            Else
                Close()
            End If
        ElseIf MbImportationAuto Then
            Text = "Import Auto"
            ' The automatic path offers no choice. The message has a single OK button, and the
            ' import starts as soon as the message is dismissed.
            Dim msg As String = d_TraduitTexte("Nouvelles donnees de votre gammiste sont presentes.") & vbCrLf & vbCrLf
            msg &= d_TraduitTexte("Cliquez sur le bouton 'OK' pour les importer.")
            d_MessageOk(msg, "", Msg_Icons.Information)
            ' InitForImport runs the whole import synchronously, so the delete and the restart
            ' message below only come after loading has finished, and only when the file could be
            ' read. Otherwise the zip stays for the next start.
            If InitForImport() Then
                File.Delete(GtFichierTrfDATAZipAuto)
                msg = d_TraduitTexte("Importation terminee! Relancer VELOX.")
                d_MessageOk(msg, "", Msg_Icons.Information)
            End If

        Else
            Text = "Export"
            ' Export mode starts by listing every gamme and every matiere. Familles are limited to
            ' rows whose iMatiereValeur and iGammeValeur are both 0. Choosing a gamme or matiere
            ' later rebuilds the famille list through ChargeFamilles.
            zListeGammes(CboGamme, "")
            zListeMatieres(CboMatiere, "")
            zListeFamilles(CboFamille, "iMatiereValeur=0 AND iGammeValeur=0")
            ' The progress bar and its label stay hidden until Export starts writing tables.
            PBar.Visible = False
            LblPbarText.Visible = False
        End If
        d_FrmModalLoad(Me)
    End Sub
    ''' <summary>
    ''' Turns the dialog into a bare progress window and runs the import before returning. The
    ''' control box is hidden so the window cannot be closed during the import. Returns what
    ''' Importe returns.
    ''' </summary>
    Private Function InitForImport() As Boolean
        ' Every control on the form is hidden first, then every control inside Pnl. Only after
        ' that are Pnl, PBar and LblPbarText made visible again, so they are the only things left
        ' on screen.
        Text = d_TraduitTexte("Importation")
        BackColor = SystemColors.Window
        For i As Integer = 0 To Controls.Count - 1
            Controls(i).Visible = False
        Next
        For i As Integer = 0 To Me.Pnl.Controls.Count - 1
            Pnl.Controls(i).Visible = False
        Next
        Pnl.Visible = True
        PBar.Visible = True
        LblPbarText.Visible = True
        ' Height 125 and the two fixed locations put the label above the bar inside this short
        ' window.
        ControlBox = False
        Pnl.BorderStyle = BorderStyle.None
        Height = 125
        PBar.Location = New Point(7, 38)
        LblPbarText.Location = New Point(7, 12)
        Return Importe()
    End Function
    ''' <summary>
    ''' Fills a combo from the shared Gammes table, sorted by tGamme; each item has iGamme as its
    ''' value and tGamme as its text. Condition is a DataTable.Select filter, and an empty string
    ''' selects every row. The combo is cleared and refilled only when RecordExist accepts the
    ''' selected rows; otherwise it keeps its previous items.
    ''' </summary>
    Private Sub zListeGammes(ByRef Cbo As UltraWinEditors.UltraComboEditor, ByVal Condition As String)
        If DataTableExists(v_mod_DbVelox.DataTableGammes) Then
            Dim lstRows = v_mod_DbVelox.DataTableGammes.Select(Condition, "tGamme ASC").ToList
            If RecordExist(lstRows) Then
                Cbo.ValueList.ValueListItems.Clear()
                For Each UneLigne In lstRows
                    Cbo.ValueList.ValueListItems.Add(UneLigne("iGamme"), CStr(UneLigne("tGamme")))
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as zListeGammes for the Matieres table, keyed on iMatiere. ChargeMatieres
    ''' passes a filter such as iMatiere=5 so that only one matiere remains.
    ''' </summary>
    Private Sub zListeMatieres(ByRef Cbo As UltraWinEditors.UltraComboEditor, ByVal Condition As String)
        If DataTableExists(v_mod_DbVelox.DataTableMatieres) Then
            Dim lstRows = v_mod_DbVelox.DataTableMatieres.Select(Condition, "tMatiere ASC").ToList
            If RecordExist(lstRows) Then
                Cbo.ValueList.ValueListItems.Clear()
                For Each UneLigne In lstRows
                    Cbo.ValueList.ValueListItems.Add(UneLigne("iMatiere"), CStr(UneLigne("tMatiere")))
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for the Familles table, keyed on iFamille. The filters come from Load and
    ''' ChargeFamilles and test the iGammeValeur and iMatiereValeur columns.
    ''' </summary>
    Private Sub zListeFamilles(ByRef Cbo As UltraWinEditors.UltraComboEditor, ByVal Condition As String)
        If DataTableExists(v_mod_DbVelox.DataTableFamilles) Then
            Dim lstRows = v_mod_DbVelox.DataTableFamilles.Select(Condition, "tFamille ASC").ToList
            If RecordExist(lstRows) Then
                Cbo.ValueList.ValueListItems.Clear()
                For Each UneLigne In lstRows
                    Cbo.ValueList.ValueListItems.Add(UneLigne("iFamille"), CStr(UneLigne("tFamille")))
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' The three filter combos can be used only while ChkArticles is checked. Unchecking it also
    ''' resets all three to -1, so ComposerSelection then sees no filter and returns every article.
    ''' Importe sets this box as well, which runs this handler on the hidden combos.
    ''' </summary>
    Private Sub ChkArticles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkArticles.CheckedChanged
        If ChkArticles.Checked Then
            CboGamme.Enabled = True
            CboMatiere.Enabled = True
            CboFamille.Enabled = True
        Else
            CboGamme.Enabled = False
            CboMatiere.Enabled = False
            CboFamille.Enabled = False
            CboGamme.SelectedIndex = -1
            CboMatiere.SelectedIndex = -1
            CboFamille.SelectedIndex = -1
        End If
    End Sub
    ''' <summary>
    ''' A new gamme makes the chosen matiere and famille stale, so both are cleared before the
    ''' matiere list is rebuilt for that gamme.
    ''' </summary>
    Private Sub CboGamme_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboGamme.SelectionChanged
        CboMatiere.SelectedIndex = -1
        CboFamille.SelectedIndex = -1
        ChargeMatieres()
    End Sub
    ''' <summary>
    ''' Limits the matiere list to the matiere tied to the selected gamme. With no gamme selected,
    ''' or a gamme value of 0, every matiere is listed. Otherwise the gamme row's iMatiereValeur is
    ''' looked up, kept in iGamme, and used as the filter. Example: gamme 3 with iMatiereValeur 5
    ''' gives the filter iMatiere=5. When no gamme row matches, zListeMatieres is not called at all.
    ''' </summary>
    Private Sub ChargeMatieres()
        Dim iGamme As Short
        If CboGamme.SelectedIndex >= 0 Then
            iGamme = CboGamme.Value
        Else
            iGamme = 0
        End If

        If iGamme = 0 Then
            zListeMatieres(CboMatiere, String.Empty)
        Else
            Dim lstGrp = v_mod_DbVelox.DataTableGammes.Where(Function(UneGamme) UneGamme.iGamme = iGamme).Select(Function(UneGamme) UneGamme.iMatiereValeur).ToList
            If lstGrp.Count > 0 Then
                iGamme = lstGrp(0)
                zListeMatieres(CboMatiere, "iMatiere=" & iGamme)
            End If
        End If
        ' The first matiere is selected by default, when there is one, so ComposerSelection has a
        ' matiere to filter on without a further click.
        If CboMatiere.ValueList.ValueListItems.Count > 0 Then CboMatiere.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Clears the famille choice and rebuilds the famille list from the current gamme and matiere.
    ''' </summary>
    Private Sub CboMatiere_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboMatiere.SelectionChanged
        CboFamille.SelectedIndex = -1
        ChargeFamilles()
    End Sub
    ''' <summary>
    ''' Builds a DataTable.Select filter from the selected gamme and matiere, where a combo with
    ''' nothing selected counts as 0. A value of 0 contributes the literal True, which accepts every
    ''' row. Otherwise a famille matches when its column is 0 or equals the selection. Example:
    ''' gamme 2 with no matiere gives (iGammeValeur=0 OR iGammeValeur=2) AND True, which lists
    ''' familles tied to gamme 2 plus those with iGammeValeur 0.
    ''' </summary>
    Private Sub ChargeFamilles()
        Dim iGamme As Integer
        If CboGamme.SelectedIndex <> -1 Then
            iGamme = CboGamme.Value
        End If
        Dim iMatiere As Integer
        If CboMatiere.SelectedIndex <> -1 Then
            iMatiere = CboMatiere.Value
        End If
        Dim strCondG As String
        If iGamme = 0 Then
            strCondG = "True"
        Else
            strCondG = "(iGammeValeur=0 OR iGammeValeur=" & iGamme & ")"
        End If
        Dim strCondM As String
        If iMatiere = 0 Then
            strCondM = "True"
        Else
            strCondM = "(iMatiereValeur=0 OR iMatiereValeur=" & iMatiere & ")"
        End If
        Dim strCond As String = strCondG & " AND " & strCondM
        zListeFamilles(CboFamille, strCond)
    End Sub
    ''' <summary>
    ''' Steps: unzip, count the rows in the transfer file to decide which sections to load, clear
    ''' and load each of those sections, then remove the unzipped files. A section is loaded only
    ''' when its table in the file has rows. Returns False when the zip could not be unzipped or
    ''' did not hold the transfer database.
    ''' </summary>
    Private Function Importe() As Boolean
        Dim bUnzipOk As Boolean = False
        Dim CommandeExport As New OleDbCommand
        d_DebutAttente(False)
        BtnOk.Enabled = False
        BtnFermer.Enabled = False
        ' All five section boxes are cleared first, so the row counts below are the only thing
        ' that decides which sections load. DoEvents lets the window repaint before the unzip
        ' blocks it.
        Me.ChkDessins.Checked = False
        Me.ChkArticles.Checked = False
        Me.ChkUtilisation.Checked = False
        Me.ChkTextes.Checked = False
        Me.ChkParametres.Checked = False
        System.Windows.Forms.Application.DoEvents()
        ' Manual and automatic imports read different zip files, but both extract into
        ' GtCheminTrf. The file names below are built from GtCheminTrf by plain concatenation, so
        ' it must end with a path separator.
        If MbImportationAuto = False Then
            bUnzipOk = evralixCompression.UnzipFile(GtFichierTrfDATAZip, GtCheminTrf)
        Else
            bUnzipOk = evralixCompression.UnzipFile(GtFichierTrfDATAZipAuto, GtCheminTrf)
        End If
        If bUnzipOk Then
            Dim strSQL As String
            Dim NomFichierTrfData As String = GtCheminTrf + "VeloxTrfData.mdb"
            Dim NomFichierDatSoc = GtCheminTrf + "VeloxSociete.dat"
            ' Without the transfer database nothing local is changed. The wait state ends, the
            ' form closes and False goes back to Load, which in automatic mode then leaves the zip
            ' on disk.
            If Not File.Exists(NomFichierTrfData) Then
                MessageBox.Show(d_TraduitTexte("FichierExistePas"), String.Empty, MessageBoxButtons.OK, MessageBoxIcon.Information)
                d_FinAttente()
                Me.Close()
                Return False
            End If
            CnExport = OpenConnection(NomFichierTrfData, 3)
            CommandeExport.Connection = CnExport
            ' One COUNT(*) per transfer table sets the matching box, and the Object returned by
            ' ExecuteScalar is compared with 0 late-bound. tbl_Articles alone decides both groups
            ' and articles. tbl_Gammes alone decides Gammes, Familles, Matieres and Couleurs, so a
            ' file with gammes but no couleurs still empties the local Couleurs table.
            strSQL = "SELECT COUNT(*) FROM tbl_Dessins"
            CommandeExport.CommandText = strSQL
            Me.ChkDessins.Checked = CommandeExport.ExecuteScalar > 0
            strSQL = "SELECT COUNT(*) FROM tbl_Articles"
            CommandeExport.CommandText = strSQL
            Me.ChkArticles.Checked = CommandeExport.ExecuteScalar > 0
            strSQL = "SELECT COUNT(*) FROM tbl_Gammes"
            CommandeExport.CommandText = strSQL
            Me.ChkUtilisation.Checked = CommandeExport.ExecuteScalar > 0
            strSQL = "SELECT COUNT(*) FROM tbl_Documents"
            CommandeExport.CommandText = strSQL
            Me.ChkTextes.Checked = CommandeExport.ExecuteScalar > 0
            ' The company settings are imported whenever the unzipped VeloxSociete.dat file
            ' exists; they are not counted from a table.
            Me.ChkParametres.Checked = File.Exists(NomFichierDatSoc)
            CloseConnection(CnExport)
            System.Windows.Forms.Application.DoEvents()
            If ChkDessins.Checked Then
                System.Windows.Forms.Application.DoEvents()

                ' Dessins are replaced wholesale. Every local row is marked deleted, the deletions
                ' go to the database in one Update, and the shared table is reloaded before
                ' ImporteDessins appends the incoming rows. Deleting by index works because rows
                ' loaded by GetData stay in the table, marked Deleted, until Update runs.
                If DataTableExists(v_mod_DbVelox.DataTableDessins) Then
                    Dim iMax As Int32 = v_mod_DbVelox.DataTableDessins.Count - 1
                    For i As Int32 = 0 To iMax
                        v_mod_DbVelox.DataTableDessins(i).Delete()
                    Next
                    Dim myChanges As DataTable = v_mod_DbVelox.DataTableDessins.GetChanges(DataRowState.Deleted)
                    If DataTableExists(myChanges) Then
                        v_mod_DbVelox.TableAdapterDessins.Update(CType(myChanges, Velox300.tbl_DessinsDataTable))
                        ' GetData returns a new table, so the shared reference is replaced rather
                        ' than the old table being refreshed.
                        v_mod_DbVelox.DataTableDessins = v_mod_DbVelox.TableAdapterDessins.GetData
                    End If
                End If
                ImporteDessins()
            End If
            If ChkArticles.Checked Then
                System.Windows.Forms.Application.DoEvents()
                ' Only a manual import offers to empty articles and groups first, and No is the
                ' default button. In automatic mode, or when the user answers No, existing rows
                ' stay and ImporterGrp and ImporteArticles replace them key by key instead.
                If MbImportationAuto = False Then
                    If d_Message(d_TraduitTexte("EffacerFichierArticles?"), String.Empty, Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button2, Msg_Style.Application) = MsgBoxResult.Yes Then
                        If DataTableExists(v_mod_DbVelox.DataTableArticles) Then
                            Dim iMax As Int32 = v_mod_DbVelox.DataTableArticles.Count - 1
                            For i As Int32 = 0 To iMax
                                v_mod_DbVelox.DataTableArticles(i).Delete()
                            Next
                            Dim myChanges As DataTable = v_mod_DbVelox.DataTableArticles.GetChanges(DataRowState.Deleted)
                            If DataTableExists(myChanges) Then
                                v_mod_DbVelox.TableAdapterArticles.Update(CType(myChanges, Velox300.tbl_ArticlesDataTable))
                                v_mod_DbVelox.DataTableArticles = v_mod_DbVelox.TableAdapterArticles.GetData
                            End If
                        End If

                        ' Groups are emptied through DatatableDeleteAllRows and then go through
                        ' the same GetChanges, Update and GetData sequence as articles.
                        If DataTableExists(v_mod_DbVelox.GDataTableGrp) Then
                            DatatableDeleteAllRows(v_mod_DbVelox.GDataTableGrp)
                            Dim myChanges As DataTable = v_mod_DbVelox.GDataTableGrp.GetChanges(DataRowState.Deleted)
                            If DataTableExists(myChanges) Then
                                v_mod_DbVelox.GTableAdapterGrp.Update(CType(myChanges, Velox300.tbl_GrpDataTable))
                                v_mod_DbVelox.GDataTableGrp = v_mod_DbVelox.GTableAdapterGrp.GetData
                            End If
                        End If
                    End If
                End If
                ' Groups are loaded before the articles, whose PtrIdGrp values point at IdGrp.
                ' IdGrp and tReference are the keys used to match existing rows.
                ImporterGrp("IdGrp")
                ImporteArticles("tReference")
            End If
            ' The four tables are cleared together, with deletions in the order Gammes, Familles,
            ' Matieres, Couleurs. Inserts follow in the order Gammes, Matieres, Familles,
            ' Couleurs.
            If ChkUtilisation.Checked Then
                If DataTableExists(v_mod_DbVelox.DataTableGammes) Then
                    Dim iMax As Int32 = v_mod_DbVelox.DataTableGammes.Count - 1
                    For i As Int32 = 0 To iMax
                        v_mod_DbVelox.DataTableGammes(i).Delete()
                    Next
                    Dim myChanges As DataTable = v_mod_DbVelox.DataTableGammes.GetChanges(DataRowState.Deleted)
                    If DataTableExists(myChanges) Then
                        v_mod_DbVelox.TableAdapterGammes.Update(CType(myChanges, Velox300.tbl_GammesDataTable))
                        v_mod_DbVelox.DataTableGammes = v_mod_DbVelox.TableAdapterGammes.GetData
                    End If
                End If
                System.Windows.Forms.Application.DoEvents()
                If DataTableExists(v_mod_DbVelox.DataTableFamilles) Then
                    Dim iMax As Int32 = v_mod_DbVelox.DataTableFamilles.Count - 1
                    For i As Int32 = 0 To iMax
                        v_mod_DbVelox.DataTableFamilles(i).Delete()
                    Next
                    Dim myChanges As DataTable = v_mod_DbVelox.DataTableFamilles.GetChanges(DataRowState.Deleted)
                    If DataTableExists(myChanges) Then
                        v_mod_DbVelox.TableAdapterFamilles.Update(CType(myChanges, Velox300.tbl_FamillesDataTable))
                        v_mod_DbVelox.DataTableFamilles = v_mod_DbVelox.TableAdapterFamilles.GetData
                    End If
                End If
                If DataTableExists(v_mod_DbVelox.DataTableMatieres) Then
                    Dim iMax As Int32 = v_mod_DbVelox.DataTableMatieres.Count - 1
                    For i As Int32 = 0 To iMax
                        v_mod_DbVelox.DataTableMatieres(i).Delete()
                    Next
                    Dim myChanges As DataTable = v_mod_DbVelox.DataTableMatieres.GetChanges(DataRowState.Deleted)
                    If DataTableExists(myChanges) Then
                        v_mod_DbVelox.TableAdapterMatieres.Update(CType(myChanges, Velox300.tbl_MatieresDataTable))
                        v_mod_DbVelox.DataTableMatieres = v_mod_DbVelox.TableAdapterMatieres.GetData
                    End If
                End If
                If DataTableExists(v_mod_DbVelox.DataTableCouleurs) Then
                    Dim iMax As Int32 = v_mod_DbVelox.DataTableCouleurs.Count - 1
                    For i As Int32 = 0 To iMax
                        v_mod_DbVelox.DataTableCouleurs(i).Delete()
                    Next
                    Dim myChanges As DataTable = v_mod_DbVelox.DataTableCouleurs.GetChanges(DataRowState.Deleted)
                    If DataTableExists(myChanges) Then
                        v_mod_DbVelox.TableAdapterCouleurs.Update(CType(myChanges, Velox300.tbl_CouleursDataTable))
                        v_mod_DbVelox.DataTableCouleurs = v_mod_DbVelox.TableAdapterCouleurs.GetData
                    End If
                End If
                ImporteGamme()
                ImporteMatiere()
                ImporteFamille()
                ImporteCouleur()
            End If
            ' Documents are not cleared first. ImporteTxtDocument merges them on the Id column and
            ' asks before replacing one in a manual import.
            If ChkTextes.Checked Then
                ImporteTxtDocument("Id")
            End If
            ' The True argument lets File.Copy overwrite the local company file.
            If ChkParametres.Checked Then
                File.Copy(NomFichierDatSoc, GtFichierSociete, True)
            End If
            ' The unzipped database and company file are removed once loaded.
            File.Delete(NomFichierTrfData)
            If File.Exists(NomFichierDatSoc) Then
                File.Delete(NomFichierDatSoc)
            End If
            System.Windows.Forms.Application.DoEvents()
            MessageBox.Show(d_TraduitTexte("Termine"), "Import", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show(d_TraduitTexte("Probleme ZIP"), "Import", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If
        ' Close comes last because FormClosing clears MbImportationAuto, which the steps above
        ' read.
        BtnOk.Enabled = True
        BtnFermer.Enabled = True
        d_FinAttente()
        Me.Close()
        ' The result is True whenever the zip could be extracted and held the database, even when
        ' every section turned out to be empty.
        Return bUnzipOk
    End Function
    ''' <summary>
    ''' Builds the transfer zip from the checked sections, and only from those. The transfer
    ''' database always starts as a fresh copy of the template before any section is written into
    ''' it.
    ''' </summary>
    Private Sub Export()
        Dim GBFichierTrfDATAMdbOk As Boolean
        ' Unless at least one section is checked, nothing is exported and the user only hears a
        ' beep.
        Dim ok As Boolean = ChkDessins.Checked Or ChkArticles.Checked Or ChkUtilisation.Checked Or ChkTextes.Checked Or ChkParametres.Checked
        If ok Then
            d_DebutAttente(False)
            ExportDisable()
            System.Windows.Forms.Application.DoEvents()
            Dim NomFichierTrfData As String = GtCheminTrf + "VeloxTrfData.mdb"
            Dim NomFichierDatSoc = GtCheminTrf + "VeloxSociete.dat"
            ' The template copy overwrites any file left behind by an earlier run.
            ' FileAttributes.Normal clears a read-only flag the copy may carry over from the
            ' template, so the copy can be written.
            File.Copy(GtCheminSystemMDB & "df_TrfDATA.mdb", NomFichierTrfData, True)
            File.SetAttributes(NomFichierTrfData, FileAttributes.Normal)
            CnExport = OpenConnection(NomFichierTrfData, 3)
            System.Windows.Forms.Application.DoEvents()
            ' All eight tables are emptied whatever is checked, so the zip carries only the
            ' sections written in this run.
            DeleteAll(CnExport, "DELETE * FROM tbl_Dessins", True)
            System.Windows.Forms.Application.DoEvents()
            DeleteAll(CnExport, "DELETE * FROM tbl_Articles", True)
            System.Windows.Forms.Application.DoEvents()
            DeleteAll(CnExport, "DELETE * FROM tbl_Grp", True)
            System.Windows.Forms.Application.DoEvents()
            DeleteAll(CnExport, "DELETE * FROM tbl_Documents", True)
            System.Windows.Forms.Application.DoEvents()
            DeleteAll(CnExport, "DELETE * FROM tbl_Gammes", True)
            System.Windows.Forms.Application.DoEvents()
            DeleteAll(CnExport, "DELETE * FROM tbl_Familles", True)
            System.Windows.Forms.Application.DoEvents()
            DeleteAll(CnExport, "DELETE * FROM tbl_Matieres", True)
            System.Windows.Forms.Application.DoEvents()
            DeleteAll(CnExport, "DELETE * FROM tbl_Couleurs", True)
            CloseConnection(CnExport)
            System.Windows.Forms.Application.DoEvents()
            PBar.Visible = True
            LblPbarText.Visible = True
            If ChkDessins.Checked Then
                ExportDessin()
            End If
            ' ComposerSelection checks ChkUtilisation when a filter is set. Because that box is
            ' tested after this block, a filtered article export also writes Gammes, Matieres,
            ' Familles and Couleurs. Groups are written from the same article list and are limited
            ' to the groups those articles use.
            If ChkArticles.Checked Then
                Dim lstArticles = ComposerSelection()
                If RecordExist(lstArticles) Then
                    ExportGrp(lstArticles)
                    ExportArticle(lstArticles)
                End If
            End If
            If ChkUtilisation.Checked Then
                ExportGamme()
                ExportMatiere()
                ExportFamille()
                ExportCouleur()
            End If
            If ChkTextes.Checked Then
                ExportTxtDevis()
            End If
            If ChkParametres.Checked Then
                File.Copy(GtFichierSociete, NomFichierDatSoc, True)
            End If
            System.Windows.Forms.Application.DoEvents()
            ' Any earlier zip is removed with a wildcard Kill. The name ending in .ZIP becomes the
            ' same name ending in .*, which deletes every file with that base name in the folder,
            ' and the name is then turned back. Replace is case-sensitive, so only an upper-case
            ' .ZIP extension is swapped.
            If File.Exists(GtFichierTrfDATAZip) Then
                GtFichierTrfDATAZip = GtFichierTrfDATAZip.Replace(".ZIP", ".*")
                Kill(GtFichierTrfDATAZip)
                GtFichierTrfDATAZip = GtFichierTrfDATAZip.Replace(".*", ".ZIP")
            End If
            ' The company file, copied only when ChkParametres is checked, is added when the database
            ' was zipped successfully, then removed so that no later export or import takes it.
            GBFichierTrfDATAMdbOk = evralixCompression.ZipFile(GtFichierTrfDATAZip, NomFichierTrfData, True)
            If GBFichierTrfDATAMdbOk = True Then
                If d_FileExists(NomFichierDatSoc) Then
                    GBFichierTrfDATAMdbOk = evralixCompression.ZipFile(GtFichierTrfDATAZip, NomFichierDatSoc, False)
                End If
            End If
            ' File.Delete raises no error when the file does not exist, so this runs whether or
            ' not ChkParametres was checked.
            File.Delete(NomFichierDatSoc)
            ' The unzipped transfer database itself stays in GtCheminTrf; the next export
            ' overwrites it from the template, and an import deletes it.
            If GBFichierTrfDATAMdbOk Then
                d_MessageOk(d_TraduitTexte("Voir Fichier #."), GtFichierTrfDATAZip, Msg_Icons.Information)
            Else
                MessageBox.Show(d_TraduitTexte("Probleme de ZIP"), Text, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End If
            PBar.Visible = False
            LblPbarText.Visible = False
            System.Windows.Forms.Application.DoEvents()
            ExportEnable()
            System.Windows.Forms.Application.DoEvents()
            d_FinAttente()
            System.Windows.Forms.Application.DoEvents()
        Else
            Beep()
        End If
    End Sub
    ''' <summary>
    ''' Locks every section box and both buttons while Export runs, because its DoEvents calls let
    ''' the window keep handling clicks. ExportEnable undoes this at the end.
    ''' </summary>
    Private Sub ExportDisable()
        ChkDessins.Enabled = False
        ChkArticles.Enabled = False
        ChkUtilisation.Enabled = False
        ChkTextes.Enabled = False
        ChkParametres.Enabled = False
        BtnOk.Enabled = False
        BtnFermer.Enabled = False
    End Sub
    Private Sub ExportEnable()
        ChkDessins.Enabled = True
        ChkArticles.Enabled = True
        ChkUtilisation.Enabled = True
        ChkTextes.Enabled = True
        ChkParametres.Enabled = True
        BtnOk.Enabled = True
        BtnFermer.Enabled = True
    End Sub
    ''' <summary>
    ''' OK always exports; in both import modes InitForImport has already hidden this button.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Export()
    End Sub
    ''' <summary>
    ''' Merges the transfer groups into the shared groups table, matching the ChampCle column
    ''' against IdGrp. A matching local row is deleted without asking in automatic mode, or whenever
    ''' the table name is not tbl_grp. Otherwise the user is asked, and answering No keeps the local
    ''' row and skips the incoming one. Each deletion is sent to the database at once, so the old
    ''' row is gone before the single Update after the loop inserts its replacement with the same
    ''' key.
    ''' </summary>
    Private Sub ImporterGrp(ByVal ChampCle As String)
        Dim bValide As Boolean = True
        Dim valeur As Integer
        Dim lGrpRow As Velox300.tbl_GrpRow
        Dim MyTdpt As New VeloxTrfDataTableAdapters.tbl_GrpTableAdapter
        Dim iNbrLigne As Integer
        MyTdpt.Connection = CnExport
        Dim Mydt = MyTdpt.GetData
        If DataTableExists(Mydt) Then
            iNbrLigne = Mydt.Count
            For iCountIn = 0 To Mydt.Count - 1
                bValide = True
                valeur = CInt(Mydt.Rows(iCountIn)(ChampCle))
                lGrpRow = v_mod_DbVelox.GDataTableGrp.FindByIdGrp(valeur)
                If RecordExist(lGrpRow) Then
                    If v_mod_DbVelox.GDataTableGrp.TableName.ToLower.Equals("tbl_grp") Then
                        If MbImportationAuto Then
                            lGrpRow.Delete()
                        Else
                            ' The prompt shows the group id and defaults to No.
                            If d_Message(d_TraduitTexte("Remplacer Texte '#'?"), valeur, Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button2, Msg_Style.Application) = vbYes Then
                                lGrpRow.Delete()
                            Else
                                bValide = False
                            End If
                        End If
                    Else
                        lGrpRow.Delete()
                    End If
                    ' The row is in the Deleted state only if it was deleted above. After Update
                    ' accepts the deletion the row normally leaves the table, and the Contains
                    ' test removes it only if it is still there.
                    If lGrpRow.RowState = DataRowState.Deleted Then
                        v_mod_DbVelox.GTableAdapterGrp.Update(lGrpRow)
                        If v_mod_DbVelox.GDataTableGrp.Contains(lGrpRow) Then v_mod_DbVelox.GDataTableGrp.Removetbl_GrpRow(lGrpRow)
                    End If
                End If
                ' CopieChamps moves the values from the transfer row to a new local row. The row
                ' is only added to the table here and is saved after the loop.
                If bValide Then
                    Dim MyRow As VeloxTrfData.tbl_GrpRow = Mydt.Rows(iCountIn)
                    Dim NewRow As Velox300.tbl_GrpRow = v_mod_DbVelox.GDataTableGrp.Newtbl_GrpRow
                    CopieChamps(MyRow, NewRow)
                    v_mod_DbVelox.GDataTableGrp.Addtbl_GrpRow(NewRow)
                End If
                ' Progress uses the row index, so row 0 always shows 0. The division runs only
                ' inside the loop, so an empty table never divides by zero.
                FillPbar(d_TraduitTexte("Groupes"), iCountIn * (PBar.Width * MiMultiPlicateNbr \ iNbrLigne))
                System.Windows.Forms.Application.DoEvents()
            Next iCountIn
            ' All Added rows are inserted in one Update, then the shared table is replaced by a
            ' fresh GetData so it matches the database.
            If DataTableExists(v_mod_DbVelox.GDataTableGrp.GetChanges(DataRowState.Added)) Then
                v_mod_DbVelox.GTableAdapterGrp.Update(v_mod_DbVelox.GDataTableGrp.GetChanges(DataRowState.Added))
                v_mod_DbVelox.GDataTableGrp = v_mod_DbVelox.GTableAdapterGrp.GetData
            End If
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub
    ''' <summary>
    ''' Same merge as ImporterGrp for documents, matching ChampCle against Id. The replace prompt
    ''' shows the tNomDocument name instead of the key.
    ''' </summary>
    Private Sub ImporteTxtDocument(ByVal ChampCle As String)
        Dim bValide As Boolean = True
        Dim Val As Integer
        Dim txt As String
        Dim CleDocument As Velox300.tbl_DocumentsRow
        Dim MyTdpt As New VeloxTrfDataTableAdapters.tbl_DocumentsTableAdapter
        Dim iNbrLigne As Integer
        MyTdpt.Connection = CnExport
        Dim Mydt As VeloxTrfData.tbl_DocumentsDataTable
        Mydt = MyTdpt.GetData
        If DataTableExists(Mydt) Then
            iNbrLigne = Mydt.Count
            For iCountIn = 0 To Mydt.Count - 1
                bValide = True
                Val = CInt(Mydt.Rows(iCountIn)(ChampCle))
                txt = CStr(Mydt.Rows(iCountIn)("tNomDocument"))
                CleDocument = v_mod_DbVelox.GDataTableDocuments.FindById(Val)
                If RecordExist(CleDocument) Then
                    If v_mod_DbVelox.GDataTableDocuments.TableName.ToLower.Equals("tbl_documents") Then
                        If MbImportationAuto Then
                            CleDocument.Delete()
                        Else
                            If d_Message(d_TraduitTexte("Remplacer Document '#'?"), txt, Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button2, Msg_Style.Application) = vbYes Then
                                CleDocument.Delete()
                            Else
                                bValide = False
                            End If
                        End If
                    Else
                        CleDocument.Delete()
                    End If
                    If CleDocument.RowState = DataRowState.Deleted Then
                        v_mod_DbVelox.GTableAdapterDocuments.Update(CleDocument)
                        If v_mod_DbVelox.GDataTableDocuments.Contains(CleDocument) Then v_mod_DbVelox.GDataTableDocuments.Removetbl_DocumentsRow(CleDocument)
                    End If
                End If
                If bValide Then
                    Dim MyRow As VeloxTrfData.tbl_DocumentsRow = Mydt.Rows(iCountIn)
                    Dim NewRow As Velox300.tbl_DocumentsRow = v_mod_DbVelox.GDataTableDocuments.Newtbl_DocumentsRow
                    CopieChamps(MyRow, NewRow)
                    v_mod_DbVelox.GDataTableDocuments.Addtbl_DocumentsRow(NewRow)
                End If
                FillPbar(d_TraduitTexte("Documents"), iCountIn * (PBar.Width * MiMultiPlicateNbr \ iNbrLigne))
                System.Windows.Forms.Application.DoEvents()
            Next iCountIn
            If DataTableExists(v_mod_DbVelox.GDataTableDocuments.GetChanges(DataRowState.Added)) Then
                v_mod_DbVelox.GTableAdapterDocuments.Update(v_mod_DbVelox.GDataTableDocuments.GetChanges(DataRowState.Added))
                v_mod_DbVelox.GDataTableDocuments = v_mod_DbVelox.GTableAdapterDocuments.GetData
            End If
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub
    ''' <summary>
    ''' Same merge as ImporterGrp for articles, matching ChampCle against the string key tReference.
    ''' </summary>
    Private Sub ImporteArticles(ByVal ChampCle As String)
        Dim bValide As Boolean = True
        Dim Val As String
        Dim CleArticle As Velox300.tbl_ArticlesRow
        Dim MyTdpt As New VeloxTrfDataTableAdapters.tbl_ArticlesTableAdapter
        Dim iNbrLigne As Integer
        MyTdpt.Connection = CnExport
        Dim Mydt As VeloxTrfData.tbl_ArticlesDataTable
        Mydt = MyTdpt.GetData
        If DataTableExists(Mydt) Then
            iNbrLigne = Mydt.Count
            For iCountIn = 0 To Mydt.Count - 1
                bValide = True
                ' Concatenating String.Empty makes the key a String and turns a DBNull value into
                ' an empty string instead of failing the conversion.
                Val = Mydt.Rows(iCountIn)(ChampCle) & String.Empty
                CleArticle = v_mod_DbVelox.DataTableArticles.FindBytReference(Val)
                If RecordExist(CleArticle) Then
                    If v_mod_DbVelox.DataTableArticles.TableName.ToLower.Equals("tbl_articles") Then
                        If MbImportationAuto Then
                            CleArticle.Delete()
                        Else
                            If d_Message(d_TraduitTexte("Remplacer Texte '#'?"), Val, Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button2, Msg_Style.Application) = vbYes Then
                                CleArticle.Delete()
                            Else
                                bValide = False
                            End If
                        End If
                    Else
                        CleArticle.Delete()
                    End If
                    If CleArticle.RowState = DataRowState.Deleted Then
                        v_mod_DbVelox.TableAdapterArticles.Update(CleArticle)
                        If v_mod_DbVelox.DataTableArticles.Contains(CleArticle) Then v_mod_DbVelox.DataTableArticles.Removetbl_ArticlesRow(CleArticle)
                    End If
                End If
                If bValide Then
                    Dim MyRow As VeloxTrfData.tbl_ArticlesRow = Mydt.Rows(iCountIn)
                    Dim NewRow As Velox300.tbl_ArticlesRow = v_mod_DbVelox.DataTableArticles.Newtbl_ArticlesRow
                    CopieChamps(MyRow, NewRow)
                    v_mod_DbVelox.DataTableArticles.Addtbl_ArticlesRow(NewRow)
                End If
                FillPbar(d_TraduitTexte("Articles"), iCountIn * (PBar.Width * MiMultiPlicateNbr \ iNbrLigne))
                System.Windows.Forms.Application.DoEvents()
            Next iCountIn
            If DataTableExists(v_mod_DbVelox.DataTableArticles.GetChanges(DataRowState.Added)) Then
                v_mod_DbVelox.TableAdapterArticles.Update(v_mod_DbVelox.DataTableArticles.GetChanges(DataRowState.Added))
                v_mod_DbVelox.DataTableArticles = v_mod_DbVelox.TableAdapterArticles.GetData
            End If
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub
    ''' <summary>
    ''' Appends every transfer dessin in ascending IdDessin order with no key check. It relies on
    ''' Importe having emptied the local Dessins table just before. All Added rows are then saved in
    ''' one Update and the shared table is reloaded.
    ''' </summary>
    Private Sub ImporteDessins()
        Dim MyTdpt As New VeloxTrfDataTableAdapters.tbl_DessinsTableAdapter
        Dim Mydt As VeloxTrfData.tbl_DessinsDataTable
        Dim iNbrLigne As Integer
        MyTdpt.Connection = CnExport
        Mydt = MyTdpt.GetData
        Dim lstRows = Mydt.AsEnumerable.OrderBy(Function(Dessin) Dessin.IdDessin).Select(Function(Dessin) Dessin).ToList
        Dim RowDESSINSDest As Velox300.tbl_DessinsRow

        If RecordExist(lstRows) Then
            iNbrLigne = lstRows.Count
            For iCountIn As Int32 = 0 To lstRows.Count - 1
                RowDESSINSDest = v_mod_DbVelox.DataTableDessins.Newtbl_DessinsRow
                CopieChamps(lstRows(iCountIn), RowDESSINSDest)
                v_mod_DbVelox.DataTableDessins.Addtbl_DessinsRow(RowDESSINSDest)
                FillPbar(d_TraduitTexte("Dessins"), (iCountIn * (PBar.Width * MiMultiPlicateNbr \ iNbrLigne)))
                System.Windows.Forms.Application.DoEvents()
            Next
            If DataTableExists(v_mod_DbVelox.DataTableDessins) Then
                If DataTableExists(v_mod_DbVelox.DataTableDessins.GetChanges(DataRowState.Added)) Then
                    v_mod_DbVelox.TableAdapterDessins.Update(v_mod_DbVelox.DataTableDessins.GetChanges(DataRowState.Added))
                    v_mod_DbVelox.DataTableDessins = v_mod_DbVelox.TableAdapterDessins.GetData
                End If
            End If
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub
    ''' <summary>
    ''' Copies every local dessin, sorted by IdDessin, into a new in-memory transfer table. Because
    ''' all its rows are Added, the single Update on CnExport inserts them into the emptied transfer
    ''' table. iNbrLigne may be 0, but the division that uses it runs only inside the loop.
    ''' </summary>
    Private Sub ExportDessin()
        Dim MyTable As New VeloxTrfData.tbl_DessinsDataTable
        Dim lstRows = v_mod_DbVelox.DataTableDessins.AsEnumerable.OrderBy(Function(Dessin) Dessin.IdDessin).Select(Function(Dessin) Dessin).ToList
        Dim iNbrLigne As Integer = lstRows.Count
        Dim RowDESSINSDest As VeloxTrfData.tbl_DessinsRow

        If RecordExist(lstRows) Then
            For iCountIn As Integer = 0 To lstRows.Count - 1
                RowDESSINSDest = MyTable.Newtbl_DessinsRow
                CopieChamps(lstRows(iCountIn), RowDESSINSDest)
                MyTable.Addtbl_DessinsRow(RowDESSINSDest)
                FillPbar(d_TraduitTexte("Dessins"), iCountIn * (PBar.Width * MiMultiPlicateNbr \ iNbrLigne))
            Next
        End If
        If DataTableExists(MyTable) Then
            Dim MyTdpt As New VeloxTrfDataTableAdapters.tbl_DessinsTableAdapter
            MyTdpt.Connection = CnExport
            MyTdpt.Update(MyTable)
        End If
    End Sub
    ''' <summary>
    ''' Appends the transfer gammes in iGamme order to the shared Gammes table, which Importe
    ''' emptied beforehand. The Added rows are then saved in one Update and the table is reloaded
    ''' from the database.
    ''' </summary>
    Private Sub ImporteGamme()
        Dim MyTdpt As New VeloxTrfDataTableAdapters.tbl_GammesTableAdapter
        Dim Mydt As VeloxTrfData.tbl_GammesDataTable
        Dim iNbrLigne As Integer
        MyTdpt.Connection = CnExport
        Mydt = MyTdpt.GetData
        Dim lstRows = Mydt.AsEnumerable.OrderBy(Function(Gamme) Gamme.iGamme).Select(Function(Gamme) Gamme).ToList
        Dim RowDest As Velox300.tbl_GammesRow

        If RecordExist(lstRows) Then
            iNbrLigne = lstRows.Count
            For iCountIn As Integer = 0 To lstRows.Count - 1
                RowDest = v_mod_DbVelox.DataTableGammes.Newtbl_GammesRow
                CopieChamps(lstRows(iCountIn), RowDest)
                v_mod_DbVelox.DataTableGammes.Addtbl_GammesRow(RowDest)
                FillPbar(d_TraduitTexte("Gammes"), (iCountIn * (PBar.Width * MiMultiPlicateNbr \ iNbrLigne)))
                System.Windows.Forms.Application.DoEvents()
            Next
            If DataTableExists(v_mod_DbVelox.DataTableGammes) Then
                If DataTableExists(v_mod_DbVelox.DataTableGammes.GetChanges(DataRowState.Added)) Then
                    v_mod_DbVelox.TableAdapterGammes.Update(v_mod_DbVelox.DataTableGammes.GetChanges(DataRowState.Added))
                    v_mod_DbVelox.DataTableGammes = v_mod_DbVelox.TableAdapterGammes.GetData
                End If
            End If
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub
    ''' <summary>
    ''' Writes all local gammes, in iGamme order, to the transfer tbl_Gammes through a fresh
    ''' in-memory table whose rows are all Added, so one Update inserts every row.
    ''' </summary>
    Private Sub ExportGamme()
        Dim MyTable As New VeloxTrfData.tbl_GammesDataTable
        Dim lstRows = v_mod_DbVelox.DataTableGammes.AsEnumerable.OrderBy(Function(UneGamme) UneGamme.iGamme).Select(Function(UneGamme) UneGamme).ToList
        Dim iNbrLigne As Integer = lstRows.Count
        Dim RowDest As VeloxTrfData.tbl_GammesRow

        If RecordExist(lstRows) Then
            For iCountIn As Integer = 0 To lstRows.Count - 1
                RowDest = MyTable.Newtbl_GammesRow
                CopieChamps(lstRows(iCountIn), RowDest)
                MyTable.Addtbl_GammesRow(RowDest)
                FillPbar(d_TraduitTexte("Gammes"), (iCountIn * (PBar.Width * MiMultiPlicateNbr \ iNbrLigne)))
            Next
            If DataTableExists(MyTable) Then
                Dim MyTdpt As New VeloxTrfDataTableAdapters.tbl_GammesTableAdapter
                MyTdpt.Connection = CnExport
                MyTdpt.Update(MyTable)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same append, save and reload sequence as ImporteGamme for matieres, ordered by iMatiere.
    ''' </summary>
    Private Sub ImporteMatiere()
        Dim MyTdpt As New VeloxTrfDataTableAdapters.tbl_MatieresTableAdapter
        Dim Mydt As VeloxTrfData.tbl_MatieresDataTable
        Dim iNbrLigne As Integer
        MyTdpt.Connection = CnExport
        Mydt = MyTdpt.GetData
        Dim lstRows = Mydt.AsEnumerable.OrderBy(Function(Matiere) Matiere.iMatiere).Select(Function(Matiere) Matiere).ToList
        Dim RowDest As Velox300.tbl_MatieresRow

        If RecordExist(lstRows) Then
            iNbrLigne = lstRows.Count
            For iCountIn As Integer = 0 To lstRows.Count - 1
                RowDest = v_mod_DbVelox.DataTableMatieres.Newtbl_MatieresRow
                CopieChamps(lstRows(iCountIn), RowDest)
                v_mod_DbVelox.DataTableMatieres.Addtbl_MatieresRow(RowDest)
                FillPbar(d_TraduitTexte("Matieres"), (iCountIn * (PBar.Width * MiMultiPlicateNbr \ iNbrLigne)))
                System.Windows.Forms.Application.DoEvents()
            Next
            If DataTableExists(v_mod_DbVelox.DataTableMatieres) Then
                If DataTableExists(v_mod_DbVelox.DataTableMatieres.GetChanges(DataRowState.Added)) Then
                    v_mod_DbVelox.TableAdapterMatieres.Update(v_mod_DbVelox.DataTableMatieres.GetChanges(DataRowState.Added))
                    v_mod_DbVelox.DataTableMatieres = v_mod_DbVelox.TableAdapterMatieres.GetData
                End If
            End If
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub
    ''' <summary>
    ''' Same as ExportGamme for matieres, ordered by iMatiere.
    ''' </summary>
    Private Sub ExportMatiere()
        Dim MyTable As New VeloxTrfData.tbl_MatieresDataTable
        Dim lstRows = v_mod_DbVelox.DataTableMatieres.AsEnumerable.OrderBy(Function(Mat) Mat.iMatiere).Select(Function(Mat) Mat).ToList
        Dim RowDest As VeloxTrfData.tbl_MatieresRow

        If RecordExist(lstRows) Then
            Dim iNbrLigne As Integer = lstRows.Count
            For iCountIn As Integer = 0 To lstRows.Count - 1
                RowDest = MyTable.Newtbl_MatieresRow
                CopieChamps(lstRows(iCountIn), RowDest)
                MyTable.Addtbl_MatieresRow(RowDest)
                FillPbar(d_TraduitTexte("Matieres"), (iCountIn * (PBar.Width * MiMultiPlicateNbr \ iNbrLigne)))
            Next
            If DataTableExists(MyTable) Then
                Dim MyTdpt As New VeloxTrfDataTableAdapters.tbl_MatieresTableAdapter
                MyTdpt.Connection = CnExport
                MyTdpt.Update(MyTable)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same append, save and reload sequence as ImporteGamme for familles, ordered by iFamille.
    ''' </summary>
    Private Sub ImporteFamille()
        Dim MyTdpt As New VeloxTrfDataTableAdapters.tbl_FamillesTableAdapter
        Dim Mydt As VeloxTrfData.tbl_FamillesDataTable
        Dim iNbrLigne As Integer
        MyTdpt.Connection = CnExport
        Mydt = MyTdpt.GetData
        Dim lstRows = Mydt.AsEnumerable.OrderBy(Function(Fam) Fam.iFamille).Select(Function(Fam) Fam).ToList
        Dim RowDest As Velox300.tbl_FamillesRow

        If RecordExist(lstRows) Then
            iNbrLigne = lstRows.Count
            For iCountIn As Integer = 0 To lstRows.Count - 1
                RowDest = v_mod_DbVelox.DataTableFamilles.Newtbl_FamillesRow
                CopieChamps(lstRows(iCountIn), RowDest)
                v_mod_DbVelox.DataTableFamilles.Addtbl_FamillesRow(RowDest)
                FillPbar(d_TraduitTexte("Familles"), (iCountIn * (PBar.Width * MiMultiPlicateNbr \ iNbrLigne)))
                System.Windows.Forms.Application.DoEvents()
            Next
            If DataTableExists(v_mod_DbVelox.DataTableFamilles) Then
                If DataTableExists(v_mod_DbVelox.DataTableFamilles.GetChanges(DataRowState.Added)) Then
                    v_mod_DbVelox.TableAdapterFamilles.Update(v_mod_DbVelox.DataTableFamilles.GetChanges(DataRowState.Added))
                    v_mod_DbVelox.DataTableFamilles = v_mod_DbVelox.TableAdapterFamilles.GetData
                End If
            End If
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub
    ''' <summary>
    ''' Same as ExportGamme for familles, ordered by iFamille.
    ''' </summary>
    Private Sub ExportFamille()
        Dim MyTable As New VeloxTrfData.tbl_FamillesDataTable
        Dim lstRows = v_mod_DbVelox.DataTableFamilles.AsEnumerable.OrderBy(Function(Fam) Fam.iFamille).Select(Function(Fam) Fam).ToList
        Dim RowDest As VeloxTrfData.tbl_FamillesRow
        Dim iNbrLigne As Integer
        If RecordExist(lstRows) Then
            iNbrLigne = lstRows.Count
            For iCountIn As Integer = 0 To lstRows.Count - 1
                RowDest = MyTable.Newtbl_FamillesRow
                CopieChamps(lstRows(iCountIn), RowDest)
                MyTable.Addtbl_FamillesRow(RowDest)
                FillPbar(d_TraduitTexte("Familles"), (iCountIn * (PBar.Width * MiMultiPlicateNbr \ iNbrLigne)))
            Next
            If DataTableExists(MyTable) Then
                Dim MyTdpt As New VeloxTrfDataTableAdapters.tbl_FamillesTableAdapter
                MyTdpt.Connection = CnExport
                MyTdpt.Update(MyTable)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same append, save and reload sequence as ImporteGamme for couleurs, ordered by iCouleur.
    ''' </summary>
    Private Sub ImporteCouleur()
        Dim MyTdpt As New VeloxTrfDataTableAdapters.tbl_CouleursTableAdapter
        Dim Mydt As VeloxTrfData.tbl_CouleursDataTable
        Dim iNbrLigne As Integer
        MyTdpt.Connection = CnExport
        Mydt = MyTdpt.GetData
        Dim lstRows = Mydt.AsEnumerable.OrderBy(Function(Coul) Coul.iCouleur).Select(Function(Coul) Coul).ToList
        Dim RowDest As Velox300.tbl_CouleursRow

        If RecordExist(lstRows) Then
            iNbrLigne = lstRows.Count
            For iCountIn As Integer = 0 To lstRows.Count - 1
                RowDest = v_mod_DbVelox.DataTableCouleurs.Newtbl_CouleursRow
                CopieChamps(lstRows(iCountIn), RowDest)
                v_mod_DbVelox.DataTableCouleurs.Addtbl_CouleursRow(RowDest)
                FillPbar(d_TraduitTexte("Couleurs"), (iCountIn * (PBar.Width * MiMultiPlicateNbr \ iNbrLigne)))
                System.Windows.Forms.Application.DoEvents()
            Next
            If DataTableExists(v_mod_DbVelox.DataTableCouleurs) Then
                If DataTableExists(v_mod_DbVelox.DataTableCouleurs.GetChanges(DataRowState.Added)) Then
                    v_mod_DbVelox.TableAdapterCouleurs.Update(v_mod_DbVelox.DataTableCouleurs.GetChanges(DataRowState.Added))
                    v_mod_DbVelox.DataTableCouleurs = v_mod_DbVelox.TableAdapterCouleurs.GetData
                End If
            End If
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub
    ''' <summary>
    ''' Same as ExportGamme for couleurs, ordered by iCouleur.
    ''' </summary>
    Private Sub ExportCouleur()
        Dim MyTable As New VeloxTrfData.tbl_CouleursDataTable
        Dim lstRows = v_mod_DbVelox.DataTableCouleurs.AsEnumerable.OrderBy(Function(Col) Col.iCouleur).Select(Function(Col) Col).ToList
        Dim RowDest As VeloxTrfData.tbl_CouleursRow
        Dim iNbrLigne As Integer

        If RecordExist(lstRows) Then
            iNbrLigne = lstRows.Count
            For iCountIn As Integer = 0 To lstRows.Count - 1
                RowDest = MyTable.Newtbl_CouleursRow
                CopieChamps(lstRows(iCountIn), RowDest)
                MyTable.Addtbl_CouleursRow(RowDest)
                FillPbar(d_TraduitTexte("Couleurs"), (iCountIn * (PBar.Width * MiMultiPlicateNbr \ iNbrLigne)))
            Next
            If DataTableExists(MyTable) Then
                Dim MyTdpt As New VeloxTrfDataTableAdapters.tbl_CouleursTableAdapter
                MyTdpt.Connection = CnExport
                MyTdpt.Update(MyTable)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes every local document to the transfer tbl_Documents, ordered by tNomDocument rather
    ''' than by Id. The import matches documents on Id, so this order only affects the order of
    ''' insertion.
    ''' </summary>
    Private Sub ExportTxtDevis()
        Dim MyTable As New VeloxTrfData.tbl_DocumentsDataTable
        Dim lstRows = v_mod_DbVelox.GDataTableDocuments.AsEnumerable.OrderBy(Function(TxtDevis) TxtDevis.tNomDocument).Select(Function(TxtDevis) TxtDevis).ToList
        Dim RowDest As VeloxTrfData.tbl_DocumentsRow
        Dim iNbrLigne As Integer

        If RecordExist(lstRows) Then
            iNbrLigne = lstRows.Count
            For iCountIn As Integer = 0 To lstRows.Count - 1
                RowDest = MyTable.Newtbl_DocumentsRow
                CopieChamps(lstRows(iCountIn), RowDest)
                MyTable.Addtbl_DocumentsRow(RowDest)
                FillPbar(d_TraduitTexte("Liste_des_Textes"), (iCountIn * (PBar.Width * MiMultiPlicateNbr \ iNbrLigne)))
            Next
            If DataTableExists(MyTable) Then
                Dim MyTdpt As New VeloxTrfDataTableAdapters.tbl_DocumentsTableAdapter
                MyTdpt.Connection = CnExport
                MyTdpt.Update(MyTable)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Exports only the groups used by the given articles. Their PtrIdGrp values are collected and
    ''' de-duplicated, so articles with PtrIdGrp 4, 4 and 7 give the list {4, 7}. An id with no
    ''' local group row is skipped, and the new row created for it is never added.
    ''' </summary>
    Private Sub ExportGrp(ByVal ListArticles As List(Of Velox300.tbl_ArticlesRow))
        Dim ListGrp As List(Of Integer)
        Dim lGrpRow As Velox300.tbl_GrpRow
        Dim MyTable As New VeloxTrfData.tbl_GrpDataTable
        If RecordExist(ListArticles) Then
            ListGrp = ListArticles.Select(Function(Art) Art.PtrIdGrp).ToList
            ListGrp = ListGrp.Distinct.ToList
            For iListIn As Int32 = 0 To ListGrp.Count - 1
                Dim RowDest As VeloxTrfData.tbl_GrpRow = MyTable.Newtbl_GrpRow
                lGrpRow = v_mod_DbVelox.GDataTableGrp.FindByIdGrp(ListGrp(iListIn))
                If RecordExist(lGrpRow) Then
                    CopieChamps(lGrpRow, RowDest)
                    MyTable.Addtbl_GrpRow(RowDest)
                    ' Progress here counts distinct groups, not articles, even though the label
                    ' reads Articles.
                    FillPbar(d_TraduitTexte("Articles"), iListIn * (PBar.Width * MiMultiPlicateNbr \ ListGrp.Count))
                End If
            Next
            If DataTableExists(MyTable) Then
                Dim MyTdpt As New VeloxTrfDataTableAdapters.tbl_GrpTableAdapter
                MyTdpt.Connection = CnExport
                MyTdpt.Update(MyTable)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes the given article list, already filtered and sorted by ComposerSelection, to the
    ''' transfer tbl_Articles in one Update.
    ''' </summary>
    Private Sub ExportArticle(ByVal ListArticles As List(Of Velox300.tbl_ArticlesRow))
        If RecordExist(ListArticles) Then
            Dim iNbrLigne As Integer = ListArticles.Count
            Dim MyTable As New VeloxTrfData.tbl_ArticlesDataTable
            For iListIn As Int32 = 0 To ListArticles.Count - 1
                Dim RowDest As VeloxTrfData.tbl_ArticlesRow = MyTable.Newtbl_ArticlesRow
                CopieChamps(ListArticles(iListIn), RowDest)
                MyTable.Addtbl_ArticlesRow(RowDest)
                FillPbar(d_TraduitTexte("Articles"), iListIn * (PBar.Width * MiMultiPlicateNbr \ iNbrLigne))
            Next
            If DataTableExists(MyTable) Then
                Dim MyTdpt As New VeloxTrfDataTableAdapters.tbl_ArticlesTableAdapter
                MyTdpt.Connection = CnExport
                MyTdpt.Update(MyTable)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns the articles to export, sorted by tReference, where a combo with nothing selected
    ''' counts as 0. Filters narrow only by way of the matiere: matiere alone, then matiere with
    ''' gamme, then all three. A gamme or famille chosen without a matiere leaves the result
    ''' Nothing. Example: matiere 5, gamme 3 and no famille returns the articles with iMatiere 5 and
    ''' iGamme 3.
    ''' </summary>
    Private Function ComposerSelection() As List(Of Velox300.tbl_ArticlesRow)
        Dim iGammeCur As Integer
        Dim iMatiereCur As Integer
        Dim iFamilleCur As Integer
        Dim LstArticles As List(Of Velox300.tbl_ArticlesRow) = Nothing

        If CboGamme.SelectedIndex <> -1 Then
            iGammeCur = CboGamme.Value
        End If
        If CboMatiere.SelectedIndex <> -1 Then
            iMatiereCur = CboMatiere.Value
        End If
        If CboFamille.SelectedIndex <> -1 Then
            iFamilleCur = CboFamille.Value
        End If
        ' The sum is above 0 as soon as any combo holds a positive value.
        If (iMatiereCur + iFamilleCur + iGammeCur) > 0 Then
            If iMatiereCur > 0 Then
                LstArticles = v_mod_DbVelox.DataTableArticles.Where(Function(art) art.iMatiere = iMatiereCur).OrderBy(Function(art) art.tReference).Select(Function(art) art).ToList
                If iGammeCur > 0 Then
                    LstArticles = v_mod_DbVelox.DataTableArticles.Where(Function(art) art.iMatiere = iMatiereCur And art.iGamme = iGammeCur).OrderBy(Function(art) art.tReference).Select(Function(art) art).ToList
                    If iFamilleCur > 0 Then
                        LstArticles = v_mod_DbVelox.DataTableArticles.Where(Function(art) art.iMatiere = iMatiereCur And art.iGamme = iGammeCur And art.iFamille = iFamilleCur).OrderBy(Function(art) art.tReference).Select(Function(art) art).ToList
                    End If
                End If
            End If
            ' Any filtered selection turns ChkUtilisation on, so Export, which tests that box
            ' afterwards, also writes the Gammes, Matieres, Familles and Couleurs tables.
            ChkUtilisation.Checked = True
        Else
            ' With no filter set, every article is returned.
            LstArticles = v_mod_DbVelox.DataTableArticles.OrderBy(Function(art) art.tReference).Select(Function(art) art).ToList
        End If
        Return LstArticles
    End Function
    ''' <summary>
    ''' Shows the section label and a progress value capped at 100, then runs DoEvents so the bar
    ''' and label repaint during long loops. Example: with a 300-pixel bar and 1000 rows the step is
    ''' 4200 \ 1000 = 4, so the cap is reached at row 25.
    ''' </summary>
    Private Sub FillPbar(ByVal TxtToShow As String, ByVal Value As Integer)
        If Value > 100 Then Value = 100
        PBar.Value = Value
        Me.LblPbarText.Text = TxtToShow
        System.Windows.Forms.Application.DoEvents()
    End Sub
End Class
