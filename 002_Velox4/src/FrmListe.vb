' Shows a modal pick list of affairs, clients, articles, article lines or quote texts, chosen by
' MoTypeListe, and hands the picked row back through public fields. The caller sets MoTypeListe,
' the MiCondition* and MoConditionLigne filters, MbSaisirValeur and any starting value before
' showing the form. Load runs the matching InitListe* routine, which sets the grid columns and
' fills rows from the database or a cached DataTable, then reapplies the sort saved in the station
' ini file. OK or a double-click copies the key into GiNumero, MtKey, GtTabrege or MiIndexRow and
' clears MbAnnule. Closing saves a new sort under a key prefix held in tNom.
Imports Velox4.g_mod_DbSystem
Imports Velox4.d_cls_IniFiles
Imports System.Data.OleDb
Imports System.Data.DataTableExtensions
Imports System.Math
Imports Velox300
Imports Velox4.d_mod_Traductions
Imports Velox4.d_mod_TrtForms
Imports C1.Win.C1FlexGrid

Public Class FrmListe

#Region "Déclaration des variables globales et publiques"
    '________________________________________________________________________________________________________ Globales

    Private Mi_Row As Integer = -1
    ''' <summary>
    ''' Set by the caller before showing the form; picks the Init routine, the ini key prefix and
    ''' how BoutonOk builds its result.
    ''' </summary>
    Public MoTypeListe As dsiTypeListe
    ''' <summary>
    ''' Stays False until Load has finished, so grid and toolbar events raised while the lists are
    ''' being built are ignored.
    ''' </summary>
    Private bLoadOK As Boolean
    Private Cbo As Infragistics.Win.UltraWinToolbars.ComboBoxTool
    Private TboxTool As Infragistics.Win.UltraWinToolbars.MaskedEditTool

    ''' <summary>
    ''' Article rows kept by the last filter for the article-lines list; they are also copied into
    ''' the grid.
    ''' </summary>
    Private ListArt As List(Of DataRow)
    ''' <summary>
    ''' Column and order from the last AfterSort, or -1 when there has been no sort since loading;
    ''' FormClosing saves them only when the column is not -1.
    ''' </summary>
    Private iColSort As Integer = -1
    Private iColSortOrder As Integer = -1

    ''' <summary>
    ''' DataTable.Select expression built by ComboCloseUp and used by TraiterRs.
    ''' </summary>
    Private Filtre As String = String.Empty
    ''' <summary>
    ''' Prefix of the ini keys that hold the sort of each list type, such as ListeAffaires_Sort.
    ''' </summary>
    Private tNom As String = String.Empty

    Private MCtrlPopupImg As New g_ctrl_ImageToolTip

    '_______________________________________________________________________________________________________ Publiques
    Public MiConditionGamme As Short
    Public MiConditionMatiere As Short
    Public MiConditionFamille As Short
    ''' <summary>
    ''' Picks the kind of article line: 0 for main lines, 1 for complementary lines, 2 for all. It
    ''' also keys the saved combo choice.
    ''' </summary>
    Public MoConditionLigne As Byte
    ''' <summary>
    ''' Stays True unless BoutonOk completes, so a form closed any other way reports a cancel.
    ''' </summary>
    Public MbAnnule As Boolean = True
    ''' <summary>
    ''' When True, the toolbar lets the user type a number or reference, and that typed value goes
    ''' back in MtKey.
    ''' </summary>
    Public MbSaisirValeur As Boolean

    ''' <summary>
    ''' Results for the caller: affair number, picked grid row, key text and client abbreviation.
    ''' </summary>
    Public GiNumero As Integer
    Public MiIndexRow As Integer
    Public MtRecherche As String
    Public MtKey As String
    ''' <summary>
    ''' Starting affair number passed in by the caller. InitNumero puts it in the number field after
    ''' formatting it with the 00/000000 mask.
    ''' </summary>
    Public MtNouvelleValeur As String
    Public GtTabrege As String
    ''' <summary>
    ''' Dates at or before this value are left blank in the grid, so null and placeholder dates show
    ''' as empty cells.
    ''' </summary>
    Private daMinDate As Date = "#01/01/1989#"

    ''' <summary>
    ''' Starting reference put into the reference field of the article list.
    ''' </summary>
    Public GtReference As String

    Public Enum dsiTypeListe As Integer
        dsiTypeListe_Affaires = 1
        dsiTypeListe_Clients = 2
        dsiTypeListe_Articles = 3
        dsiTypeListe_ArticlesLignes = 4
        dsiTypeListe_TextesDevis = 5
    End Enum

    ''' <summary>
    ''' Pairs an affair number with an iNumero2 value.
    ''' </summary>
    Private Class ClsAff
        Public Property lAffaire As Integer
        Public Property iNumero2 As Int16

        Sub New(lAffaire As Integer, iNumero2 As Int16)
            Me.lAffaire = lAffaire
            Me.iNumero2 = iNumero2
        End Sub

    End Class

