' Maintains client records in a modal form: a property grid (UpropClient) shows one client row at
' a time, and toolbar buttons create, open, save, delete and step through clients.
' ListAbregeClients holds every stored abbreviation in sorted order and IndiceClient is the
' current position in it; each move reloads DataTableClients through TableAdapterClients for the
' chosen abbreviation, and AfficherClient copies the row into the grid. Grid edits stay in the
' grid until a save, when GridToClient copies them into Client and the adapter writes an insert or
' an update. Every move, new record and close first passes through AnnulerDeplacement, which
' offers to save pending edits and can stop the action. When GbDepuisAffaire is set the form opens
' on a blank client with navigation hidden, and a successful save returns the stored abbreviation
' in GtAbrge and closes the form.
Imports System.Data.OleDb
Imports Velox300
Imports Infragistics.Win.UltraWinToolbars

Public Class FrmMajClients
    ''' <summary>
    ''' Grid row keys: InitUpropClients creates the rows under these keys, and AfficherClient,
    ''' GridToClient and the edit handler address cells by them, so a key changed in one place must
    ''' match all the others.
    ''' </summary>
    Private Const Mt_Grid_TitreGeneral As String = "titGeneral"
    Private Const Mt_Grid_Abrege As String = "tAbrege"
    Private Const Mt_Grid_Nom As String = "tNom"
    Private Const Mt_Grid_Tel As String = "tTel"
    Private Const Mt_Grid_Mobile As String = "tMobile"
    Private Const Mt_Grid_Email As String = "tEmail"
    Private Const Mt_Grid_Fax As String = "tFax"
    Private Const Mt_Grid_Appellation As String = "cboAppellation"
    Private Const Mt_Grid_Contact As String = "tContact"
    Private Const Mt_Grid_Adresse1 As String = "tAdr1"
    Private Const Mt_Grid_Adresse2 As String = "tAdr2"
    Private Const Mt_Grid_CodePostal As String = "tCP"
    Private Const Mt_Grid_Localite As String = "tLocalite"
    Private Const Mt_Grid_TitreDivers As String = "titDivers"
    Private Const Mt_Grid_Remise As String = "nRemise"
    Private Const Mt_Grid_Coeff As String = "nCoeff"
    Private Const Mt_Grid_RefExterne As String = "tRefExterne"
    Private Const Mt_Grid_Tel1 As String = "tTel1"
    Private Const Mt_Grid_Tel2 As String = "tTel2"
    Private Const Mt_Grid_Tel3 As String = "tTel3"
    Private Const Mt_Grid_Tel4 As String = "tTel4"
    Private Const Mt_Grid_Divers1 As String = "cboDivers1"
    Private Const Mt_Grid_Divers2 As String = "cboDivers2"
    Private Const Mt_Grid_Divers3 As String = "cboDivers3"
    Private Const Mt_Grid_Divers4 As String = "cboDivers4"

    ''' <summary>
    ''' Suffix appended after the 20-character padded abbreviation to build the stored key: "/" plus
    ''' the last two digits of GoNumeroSite, or two spaces when there is no positive site number. It
    ''' is set in the Load handler before any save can run.
    ''' </summary>
    Private tSite As String
    ''' <summary>
    ''' Caption captured at load; AfficherClient and NouveauClient rebuild Me.Text from it plus the
    ''' current abbreviation or the new-record text.
    ''' </summary>
    Private OldCaption As String
    ''' <summary>
    ''' Stored abbreviation of the displayed client as last shown by AfficherClient;
    ''' InitSauverClient compares it with the grid value to tell a plain update from a rename.
    ''' </summary>
    Private OldTabrege As String = String.Empty
    Private tAbregeEnCours As String

    ''' <summary>
    ''' True while a blank unsaved row is shown; SupprimerClient refuses to delete in that state.
    ''' </summary>
    Private bAjout As Boolean
    ''' <summary>
    ''' Selects insert (True) or update (False) when saving, and whether Annuler restarts a blank
    ''' row or redisplays the stored one.
    ''' </summary>
    Private bNewClient As Boolean
    ''' <summary>
    ''' Set once the grid has been edited with a non-blank abbreviation; AnnulerDeplacement prompts
    ''' only while it is True.
    ''' </summary>
    Private bModification As Boolean
    ''' <summary>
    ''' Results for the caller that opened the form: GtAbrge receives the stored abbreviation, and
    ''' GbAnnule turns False only when a save succeeds with GbDepuisAffaire set. The caller sets
    ''' GbDepuisAffaire before showing the form.
    ''' </summary>
    Public GtAbrge As String = String.Empty
    Public GbAnnule As Boolean = True
    Public GbDepuisAffaire As Boolean


    ''' <summary>
    ''' Row currently displayed. For a new client it is a detached row from Newtbl_ClientsRow that
    ''' is added to DataTableClients only when saved.
    ''' </summary>
    Private Client As tbl_ClientsRow
    ''' <summary>
    ''' Every stored abbreviation in database order, rebuilt by RemplirListClients; entries carry
    ''' padding and site suffix exactly as stored.
    ''' </summary>
    Private ListAbregeClients As List(Of String)
    ''' <summary>
    ''' Position of the displayed client in ListAbregeClients, used by the start, previous, next and
    ''' end buttons.
    ''' </summary>
    Private IndiceClient As Integer

