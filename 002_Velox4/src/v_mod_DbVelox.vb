Option Strict Off
Option Explicit On

Module v_mod_DbVelox
    ''' <summary>
    ''' Single OLE DB connection shared by every table adapter below; OuvreDBVelox opens it and
    ''' v_InitTableAdapter hands it to each adapter, so it must be open before any GetData call.
    ''' </summary>
    Public GcnVelox As OleDb.OleDbConnection
    ''' <summary>
    ''' Each DataTable field caches the full result of its adapter's GetData, and the v_Lire*
    ''' lookups below query these in-memory copies rather than the database; a table stays Nothing
    ''' until its loader runs.
    ''' </summary>
    Public DataTableAffaires As Velox300.tbl_AffairesDataTable
    Public TableAdapterAffaires As Velox300TableAdapters.tbl_AffairesTableAdapter
    Public DataTableGammes As Velox300.tbl_GammesDataTable
    Public TableAdapterGammes As Velox300TableAdapters.tbl_GammesTableAdapter
    Public DataTableCouleurs As Velox300.tbl_CouleursDataTable
    Public TableAdapterCouleurs As Velox300TableAdapters.tbl_CouleursTableAdapter
    Public DataTableMatieres As Velox300.tbl_MatieresDataTable
    Public TableAdapterMatieres As Velox300TableAdapters.tbl_MatieresTableAdapter
    Public DataTableFamilles As Velox300.tbl_FamillesDataTable
    Public TableAdapterFamilles As Velox300TableAdapters.tbl_FamillesTableAdapter
    Public DataTableClients As Velox300.tbl_ClientsDataTable
    Public TableAdapterClients As Velox300TableAdapters.tbl_ClientsTableAdapter
    Public DataTableUtilisateurs As Velox300.tbl_UtilisateursDataTable
    Public TableAdapterUtilisateurs As Velox300TableAdapters.tbl_UtilisateursTableAdapter
    Public DataTableTextesDevis As Velox300.tbl_TextesDevisDataTable
    Public TableAdapterTextesDevis As Velox300TableAdapters.tbl_TextesDevisTableAdapter
    Public DataTableLignes As Velox300.tbl_LignesDataTable
    Public TableAdapterLignes As Velox300TableAdapters.tbl_LignesTableAdapter
    Public DataTableArticles As Velox300.tbl_ArticlesDataTable
    Public TableAdapterArticles As Velox300TableAdapters.tbl_ArticlesTableAdapter
    Public DataTableDessins As Velox300.tbl_DessinsDataTable
    Public TableAdapterDessins As Velox300TableAdapters.tbl_DessinsTableAdapter
    Public DataTableDivers As Velox300.tbl_DiversDataTable
    Public TableAdapterDivers As Velox300TableAdapters.tbl_DiversTableAdapter
    Public DataTableRegroupements As Velox300.tbl_RegroupementsDataTable
    Public TableAdapterRegroupements As Velox300TableAdapters.tbl_RegroupementsTableAdapter
    Public DataTableFormatGrilles As Velox300.tbl_FormatGrillesDataTable
    Public TableAdapterFormatGrilles As Velox300TableAdapters.tbl_FormatGrillesTableAdapter
    Public DataTableArticlesAssociations As Velox300.tbl_Articles_AssociationsDataTable
    Public TableAdapterArticleAssociations As Velox300TableAdapters.tbl_Articles_AssociationsTableAdapter

    Public GListDocs As Dictionary(Of String, Integer)
    Public GDataTableDocuments As Velox300.tbl_DocumentsDataTable
    Public GTableAdapterDocuments As Velox300TableAdapters.tbl_DocumentsTableAdapter
    Public GDataTableGrp As Velox300.tbl_GrpDataTable
    Public GTableAdapterGrp As Velox300TableAdapters.tbl_GrpTableAdapter

    ''' <summary>
    ''' Current-row globals filled by the matching v_Lire* functions (v_LireDessin,
    ''' v_LireFormatGrille, v_LireArticle, v_LireAffaire, v_LireClient); each is overwritten with
    ''' Nothing when a lookup finds no match.
    ''' </summary>
    Public Gdessin As Velox300.tbl_DessinsRow
    Public GformatGrille As Velox300.tbl_FormatGrillesRow
    Public GrsTextesDevis As Velox300.tbl_TextesDevisRow
    Public Garticle As Velox300.tbl_ArticlesRow
    Public Gaffaire As Velox300.tbl_AffairesRow
    Public GClient As Velox300.tbl_ClientsRow

    '' ORI
    Public Const Gft_ori_TVA As String = "TVA"
    Public Const Gft_ori_Divers1 As String = "DI1"
    Public Const Gft_ori_Divers2 As String = "DI2"
    Public Const Gft_ori_Divers3 As String = "DI3"
    Public Const Gft_ori_Divers4 As String = "DI4"
    Public Const Gft_ori_Appelations As String = "APP"
    Public Const Gft_ori_Commentaires As String = "COM"

    ''' <summary>
    ''' The open mode passed to OpenConnection is 3 when the network option or GbVisualBasic is set,
    ''' otherwise 12; the connection is opened outside the Try, so only adapter setup and table
    ''' loading are caught here.
    ''' </summary>
    Public Sub OuvreDBVelox()
        If Veloxdongle.GbOptReseau Or GbVisualBasic Then
            GcnVelox = dsiDATA.OpenConnection(GtFichierData, 3)
        Else
            GcnVelox = dsiDATA.OpenConnection(GtFichierData, 12)
        End If
        ' Adapters must get the connection before the tables are filled, because every GetData
        ' runs on GcnVelox.
        Try
            v_InitTableAdapter()
            v_OpenDataTable()
        Catch ex As Exception
            ' Any load failure shows the message titled with the data file name, and End then
            ' terminates the whole application immediately.
            MessageBox.Show(ex.Message, GtFichierData)
            End
        End Try
    End Sub

    Public Sub FermeDbVelox()
        dsiDATA.CloseConnection(GcnVelox)
    End Sub


    'verifie si l'abrege existe
    Public Function AbregeExist(ByVal tAbregeAVerifier As String) As Boolean
        Dim dataTableByAbr As DataTable
        dataTableByAbr = TableAdapterClients.GetDataBytAbrege(tAbregeAVerifier.Trim)
        Return dataTableByAbr.Rows.Count > 0
    End Function

    ''' <summary>
    ''' Exact, case-sensitive match on tNom; sets GformatGrille to the first match and returns True
    ''' when nothing was found, so True means absent.
    ''' </summary>
    Public Function v_LireFormatGrille(ByVal Nom As String) As Boolean
        Dim LinqFormatGrilles = From Fg As Velox300.tbl_FormatGrillesRow In DataTableFormatGrilles Where Fg.tNom.Equals(Nom)
        GformatGrille = LinqFormatGrilles.Select(Function(Fg) Fg).FirstOrDefault
        Return GformatGrille Is Nothing
    End Function

    Public Sub LireCouleursDefinies()
    End Sub

#Region "Lire les tables"

    ''' <summary>
    ''' Affaires are not loaded by v_OpenDataTable, so this must be called before v_LireAffaire,
    ''' v_AffaireExiste or v_SupprimerAffaire, which read DataTableAffaires.
    ''' </summary>
    Public Sub v_OpenDtAffaires()
        DataTableAffaires = TableAdapterAffaires.GetData()
    End Sub

    Public Sub v_OpenDtGammes()
        DataTableGammes = TableAdapterGammes.GetData()
    End Sub

    Public Sub v_OpenDtCouleurs()
        DataTableCouleurs = TableAdapterCouleurs.GetData()
    End Sub

    Public Sub v_OpenDtMatieres()
        DataTableMatieres = TableAdapterMatieres.GetData()
    End Sub

    Public Sub v_OpenDtFamilles()
        DataTableFamilles = TableAdapterFamilles.GetData()
    End Sub

    Public Sub v_OpenDtClients()
        DataTableClients = TableAdapterClients.GetData
    End Sub

    Public Sub v_OpenDtUtilisateurs()
        DataTableUtilisateurs = TableAdapterUtilisateurs.GetData()
    End Sub

    Public Sub v_OpenDtTextesDevis()
    End Sub

    Public Sub v_OpenDtLignes()
        DataTableLignes = TableAdapterLignes.GetData()
    End Sub

    Public Sub v_OpenDtArticles()
        DataTableArticles = TableAdapterArticles.GetData()
    End Sub

    Public Sub v_OpenDtDessins()
        DataTableDessins = TableAdapterDessins.GetData()
    End Sub

    Public Sub v_OpenDtDivers()
        DataTableDivers = TableAdapterDivers.GetData()
    End Sub

    ''' <summary>
    ''' Creates one adapter per table and points all of them at the shared GcnVelox, so every
    ''' adapter works on the same open connection.
    ''' </summary>
    Private Sub v_InitTableAdapter()
        TableAdapterAffaires = New Velox300TableAdapters.tbl_AffairesTableAdapter
        TableAdapterAffaires.Connection = GcnVelox
        TableAdapterGammes = New Velox300TableAdapters.tbl_GammesTableAdapter
        TableAdapterGammes.Connection = GcnVelox
        TableAdapterCouleurs = New Velox300TableAdapters.tbl_CouleursTableAdapter
        TableAdapterCouleurs.Connection = GcnVelox
        TableAdapterMatieres = New Velox300TableAdapters.tbl_MatieresTableAdapter
        TableAdapterMatieres.Connection = GcnVelox
        TableAdapterFamilles = New Velox300TableAdapters.tbl_FamillesTableAdapter
        TableAdapterFamilles.Connection = GcnVelox
        TableAdapterClients = New Velox300TableAdapters.tbl_ClientsTableAdapter
        TableAdapterClients.Connection = GcnVelox
        TableAdapterUtilisateurs = New Velox300TableAdapters.tbl_UtilisateursTableAdapter
        TableAdapterUtilisateurs.Connection = GcnVelox
        TableAdapterLignes = New Velox300TableAdapters.tbl_LignesTableAdapter
        TableAdapterLignes.Connection = GcnVelox
        TableAdapterArticles = New Velox300TableAdapters.tbl_ArticlesTableAdapter
        TableAdapterArticles.Connection = GcnVelox
        TableAdapterDessins = New Velox300TableAdapters.tbl_DessinsTableAdapter
        TableAdapterDessins.Connection = GcnVelox
        TableAdapterDivers = New Velox300TableAdapters.tbl_DiversTableAdapter
        TableAdapterDivers.Connection = GcnVelox
        TableAdapterRegroupements = New Velox300TableAdapters.tbl_RegroupementsTableAdapter
        TableAdapterRegroupements.Connection = GcnVelox
        TableAdapterFormatGrilles = New Velox300TableAdapters.tbl_FormatGrillesTableAdapter
        TableAdapterFormatGrilles.Connection = GcnVelox
        TableAdapterArticleAssociations = New Velox300TableAdapters.tbl_Articles_AssociationsTableAdapter
        TableAdapterArticleAssociations.Connection = GcnVelox
        GTableAdapterDocuments = New Velox300TableAdapters.tbl_DocumentsTableAdapter
        GTableAdapterDocuments.Connection = GcnVelox
        GTableAdapterGrp = New Velox300TableAdapters.tbl_GrpTableAdapter
        GTableAdapterGrp.Connection = GcnVelox
    End Sub

    ''' <summary>
    ''' Clients are filled through GetDataBytAbrege with an empty argument rather than GetData;
    ''' Affaires and TextesDevis are not filled here.
    ''' </summary>
    Private Sub v_OpenDataTable()
        DataTableClients = TableAdapterClients.GetDataBytAbrege(String.Empty)
        DataTableGammes = TableAdapterGammes.GetData()
        DataTableCouleurs = TableAdapterCouleurs.GetData()
        DataTableMatieres = TableAdapterMatieres.GetData()
        DataTableFamilles = TableAdapterFamilles.GetData()
        DataTableUtilisateurs = TableAdapterUtilisateurs.GetData()
        v_OpenDtLignes()
        DataTableArticles = TableAdapterArticles.GetData()
        DataTableDessins = TableAdapterDessins.GetData()
        DataTableDivers = TableAdapterDivers.GetData()
        DataTableRegroupements = TableAdapterRegroupements.GetData()
        DataTableFormatGrilles = TableAdapterFormatGrilles.GetData()
        DataTableArticlesAssociations = TableAdapterArticleAssociations.GetData()
        GDataTableDocuments = GTableAdapterDocuments.GetData()
        GDataTableGrp = GTableAdapterGrp.GetData()
    End Sub

#End Region

    'Liste de couleurs disponibles pour une gamme donnée
    'iGamme: numéro de gamme
    'retourne une string  -> ex: #˜;Blanc|#2;noir|#3;Nacré|
    Public Function v_ListeCouleurs_Combolist(ByVal iGamme As Integer) As String
        ' With iGamme of zero or less the condition stays empty, and DataTable.Select with an
        ' empty filter returns every colour.
        Dim sCondition As String = String.Empty
        ' Assigning Nothing to an Integer gives 0, which later means that no material filter is
        ' added.
        Dim iMatiere As Integer = Nothing
        Dim tListeCouleurs As String = String.Empty
        Dim rsGammes As Velox300.tbl_GammesRow
        If iGamme > 0 Then
            ' CShort throws an overflow for a range number above 32767; an unknown range leaves
            ' iMatiere at 0.
            rsGammes = DataTableGammes.FindByiGamme(CShort(iGamme))
            If dsiDATA.RecordExist(rsGammes) Then iMatiere = rsGammes.iMatiereValeur

            ' Colours with 0 in a column apply to every range or material; e.g. range 3 of
            ' material 2 gives "(iGammeValeur=0 OR iGammeValeur=3) AND (iMatiereValeur=0 OR
            ' iMatiereValeur=2)".
            sCondition = "(iGammeValeur=0 OR iGammeValeur=" & iGamme & ")"
            ' An Integer in an If is true for any non-zero value, so the material clause is
            ' appended only when the range row has a material.
            If iMatiere Then
                sCondition &= " AND (iMatiereValeur=0 OR iMatiereValeur=" & iMatiere & ")"
            End If
        End If
        If dsiDATA.DataTableExists(DataTableCouleurs) Then
            Dim lstRowsCouleurs As List(Of DataRow) = DataTableCouleurs.Select(sCondition, "tCouleur ASC").ToList
            If dsiDATA.RecordExist(lstRowsCouleurs) Then
                For Each rowCouleurs As DataRow In lstRowsCouleurs
                    ' Each colour becomes "#id;name|", e.g. colour 5 "Blanc" gives "#5;Blanc|",
                    ' sorted by name; an empty string means no colour matched.
                    tListeCouleurs += ("#" & rowCouleurs("iCouleur") & ";" & rowCouleurs("tCouleur") & "|")
                Next
            End If
        End If
        Return tListeCouleurs
    End Function

    'Liste de couleurs disponibles pour une condition donnée
    'Cbo: combo à remplir
    Public Sub v_ListeCouleurs(ByRef Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Condition As String)
        ' The combo is cleared first, so it ends up empty when the table is missing or the filter
        ' matches nothing.
        Cbo.ValueList.ValueListItems.Clear()
        If dsiDATA.DataTableExists(DataTableCouleurs) Then
            ' Condition is a raw DataTable.Select filter expression; an empty string selects every
            ' colour.
            Dim lstRowsCouleurs As List(Of DataRow) = DataTableCouleurs.Select(Condition, "tCouleur ASC").ToList
            If dsiDATA.RecordExist(lstRowsCouleurs) Then
                For Each rowCouleurs As DataRow In lstRowsCouleurs
                    Cbo.ValueList.ValueListItems.Add(rowCouleurs("iCouleur"), rowCouleurs("tCouleur"))
                Next
            End If
        End If
    End Sub

    Public Function v_LireAffaire(ByVal Id As Integer) As Boolean
        ' Sets Gaffaire to the first business with that number; like the other v_Lire* functions
        ' it returns True when none exists.
        Dim LinqAffaires = From Row As Velox300.tbl_AffairesRow In DataTableAffaires Where Row.lNumero = Id
        Gaffaire = LinqAffaires.Select(Function(Row) Row).FirstOrDefault
        Return Gaffaire Is Nothing
    End Function


    ''' <summary>
    ''' Only checks presence and returns True when the range number is absent; no global row is set.
    ''' </summary>
    Public Function v_LireGamme(ByVal Gamme As Short) As Boolean
        Dim lstVal As List(Of Short) = (From Row As Velox300.tbl_GammesRow In DataTableGammes Where Row.iGamme = Gamme Select Row.iGamme).ToList
        Return lstVal.Count = 0
    End Function


    Public Function v_ListeGammes_Combolist() As String
        Dim sGammes As String = String.Empty
        ' Unlike v_ListeGammes, range 0 is kept here; the result has the same "#id;name|" layout
        ' as the colour list.
        Dim Lstval = (From Gamme As Velox300.tbl_GammesRow In DataTableGammes Order By Gamme.tGamme Select Gamme.iGamme, Gamme.tGamme).ToList
        If dsiDATA.RecordExist(Lstval) Then
            For iPos As Integer = 0 To Lstval.Count - 1
                sGammes &= "#" & CStr(Lstval.Item(iPos).iGamme) & ";" & Lstval.Item(iPos).tGamme & "|"
            Next
        End If
        Return sGammes
    End Function


    Public Sub v_ListeGammes(ByRef Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor)
        Dim LstGammes As New List(Of Velox300.tbl_GammesRow)

        ' Range 0 is excluded and items are appended to whatever the combo already holds, since
        ' the list is not cleared; the combo width is then adjusted to fit.
        LstGammes = (From Gamme As Velox300.tbl_GammesRow In DataTableGammes Where Gamme.iGamme > 0 Order By Gamme.tGamme Select Gamme).ToList
        If dsiDATA.RecordExist(LstGammes) Then
            For iPos As Integer = 0 To LstGammes.Count - 1
                Cbo.ValueList.ValueListItems.Add(LstGammes.Item(iPos).iGamme, LstGammes.Item(iPos).tGamme)
            Next
        End If
        d_mod_divers.AutoWidth(Cbo)
    End Sub

    Public Function v_LireTexteGamme(ByVal Gamme As Short) As String
        ' A Short in an If is true only when non-zero, so range 0 returns an empty string without
        ' searching; an unknown range also gives an empty string.
        If Gamme Then
            Dim LinqGammes = From Row As Velox300.tbl_GammesRow In DataTableGammes Where Row.iGamme = Gamme
            Dim texteGamme As String = LinqGammes.Select(Function(Row) Row.tGamme).FirstOrDefault
            If Not String.IsNullOrEmpty(texteGamme) Then
                Return texteGamme
            Else
                Return String.Empty
            End If
        Else
            Return String.Empty
        End If
    End Function


    Public Function v_LireTexteCouleur(ByVal Couleur As Short) As String
        ' Colour 0 returns an empty string at once; otherwise the first matching name is returned,
        ' or an empty string if none matches.
        If Couleur Then
            Dim LinqCouleurs = (From Row As Velox300.tbl_CouleursRow In DataTableCouleurs Where Row.iCouleur = Couleur Select Row.tCouleur).ToList
            If LinqCouleurs.Count > 0 Then
                Return LinqCouleurs.Item(0)
            Else
                Return String.Empty
            End If
        Else
            Return String.Empty
        End If
    End Function


    'retourne faux si la matière existe
    Public Function v_LireMatiere(ByVal Matiere As Short) As Boolean
        Dim lstVal As List(Of Short) = (From Row As Velox300.tbl_MatieresRow In DataTableMatieres Where Row.iMatiere = Matiere Select Row.iMatiere).ToList
        Return lstVal.Count = 0
    End Function


    Public Function v_LireTexteMatiere(ByVal Matiere As Short) As String
        ' FirstOrDefault returns Nothing, not an empty string, when the material number is
        ' unknown, so callers can receive Nothing.
        Dim sMatiere As String = (From Row As Velox300.tbl_MatieresRow In DataTableMatieres Where Row.iMatiere = Matiere Select Row.tMatiere).FirstOrDefault
        Return sMatiere
    End Function


    'retourne faux si la famille existe
    Public Function v_LireFamille(ByVal Famille As Short) As Boolean
        Dim LstVal = (From Row As Velox300.tbl_FamillesRow In DataTableFamilles Where Row.iFamille = Famille Select Row.iFamille).ToList
        Return LstVal.Count = 0
    End Function


    'retourne faux si la Couleur existe
    Public Function v_LireCouleur(ByVal Couleur As Short) As Boolean
        Dim lstVal As List(Of Short) = (From Row As Velox300.tbl_CouleursRow In DataTableCouleurs Where Row.iCouleur = Couleur Select Row.iCouleur).ToList
        Return lstVal.Count = 0
    End Function


    Public Function v_LireClient(ByVal Abrege As String) As Boolean
        ' Both sides are trimmed and uppercased, so " abc" matches a stored "ABC "; GClient gets
        ' the first match and the result is True when none exists.
        Dim LinqClient = From Row As Velox300.tbl_ClientsRow In DataTableClients Where Row.tAbrege.Trim.ToUpper.Equals(Abrege.Trim.ToUpper)
        GClient = LinqClient.Select(Function(Row) Row).FirstOrDefault
        Return GClient Is Nothing
    End Function


    'Lire l'utilsateur indiqué
    'Lecture du password
    'Initiales: initiales utilisateur
    'return true si l'utilisateur n'existe pas
    Public Function v_LireUtilisateur(ByVal Initiales As String, ByRef tNom As String, ByRef tPassword As String, ByRef tDivers As String, ByRef bAdmin As Boolean) As Boolean
        Dim tTableau As String
        Dim iRand As Short
        Dim tLet As Integer
        Dim iI As Integer
        Dim iVal As Integer
        Dim iHs As Integer
        Dim bRetour As Boolean = False

        ' Initials are matched case-insensitively but not trimmed; only the first matching user is
        ' used.
        Dim LinqUtilisateurs = From RowLinq As Velox300.tbl_UtilisateursRow In DataTableUtilisateurs Where RowLinq.tInitiales.ToUpper.Equals(Initiales.ToUpper)
        Dim LstVal As List(Of Velox300.tbl_UtilisateursRow) = LinqUtilisateurs.Select(Function(RowLinq) RowLinq).ToList
        If LstVal.Count > 0 Then
            tNom = LstVal(0).tNom
            tPassword = LstVal(0).tPassWord.Trim
            tDivers = LstVal(0).tDivers
            ' iEtat is read as a Short and later checked against the value derived from tDivers to
            ' give the admin flag.
            iRand = LstVal(0).iEtat

            'Décode le passe
            iVal = CInt(Val(tDivers))
            iVal = CInt(iVal / 2)
            tTableau = iVal.ToString
            iHs = iVal Mod 97
            ' The digit string is doubled until it holds at least 20 characters and is cut to 20,
            ' then to the password length; e.g. "123" becomes "123123123123123123123123", then
            ' "12312312312312312312".
            Do
                tTableau = tTableau & tTableau
            Loop Until Len(tTableau) >= 20
            tTableau = Left(tTableau, 20)
            tTableau = Left(tTableau, Len(tPassword))
            ' An empty password leaves the key empty after trimming to its length, so an empty
            ' password is returned.
            If String.IsNullOrEmpty(tTableau) Then
                tPassword = String.Empty
            Else
                ' Each password character is shifted down by the key digit in the same position;
                ' with key "123", "bcd" becomes "aaa".
                For tLet = 1 To Len(tTableau)
                    iI = CInt(Val(Mid(tTableau, tLet, 1)))
                    Mid(tPassword, tLet, 1) = Chr(Asc(Mid(tPassword, tLet, 1)) - iI)
                Next
            End If

            ' iHs is the halved value Mod 97 (123 gives 26), and iEtat minus it must be 0 or 1;
            ' with iEtat 27 the result is 1, so bAdmin is True.
            iI = iRand - iHs
            ' Under Option Strict Off the integer converts to Boolean, so any non-zero difference
            ' sets True.
            bAdmin = iI
            ' Outside 0..1 the legacy Error statement raises run-time error 32010 after all ByRef
            ' outputs have been assigned, so callers must trap it.
            If ((iI < 0) Or (iI > 1)) Then
                Error 32010
            End If
        Else
            ' True signals an unknown user, and every ByRef output is reset to empty.
            bRetour = True
            tNom = String.Empty
            tPassword = String.Empty
            tDivers = String.Empty
            iRand = 0
        End If
        Return bRetour
    End Function

    Public Sub v_SupprimeTexteWrk()
        ' Deletes every file matching "~v*.TXT" in GtCheminTmp; a file that cannot be deleted
        ' throws and stops the loop.
        Dim T() As String = IO.Directory.GetFiles(GtCheminTmp, "~v*.TXT")
        For K As Integer = 0 To T.Length - 1
            IO.File.Delete(T(K))
        Next
    End Sub


    'retourne vrai si la ligne n'existe pas
    Public Function v_LireLignes(ByVal Affaire As Integer) As Boolean
        ' Sorting by lOrdreSaisie has no effect on the result, which is only whether the business
        ' has any lines (True when it has none).
        Dim LinqLignes = From Row As Velox300.tbl_LignesRow In DataTableLignes Where Row.lAffaire = Affaire Order By Row.lOrdreSaisie Select Row
        Dim LstLignes As List(Of Velox300.tbl_LignesRow) = LinqLignes.ToList
        Return LstLignes.Count = 0
    End Function


    Public Function v_LireDescription(ByVal Reference As String) As String
        ' Uppercased reference, so the markers below show it in capitals.
        Reference = Reference.Trim.ToUpper
        If Not String.IsNullOrEmpty(Reference) Then
            Dim LinqArticles = From RowLinq As Velox300.tbl_ArticlesRow In DataTableArticles Where RowLinq.tReference.Trim.ToUpper.Equals(Reference)
            Dim rsArticles As Velox300.tbl_ArticlesRow = LinqArticles.Select(Function(RowLinq) RowLinq).FirstOrDefault
            If dsiDATA.RecordExist(rsArticles) Then
                Return rsArticles.mDescription
            Else
                ' An unknown reference comes back wrapped as "?REF?" instead of an empty string,
                ' so it stays visible in the output.
                Return "?" & Reference & "?"
            End If
        Else
            ' Reached only for a blank reference, which is empty after trimming, so the result is
            ' always "()".
            Return "(" & Reference & ")"
        End If
    End Function


    Public Function v_LireArticle(ByVal Reference As String) As Boolean
        ' Trimmed, case-insensitive match; Garticle gets the first hit and True means the
        ' reference was not found.
        Dim LinqArticles = From RowLinq As Velox300.tbl_ArticlesRow In DataTableArticles Where RowLinq.tReference.Trim.ToUpper.Equals(Reference.Trim.ToUpper)
        Garticle = LinqArticles.Select(Function(RowLinq) RowLinq).FirstOrDefault
        Return Garticle Is Nothing
    End Function


    Public Function v_LireDessin(ByVal Id As Integer) As Boolean
        ' Gdessin gets the drawing with that IdDessin; True means none was found.
        Dim LinqDessins = From RowLinq As Velox300.tbl_DessinsRow In DataTableDessins Where RowLinq.IdDessin = Id
        Gdessin = LinqDessins.Select(Function(RowLinq) RowLinq).FirstOrDefault
        Return Gdessin Is Nothing
    End Function


    'Positionne la combo sur la valeur spécifiée
    'Combo: combo à positionner
    'Valeur: valeur à afficher
    Public Sub v_Affichecombo(ByRef Combo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Valeur As Integer)
        Dim Pos As Integer
        Dim iMax As Integer
        Dim bRemplit As Boolean

        'S'il faut reinitialiser
        bRemplit = True
        ' An empty list skips the search entirely, which also avoids indexing item 0 of an empty
        ' list.
        iMax = Combo.ValueList.ValueListItems.Count
        If iMax = 0 Then
            bRemplit = False
        Else
            ' When the current selection already holds Valeur nothing is changed, so no selection
            ' event is raised needlessly.
            If Not (Combo.SelectedIndex < 0) Then
                If (Combo.Value = Valeur) Then
                    bRemplit = False
                End If
            End If
        End If

        'Pour remplir la liste
        If bRemplit Then
            Pos = -1
            ' The scan stops on the first matching item or on the last item; stopping on the last
            ' does not prove a match, hence the re-check below.
            Do
                Pos = Pos + 1
            Loop Until (Pos = (iMax - 1)) Or (Combo.ValueList.ValueListItems(Pos).DataValue = Valeur)
            If (Combo.ValueList.ValueListItems(Pos).DataValue = Valeur) Then
                Combo.SelectedIndex = Pos
            Else
                ' A value not in the list clears the selection instead of leaving the previous
                ' item selected.
                Combo.SelectedIndex = -1
            End If
        End If
    End Sub


    'RTrim en supprimant aussi les 0 de fin de chaine
    Public Function DSIRTrim(ByVal W As String) As String
        Dim M As String
        Dim T As String
        Dim I As Integer

        M = String.Empty
        ' Walks back from the end past spaces and Chr(0) and keeps everything up to the first
        ' other character; e.g. "AB " & Chr(0) gives "AB", and an all-blank or Nothing string
        ' gives an empty string.
        For I = Len(W) To 1 Step -1
            T = Mid(W, I, 1)
            If (T = Chr(0)) Or (T = " ") Then
            Else
                M = Left(W, I)
                Exit For
            End If
        Next
        Return M
    End Function


    'Vérifie si une affaire existe avec ce numéro
    Public Function v_AffaireExiste(ByVal Numero As Integer) As Boolean
        ' Checks only the cached business table, so the result depends on DataTableAffaires having
        ' been loaded.
        Dim LstAffaires As List(Of Integer) = (From RowLinq As Velox300.tbl_AffairesRow In DataTableAffaires Where RowLinq.lNumero = Numero Select RowLinq.lNumero).ToList
        Return LstAffaires.Count > 0
    End Function


    'Suppression d'une affaire
    Public Sub v_SupprimerAffaire(ByVal Numero As Integer)

        Try

            ' Marks every line of the business as Deleted; the rows stay in DataTableLignes until
            ' accepted or removed.
            Dim LstLignes As List(Of Velox300.tbl_LignesRow) = (From RowLinq As Velox300.tbl_LignesRow In DataTableLignes Where RowLinq.lAffaire = Numero Select RowLinq).ToList
            Dim NbLignes As Integer = LstLignes.Count - 1
            Dim IdxLines As Integer
            For IdxLines = 0 To NbLignes
                LstLignes.Item(IdxLines).Delete()
            Next

            ' GetChanges returns a separate table holding only the deleted rows, so the adapter
            ' writes just those deletes, and the original rows are still in the Deleted state in
            ' DataTableLignes afterwards.
            Dim DtTp As DataTable = DataTableLignes.GetChanges(DataRowState.Deleted)
            If dsiDATA.DataTableExists(DtTp) Then
                TableAdapterLignes.Update(CType(DtTp, Velox300.tbl_LignesDataTable))
                For Nb As Integer = 0 To LstLignes.Count - 1
                    ' The rows are removed explicitly from the cached table because the update ran
                    ' on the copy and did not accept the changes in DataTableLignes.
                    If DataTableLignes.Contains(LstLignes.Item(Nb)) Then
                        DataTableLignes.Removetbl_LignesRow(LstLignes.Item(Nb))
                    End If
                Next
            End If


            Dim rows As Velox300.tbl_AffairesRow = DataTableAffaires.FindBylNumero(Numero)
            If dsiDATA.RecordExist(rows) Then
                rows.Delete()
                ' The business row is written on its own after its lines, so the lines are already
                ' gone from the database before the business row is deleted.
                TableAdapterAffaires.Update(CType(rows, DataRow))
                If (DataTableAffaires.Contains(rows)) Then
                    DataTableAffaires.Removetbl_AffairesRow(rows)
                End If
            End If

        Catch ex As OleDb.OleDbException
            ' The message title is the routine name when GbVisualBasic is set, otherwise the data
            ' file name.
            If GbVisualBasic Then
                MessageBox.Show(ex.Message, "v_SupprimerAffaire", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show(ex.Message, GtFichierData, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' RejectChanges restores rows still marked Deleted in both tables; deletes already
            ' written to the database are not undone.
            DataTableLignes.RejectChanges()
            DataTableAffaires.RejectChanges()
        End Try
    End Sub

    Public Function EVRALIXTrimEnd(ByVal Valeur As String) As String
        ' Removes trailing spaces and null characters like DSIRTrim, but throws on Nothing, where
        ' DSIRTrim returns an empty string.
        Return Valeur.TrimEnd(" "c, ControlChars.NullChar)
    End Function

End Module