#End Region

#Region "Form"

    ''' <summary>
    ''' FormClosing and TraiterTriFgListe both build the ini key from tNom plus _Sort or _SortOrder,
    ''' so the two must stay in step.
    ''' </summary>
    Private Sub FrmListe_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If iColSort = -1 Then
            ' Pas de tri pour memorisation
        Else
            Select Case MoTypeListe
                Case dsiTypeListe.dsiTypeListe_Affaires
                    tNom = "ListeAffaires"
                Case dsiTypeListe.dsiTypeListe_Clients
                    tNom = "ListeClients"
                Case dsiTypeListe.dsiTypeListe_Articles
                    tNom = "ListeArticles"
                Case dsiTypeListe.dsiTypeListe_ArticlesLignes
                    tNom = "ListeLignes"
                Case dsiTypeListe.dsiTypeListe_TextesDevis
                    tNom = "ListeTextes"
            End Select
            WriteIniStation(255, "Lists", tNom & "_Sort", CStr(iColSort))
            WriteIniStation(255, "Lists", tNom & "_SortOrder", CStr(iColSortOrder))
        End If
        ' Fermer la fenetre
        d_FrmModalUnLoad(Me)
    End Sub

    ''' <summary>
    ''' Builds the list type that MoTypeListe names. The Init routine has to run before InitNumero
    ''' and the sort step, because it sets tNom and the columns.
    ''' </summary>
    Private Sub v_frm_liste_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Paired with d_FrmModalUnLoad in FormClosing.
        d_FrmModalLoad(Me)

        d_DebutAttente(False)

        ' Menu flottant
        Me.Utb.Visible = MbSaisirValeur

        ' Mettre la meme icone que la fenetre mere
        Me.Icon = FrmMajAffaires.Icon

        ' Style visuel de la grille
        FgListe.VisualStyle = VisualStyle.Office2007Silver

        Select Case MoTypeListe
            Case dsiTypeListe.dsiTypeListe_Clients
                Call InitListeForClients()
            Case dsiTypeListe.dsiTypeListe_Affaires
                Call InitListeForAffaires()
            Case dsiTypeListe.dsiTypeListe_TextesDevis
                Call InitListeForTextesDevis()
            Case dsiTypeListe.dsiTypeListe_Articles
                Call InitListeForArticles()
            Case dsiTypeListe.dsiTypeListe_ArticlesLignes
                Call InitListForArticlesLignes()
        End Select

        ' Row 0 is the header, so OK is enabled only when at least one data row exists. The
        ' article list with typed input skips this, because InitListeForArticles already set OK
        ' from the starting text.
        If Not (MoTypeListe = dsiTypeListe.dsiTypeListe_Articles AndAlso MbSaisirValeur) Then BtnOk.Enabled = (FgListe.Rows.Count > 1)

        ' Each Init routine leaves a bare title such as "Clients" in Me.Text, and it is translated
        ' and prefixed here.
        Me.Text = d_TraduitTexte("Liste des") & " " & d_TraduitTexte(Me.Text)
        InitNumero()
        Call TraiterTriFgListe()
        Call d_FinAttente()
        bLoadOK = True

    End Sub

    ''' <summary>
    ''' Reads the saved sort for tNom and applies it when the column still exists. It then resets
    ''' both fields to -1, so FormClosing writes the ini only after the user sorts again.
    ''' </summary>
    Private Sub TraiterTriFgListe()

        ' Traitement automatique du tri de fgListe
        iColSort = ReadIniStation(255, "Lists", tNom & "_Sort", "-1")
        iColSortOrder = ReadIniStation(255, "Lists", tNom & "_SortOrder", "-1")
        If iColSort <> -1 And iColSort < FgListe.Cols.Count Then
            FgListe.Sort(CType(iColSortOrder, SortFlags), iColSort)
        End If
        iColSort = -1
        iColSortOrder = -1
        ' end TRAITEMENT SUR TRI

    End Sub
    ''' <summary>
    ''' CInt fails when MtNouvelleValeur holds non-numeric text; an empty value leaves the field
    ''' unchanged.
    ''' </summary>
    Private Sub InitNumero()
        TboxTool = Utb.Tools("id_numero")
        If Not String.IsNullOrEmpty(MtNouvelleValeur) Then
            TboxTool.Value = Format(CInt(MtNouvelleValeur), "00/000000")
        End If
    End Sub
    ''' <summary>
    ''' Brings back the filter choice saved by BoutonOk for the same MoConditionLigne; with no saved
    ''' entry it falls back to index 0, meaning all.
    ''' </summary>
    Private Sub InitCbo()
        Cbo = Utb.Tools("id_cbovoir")
        Cbo.SelectedIndex = CInt(ReadIniStation(255, "Divers", "ChoixListeArticles_" & CStr(MoConditionLigne), "0"))
    End Sub
    ''' <summary>
    ''' Builds three columns and then applies the saved combo filter at once, so the list opens
    ''' already filled by ComboCloseUp and TraiterRs.
    ''' </summary>
    Private Sub InitListForArticlesLignes()
        Dim atCol() As String = {"Reference", "Description"}

        For i As Integer = 0 To atCol.Length - 1
            FgListe.Cols(i).Caption = d_TraduitTexte(atCol(i))
        Next i

        Me.Text = "Articles"
        tNom = "ListeLignes"
        FgListe.Rows.Count = 1
        FgListe.Cols.Count = 3

        Me.Utb.Visible = True
        Me.Utb.Tools("id_creerclient").SharedProps.Visible = False

        Call InitCbo()
        Call ComboCloseUp(Cbo.SelectedIndex)

        FgListe.AutoSizeCols()

    End Sub

    ''' <summary>
    ''' Closing any toolbar dropdown reapplies the filter for the current combo index. TraiterRs
    ''' reloads the grid only when that index has changed.
    ''' </summary>
    Private Sub Utb_AfterToolCloseup(ByVal sender As Object, _
        ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) _
        Handles Utb.AfterToolCloseup
        Call ComboCloseUp(Cbo.SelectedIndex)
    End Sub
    ''' <summary>
    ''' Builds Filtre in three layers: matching on category, then on line kind, then on the combo's
    ''' usage choice. Each one joins with AND only if something is already there. For example,
    ''' MoConditionLigne 0, MiConditionGamme 3, no other conditions and Index 2 give "(iGamme=0 OR
    ''' iGamme=3) AND iUtilisation&lt;&gt;2 AND iUtilisation&lt;&gt;7 AND iUtilisation=3".
    ''' </summary>
    Private Sub ComboCloseUp(Index As Int16)

        Filtre = ""

        Select Case MoConditionLigne

            ' Main lines match on the iGamme/iMatiere/iFamille fields. A row with 0 in a field is
            ' generic and matches any condition.
            Case 0
                If MiConditionGamme <> 0 Then
                    If Filtre <> "" Then Filtre += " AND "
                    Filtre = Filtre + "(iGamme=0" & " OR iGamme=" & MiConditionGamme & ")"
                End If
                If MiConditionMatiere <> 0 Then
                    If Filtre <> "" Then Filtre += " AND "
                    Filtre = Filtre + "(iMatiere=0" & " OR iMatiere=" & MiConditionMatiere & ")"
                End If
                If MiConditionFamille <> 0 Then
                    If Filtre <> "" Then Filtre += " AND "
                    Filtre = Filtre + "(iFamille=0" & " OR iFamille=" & MiConditionFamille & ")"
                End If

            ' Complementary lines match on the *Compatible fields instead, with the same rule that
            ' 0 matches anything.
            Case 1
                If MiConditionGamme <> 0 Then
                    If Filtre <> "" Then Filtre += " AND "
                    Filtre = Filtre + "(iGammeCompatible=0" & " OR iGammeCompatible=" & MiConditionGamme & ")"
                End If
                If MiConditionMatiere <> 0 Then
                    If Filtre <> "" Then Filtre += " AND "
                    Filtre = Filtre + "(iMatiereCompatible=0" & " OR iMatiereCompatible=" & MiConditionMatiere & ")"
                End If
                If MiConditionFamille <> 0 Then
                    If Filtre <> "" Then Filtre += " AND "
                    Filtre = Filtre + "(iFamilleCompatible=0" & " OR iFamilleCompatible=" & MiConditionFamille & ")"
                End If
        End Select

        Select Case MoConditionLigne
            Case 0  ' Lignes principales
                If Filtre <> "" Then Filtre += " AND "
                Filtre += "iUtilisation<>2 AND iUtilisation<>7"
            Case 1  ' Lignes complementaires
                If Filtre <> "" Then Filtre += " AND "
                Filtre += "iUtilisation>1"
            ' Case 2, all lines, adds no usage clause.
            Case 2  ' Toutes
        End Select

        Select Case Index ' cbo
            Case 0 ' Tous
            Case 1 ' Chassis Seulement
                If Filtre <> "" Then Filtre += " AND "
                Filtre += "iUtilisation=0" 'ajouter and si filtre <> vide
            Case 2 ' Vitrage seulement
                If Filtre <> "" Then Filtre += " AND "
                Filtre += "iUtilisation=3"
            Case 3 'Tout sauf vitrage
                If Filtre <> "" Then Filtre += " AND "
                Filtre += "iUtilisation<>3"
            Case 4 ' Remarques
                If Filtre <> "" Then Filtre += " AND "
                Filtre += "(iUtilisation=5 OR iUtilisation=6)"
        End Select

        Call TraiterRs()

    End Sub
    ''' <summary>
    ''' The Static index lasts across calls on the form, so the grid is rebuilt only when the combo
    ''' choice changes. Its starting value of -1 makes sure the first call fills the grid.
    ''' </summary>
    Private Sub TraiterRs()

        Static iSelectedIndex As Int16 = -1

        If Cbo.SelectedIndex > -1 Then
            If iSelectedIndex <> Cbo.SelectedIndex Then

                FgListe.Rows.Count = 1

                Select Case MoTypeListe

                    Case dsiTypeListe.dsiTypeListe_ArticlesLignes
                        ' Filtre uses DataTable.Select syntax against the cached article table. An
                        ' empty Filtre returns every row.
                        ListArt = DataTableArticles.Select(Filtre).ToList
                        Dim Drw As DataRow
                        Dim row As C1.Win.C1FlexGrid.Row
                        For Each Drw In ListArt
                            row = Me.FgListe.Rows.Add
                            row(0) = Drw!tReference
                            row(1) = Drw!mDescription
                            ' The drawing id is stored on the row. FgListe_MouseMove uses it to
                            ' find the article's image in DataTableDessins.
                            row.UserData = Val(Drw!tDessin)
                        Next

                End Select
            End If
        End If
        ' Clears any typed number whenever the list is refiltered.
        If Not TboxTool Is Nothing Then TboxTool.Value = String.Empty
        iSelectedIndex = Cbo.SelectedIndex
        BtnOk.Enabled = (FgListe.Rows.Count > 1)

    End Sub
    ''' <summary>
    ''' Keeps only the first two columns visible and captions them in order; j counts visible
    ''' columns only, so atCol lines up with them.
    ''' </summary>
    Private Sub InitListeForArticles()

        Dim atCol() As String = {"Reference", "Description"}
        Dim i As Integer
        Dim j As Integer = 0

        Me.Text = "Articles"
        tNom = "ListeArticles"
        For i = 0 To FgListe.Cols.Count - 1                 ' Rendre les colonnes invisibles
            If i > 1 Then
                FgListe.Cols(i).Visible = False
            End If
        Next
        For i = 0 To FgListe.Cols.Count - 1                 ' Rennomer les colonnes visibles
            If FgListe.Cols(i).Visible Then
                FgListe.Cols(i).Caption = d_TraduitTexte(atCol(j))
                j += 1
            End If
        Next

        ' Visible dans tous les cas
        FgListe.Cols.Count += 1
        FgListe.AutoSizeCols()

        ' Pas de menu flottant
        Utb.Visible = False
        ' recherche par numero ou par reference
        If MbSaisirValeur Then
            ' Menu flottant devenu inutile
            Utb.Tools("id_cbovoir").SharedProps.Visible = False
            ' saisir le début de la référence
            Utb.Tools("id_reference").SharedProps.Visible = True
            ' Starts the reference field with the reference passed by the caller; OK then depends
            ' only on whether MtNouvelleValeur has text.
            DirectCast(Utb.Tools("id_reference"), Infragistics.Win.UltraWinToolbars.TextBoxTool).Text = GtReference

            Utb.Tools("id_creerclient").SharedProps.Visible = False
            Utb.Visible = True
            ' Activer le bouton ok si saisie non vide
            BtnOk.Enabled = (MtNouvelleValeur.Trim.Length > 0)
        End If

    End Sub
    Private Sub RemplirFgListe(Sql As String, Optional bListeAffaire As Boolean = False)

        Dim row As C1.Win.C1FlexGrid.Row
        Dim x As OleDbCommand
        Dim r As OleDbDataReader
        Dim bCorrespondance As Dictionary(Of Integer, String)
        Dim iFabrication1, iFabrication2, lAffaire As Integer
        Dim Bkey As Byte

        Dim dicAff As New Dictionary(Of Integer, Object)

        bCorrespondance = New Dictionary(Of Integer, String)

        x = New OleDbCommand("SELECT lAffaire, iNumero2 FROM tbl_Lignes ORDER BY lAffaire", GcnVelox)
        r = x.ExecuteReader

        While r.Read
            If lAffaire <> r.GetValue(0) Then
                iFabrication1 = 0
                iFabrication2 = 0
                lAffaire = r.GetValue(0)
            End If
            If r.GetValue(1) = 0 Then
                iFabrication1 += 1
            Else
                iFabrication2 += 1
            End If
            If dicAff.ContainsKey(r.GetValue(0)) Then
                dicAff(r.GetValue(0)) = {iFabrication1, iFabrication2}
            Else
                dicAff.Add(r.GetValue(0), {iFabrication1, iFabrication2})
            End If
        End While
        ' The first reader has to be closed before a second reader runs on the same connection
        ' GcnVelox.
        r.Close()

        x = New OleDbCommand(Sql, GcnVelox)
        r = x.ExecuteReader
        Try

        While r.Read

            row = FgListe.Rows.Add

            For Index As Byte = 0 To r.VisibleFieldCount - 1
                ' Date fields are stored as DateTime so the typed date columns sort by date; nulls
                ' and dates not later than daMinDate stay empty.
                If r.GetFieldType(Index) Is GetType(DateTime) Then
                    If Not r.IsDBNull(Index) AndAlso r.GetDateTime(Index) > daMinDate Then
                        row(Index) = r.GetDateTime(Index)
                    End If
                Else
                    If bListeAffaire Then
                        Select Case Index
                            Case 0
                                ' The affair number is shown with the same 00/000000 mask as the
                                ' number field; BoutonOk removes the "/" to get the integer back.
                                row(Index) = Format(CInt(r.GetValue(Index)), "00/000000")
                            Case 2
                                ' The state code is turned into its label through ReadFlag, with
                                ' each code's label cached in bCorrespondance so each code is
                                ' looked up once.
                                Bkey = r.GetValue(Index)
                                If Not bCorrespondance.ContainsKey(Bkey) Then
                                    bCorrespondance.Add(Bkey, ReadFlag("E_Affaires_TexteEtat" & Bkey))
                                End If
                                row(Index) = bCorrespondance.Item(Bkey)

                            Case Else
                                ' Appending String.Empty turns DBNull into an empty string, so
                                ' null fields give blank cells.
                                row(Index) = r.GetValue(Index) & String.Empty
                        End Select
                    Else
                        row(Index) = r.GetValue(Index) & String.Empty
                    End If
                End If
            Next

            If bListeAffaire Then
                If dicAff.ContainsKey(r.GetValue(0)) Then
                    Dim Value As Integer() = dicAff.Item(r.GetValue(0))
                    ' The affair grid has two more columns than the SELECT has fields; NbLignes
                    ' and NbOptions take the counts from the first pass.
                    row(FgListe.Cols.Count - 2) = Value(0)
                    row(FgListe.Cols.Count - 1) = Value(1)
                Else
                    row(FgListe.Cols.Count - 2) = 0
                    row(FgListe.Cols.Count - 1) = 0
                End If
            End If
        End While
        Finally
            r.Close()
            x.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' BeginUpdate and EndUpdate stop the grid from redrawing while the rows are added and the
    ''' columns are formatted.
    ''' </summary>
    Private Sub InitListeForAffaires()

        Dim sReq As String
        Dim atCol() As String = {"Numero", "Client", "Etat", "Responsable", "Reference", _
                                "Reference2", "Date Creation", "Date Modification", "Date Devis", "NbLignes", "NbOptions"}
        Me.Text = "Affaires"
        tNom = "ListeAffaires"
        FgListe.BeginUpdate()
        FgListe.Cols.Count = atCol.Length
        For i As Integer = 0 To atCol.Length - 1
            FgListe.Cols(i).Caption = d_TraduitTexte(atCol(i))
        Next

        sReq = "SELECT lNumero, tClient, oEtat, tResponsable, tReference, tReference2, dCreation, dModification, dDevis FROM tbl_Affaires ORDER BY lNumero"

        Call RemplirFgListe(sReq, True)

        FgListe.Cols(0).Format = "00/000000"
        FgListe.Cols(6).EditMask = "00/00/0000 90:00:00" ' 00/00/0000 90:00:00;- pour les date invalide
        FgListe.Cols(7).EditMask = "00/00/0000 90:00:00"
        FgListe.Cols(8).EditMask = "00/00/0000 90:00:00"

        FgListe.Cols(6).Format = "G"
        FgListe.Cols(7).Format = "G"
        FgListe.Cols(8).Format = "G"

        ' Typing columns 6 to 8 as Date lets sorting and the "G" format handle them as dates
        ' rather than text.
        FgListe.Cols(6).DataType = GetType(Date)
        FgListe.Cols(7).DataType = GetType(Date)
        FgListe.Cols(8).DataType = GetType(Date)

        ' Each list adds one empty trailing column after filling, so that column is not sized by
        ' AutoSizeCols.
        FgListe.Cols.Count += 1
        FgListe.AutoSizeCols()

        ' Sorts on column 0; TraiterTriFgListe may replace this order with the saved sort straight
        ' after.
        FgListe.Sort(SortFlags.Ascending, 0)

        FgListe.EndUpdate()
        Utb.Tools("id_numero").SharedProps.Visible = True
        Utb.Tools("id_reference").SharedProps.Visible = False
        Utb.Tools("id_cbovoir").SharedProps.Visible = False
        Utb.Tools("id_creerclient").SharedProps.Visible = False

    End Sub

    ''' <summary>
    ''' Same pattern as the affair list without the line counts: RemplirFgListe is called with
    ''' bListeAffaire False, so every field is copied as text.
    ''' </summary>
    Private Sub InitListeForClients()

        Dim atCol() As String = {"Abrege", "Nom", "Contact", "Telephone", "Telefax", "Mobile", "Adresse", "Adresse2", "Code Postal", "Localite"}
        Dim sReq As String
        Dim iCpt As Integer = 0

        Me.Text = "Clients"
        tNom = "ListeClients"
        FgListe.BeginUpdate()
        FgListe.Cols.Count = atCol.Length
        For iCpt = 0 To atCol.Length - 1
            FgListe.Cols(iCpt).Caption = d_TraduitTexte(atCol(iCpt))
        Next

        sReq = "SELECT tAbrege, tNom, tContact, tTelephone, tTeleFax, tMobile, tAdresse, tAdresse_2, tCodePostal, tLocalite " & _
                "FROM tbl_Clients ORDER BY tAbrege"

        Call RemplirFgListe(sReq)

        FgListe.Cols.Count += 1
        FgListe.AutoSizeCols()
        FgListe.EndUpdate()

        ' Menu flottant
        Utb.Tools("id_creerclient").SharedProps.Visible = True
        Utb.Tools("id_cbovoir").SharedProps.Visible = False
        Utb.Tools("id_reference").SharedProps.Visible = False

    End Sub

    ''' <summary>
    ''' Sets only columns and captions; the Me.Text set at the start is replaced a few lines later
    ''' by "Textes", which Load translates and prefixes.
    ''' </summary>
    Private Sub InitListeForTextesDevis()

        Dim atCol() As String = Nothing
        Dim i As Integer

        Me.Text = d_TraduitTexte("Liste des") & " " & d_TraduitTexte("Textes")
        atCol = New String() {"Id", "Nom", "Description", "Traduction", "Exemplaires", "TypeMiseEnPage"}
        FgListe.Cols.Count = atCol.Length
        For i = 0 To atCol.Length - 1                                           ' nom des colonnes
            FgListe.Cols(i).Caption = d_TraduitTexte(atCol(i))
        Next
        Me.Text = "Textes"
        tNom = "ListeTextes"
        Utb.Tools("id_creerclient").SharedProps.Visible = False
        FgListe.Cols.Count += 1
        FgListe.AutoSizeCols()
        Utb.Visible = False

    End Sub

    ''' <summary>
    ''' Selects the grid row whose reference contains the typed text, ignoring case. Among matches,
    ''' the one first in alphabetical order wins, not the first in grid order. With no match it
    ''' selects the first data row if there is one.
    ''' </summary>
    Private Sub FindReference()

        ' Retrouver un article par sa référence

        Dim arh As String = String.Empty
        Dim row As C1.Win.C1FlexGrid.Row = Nothing

        Dim TextboxTool As Infragistics.Win.UltraWinToolbars.TextBoxTool = Utb.Tools("id_reference")
        If Not TextboxTool Is Nothing AndAlso TextboxTool.SharedProps.Caption.Trim.Length > 0 Then

            If MoTypeListe = dsiTypeListe.dsiTypeListe_Articles Then
                arh = TextboxTool.Text.Trim.ToUpper

                row = (From Elt As C1.Win.C1FlexGrid.Row In FgListe.Rows
                       Where Elt.Item(0).ToString.ToUpper.Contains(arh)
                       Order By Elt(0)
                       Select Elt).FirstOrDefault

                If Not row Is Nothing Then
                    FgListe.Select(row.Index, 0)
                Else
                    If FgListe.Rows.Count > 1 Then
                        FgListe.Select(1, 0)
                    Else
                        BtnOk.Enabled = False
                    End If
                End If
            End If
        End If
        ' This final assignment sets OK from the typed text alone, whatever the branches above
        ' did.
        BtnOk.Enabled = Not TextboxTool Is Nothing AndAlso Len(TextboxTool.Text.Trim) > 0

    End Sub

    ''' <summary>
    ''' Late-bound so it accepts both the grid's KeyEventArgs and the toolbar's ToolKeyEventArgs,
    ''' which both expose KeyCode. Enter confirms only when OK is enabled; Escape cancels.
    ''' </summary>
    Private Sub KeysDown(ByRef e As Object)
        If e.KeyCode = Keys.Return Then
            If BtnOk.Enabled Then Call BoutonOk()
        ElseIf e.KeyCode = Keys.Escape Then
            Call BoutonFermer()
        End If
    End Sub

    Private Sub FgListe_KeyDown(sender As Object, _
                        e As System.Windows.Forms.KeyEventArgs) _
                        Handles FgListe.KeyDown

        Call KeysDown(e)

    End Sub

    ''' <summary>
    ''' Keeps the toolbar input in step with the selected data row: the affair number when typing is
    ''' allowed, and the reference for articles. Row 0, the header, is excluded.
    ''' </summary>
    Private Sub FgListe_AfterRowColChange(sender As Object, e As C1.Win.C1FlexGrid.RangeEventArgs) Handles FgListe.AfterRowColChange

        If bLoadOK Then
            Select Case MoTypeListe
                Case dsiTypeListe.dsiTypeListe_Affaires
                    If MbSaisirValeur Then
                        'Valider la saisie
                        If FgListe.Rows.Count > 1 Then
                            If FgListe.Row > 0 And FgListe.Row < FgListe.Rows.Count Then
                                DirectCast(TboxTool, Infragistics.Win.UltraWinToolbars.MaskedEditTool).Value = FgListe.Item(FgListe.Row, 0)
                            End If
                        End If
                    End If
                Case dsiTypeListe.dsiTypeListe_Articles
                    'Recopier la valeur
                    If FgListe.Rows.Count > 1 Then
                        If FgListe.Row > 0 And FgListe.Row < FgListe.Rows.Count Then
                            DirectCast(Utb.Tools("id_reference"), Infragistics.Win.UltraWinToolbars.TextBoxTool).Text = FgListe.Item(FgListe.Row, 0)
                        End If
                    End If
                Case Else

            End Select
        End If
    End Sub

    Private Sub FgListe_MouseEnterCell(sender As Object, e As C1.Win.C1FlexGrid.RowColEventArgs) Handles FgListe.MouseEnterCell
        Mi_Row = e.Row
    End Sub
    Private Sub FgListe_MouseLeaveCell(sender As Object, e As C1.Win.C1FlexGrid.RowColEventArgs) Handles FgListe.MouseLeaveCell
        Mi_Row = -1
    End Sub

    ''' <summary>
    ''' The way the result is stored depends on the list. Clients and articles give MiIndexRow as a
    ''' zero-based data index (grid row - 1) plus the first column in GtTabrege. Affairs give
    ''' GiNumero from the masked number without its slash, and MtKey from the typed number if there
    ''' is one. Article lines and texts keep the grid row index and return column 0 in MtKey, and
    ''' report an error when the header row is selected.
    ''' </summary>
    Private Sub BoutonOk()

        If FgListe.Rows.Count > 1 Then
            Select Case MoTypeListe
                Case dsiTypeListe.dsiTypeListe_Clients, dsiTypeListe.dsiTypeListe_Articles    ' Cle = Abrege
                    MiIndexRow = FgListe.Row - 1
                    GtTabrege = FgListe.Item(FgListe.Row, 0)
                    If MbSaisirValeur Then      ' Cle = Numero
                        MtKey = DirectCast(Utb.Tools("id_reference"), Infragistics.Win.UltraWinToolbars.TextBoxTool).Text
                    End If

                Case dsiTypeListe.dsiTypeListe_Affaires
                    GiNumero = FgListe.Item(FgListe.Row, 0).ToString.Replace("/", "")
                    If MbSaisirValeur Then
                        If Not IsDBNull(TboxTool.Value) Then
                            MtKey = TboxTool.Value
                        Else
                            MtKey = GiNumero
                        End If
                    End If

                Case dsiTypeListe.dsiTypeListe_ArticlesLignes, dsiTypeListe.dsiTypeListe_TextesDevis     ' Cle = Reference
                    MiIndexRow = FgListe.Row
                    If MiIndexRow > 0 Then
                        MtKey = FgListe.Rows(MiIndexRow).Item(0)
                        If MoTypeListe = dsiTypeListe.dsiTypeListe_ArticlesLignes Then
                            If Not Cbo Is Nothing Then
                                ' Saves the combo choice for this kind of line; InitCbo brings it
                                ' back next time.
                                WriteIniStation(255, "Divers", "ChoixListeArticles_" & CStr(MoConditionLigne), CStr(Cbo.SelectedIndex))
                            End If
                        End If
                    Else
                        MessageBox.Show(d_TraduitTexte("SelectionnerArticle!"), Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
            End Select
            MbAnnule = False
            ' Ending the dialog hides the form, not disposing it, so the caller can still read
            ' GiNumero, MtKey, GtTabrege and MiIndexRow. MbAnnule is cleared only here.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        End If

    End Sub

    ''' <summary>
    ''' Uses the hovered row, not the selected one, so double-clicking the header (row 0) or outside
    ''' any cell (-1) does nothing.
    ''' </summary>
    Private Sub FgListe_DoubleClick(sender As Object, e As System.EventArgs) Handles FgListe.DoubleClick
        If Mi_Row = 0 Or Not FgListe.IsCellValid(Mi_Row, 0) Then Exit Sub
        Call BoutonOk()
    End Sub

    Private Sub BtnOk_Click(sender As Object, e As System.EventArgs) Handles BtnOk.Click
        Call BoutonOk()
    End Sub

    ''' <summary>
    ''' Resets the outputs so a caller that reads them after a cancel finds no stale selection.
    ''' </summary>
    Private Sub BoutonFermer()
        MbAnnule = True
        MiIndexRow = -1
        GtTabrege = String.Empty
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    Private Sub BtnFermer_Click(sender As Object, e As System.EventArgs) Handles BtnFermer.Click
        Call BoutonFermer()
    End Sub

    ''' <summary>
    ''' Places the caret at the start of the masked affair number when editing starts.
    ''' </summary>
    Private Sub Utb_BeforeToolEnterEditMode(sender As Object, e As Infragistics.Win.UltraWinToolbars.BeforeToolEnterEditModeEventArgs) Handles Utb.BeforeToolEnterEditMode

        Dim Numero As Infragistics.Win.UltraWinToolbars.MaskedEditTool

        If MoTypeListe = dsiTypeListe.dsiTypeListe_Affaires Then
            Numero = e.Tool
            Numero.SelectionStart = 0
            Numero.SelectionLength = 0
        End If

    End Sub

    Private Sub Utb_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Utb.ToolClick
        If e.Tool.Key.Equals("id_creerclient") Then
            ' When FrmMajAffaires.NewClient returns True, this list closes with a cancel result.
            If FrmMajAffaires.NewClient Then Call BoutonFermer()
        End If
    End Sub
    Private Sub Utb_ToolKeyDown(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolKeyEventArgs) Handles Utb.ToolKeyDown
        ' Enter and Escape typed in the toolbar are passed to KeysDown except in the article-lines
        ' list.
        If MoTypeListe <> dsiTypeListe.dsiTypeListe_ArticlesLignes Then
            Call KeysDown(e)
        End If
    End Sub

    Private Sub Utb_ToolValueChanged(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles Utb.ToolValueChanged

        If bLoadOK Then
            Select Case MoTypeListe
                Case dsiTypeListe.dsiTypeListe_Articles
                    FindReference()
                Case dsiTypeListe.dsiTypeListe_Affaires
                    ' For affairs, OK requires a non-null masked value whose digits, once the "/"
                    ' is removed, form a number above zero.
                    BtnOk.Enabled = (Not IsDBNull(TboxTool.Value) AndAlso TboxTool.Value.ToString.Length > 0 AndAlso CInt(TboxTool.Value.ToString.Replace("/", "")) > 0)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Remembers the latest user sort; FormClosing saves it for this list type.
    ''' </summary>
    Private Sub FgListe_AfterSort(sender As Object, e As C1.Win.C1FlexGrid.SortColEventArgs) Handles FgListe.AfterSort
        iColSort = e.Col
        iColSortOrder = e.Order
    End Sub

    ''' <summary>
    ''' Only the article-lines list reacts to hovering. On a row it reads the drawing id saved in
    ''' UserData, looks up that drawing's bytes in DataTableDessins, works out a screen point 10
    ''' pixels right of and below the cursor, and selects the hovered row. Off any cell it hides the
    ''' image popup.
    ''' </summary>
    Private Sub FgListe_MouseMove(sender As Object, _
                                  e As System.Windows.Forms.MouseEventArgs) Handles FgListe.MouseMove

        If MoTypeListe <> dsiTypeListe.dsiTypeListe_ArticlesLignes Then Exit Sub

        If Mi_Row <> -1 Then

            ' L'affichage de l'image n'est pas satisfaisant :
            ' - l'image est sous la souris 
            Dim iIdDessin As Integer = FgListe.Rows(Mi_Row).UserData

            Dim RowDess = DataTableDessins.AsEnumerable.Where(Function(Dess) Dess.IdDessin = iIdDessin)

            Dim BinBMP() As Byte = (From Dess In RowDess Select Bin = Dess.binBMP).FirstOrDefault

            Dim ptLoc As Point = FgListe.PointToScreen(e.Location)
            ptLoc.Offset(10, 10) : 'la position de l'image est 10 pixels à droite et 10 pixels en dessous de la position du curseur

            FgListe.Row = Mi_Row

        Else

            MCtrlPopupImg.Tooltip_Hide()

        End If
    End Sub

    ''' <summary>
    ''' Hides the image popup when the mouse leaves the article-lines grid.
    ''' </summary>
    Private Sub FgListe_MouseLeave(sender As Object, e As System.EventArgs) Handles FgListe.MouseLeave
        If MoTypeListe = dsiTypeListe.dsiTypeListe_ArticlesLignes Then
            MCtrlPopupImg.Tooltip_Hide()
        End If
    End Sub

#End Region

End Class