#Region "Init grille client"

    ''' <summary>
    ''' Builds the grid rows in display order under the key constants. prop_Init must come first and
    ''' prop_End last, and the keys created here are the ones every other method reads and writes.
    ''' </summary>
    Private Sub InitUpropClients()
        Dim tTitre As String
        Dim tLibreClients(3) As String

        UpropClient.prop_Init(d_ctrl_Properties.evralixProp_TypeAffichage.Autre, False, False, False, d_ctrl_Properties.evralixProp_ViewMode.Automatic)

        UpropClient.prop_AddTitle("General",
                                  Mt_Grid_TitreGeneral,
                                  Nothing)

        ' Length 23 leaves room for a 20-character padded abbreviation plus a three-character site
        ' suffix such as /07, which is the form AfficherClient displays for stored clients.
        UpropClient.prop_AddAlphanumeric("Abrege",
                                         Mt_Grid_Abrege,
                                         Nothing, "", 23)


        UpropClient.prop_AddAlphanumeric("Nom",
                                         Mt_Grid_Nom,
                                         Nothing, "", 40)

        UpropClient.prop_AddAlphanumeric("Tel",
                                         Mt_Grid_Tel,
                                         Nothing, "", 20)

        UpropClient.prop_AddAlphanumeric("Mobile",
                                         Mt_Grid_Mobile,
                                         Nothing, "", 20)

        UpropClient.prop_AddAlphanumeric("Email",
                                         Mt_Grid_Email,
                                         Nothing, "", 255)

        UpropClient.prop_AddAlphanumeric("Fax",
                                         Mt_Grid_Fax,
                                         Nothing, "", 20)

        ' The item list comes from zListeAppellations as a pipe-delimited string whose leading
        ' pipe gives an empty first entry.
        UpropClient.prop_AddCombo("Appellation",
                                  Mt_Grid_Appellation,
                                  Nothing, "",
                                  0,
                                  zListeAppellations())

        UpropClient.prop_AddAlphanumeric("Contact",
                                         Mt_Grid_Contact,
                                         Nothing, "", 40)

        UpropClient.prop_AddAlphanumeric("Adresse",
                                         Mt_Grid_Adresse1,
                                         Nothing, "", 40)


        UpropClient.prop_AddAlphanumeric("",
                                         Mt_Grid_Adresse2,
                                         Nothing, "", 40)

        UpropClient.prop_AddAlphanumeric("Code Postal",
                                         Mt_Grid_CodePostal,
                                         Nothing, "", 10)

        UpropClient.prop_AddAlphanumeric("Localite",
                                         Mt_Grid_Localite,
                                         Nothing, "", 40)

        UpropClient.prop_AddTitle("Divers",
                                  Mt_Grid_TitreDivers,
                                  Nothing)

        UpropClient.prop_AddNumeric("Remise",
                                    Mt_Grid_Remise,
                                    Nothing, 0, "0.00",
                                    0,
                                    999)

        UpropClient.prop_AddNumeric("CoefficientVente",
                                    Mt_Grid_Coeff,
                                    Nothing, 0, "0.00",
                                    0,
                                    999)

        UpropClient.prop_AddAlphanumeric("Reference externe",
                                         Mt_Grid_RefExterne,
                                         Nothing, "", 20)

        UpropClient.prop_AddAlphanumeric("Tel1",
                                         Mt_Grid_Tel1,
                                         Nothing, "", 20)

        UpropClient.prop_AddAlphanumeric("Tel2",
                                         Mt_Grid_Tel2,
                                         Nothing, "", 20)

        UpropClient.prop_AddAlphanumeric("Tel3",
                                         Mt_Grid_Tel3,
                                         Nothing, "", 20)


        UpropClient.prop_AddAlphanumeric("Tel4",
                                         Mt_Grid_Tel4,
                                         Nothing, "", 20)


        ' Labels for the four free combos: each uses the flag E_Clients_Divers1 to
        ' E_Clients_Divers4 when it is not empty, else the text d_TraduitTexte returns for Libre 1
        ' to Libre 4. Example: with E_Clients_Divers2 unset, the second label becomes the result
        ' for "Libre 2".
        For i As Integer = 0 To tLibreClients.Length - 1
            tTitre = CStr(ReadFlag("E_Clients_Divers" & CStr(i + 1)))
            If String.IsNullOrEmpty(tTitre) Then
                tTitre = d_TraduitTexte("Libre " & CStr(i + 1))
            End If
            tLibreClients(i) = tTitre
        Next


        ' Each free combo is labelled with a leading asterisk and lists the DataTableDivers
        ' entries of origin DI1 to DI4 in turn; AfficherClient and GridToClient pair them with
        ' tDivers_1 to tDivers_4.
        UpropClient.prop_AddCombo("*" & tLibreClients(0),
                                  Mt_Grid_Divers1,
                                  Nothing, "",
                                  0,
                                  zListeLibre("DI1"))

        UpropClient.prop_AddCombo("*" & tLibreClients(1),
                                  Mt_Grid_Divers2,
                                  Nothing, "",
                                  0,
                                  zListeLibre("DI2"))

        UpropClient.prop_AddCombo("*" & tLibreClients(2),
                                  Mt_Grid_Divers3,
                                  Nothing, "",
                                  0,
                                  zListeLibre("DI3"))

        UpropClient.prop_AddCombo("*" & tLibreClients(3),
                                  Mt_Grid_Divers4,
                                  Nothing, "",
                                  0,
                                  zListeLibre("DI4"))

        UpropClient.prop_End()


    End Sub

#End Region

