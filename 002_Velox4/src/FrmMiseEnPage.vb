Imports System.IO
Imports Velox4.v_mod_DbVelox
Imports System.Linq
Imports Stimulsoft.Report
Imports Stimulsoft.Report.Viewer
Imports Velox4.g_mod_VLX_VarSubs

''' <summary>
''' Lists the .mrt templates of the system and data report folders in one grid. Each data row's
''' UserData is "*S" for a system template or "*D" for a data template, and the button rights and
''' the folder used for renaming rely on that mark.
''' </summary>
Public Class FrmMiseEnPage

#Region "Déclarations des constantes et des Variables"

    ''' <summary>
    ''' Grid column indexes: 0 holds the lock image, 1 the name without extension, 2 the folder with
    ''' a trailing backslash.
    ''' </summary>
    Const MoColFixed As Byte = 0
    Const MoColShortName As Byte = 1
    Const MoColFullPath As Byte = 2
    Const MoColEmpty As Byte = 3

    Private MbBtnNew As Infragistics.Win.UltraWinToolbars.ButtonTool
    Private MbBtnDel As Infragistics.Win.UltraWinToolbars.ButtonTool
    Private MbBtnEdit As Infragistics.Win.UltraWinToolbars.ButtonTool
    Private MbBtnRName As Infragistics.Win.UltraWinToolbars.ButtonTool

    Private MbLoadOk As Boolean
    Private MtOldNomFichier As String
#End Region

#Region "Form - Evènements"
    Private Sub FrmMiseEnPage_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        d_FrmModalUnLoad(Me)
    End Sub

    ''' <summary>
    ''' InitBtnTools must run before the Delete shortcut is set, because MbBtnDel is Nothing until
    ''' then.
    ''' </summary>
    Private Sub FrmMiseEnPage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '--- DEBUT ATTENTE
        d_DebutAttente(False)
        '--- GESTION DES FORMS MODALES ALIMENTE gColFormModal
        d_FrmModalLoad(Me)
        '--- INIT DES ICONES
        Me.Icon = FrmMajAffaires.Icon
        '--- INIT. DES BOUTONS
        Call InitBtnTools()
        '--- CONFIG. SHORTCUT SUPPRIMER
        MbBtnDel.SharedProps.Shortcut = Shortcut.CtrlDel
        '--- INIT DU GRID
        Call InitFgListe()
        '--- REMPLISSAGE DU GRID AVEC LES FICHIERS MRT
        Call GetFilesMRT()
        '--- FIN ATTENTE
        d_FinAttente()
    End Sub

    Private Sub FrmMiseEnPage_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        MbLoadOk = True
        '--- REALISE 2 ACTIONS DE SUITE
        '   1 - ACTIVATION DE LA CALLBACK AfterRowColChange 
        '   2 - INITIALISATION DES ETATS DES BOUTONS DU UTB
        FgListe.Select(0, 0)
    End Sub
#End Region

#Region "Méthodes - Boutons"
    ''' <summary>
    ''' Initialisation de tous les boutons du UltraToolbarsManager
    ''' </summary>
    Private Sub InitBtnTools()
        ' These keys must match the ButtonTool keys created in InitializeComponent and the cases
        ' in Utb_ToolClick.
        MbBtnNew = Utb.Tools.Item("id_nouveau")
        MbBtnDel = Utb.Tools.Item("id_supprimer")
        MbBtnEdit = Utb.Tools.Item("id_editer")
        MbBtnRName = Utb.Tools.Item("id_renommer")
    End Sub

    ''' <summary>
    ''' Permet de gérer les états des boutons du UltraToolbarsManager suivant la sélection dans la datasource
    ''' </summary>
    Private Sub StateBtnsUtb()
        Dim Rowx As C1.Win.C1FlexGrid.Row
        ' The header row has no UserData, so the buttons keep their current state while it is the
        ' current row.
        Rowx = FgListe.Rows(FgListe.Row)
        If Not Rowx.UserData Is Nothing Then
            '--- GERE LES BOUTONS DU MENU SUIVANT LE TYPE DE REPORT
            If GbVisualBasic Or GbCleDSI Then
                MbBtnNew.SharedProps.Enabled = True
                MbBtnDel.SharedProps.Enabled = True
                MbBtnEdit.SharedProps.Enabled = True
                MbBtnRName.SharedProps.Enabled = True
            Else
                MbBtnNew.SharedProps.Enabled = True
                MbBtnDel.SharedProps.Enabled = Rowx.UserData.Equals("*D")
                MbBtnEdit.SharedProps.Enabled = Rowx.UserData.Equals("*D")
                MbBtnRName.SharedProps.Enabled = Rowx.UserData.Equals("*D")
            End If
        End If
    End Sub
#End Region

#Region "Méthodes - Grid"
    ''' <summary>
    ''' Permet de remplir le libellé de la bdd pour le champ Nom Fichier de la fgListe
    ''' </summary>
    Private Sub InitFgListe()
        FgListe.Cols(MoColShortName).Caption = d_TraduitTexte("NomFichier")
        FgListe.Cols(MoColFullPath).Caption = d_TraduitTexte("EmplacementFichier")
    End Sub


    ''' <summary>
    ''' Récupère les fichiers *.MRT présents dans le dossier des rapports système
    ''' et dans le dossier des rapports de données, et appelle FillFgListe
    ''' </summary>
    Private Overloads Sub GetFilesMRT()
        Dim TabFileMRT() As String
        Dim HasSysReport As Boolean = True

        FgListe.BeginUpdate()
        ' Count = 1 keeps only the header row, so a refill never duplicates rows.
        FgListe.Rows.Count = 1
        If Directory.Exists(GtCheminSystemReports) Then
            TabFileMRT = Directory.GetFiles(GtCheminSystemReports, "*.mrt")
            FillFgListe(TabFileMRT, Iml.Images("Lock1"), "*S")
        End If
        If Directory.Exists(GtCheminDataReports) Then
            TabFileMRT = Directory.GetFiles(GtCheminDataReports, "*.mrt")
            FillFgListe(TabFileMRT, Nothing, "*D")
        End If
        ' Sorts ascending on the name column across both folders, so the per-folder Array.Sort
        ' only fixes the insertion order.
        FgListe.Sort(1, 1)  '--- Tri par ordre alphabétique
        FgListe.AutoSizeCols()
        FgListe.EndUpdate()
    End Sub
    ''' <summary>
    ''' A Nothing array adds no rows, and an empty array adds none either.
    ''' </summary>
    Private Overloads Sub FillFgListe(ByVal TabFileMRT() As String, ByVal Img As Image, ByVal tUserData As String)
        Dim Rowx As C1.Win.C1FlexGrid.Row
        '-------------------------------------------------------------------
        'Crée une ligne dans le grill par fichier mrt
        '-------------------------------------------------------------------
        If Not TabFileMRT Is Nothing Then
            '--- TRIE LES DONNEES DE DOCUMENTS DU TABLEAU PAR ORDRE ALPHABETIQUE
            Array.Sort(TabFileMRT)
            For Each FileMrt As String In TabFileMRT
                Rowx = FgListe.Rows.Add
                Rowx.UserData = tUserData
                FgListe.SetCellImage(Rowx.Index, MoColFixed, Img)
                Rowx.Item(MoColShortName) = Path.GetFileNameWithoutExtension(FileMrt)
                ' The trailing backslash lets callers build the file path by concatenation: "X\" &
                ' "Modele" & ".mrt" gives "X\Modele.mrt".
                Rowx.Item(MoColFullPath) = Path.GetDirectoryName(FileMrt) & "\"
            Next FileMrt
        End If
    End Sub

    ''' <summary>
    ''' Détermine si le document MRT existe ou non avant de le renommer
    ''' </summary>
    Private Sub CheckRename(ByVal tNewFileName As String, ByVal bUtbRename As Boolean)
        Dim Rowx As C1.Win.C1FlexGrid.Row
        Rowx = FgListe.Rows(FgListe.Row)
        If Not Rowx Is Nothing Then
            ' The folder is chosen from the row's UserData, not from the path shown in column 2.
            If Rowx.UserData.Equals("*S") Then
                Call CheckExistingFile(g_mod_VLX_VarSubs.GtCheminSystemReports, tNewFileName, bUtbRename)
            Else
                Call CheckExistingFile(g_mod_VLX_VarSubs.GtCheminDataReports, tNewFileName, bUtbRename)
            End If
            FgListe.AutoSizeCols()
        End If
    End Sub
    ''' <summary>
    ''' Prépare le renommage du rapport : vérification si le rapport est utilisé dans un projet, puis enfin renomme le fichier 
    ''' Cette méthode est appelée par CheckExistingFile, suivant que l'on utilise l'édition dans le Grid 
    ''' ou le raccourci F2 via U.T.B.
    ''' </summary>
    Private Sub Renommer(ByVal tDirectory As String, ByVal tOldName As String, ByVal tNewName As String, ByVal bUtbRename As Boolean)
        Dim Rowx As C1.Win.C1FlexGrid.Row
        Dim bDirDoc As Boolean
        Dim TabDocName As List(Of String)

        Rowx = FgListe.Rows(FgListe.Row)
        If tDirectory.Equals(g_mod_VLX_VarSubs.GtCheminSystemReports) Then
            bDirDoc = True
            ' tTypeMiseEnPage is a two-character prefix followed by the template name. The
            ' StartsWith filter guarantees at least two characters, so the Substring(2) below
            ' cannot fail.
            TabDocName = (From Doc As Velox300.tbl_DocumentsRow In GDataTableDocuments
                          Where Doc.tTypeMiseEnPage.StartsWith("*S")
                          Select Doc.tTypeMiseEnPage).ToList
        Else
            bDirDoc = False
            TabDocName = (From Doc As Velox300.tbl_DocumentsRow In GDataTableDocuments
                          Where Doc.tTypeMiseEnPage.StartsWith("*D")
                          Select Doc.tTypeMiseEnPage).ToList
        End If
        '--- RENOMMAGE SI LE DOCUMENT N'EST PAS UTILISE DANS UN PROJET
        If Not TabDocName Is Nothing Then
            TabDocName = TabDocName.Distinct.ToList
            For iCounter As Int16 = 0 To TabDocName.Count - 1
                ' Strips the prefix and uppercases the name, so "*DFacture" becomes "FACTURE" and
                ' the usage check ignores case.
                TabDocName(iCounter) = TabDocName(iCounter).ToUpper.Substring(2)
            Next

            '--- SI LE DOCUMENT EST UTILISE DANS UN PROJET
            If TabDocName.Contains(tOldName.ToUpper) Then
                '--- IMPOSSIBLE RENOMMER (A FAIRE DEPUIS LA DATASOURCE FRMMAJDOCUMENT)
                MessageBox.Show(d_TraduitTexte("CeRapportEstUtilise!"), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' A refused rename from the toolbar puts the old name back in the cell. A refused
                ' rename from in-grid editing cancels the edit instead.
                If bUtbRename Then
                    Rowx.Item(MoColShortName) = tOldName
                Else
                    FgListe.FinishEditing(True)
                End If
                Exit Sub
            End If
            '--- RENOMMAGE DU FICHIER MRT et renvoi un message d'erreur dans CATCH
            Try
                ' tDirectory is joined to the name directly, so it must end with a separator.
                File.Move(tDirectory & tOldName & ".mrt", tDirectory & tNewName & ".mrt")

                ' The grid changes only after the move succeeds. Only IOException is caught, and
                ' other exceptions from File.Move reach the caller. On an IOException the message is
                ' shown and an in-grid edit is cancelled.
                If bUtbRename Then
                    Rowx.Item(MoColShortName) = tNewName
                Else
                    FgListe.FinishEditing()
                End If
            Catch ex As IO.IOException
                '--- AFFICHE UN MESSAGE SUIVANT LA CAUSE DE l'IOException
                MessageBox.Show(ex.Message, "FrmMiseEnPage.Renommer", MessageBoxButtons.OK, MessageBoxIcon.Error)
                If Not bUtbRename Then FgListe.FinishEditing(True)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Permet d'ouvrir le rapport dans le designer Stimulsoft de manière à pouvoir le modifier
    ''' </summary>
    Private Sub Editer()
        Dim tFichier As String
        Dim rTbl_Documents As Velox300.tbl_DocumentsRow
        Dim Rowx As C1.Win.C1FlexGrid.Row

        Rowx = FgListe.Rows(FgListe.Row)
        If Not Rowx Is Nothing Then

            Dim Rpt As New StiReport
            Try
                '--- AFFECTE LES DROITS AU DESIGNER
                StiOptions.Designer.AllowSaveToSourceCodeForSilverlight = False
                StiOptions.Designer.CanCustomizeRibbon = False
                StiOptions.Designer.CanDesignerChangeReportFileName = False
                StiOptions.Designer.CodeTabVisible = False
                StiOptions.Designer.DontSaveDesignerConfig = False
                StiOptions.Designer.HtmlPreviewReportVisible = False
                StiOptions.Designer.PreviewReportVisible = True
                StiOptions.Designer.SaveReportWhenDontAskSaveReport = True
                StiOptions.Designer.ShowDesignerControlMainMenu = True
                StiOptions.Designer.ShowDesignerInTaskbar = False
                '--- DROITS MAIN MENU
                StiOptions.Designer.Ribbon.ShowMainMenuCheckForIssues = False
                StiOptions.Designer.Ribbon.ShowMainMenuClose = False
                StiOptions.Designer.Ribbon.ShowMainMenuExit = True
                StiOptions.Designer.Ribbon.ShowMainMenuNew = False
                StiOptions.Designer.Ribbon.ShowMainMenuOptions = True
                StiOptions.Designer.Ribbon.ShowMainMenuRecentFiles = False
                StiOptions.Designer.Ribbon.ShowMainMenuReportNew = False
                StiOptions.Designer.Ribbon.ShowMainMenuReportOpen = False
                StiOptions.Designer.Ribbon.ShowMainMenuReportOpenFromGoogleDocs = False
                StiOptions.Designer.Ribbon.ShowMainMenuReportSaveAs = False
                StiOptions.Designer.Ribbon.ShowMainMenuReportSaveAsToGoogleDocs = False
                StiOptions.Designer.Ribbon.ShowMainMenuReportSetup = True
                StiOptions.Designer.Ribbon.ShowMainMenuReportSaveAs = False

                '--- DROITS PAR ONGLET
                StiOptions.Designer.Ribbon.ShowTabHome = True
                StiOptions.Designer.Ribbon.ShowTabPage = True
                StiOptions.Designer.Ribbon.ShowTabLayout = True

                tFichier = CType(Rowx(MoColFullPath) & Rowx(MoColShortName) & ".mrt", String)

                ' The document row is looked up by the document selected in FrmMajAffaires'
                ' cboDocument, not by this template. When no row matches, fixed defaults are
                ' passed along with a Nothing row.
                rTbl_Documents = (From Docu As Velox300.tbl_DocumentsRow In GDataTableDocuments.AsEnumerable
                                  Where Docu.tNomDocument.Equals(FrmMajAffaires.upropAffaire.prop_ReadText("cboDocument", 0))
                                  Select Docu).FirstOrDefault
                If Not rTbl_Documents Is Nothing Then
                    v_mod_Report.InitReport(Rpt, Nothing, rTbl_Documents, tFichier, rTbl_Documents.oLangue, rTbl_Documents.bCoteDessin, rTbl_Documents.sLargeurMax, rTbl_Documents.sHauteurMax, rTbl_Documents.iEchelleDessin, CType(9, StiGlobalGuiStyle), True)
                Else
                    v_mod_Report.InitReport(Rpt, Nothing, rTbl_Documents, tFichier, 1S, True, 9, 9, 50, CType(9, StiGlobalGuiStyle), True)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "FrmMiseEnPage.Editer", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Prépare la suppression du rapport : vérification si le rapport est utilisé dans un projet, puis enfin supprime le fichier 
    ''' </summary>
    Private Sub Supprimer()
        Dim Rowx As C1.Win.C1FlexGrid.Row
        Dim TabDocName As List(Of String) = Nothing

        '--- DEMANDE CONFIRMATION SUPPRESSION
        If d_Message(d_TraduitTexte("Confimez-vous Suppression?"), "", Msg_Icons.Question, d_mod_Messages.Msg_Buttons.YesNo, d_mod_Messages.Msg_DefaultButtons.Default_Button2, d_mod_Messages.Msg_Style.Application) = MsgBoxResult.Yes Then
            Rowx = FgListe.Rows(FgListe.Row)
            If Not Rowx Is Nothing Then
                ' The path cell stores the folder with a trailing backslash, so this test only
                ' matches when GtCheminSystemReports is written the same way.
                If Rowx(MoColFullPath).Equals(g_mod_VLX_VarSubs.GtCheminSystemReports) Then
                    TabDocName = (From Doc As Velox300.tbl_DocumentsRow In GDataTableDocuments
                                  Where Doc.tTypeMiseEnPage.StartsWith("*S")
                                  Select Doc.tTypeMiseEnPage).ToList
                Else
                    TabDocName = (From Doc As Velox300.tbl_DocumentsRow In GDataTableDocuments
                                  Where Doc.tTypeMiseEnPage.StartsWith("*D")
                                  Select Doc.tTypeMiseEnPage).ToList
                End If
            End If
            '--- SUPPRESSION SI LE DOCUMENT N'EST PAS UTILISE DANS UN PROJET
            If Not TabDocName Is Nothing Then
                TabDocName = TabDocName.Distinct.ToList
                For iCounter As Int16 = 0 To TabDocName.Count - 1
                    TabDocName(iCounter) = TabDocName(iCounter).ToUpper.Substring(2)
                Next

                '--- SI LE DOCUMENT EST UTILISE DANS UN PROJET
                If TabDocName.Contains(Rowx(MoColShortName).ToUpper) Then
                    '--- IMPOSSIBLE SUPPRIMER (A FAIRE DEPUIS LA DATASOURCE FRMMAJDOCUMENTVALDOCSAFFAIRES)
                    MessageBox.Show(d_TraduitTexte("CeRapportEstUtilise!"), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    '--- SUPPRESSION DU FICHIER MRT et renvoi un message d'erreur dans CATCH
                    Try
                        ' The row is removed only if File.Delete returned without an IOException.
                        File.Delete(CType(Rowx(MoColFullPath) & Rowx(MoColShortName) & ".mrt", String))
                        FgListe.Rows.Remove(Rowx)
                    Catch ex As IO.IOException
                        '--- AFFICHE UN MESSAGE SUIVANT LA CAUSE DE l'IOException
                        If GbVisualBasic Then MessageBox.Show(ex.Message, "FrmMiseEnPage.Supprimer", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                End If
            End If
            ' Refreshes the button states for whichever row becomes current after a removal.
            StateBtnsUtb()
        End If
    End Sub
#End Region

#Region "Méthodes - Grid Evènements"
    Private Sub FgListe_AfterRowColChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles FgListe.AfterRowColChange
        Call StateBtnsUtb()
    End Sub

    Private Sub FgListe_BeforeEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles FgListe.BeforeEdit
        MtOldNomFichier = CType(FgListe.Item(FgListe.Row, MoColShortName), String)
    End Sub

    Private Sub Utb_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Utb.ToolClick
        Select Case e.Tool.Key
            Case "id_nouveau"
                Call ShowFrmNomMajFor(e.Tool.Key, "NEWREPORT")
            Case "id_supprimer"
                Call Supprimer()
            Case "id_editer"
                Call Editer()
            Case "id_renommer"
                Call ShowFrmNomMajFor(e.Tool.Key, "RENAMEREPORT")
        End Select
    End Sub

    Private Sub FgListe_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FgListe.MouseDoubleClick
        '--- PERMET DE SORTIR SI MAUVAIS CLICK SUR LA FGLISTE
        If (FgListe.Row > 0) And (FgListe.Row < FgListe.Rows.Count) Then
            '--- LOAD LE DOCUMENT SEULEMENT SI IL EST DISPO DANS DESIGNER
            If MbBtnEdit.SharedProps.Enabled Then Call Editer()
        End If
    End Sub

    Private Sub FgListe_ValidateEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.ValidateEditEventArgs) Handles FgListe.ValidateEdit
        ' FinishEditing called inside CheckRename and Renommer can raise ValidateEdit again. The
        ' Static flag keeps that nested call from checking and renaming a second time.
        Static ProcessValide As Boolean = True

        '---------------------------------------------------------------------------
        ' Le traitement ne doit pas etre réentrant
        '---------------------------------------------------------------------------
        If ProcessValide Then
            ProcessValide = False

            Call CheckRename(FgListe.Editor.Text, False)

            ProcessValide = True
        End If
        '---------------------------------------------------------------------------
        ' Fin
        '---------------------------------------------------------------------------

    End Sub

    Private Sub CheckExistingFile(ByVal tDirectory As String, ByVal tNewFileName As String, ByVal bUtbRename As Boolean)
        Dim Rowx As C1.Win.C1FlexGrid.Row
        Dim TabFiles() As String
        Rowx = FgListe.Rows(FgListe.Row)
        ' An unchanged name does nothing, and an empty name cancels the edit. A name that differs
        ' only in case passes this test, then matches the file's own name below and is refused as
        ' existing.
        If Not Rowx.Item(MoColShortName).Equals(tNewFileName) And Not String.IsNullOrEmpty(tNewFileName) Then
            '--- LECTURE DE TOUS LES FICHIERS MRT DANS LE DOSSIER tDirectory POUR COMPARER LES NOMS
            TabFiles = Directory.GetFiles(tDirectory, "*.mrt")
            If Not TabFiles Is Nothing Then
                '--- NETTOIE LES NOMS
                For iCounter As Int16 = 0 To TabFiles.Length - 1
                    TabFiles(iCounter) = Path.GetFileNameWithoutExtension(TabFiles(iCounter))
                Next
                '--- RENOMMAGE SI LE NOUVEAU NOM DE FICHIER N'EXISTE PAS        
                If bUtbRename Then
                    ' The name comparison ignores case, using the current culture.
                    If TabFiles.Contains(tNewFileName, New StringComparer) Then
                        '--- IMPOSSIBLE RENOMMER (A FAIRE DEPUIS LA DATASOURCE)
                        MessageBox.Show(d_TraduitTexte("CeNomDeFichierExisteDeja!"), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        Renommer(tDirectory, CType(Rowx.Item(MoColShortName), String), tNewFileName, bUtbRename)
                    End If
                Else
                    If TabFiles.Contains(tNewFileName, New StringComparer) Then
                        '--- IMPOSSIBLE RENOMMER (A FAIRE DEPUIS LA DATASOURCE)
                        MessageBox.Show(d_TraduitTexte("CeNomDeFichierExisteDeja!"), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' The in-grid path also cancels the edit so the cell shows the old name
                        ' again.
                        FgListe.FinishEditing(True)
                    Else
                        Renommer(tDirectory, CType(Rowx.Item(MoColShortName), String), tNewFileName, bUtbRename)
                    End If
                End If
            End If
        Else
            If String.IsNullOrEmpty(tNewFileName) Then FgListe.FinishEditing(True)
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected template, from either folder, into the data folder under tShortName.
    ''' Uniqueness is checked against the data folder only.
    ''' </summary>
    Private Sub Nouveau(ByVal tShortName As String)
        Dim Rowx As C1.Win.C1FlexGrid.Row
        Dim TabNomFileMRT() As String
        Dim NewRowx As C1.Win.C1FlexGrid.Row
        Rowx = FgListe.Rows(FgListe.Row)
        If Not Rowx Is Nothing Then
            '--- LECTURE DE TOUS LES FICHIERS MRT PRESENTS DANS LE REPERTOIRE GtCheminDataReports
            TabNomFileMRT = Directory.GetFiles(GtCheminDataReports, "*.mrt")
            If Not TabNomFileMRT Is Nothing Then
                '--- EPURE ET COMPARE LES NOMS DE TabNomFileMRT AVEC LE NOUVEAU tShortName
                For iCounter As Int16 = 0 To TabNomFileMRT.Length - 1
                    TabNomFileMRT(iCounter) = Path.GetFileNameWithoutExtension(TabNomFileMRT(iCounter))
                Next
                If TabNomFileMRT.Contains(tShortName, New StringComparer) Then
                    '--- IMPOSSIBLE CREER LA COPIE FICHIER (EXISTANT)
                    MessageBox.Show(d_TraduitTexte("CeNomDeFichierExisteDeja!"), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    '--- CREE UNE NOUVELLE LIGNE DANS LE GRILL ET SELECTIONNE CELLE CI
                    NewRowx = FgListe.Rows.Add
                    NewRowx.UserData = "*D"
                    NewRowx.Item(MoColFullPath) = g_mod_VLX_VarSubs.GtCheminDataReports
                    NewRowx.Item(MoColShortName) = tShortName
                    FgListe.Select(NewRowx.Index, MoColShortName)
                    FgListe.Sort(1, 1)  '--- Tri par ordre alphabétique
                    FgListe.AutoSizeCols()
                    '--- DUPLIQUE LE RAPPORT 
                    Try
                        ' Rowx was captured before the Add and the Sort, so it still refers to the
                        ' template that was selected, even though its index may have moved.
                        File.Copy(CType(Rowx.Item(MoColFullPath) & Rowx.Item(MoColShortName) & ".mrt", String), g_mod_VLX_VarSubs.GtCheminDataReports & tShortName & ".mrt")
                    Catch ex As IO.IOException
                        '--- AFFICHE UN MESSAGE SUIVANT LA CAUSE DE l'IOException
                        If GbVisualBasic Then MessageBox.Show(ex.Message, "FrmMiseEnPage.Nouveau", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        FgListe.Rows.Remove(NewRowx)
                    End Try
                End If
            End If
        End If
    End Sub

    Private Sub ShowFrmNomMajFor(ByVal tKey As String, ByVal tGrp As String)
        '--- FIXE LE GROUPE
        frmNomMaj.GFtTraitement = tGrp
        Select Case tKey
            Case "id_nouveau"
                frmNomMaj.GFtNom = String.Empty
            Case "id_renommer"
                ' Prefills with the current cell of the current column. Appending String.Empty
                ' turns an empty cell into "".
                frmNomMaj.GFtNom = CType(FgListe(FgListe.Row, FgListe.Col) & String.Empty, String)
        End Select
        frmNomMaj.ShowDialog(Me)

        ' GFtNom and GbAnnuler are read before Dispose. An empty name or a cancel does nothing.
        If Not String.IsNullOrEmpty(frmNomMaj.GFtNom) And Not frmNomMaj.GbAnnuler Then
            Select Case tKey
                Case "id_nouveau"
                    Call Nouveau(frmNomMaj.GFtNom)
                Case "id_renommer"
                    Call CheckRename(frmNomMaj.GFtNom, True)
            End Select
        End If
        frmNomMaj.Dispose()
    End Sub

    ''' <summary>
    ''' Within this class, this name hides System.StringComparer. Equals ignores case but
    ''' GetHashCode does not, so two equal strings can hash differently. It suits Contains, which
    ''' compares with Equals, but not hash-based uses such as Distinct, HashSet or Dictionary.
    ''' </summary>
    Private Class StringComparer
        Implements IEqualityComparer(Of String)

        Private Function Equals1(ByVal tStr1 As String, ByVal tStr2 As String) As Boolean Implements System.Collections.Generic.IEqualityComparer(Of String).Equals
            Return tStr1.Equals(tStr2, StringComparison.CurrentCultureIgnoreCase)
        End Function

        Private Function GetHashCode1(ByVal tStr1 As String) As Integer Implements System.Collections.Generic.IEqualityComparer(Of String).GetHashCode
            Return tStr1.GetHashCode
        End Function
    End Class

#End Region
End Class