#Region "Supprimer"

    ''' <summary>
    ''' Deletes the displayed client after confirmation. It is refused for an unsaved new row, and
    ''' also when the client matches the one chosen in the affair form's cboClient combo, compared
    ''' trimmed and case-insensitively.
    ''' </summary>
    Private Sub SupprimerClient()
        Dim bRetour As Boolean
        Dim tAbrege As String
        Dim oW1 As tbl_ClientsRow
        Dim tMess As String
        Dim tAbregeCombo As String

        tMess = d_TraduitTexte("ConfirmerSuppression?")
        ' Read before any check, so the comparison uses the client currently chosen in
        ' FrmMajAffaires' grid.
        tAbregeCombo = FrmMajAffaires.upropAffaire.prop_ReadText("cboClient", 0)

        If Me.bAjout = False Then
            'Verif si client utilisé en gestion
            tAbrege = CStr(UpropClient.prop_ReadValue(Mt_Grid_Abrege, 0))
            DataTableClients = TableAdapterClients.GetDataBytAbrege(tAbrege)

            oW1 = DataTableClients.FindBytAbrege(tAbrege)
            If Not oW1.tAbrege.Trim.ToUpper.Equals(tAbregeCombo.Trim.ToUpper) Then
                bRetour = d_Message(tMess, "", Msg_Icons.Question, d_mod_Messages.Msg_Buttons.YesNo, d_mod_Messages.Msg_DefaultButtons.Default_Button2, d_mod_Messages.Msg_Style.Application) = MsgBoxResult.Yes
                If bRetour Then
                    ' Delete only marks the row as Deleted; the Update call sends just the deleted
                    ' rows to the database, and the row is then removed from the local table if it
                    ' is still there.
                    oW1.Delete()
                    TableAdapterClients.Update(DataTableClients.GetChanges(DataRowState.Deleted))
                    If DataTableClients.Contains(oW1) Then
                        DataTableClients.Removetbl_ClientsRow(oW1)
                    End If
                    ' Removed here so the count check below sees the deletion before
                    ' RemplirListClients reloads the list from the database.
                    If ListAbregeClients.Contains(tAbrege) Then
                        ListAbregeClients.Remove(tAbrege)
                    End If
                    ' With no clients left the form switches to a blank new row and turns off
                    ' forward navigation.
                    If ListAbregeClients.Count = 0 Then
                        NouveauClient()
                        Me.Utb.Tools.Item("id_fin").SharedProps.Enabled = False
                        Me.Utb.Tools.Item("id_suivant").SharedProps.Enabled = False
                    End If
                    ' After the reload, zSuivant steps one past the current IndiceClient, clamped
                    ' to the last entry, and shows that client.
                    RemplirListClients()
                    zSuivant()
                End If
            Else
                tMess = d_TraduitTexte("SuppressionInterdite!Affaires.")
                d_MessageOk(tMess, "", Msg_Icons.Information)
            End If
        Else
            tMess = d_TraduitTexte("SuppressionInterdite!Ajout")
            d_MessageOk(tMess, "", Msg_Icons.Information)
        End If

    End Sub

#End Region

#Region "nouveau"


    ''' <summary>
    ''' Opens the client list dialog and shows the client picked there. The pending-edit prompt runs
    ''' first; if it stops the move, the dialog is not shown.
    ''' </summary>
    Private Sub zOuvrir()
        Dim TbrgNew As String

        If AnnulerDeplacement() = False Then
            With FrmListe
                .MoTypeListe = FrmListe.dsiTypeListe.dsiTypeListe_Clients
                .MbSaisirValeur = False
                .Utb.Visible = False
                .ShowDialog(Me)
                ' Nothing changes when the dialog was cancelled or returned no row (index -1).
                If Not FrmListe.MbAnnule And FrmListe.MiIndexRow <> -1 Then

                    ' The dialog's row index becomes IndiceClient, so previous and next continue
                    ' from that position in ListAbregeClients.
                    IndiceClient = FrmListe.MiIndexRow
                    ' Appending String.Empty turns a Nothing value into an empty string before
                    ' Trim, which would otherwise throw.
                    TbrgNew = (FrmListe.GtTabrege + String.Empty).Trim
                    DataTableClients = TableAdapterClients.GetDataBytAbrege(TbrgNew)
                    Client = DataTableClients.Item(0)

                    bNewClient = False
                    AfficherClient()

                    ' Toolbar state follows the position: the first entry disables start and
                    ' previous, the last disables next and end, anything between enables all four.
                    ' Example: with 5 clients, index 4 enables only start and previous.
                    If IndiceClient = 0 Then
                        Me.Utb.Tools.Item("id_Debut").SharedProps.Enabled = False
                        Me.Utb.Tools.Item("id_precedent").SharedProps.Enabled = False
                        Me.Utb.Tools.Item("id_Suivant").SharedProps.Enabled = True
                        Me.Utb.Tools.Item("id_fin").SharedProps.Enabled = True
                    ElseIf IndiceClient = ListAbregeClients.Count - 1 Then
                        Me.Utb.Tools.Item("id_Debut").SharedProps.Enabled = True
                        Me.Utb.Tools.Item("id_precedent").SharedProps.Enabled = True
                        Me.Utb.Tools.Item("id_Suivant").SharedProps.Enabled = False
                        Me.Utb.Tools.Item("id_fin").SharedProps.Enabled = False
                    ElseIf IndiceClient > 0 And IndiceClient < ListAbregeClients.Count - 1 Then
                        Me.Utb.Tools.Item("id_Debut").SharedProps.Enabled = True
                        Me.Utb.Tools.Item("id_precedent").SharedProps.Enabled = True
                        Me.Utb.Tools.Item("id_Suivant").SharedProps.Enabled = True
                        Me.Utb.Tools.Item("id_fin").SharedProps.Enabled = True
                    End If
                    Me.Utb.Tools.Item("id_supprimer").SharedProps.Enabled = True
                End If
                ' The list form is disposed whether or not a client was chosen.
                .Dispose()
            End With

        End If
    End Sub

    ''' <summary>
    ''' Sets up the form: builds the grid, computes the site suffix, loads the abbreviation list,
    ''' then shows either the first client or, when opened from an affair, a blank one. The grid and
    ''' the list must exist before zDebut or NouveauClient use them.
    ''' </summary>
    Private Sub FrmMajClients_Load(ByVal sender As System.Object,
                                   ByVal e As System.EventArgs) _
                                   Handles Me.Load
        Dim tToolsFerme() As String = {"id_nouveau", "id_ouvrir", "id_supprimer", "id_edition", "id_atteindre", "id_Debut", "id_precedent",
                              "id_Suivant", "id_fin"}
        d_DebutAttente(False)

        Me.Icon = FrmMajAffaires.Icon

        d_FrmModalLoad(Me)
        InitUpropClients()
        ' Example: GoNumeroSite 7 gives "007", whose right two characters are "07", so tSite is
        ' "/07"; 123 gives "23". Without a positive site number the suffix is two spaces.
        If GoNumeroSite > 0 Then
            tSite = "/" & Strings.Right("00" & CStr(GoNumeroSite), 2)

        Else
            tSite = "  "
        End If
        ' Saved before any client is shown, because AfficherClient and NouveauClient overwrite
        ' Me.Text.
        OldCaption = Me.Text
        RemplirListClients()
        bAjout = False
        bModification = False
        Utb.Tools("id_sauversous").SharedProps.Visible = False

        ' From an affair, creating a client is the only task: the new, open, delete, edition,
        ' atteindre and navigation tools are disabled and hidden.
        If GbDepuisAffaire Then
            For Each tTool As String In tToolsFerme
                Utb.Tools(tTool).SharedProps.Enabled = False
                Utb.Tools(tTool).SharedProps.Visible = False
            Next
            ' Gives DataTableClients a table instance so NouveauClient can create a row from it
            ' without any client having been loaded.
            DataTableClients = TableAdapterClients.GetDataBytAbrege(String.Empty)
            NouveauClient()

        Else
            zDebut()
        End If

        ' An empty client list also ends on a blank row with forward navigation disabled,
        ' whichever branch ran above.
        If ListAbregeClients.Count = 0 Then
            NouveauClient()
            Me.Utb.Tools.Item("id_fin").SharedProps.Enabled = False
            Me.Utb.Tools.Item("id_suivant").SharedProps.Enabled = False
        End If

        d_FinAttente()
    End Sub

#End Region

#Region "Liste Combos"

    ''' <summary>
    ''' Builds the appellation item list from DataTableDivers rows of origin APP, sorted by label,
    ''' as a pipe-delimited string with a leading separator. Example: labels Mme and Mlle give
    ''' "|Mlle|Mme|"; no rows give "|".
    ''' </summary>
    Private Function zListeAppellations() As String
        Dim tListeComboAppellations As String = String.Empty
        Dim tListeAppellations As List(Of String)

        tListeAppellations = (From Libelle In DataTableDivers
                              Where Libelle.tOrigine.Equals("APP")
                              Order By Libelle.tLibelle
                              Select Libelle.tLibelle).ToList
        For i As Integer = 0 To tListeAppellations.Count - 1
            tListeComboAppellations += tListeAppellations(i) & "|"
        Next

        Return "|" + tListeComboAppellations


    End Function

    ''' <summary>
    ''' Same format as zListeAppellations for rows whose origin equals Origine (DI1 to DI4 from
    ''' InitUpropClients); the match is an exact, case-sensitive string comparison.
    ''' </summary>
    Private Function zListeLibre(ByVal Origine As String) As String
        Dim tListeCombo As String = String.Empty
        Dim tListe As List(Of String)

        tListe = (From Libelle In DataTableDivers
                  Where Libelle.tOrigine.Equals(Origine)
                  Order By Libelle.tLibelle
                  Select Libelle.tLibelle).ToList

        For i As Integer = 0 To tListe.Count - 1
            tListeCombo += tListe(i) & "|"
        Next

        Return "|" + tListeCombo


    End Function

#End Region

#Region "Toolbar"

    ''' <summary>
    ''' Copies every field of Client into the grid and resets the edit state; when RecordExist
    ''' rejects Client it hands over to NouveauClient instead. Because grid edits reach Client only
    ''' through GridToClient during a save, calling this again discards unsaved edits, which Annuler
    ''' relies on.
    ''' </summary>
    Private Sub AfficherClient()
        If RecordExist(Client) Then
            ' String.Concat treats a Nothing abbreviation as an empty string.
            UpropClient.prop_DisplayValue(Mt_Grid_Abrege, 0,
                                          String.Concat(Client.tAbrege, String.Empty), 0, Nothing)

            UpropClient.prop_DisplayValue(Mt_Grid_Nom, 0,
                                          Client.tNom, 0, Nothing)

            UpropClient.prop_DisplayValue(Mt_Grid_Tel, 0,
                                          Client.tTelephone, 0, Nothing)

            UpropClient.prop_DisplayValue(Mt_Grid_Mobile, 0,
                                          Client.tMobile, 0, Nothing)

            UpropClient.prop_DisplayValue(Mt_Grid_Email, 0,
                                          Client.tEmail, 0, Nothing)

            UpropClient.prop_DisplayValue(Mt_Grid_Fax, 0,
                                          Client.tTeleFax, 0, Nothing)

            UpropClient.prop_DisplayValue(Mt_Grid_Contact, 0,
                                          Client.tContact, 0, Nothing)

            UpropClient.prop_DisplayValue(Mt_Grid_Adresse1, 0,
                                          Client.tAdresse, 0, Nothing)

            UpropClient.prop_DisplayValue(Mt_Grid_Adresse2, 0,
                                          Client.tAdresse_2, 0, Nothing)

            UpropClient.prop_DisplayValue(Mt_Grid_CodePostal, 0,
                                          Client.tCodePostal, 0, Nothing)

            UpropClient.prop_DisplayValue(Mt_Grid_Localite, 0,
                                          Client.tLocalite, 0, Nothing)

            UpropClient.prop_DisplayValue(Mt_Grid_Appellation, 0,
                                          Client.tAppellation, 0, Nothing)

            ' Numeric columns are turned into text and passed through d_txtNumVal for display;
            ' GridToClient passes the grid values through d_txtNumVal again on the way back.
            UpropClient.prop_DisplayValue(Mt_Grid_Remise, 0,
                                          d_txtNumVal(CStr(Client.sRemise)), 0, Nothing)

            UpropClient.prop_DisplayValue(Mt_Grid_Coeff, 0,
                                          d_txtNumVal(CStr(Client.sCoefficientVente)), 0, Nothing)

            UpropClient.prop_DisplayValue(Mt_Grid_RefExterne, 0,
                                          Client.tReference_Externe, 0, Nothing)

            UpropClient.prop_DisplayValue(Mt_Grid_Tel1, 0,
                                          Client.tTel1, 0, Nothing)

            UpropClient.prop_DisplayValue(Mt_Grid_Tel2, 0,
                                          Client.tTel2, 0, Nothing)

            UpropClient.prop_DisplayValue(Mt_Grid_Tel3, 0,
                                          Client.tTel3, 0, Nothing)

            UpropClient.prop_DisplayValue(Mt_Grid_Tel4, 0,
                                          Client.tTel4, 0, Nothing)

            UpropClient.prop_DisplayValue(Mt_Grid_Divers1, 0,
                                          Client.tDivers_1, 0, Nothing)

            UpropClient.prop_DisplayValue(Mt_Grid_Divers2, 0,
                                          Client.tDivers_2, 0, Nothing)

            UpropClient.prop_DisplayValue(Mt_Grid_Divers3, 0,
                                          Client.tDivers_3, 0, Nothing)

            UpropClient.prop_DisplayValue(Mt_Grid_Divers4, 0,
                                          Client.tDivers_4, 0, Nothing)

            ' Remembered as the abbreviation to compare against when the user saves;
            ' InitSauverClient uses it to detect a rename.
            OldTabrege = String.Concat(Client.tAbrege,
                                       String.Empty)

            Me.Text = String.Concat(OldCaption, " - ", Client.tAbrege, String.Empty)

            bAjout = False
            bNewClient = False

        Else
            NouveauClient()

        End If

        ' Runs in both branches: clears the modified flag, disables Sauver and Annuler, and clears
        ' the grid's changed-row marks, so a freshly shown record never counts as edited.
        bModification = False
        zModificationTB(False)
        UpropClient.prop_RowChanged_Clear()
    End Sub

    ''' <summary>
    ''' Replaces Client with a new detached row from DataTableClients and shows it, so
    ''' DataTableClients must already be assigned. bAjout and bNewClient switch the form to insert
    ''' mode, and delete stays disabled until the row is saved.
    ''' </summary>
    Private Sub NouveauClient()
        Client = DataTableClients.Newtbl_ClientsRow()
        AfficherClient()

        bAjout = True
        bNewClient = True
        bModification = False
        zModificationTB(False)
        ' The caption shows GtTexteNouveau in place of an abbreviation.
        Me.Text = OldCaption + " - " + GtTexteNouveau
        Me.Utb.Tools.Item("id_supprimer").SharedProps.Enabled = False

    End Sub

    ''' <summary>
    ''' Enables or disables Sauver and Annuler together. It only ever sets bModification to True;
    ''' passing False leaves the flag alone, so callers leaving edit mode reset it themselves.
    ''' </summary>
    Private Sub zModificationTB(ByVal bValeur As Boolean)

        With Me.Utb
            .Tools.Item("id_sauver").SharedProps.Enabled = bValeur
            .Tools.Item("id_annuler").SharedProps.Enabled = bValeur

            If bValeur Then bModification = bValeur

        End With
    End Sub

    ''' <summary>
    ''' Moves to the first client once the pending-edit prompt allows it; with an empty list only
    ''' the toolbar changes.
    ''' </summary>
    Private Sub zDebut()
        If AnnulerDeplacement() = False Then
            If ListAbregeClients IsNot Nothing Then
                Dim tAbregeEnVelox As String

                IndiceClient = 0
                If ListAbregeClients.Count > 0 Then
                    tAbregeEnVelox = ListAbregeClients.Item(IndiceClient)
                    DataTableClients = TableAdapterClients.GetDataBytAbrege(tAbregeEnVelox)
                    ' Item(0) takes the first row the abbreviation query returns.
                    Client = DataTableClients.Item(0)
                    AfficherClient()
                    bNewClient = False
                End If
                Utb.Tools.Item("id_Debut").SharedProps.Enabled = False
                Utb.Tools.Item("id_precedent").SharedProps.Enabled = False
                Utb.Tools.Item("id_Suivant").SharedProps.Enabled = True
                Utb.Tools.Item("id_fin").SharedProps.Enabled = True

            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of zDebut for the last entry: index Count - 1, start and previous on, next and end
    ''' off. With an empty list the index becomes -1 and no client is loaded.
    ''' </summary>
    Private Sub zFin()
        If AnnulerDeplacement() = False Then
            If ListAbregeClients IsNot Nothing Then
                Dim tAbregeEnVelox As String
                IndiceClient = ListAbregeClients.Count - 1
                If ListAbregeClients.Count > 0 Then
                    tAbregeEnVelox = ListAbregeClients.Item(IndiceClient)
                    DataTableClients = TableAdapterClients.GetDataBytAbrege(tAbregeEnVelox)
                    Client = DataTableClients.Item(0)

                    AfficherClient()
                    bNewClient = False
                End If
                Utb.Tools.Item("id_Debut").SharedProps.Enabled = True
                Utb.Tools.Item("id_precedent").SharedProps.Enabled = True
                Utb.Tools.Item("id_Suivant").SharedProps.Enabled = False
                Utb.Tools.Item("id_fin").SharedProps.Enabled = False

            End If
        End If
    End Sub

    ''' <summary>
    ''' Steps forward one client, then sets the toolbar from the clamped index.
    ''' </summary>
    Private Sub zSuivant()
        If AnnulerDeplacement() = False Then
            If ListAbregeClients IsNot Nothing Then
                Dim tAbregeEnVelox As String
                Dim iDerniereLigne As Integer

                iDerniereLigne = ListAbregeClients.Count - 1

                IndiceClient += 1
                ' Clamp to the last entry. With a one-entry list the index stays 0 and that client
                ' is reloaded. With an empty list the index ends at -1 and nothing is reloaded.
                If IndiceClient > iDerniereLigne Then
                    IndiceClient = iDerniereLigne
                End If
                If ListAbregeClients.Count > 0 Then
                    tAbregeEnVelox = ListAbregeClients.Item(IndiceClient)
                    DataTableClients = TableAdapterClients.GetDataBytAbrege(tAbregeEnVelox)
                    Client = DataTableClients.Item(0)
                    AfficherClient()
                    bNewClient = False
                End If
                ' Example: 3 clients at index 1 move to 2, which equals iDerniereLigne, so next
                ' and end turn off and, since 2 > 0, start and previous turn on. With a single
                ' client start and previous keep their earlier state.
                If IndiceClient = iDerniereLigne Then
                    Utb.Tools.Item("id_Suivant").SharedProps.Enabled = False
                    Utb.Tools.Item("id_fin").SharedProps.Enabled = False

                    If iDerniereLigne > 0 Then
                        Utb.Tools.Item("id_Debut").SharedProps.Enabled = True
                        Utb.Tools.Item("id_precedent").SharedProps.Enabled = True
                    End If

                Else
                    Utb.Tools.Item("id_Debut").SharedProps.Enabled = True
                    Utb.Tools.Item("id_precedent").SharedProps.Enabled = True
                    Utb.Tools.Item("id_Suivant").SharedProps.Enabled = True
                    Utb.Tools.Item("id_fin").SharedProps.Enabled = True
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Steps back one client, clamping at 0, so pressing previous on the first client reloads it.
    ''' </summary>
    Private Sub zPrecedent()
        If AnnulerDeplacement() = False Then
            If ListAbregeClients IsNot Nothing Then
                Dim tAbregeEnVelox As String

                IndiceClient -= 1
                If IndiceClient < 0 Then
                    IndiceClient = 0
                End If
                If ListAbregeClients.Count > 0 Then
                    tAbregeEnVelox = ListAbregeClients.Item(IndiceClient)
                    DataTableClients = TableAdapterClients.GetDataBytAbrege(tAbregeEnVelox)

                    Client = DataTableClients.Item(0)
                    AfficherClient()
                    bNewClient = False
                End If

                ' Example: 3 clients at index 1 move to 0; start and previous turn off, and since
                ' 0 < 2 next and end turn on. With one client next and end keep their earlier
                ' state.
                If IndiceClient = 0 Then
                    Utb.Tools.Item("id_Debut").SharedProps.Enabled = False
                    Utb.Tools.Item("id_precedent").SharedProps.Enabled = False

                    If IndiceClient < ListAbregeClients.Count - 1 Then
                        Utb.Tools.Item("id_Suivant").SharedProps.Enabled = True
                        Utb.Tools.Item("id_fin").SharedProps.Enabled = True
                    End If
                Else
                    Utb.Tools.Item("id_Debut").SharedProps.Enabled = True
                    Utb.Tools.Item("id_precedent").SharedProps.Enabled = True
                    Utb.Tools.Item("id_Suivant").SharedProps.Enabled = True
                    Utb.Tools.Item("id_fin").SharedProps.Enabled = True
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the pending move, new record or close must be stopped; with no unsaved
    ''' edits it returns False at once. Yes saves and stops only if the save fails, No lets the
    ''' action go ahead without saving, and Cancel stops it.
    ''' </summary>
    Private Function AnnulerDeplacement() As Boolean
        Dim bRetour As Boolean = False
        Dim tMess As String
        Dim Bouton As MsgBoxResult

        If bModification Then
            tMess = d_TraduitTexte("ModificationsNonSauvees!Sauver?")
            Bouton = d_Message(tMess, "", Msg_Icons.Question, d_mod_Messages.Msg_Buttons.YesNoCancel, d_mod_Messages.Msg_DefaultButtons.Default_Button1, d_mod_Messages.Msg_Style.Application)
            Select Case Bouton
                Case MsgBoxResult.Yes
                    bRetour = Not InitSauverClient()
                Case MsgBoxResult.No
                    GbAnnule = True
                Case MsgBoxResult.Cancel
                    bRetour = True
            End Select
        End If

        Return bRetour
    End Function


#End Region

    ''' <summary>
    ''' A True result from AnnulerDeplacement keeps the form open; only when the close goes ahead
    ''' are the grid's collapse state saved and the modal unload run.
    ''' </summary>
    Private Sub FrmMajClients_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If AnnulerDeplacement() Then
            e.Cancel = True
        End If
        If Not (e.Cancel) Then
            UpropClient.prop_SaveCollapse()
            d_FrmModalUnLoad(Me)
        End If
    End Sub

    ''' <summary>
    ''' Dispatches toolbar clicks by tool key. New is guarded by AnnulerDeplacement here, while open
    ''' and the navigation moves call it inside their own methods.
    ''' </summary>
    Private Sub Utb_ToolClick(ByVal sender As System.Object,
                              ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) _
        Handles Utb.ToolClick

        Select Case e.Tool.Key
            Case "id_nouveau"
                If AnnulerDeplacement() = False Then
                    NouveauClient()
                End If
            Case "id_ouvrir"
                zOuvrir()
            Case "id_sauver"
                InitSauverClient()
            Case "id_supprimer"
                SupprimerClient()
            Case "id_debut"
                zDebut()
            Case "id_fin"
                zFin()
            Case "id_suivant"
                zSuivant()
            Case "id_precedent"
                zPrecedent()
            ' Annuler discards grid edits: an existing client is redisplayed from the unchanged
            ' Client row, and a new one restarts as a blank row.
            Case "id_annuler"
                If bNewClient = False Then
                    AfficherClient()
                Else
                    NouveauClient()
                End If
            Case "id_fermer"
                Fermer()
        End Select

    End Sub

    Private Sub Fermer()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the grid to the database under the key tAbregeAndSite, then reloads and reselects
    ''' that client. CpyAbregeToNom must run before GridToClient so a blank name is filled in the
    ''' grid before the grid is copied into Client. Inside this method bNewClient names the
    ''' parameter, not the field.
    ''' </summary>
    Private Sub SauverClient(ByVal tAbregeAndSite As String,
                             Optional ByVal bNewClient As Boolean = False)


        CpyAbregeToNom()
        GridToClient()
        ' A new row is attached to DataTableClients only now and sent with all pending changes; an
        ' existing row is sent through the Modified changes.
        If bNewClient Then
            DataTableClients.Addtbl_ClientsRow(Client)
            TableAdapterClients.Update(DataTableClients.GetChanges())
        Else
            TableAdapterClients.Update(DataTableClients.GetChanges(DataRowState.Modified))
        End If


        ' The table is reloaded for the saved key and the list rebuilt so a new or renamed key
        ' takes its sorted position; InitClientAfterSave then finds that position and shows the
        ' stored row, which resets the edit flags when the key is found.
        DataTableClients = TableAdapterClients.GetDataBytAbrege(tAbregeAndSite)
        RemplirListClients()

        InitClientAfterSave(tAbregeAndSite)

        zModificationTB(False)
        bNewClient = False

        Me.Utb.Tools.Item("id_supprimer").SharedProps.Enabled = True

    End Sub

    ''' <summary>
    ''' Validates the abbreviation and saves, returning True when the caller may proceed. A new
    ''' client needs a non-empty abbreviation whose stored form does not exist yet; an existing
    ''' client saves directly when the abbreviation is unchanged, otherwise asks before renaming and
    ''' rejects a taken name. A failed check shows a message and puts the cursor back on the
    ''' abbreviation row.
    ''' </summary>
    Private Function InitSauverClient() As Boolean
        Dim bSauve As Boolean = False
        Dim tMess As String
        Dim tAbrege As String
        Dim tAbrege_Internet As String

        bSauve = True
        tAbrege = CStr(UpropClient.prop_ReadValue(Mt_Grid_Abrege, 0))
        ' Stored form of the abbreviation: padded or cut to 20 characters, then tSite. Example:
        ' "DUPONT" with tSite "/07" gives DUPONT, 14 spaces, "/07". A redisplayed stored value
        ' already ending in "/07" is cut back to its first 20 characters, so the suffix is not
        ' added twice.
        tAbrege_Internet = Strings.Left(tAbrege + Space(20), 20) + tSite

        If bNewClient Then
            If String.IsNullOrEmpty(tAbrege.Trim) Then
                tMess = d_TraduitTexte("VousDevezRenseignerAbrege!")
                d_Message(tMess, "", Msg_Icons.Information, d_mod_Messages.Msg_Buttons.OkOnly, d_mod_Messages.Msg_DefaultButtons.Default_Button1, d_mod_Messages.Msg_Style.Application)
                UpropClient.prop_SetCurrentKey(Mt_Grid_Abrege, 0)
                bSauve = False
            Else
                If Not AbregeExist(tAbrege_Internet) Then
                    SauverClient(tAbrege_Internet, True)
                    bSauve = True
                Else
                    tMess = d_TraduitTexte("CetAbregeExisteDeja!")
                    d_Message(tMess, "", Msg_Icons.Information, d_mod_Messages.Msg_Buttons.OkOnly, d_mod_Messages.Msg_DefaultButtons.Default_Button1, d_mod_Messages.Msg_Style.Application)
                    UpropClient.prop_SetCurrentKey(Mt_Grid_Abrege, 0)
                    bSauve = False
                End If
            End If
        Else
            ' Trimmed and upper-cased, so a change of case or padding alone counts as the same
            ' abbreviation and saves without the rename question.
            If OldTabrege.Trim.ToUpper.Equals(tAbrege.Trim.ToUpper) Then
                SauverClient(tAbrege_Internet, False)
                bSauve = True
            Else

                tMess = d_TraduitTexte("ChangerAbrege ?")
                ' Button2 (No) is the default; answering No redisplays the stored client, dropping
                ' the edits.
                If MessageBox.Show(tMess, "", _
                                   MessageBoxButtons.YesNo, _
                                   MessageBoxIcon.Question, _
                                   MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    If Not AbregeExist(tAbrege_Internet) Then
                        SauverClient(tAbrege_Internet, False)
                        bSauve = True
                    Else
                        tMess = d_TraduitTexte("CetAbregeExisteDeja!")
                        d_Message(tMess, "", Msg_Icons.Information, d_mod_Messages.Msg_Buttons.OkOnly, d_mod_Messages.Msg_DefaultButtons.Default_Button1, d_mod_Messages.Msg_Style.Application)
                        UpropClient.prop_SetCurrentKey(Mt_Grid_Abrege, 0)
                        bSauve = False
                    End If
                Else
                    AfficherClient()
                End If
            End If
        End If
        UpropClient.prop_RowChanged_Clear()

        ' Only a successful save from an affair hands the stored abbreviation back and closes the
        ' form; in every other case the result fields are reset to cancelled and empty.
        If GbDepuisAffaire And bSauve Then
            GtAbrge = tAbrege_Internet
            GbAnnule = False
            Fermer()
        Else
            GbAnnule = True
            GtAbrge = String.Empty

        End If

        Return bSauve

    End Function

    ''' <summary>
    ''' Called after each grid edit. It flags the record as modified and enables Sauver and Annuler
    ''' only once the abbreviation cell holds non-blank text, so editing other fields of a blank new
    ''' row leaves saving disabled.
    ''' </summary>
    Public Sub Modification()

        If Not String.IsNullOrEmpty(UpropClient.prop_ReadValue(Mt_Grid_Abrege, 0).ToString.Trim) Then
            If bModification = False Then
                bModification = True
                zModificationTB(True)
            End If
        End If
    End Sub
#Region "Grille"

#Region "UpropClients"

    ''' <summary>
    ''' After any cell edit the abbreviation cell is rewritten with the value read from it, then
    ''' Modification updates the edit state.
    ''' </summary>
    Private Sub UpropClient_prop_AfterEdit(ByVal Key As String,
                                            ByVal Row As Short,
                                            ByVal Text As String) _
                                            Handles UpropClient.prop_AfterEdit

        If Key.Equals(Mt_Grid_Abrege) Then
            Dim tAbrege As String = CStr(UpropClient.prop_ReadValue(Mt_Grid_Abrege, 0))

            UpropClient.prop_DisplayValue(Mt_Grid_Abrege, 0, tAbrege, 0, Nothing)

        End If

        Modification()

    End Sub

#End Region

    ''' <summary>
    ''' Copies the grid into Client when RecordExist accepts it. The abbreviation is stored in the
    ''' same padded form as in InitSauverClient; combo rows are read with prop_ReadText so the shown
    ''' label is what gets saved.
    ''' </summary>
    Private Sub GridToClient()
        If RecordExist(Client) Then
            Client.tAbrege = String.Concat(Strings.Left(UpropClient.prop_ReadValue(Mt_Grid_Abrege) & Space(20), 20), tSite)
            Client.tNom = UpropClient.prop_ReadValue(Mt_Grid_Nom)
            Client.tTelephone = UpropClient.prop_ReadValue(Mt_Grid_Tel)
            Client.tMobile = UpropClient.prop_ReadValue(Mt_Grid_Mobile)
            Client.tEmail = UpropClient.prop_ReadValue(Mt_Grid_Email)
            Client.tTeleFax = UpropClient.prop_ReadValue(Mt_Grid_Fax)
            Client.tContact = UpropClient.prop_ReadValue(Mt_Grid_Contact)
            Client.tAdresse = UpropClient.prop_ReadValue(Mt_Grid_Adresse1)
            Client.tAdresse_2 = UpropClient.prop_ReadValue(Mt_Grid_Adresse2)
            Client.tCodePostal = UpropClient.prop_ReadValue(Mt_Grid_CodePostal)
            Client.tLocalite = UpropClient.prop_ReadValue(Mt_Grid_Localite)
            Client.tAppellation = UpropClient.prop_ReadText(Mt_Grid_Appellation)
            Client.sRemise = d_txtNumVal(UpropClient.prop_ReadValue(Mt_Grid_Remise))
            Client.sCoefficientVente = d_txtNumVal(UpropClient.prop_ReadValue(Mt_Grid_Coeff))
            Client.tReference_Externe = UpropClient.prop_ReadValue(Mt_Grid_RefExterne)
            Client.tTel1 = UpropClient.prop_ReadValue(Mt_Grid_Tel1)
            Client.tTel2 = UpropClient.prop_ReadValue(Mt_Grid_Tel2)
            Client.tTel3 = UpropClient.prop_ReadValue(Mt_Grid_Tel3)
            Client.tTel4 = UpropClient.prop_ReadValue(Mt_Grid_Tel4)
            Client.tDivers_1 = UpropClient.prop_ReadText(Mt_Grid_Divers1)
            Client.tDivers_2 = UpropClient.prop_ReadText(Mt_Grid_Divers2)
            Client.tDivers_3 = UpropClient.prop_ReadText(Mt_Grid_Divers3)
            Client.tDivers_4 = UpropClient.prop_ReadText(Mt_Grid_Divers4)

        End If

    End Sub

    ''' <summary>
    ''' Finds tAbregeAVerifier in the reloaded list by exact, case-sensitive comparison, sets
    ''' IndiceClient to that position, then reloads and shows the client. If no entry matches,
    ''' nothing is shown and IndiceClient keeps its old value.
    ''' </summary>
    Private Sub InitClientAfterSave(ByVal tAbregeAVerifier As String)
        Dim tAbrege As String
        For i As Integer = 0 To (ListAbregeClients.Count - 1)
            If ListAbregeClients(i).Equals(tAbregeAVerifier) Then
                IndiceClient = i
                tAbrege = ListAbregeClients.Item(i)
                DataTableClients = TableAdapterClients.GetDataBytAbrege(tAbrege)
                Client = DataTableClients.Item(0)
                AfficherClient()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills an empty name with the upper-cased abbreviation. Example: abbreviation "dupont" with a
    ''' blank name sets the name cell to "DUPONT"; a name already entered is left as it is. The
    ''' check uses IsNullOrEmpty without trimming, so a name made only of spaces counts as filled.
    ''' </summary>
    Private Sub CpyAbregeToNom()
        Dim tNomEnCours As String
        Dim tAbregeSaisi As String

        tNomEnCours = UpropClient.prop_ReadValue(Mt_Grid_Nom, 0).ToString.ToUpper
        tAbregeSaisi = UpropClient.prop_ReadValue(Mt_Grid_Abrege, 0).ToString.ToUpper
        If Not String.IsNullOrEmpty(tAbregeSaisi) And String.IsNullOrEmpty(tNomEnCours) Then
            UpropClient.prop_DisplayValue(Mt_Grid_Nom, 0, tAbregeSaisi, 0, Nothing)
        End If

    End Sub

#End Region

#Region "Methode de base des données"

    ''' <summary>
    ''' Reloads every stored abbreviation, sorted by the query, into a new list. GcnVelox must
    ''' already be open, because ExecuteReader is called on it directly; the reader is closed after
    ''' the last row.
    ''' </summary>
    Private Sub RemplirListClients()
        Dim Command1 As OleDbCommand
        Dim DR As OleDbDataReader
        Command1 = New OleDbCommand("SELECT tAbrege FROM tbl_Clients ORDER BY tAbrege", GcnVelox)
        DR = Command1.ExecuteReader()
        ListAbregeClients = New List(Of String)
        While DR.Read
            ListAbregeClients.Add(CStr(DR.GetValue(0)))
        End While
        DR.Close()

    End Sub

#End Region

End Class
