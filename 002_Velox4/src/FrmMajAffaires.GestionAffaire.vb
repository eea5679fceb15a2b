' Manages the lifecycle of the current affaire record on this form: resetting the grids for a new
' entry, saving under a chosen number, picking a client, deleting, clearing or recovering work
' lines, and copying the grid values back into the data row. Most members share form state:
' Gaffaire is the current tbl_Affaires row, bAjout marks an entry with no row yet, and
' GbModificationAffaire together with zModificationTB tracks unsaved edits. SauverAffaire only
' fills Gaffaire from upropAffaire. Callers such as SauverSous must create or locate the row first
' and then push it with UpdateAffaire. VerifierSiExisteLignes sets bRecuperationLignes, and
' NouvelleAffaire reads that flag to decide whether leftover work lines survive.
Option Explicit On
Imports Velox4.d_ctrl_Infragistics
Imports Velox4.d_ctrl_Base
Imports Velox4.d_ctrl_GrilleOD
Imports Velox4.d_ctrl_GrilleLitig
Imports Velox4.d_ctrl_GrilleAppel
Imports Velox4.d_ctrl_Menu
Imports Velox4.d_ctrl_CouperCopierColler
Imports Velox4.d_ctrl_Saisie
Imports Velox4.d_ctrl_Office
Imports Velox4.d_ctrl_Acomba
Partial Public Class FrmMajAffaires
    Inherits Form

#Region "Nouvelle affaire"
    ''' <summary>
    ''' Resets every property-grid field to its default for an unsaved record. Tabs other than
    ''' Affaire stay locked while this runs and are re-enabled at the end, and bAjout is set so
    ''' later save and delete calls know no database row exists yet.
    ''' </summary>
    Private Sub NouvelleAffaire()

        Responsable = String.Empty
        NouveauResponsable = String.Empty

        zVerouAllTabExcept(Onglet.Affaire)

        ' The coefficient flag is converted with Val, which reads only a leading period-decimal
        ' number, so "1.35" gives 1.35, "1,35" gives 1, and non-numeric text gives 0.
        Dim txtCoefficient As String = ReadFlag("E_Prix_Coefficient")

        Me.Text = MtTxtFrm & " (" & GtTexteNouveau & ")"

        upropAffaire.prop_DisplayValue(Me.Mt_Grid_Affaire, 0, GtTexteNouveau, 0, Nothing)
        upropAffaire.prop_DisplayValue(Me.Mt_Grid_Responsable, 0, GtNomUtilisateur, 0, Nothing)
        NouveauResponsable = GtNomUtilisateur

        upropAffaire.prop_DisplayValue(Me.Mt_Grid_Reference, 0, "", 0, Nothing)
        upropAffaire.prop_DisplayValue(Me.Mt_Grid_Reference2, 0, "", 0, Nothing)
        upropAffaire.prop_DisplayValue(Me.Gt_Grid_Client, 0, "", 0, Nothing)
        upropAffaire.prop_DisplayValue(Me.Mt_Grid_Commentaire, 0, "", 0, Nothing)
        ' A non-zero site number pre-ticks the transfer box. SauverAffaire still ignores the box
        ' unless GbOptTransfertAffaire is on.
        If GoNumeroSite <> 0 Then
            upropAffaire.prop_DisplayValue(Me.Mt_Grid_ATransferer, 0, True, 0, Nothing)
        Else
            upropAffaire.prop_DisplayValue(Me.Mt_Grid_ATransferer, 0, False, 0, Nothing)
        End If
        upropAffaire.prop_DisplayValue(Me.Mt_Grid_DateCreation, 0, ToDSIdate(Now), 0, Nothing)
        upropAffaire.prop_DisplayValue(Me.Mt_Grid_DateModification, 0, ToDSIdate(Now), 0, Nothing)
        upropAffaire.prop_DisplayValue(Me.Gt_Grid_DateDevis, 0, [String].Empty, 0, Nothing)

        upropAffaire.prop_DisplayValue(Me.Mt_Grid_Gamme, 0, "", 0, Nothing)
        upropAffaire.prop_DisplayValue(Me.Mt_Grid_DecorLP, 0, "", 0, Nothing)
        upropAffaire.prop_DisplayValue(Me.Mt_Grid_DecorOpt, 0, "", 0, Nothing)
        upropAffaire.prop_DisplayValue(Me.Mt_Grid_AdresseChantier, 0, False, 0, Nothing)
        upropAffaire.prop_DisplayValue(Me.Mt_Grid_Contact, 0, "", 0, Nothing)
        upropAffaire.prop_DisplayValue(Me.Mt_Grid_Adresse1, 0, "", 0, Nothing)
        upropAffaire.prop_DisplayValue(Me.Mt_Grid_Adresse2, 0, "", 0, Nothing)
        upropAffaire.prop_DisplayValue(Me.Mt_Grid_CodePostal, 0, "", 0, Nothing)
        upropAffaire.prop_DisplayValue(Me.Mt_Grid_Localite, 0, "", 0, Nothing)
        upropAffaire.prop_DisplayValue(Me.Mt_Grid_Telephone, 0, "", 0, Nothing)
        upropAffaire.prop_DisplayValue(Me.Mt_Grid_Telefax, 0, "", 0, Nothing)
        upropAffaire.prop_DisplayValue(Me.Mt_Grid_Email, 0, "", 0, Nothing)
        upropAffaire.prop_DisplayValue(Me.Mt_Grid_Mobile, 0, "", 0, Nothing)

        upropAffaire.prop_DisplayValue(Me.Mt_Grid_PrixBrut, 0, 0, 0, Nothing)
        upropAffaire.prop_DisplayValue(Me.Mt_Grid_PrixRemisable, 0, 0, 0, Nothing)
        upropAffaire.prop_DisplayValue(Me.Mt_Grid_Remise, 0, 0, 0, Nothing)
        upropAffaire.prop_DisplayValue(Me.Mt_Grid_TauxRemise, 0, 0, 0, Nothing)
        sTauxRemise = 0
        upropAffaire.prop_DisplayValue(Me.Mt_Grid_PrixNet, 0, 0, 0, Nothing)
        ' Gb_TauxTVA selects a single VAT rate and amount; otherwise the TPS and TVQ pair is
        ' filled, with its defaults read from flags. SauverAffaire branches on the same flag.
        If Gb_TauxTVA Then
            upropAffaire.prop_DisplayValue(Me.Mt_Grid_TauxTVA, 0, 0, 0, Nothing)
            upropAffaire.prop_DisplayValue(Me.Mt_Grid_ValeurTVA, 0, 0, 0, Nothing)
        Else
            upropAffaire.prop_DisplayValue(Gt_Grid_TPS, 0, ReadFlag("E_Prix_ValeurTPS"), 0, Nothing)
            upropAffaire.prop_DisplayValue(Gt_Grid_TVQ, 0, ReadFlag("E_Prix_ValeurTVQ"), 0, Nothing)
        End If
        upropAffaire.prop_DisplayValue(Me.Mt_Grid_PrixTTC, 0, 0, 0, Nothing)
        upropAffaire.prop_DisplayValue(Me.Mt_Grid_Acompte, 0, 0, 0, Nothing)
        upropAffaire.prop_DisplayValue(Me.Mt_Grid_PrixAPayer, 0, 0, 0, Nothing)
        upropAffaire.prop_DisplayValue(Me.Mt_Grid_Coefficient, 0, Val(txtCoefficient), 0, Nothing)
        prixCoefficientVente = Val(txtCoefficient)
        ' For the VAT, document type, price type and state fields, the starting choice is passed
        ' as the fourth argument rather than as display text.
        If Gb_TauxTVA Then upropAffaire.prop_DisplayValue(Gt_Grid_TVA, 0, "", CInt(Val(PremierTVA)), Nothing)
        upropAffaire.prop_DisplayValue(Me.Mt_Grid_TypePrix, 0, "", GoOptTypePrix, Nothing)
        upropAffaire.prop_DisplayValue(Mt_Grid_Etat, 0, "", PremierEtat, Nothing)
        upropAffaire.prop_DisplayValue(Gt_Grid_Document, 0, PremierDocument, 0, Nothing)

        ' When the user chose to recover leftover lines, the work table is left intact so the new
        ' record picks those lines up.
        If Not bRecuperationLignes Then
            SupprimerLignes()
        End If

        ' Runs only after the tax fields above hold their defaults, so it reads the new values and
        ' not those of the previous record.
        zTauxTVAModifie()

        upropAffaire.Focus()

        bAjout = True
        GbModificationAffaire = False
        bModificationLignes = False

        ' Marks the toolbar as unmodified and then re-enables the tabs locked at the start, so the
        ' fresh defaults do not count as pending edits.
        zModificationTB(False, Onglet.Affaire)
        EnableAllTab()

        LireLigne(RootNode)


    End Sub
#End Region
#Region "SauverSous :"
    ''' <summary>
    ''' Asks for a number and saves the current grid contents as a new record under it. Without a
    ''' licence key (and outside GbVisualBasic), only a record that does not yet exist may be saved
    ''' this way; otherwise the demo dialog is shown and nothing is saved.
    ''' </summary>
    Private Sub SauverSous()
        If Not GbVisualBasic Then
            If Not Cle_Presente Then
                If dsiDATA.RecordExist(Gaffaire) Then
                    FrmDemo.ShowDialog(Me)
                    FrmDemo.Dispose()
                    Exit Sub
                End If
            End If

        End If

        FrmListe.MoTypeListe = FrmListe.dsiTypeListe.dsiTypeListe_Affaires
        FrmListe.MbSaisirValeur = True
        FrmListe.MtNouvelleValeur = zNouveauNumero.ToString
        FrmListe.ShowDialog(Me)

        If Not FrmListe.MbAnnule Then

            Dim MlNumero As Integer = d_txtNumVal(FrmListe.MtKey)
            ' With a site number, digits 3-4 of the 8-digit zero-padded number are overwritten by
            ' the two-digit site. For site 5 and number 123, "00000123" becomes "00050123", that
            ' is 50123. A site above 99 keeps only its last two digits.
            If GoNumeroSite > 0 Then

                Dim txtSite As String = Strings.Right("00" & GoNumeroSite, 2)
                Dim txtChaine As String = Strings.Right("00000000" & MlNumero, 8)
                Mid$(txtChaine, 3, 2) = txtSite
                MlNumero = Val(txtChaine)
            End If

            Dim ok As Boolean
            ok = True

            ' If the number is taken, the user must confirm. Yes deletes that row in the database
            ' by SQL and empties the whole in-memory table; No leaves ok False, so nothing further
            ' is saved.
            Dim dtrsAffaires As DataTable = TableAdapterAffaires.GetDataBylNumero(MlNumero)
            If dtrsAffaires.Rows.Count > 0 Then

                If d_Message(d_TraduitTexte("AffaireExisteDeja!Ecraser"), "", Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button1, Msg_Style.Application) = MsgBoxResult.No Then
                    ok = False
                Else
                    Dim txtREquete As String = "DELETE FROM tbl_Affaires WHERE lNumero=" & MlNumero
                    dsiDATA.DeleteAll(GcnVelox, txtREquete, False)
                    DataTableAffaires.Rows.Clear()
                End If

            End If
            If ok Then


                upropAffaire.prop_DisplayValue(Me.Mt_Grid_Affaire, 0, "00/000000", 0, Nothing)
                ' A new row must carry the number and belong to the table before SauverAffaire
                ' runs, because SauverAffaire reads Gaffaire.lNumero and writes every field into
                ' Gaffaire.
                Gaffaire = DataTableAffaires.Newtbl_AffairesRow

                Gaffaire.lNumero = MlNumero
                DataTableAffaires.Addtbl_AffairesRow(Gaffaire)

                upropAffaire.prop_DisplayValue(Me.Mt_Grid_DateCreation, 0, Now.ToString("G"), 0, Nothing)
                upropAffaire.prop_DisplayValue(Me.Mt_Grid_Responsable, 0, GtNomUtilisateur, 0, Nothing)
                SauverAffaire()

                UpdateAffaire(DataTableAffaires, TableAdapterAffaires, CType(-1, DataRowState))
                ' After the write, Gaffaire is looked up again by number and the record is
                ' reloaded, so the form works on the stored row.
                Gaffaire = DataTableAffaires.FindBylNumero(MlNumero)
                v_LireAffaire(MlNumero)
                ' Str prefixes a positive number with a space, so saving 50123 stores " 50124".
                ' The stored value includes the site digits.
                WriteFlag("E_Affaires_ProchainNumero", Str(MlNumero + 1))

                ' Cleared before the lines are written and the record is displayed, so those steps
                ' treat the record as existing.
                bAjout = False
                EcrireFichierLignes()

                AfficherAffaire()

            End If
        End If
        ' Runs whether the dialog was cancelled or not, so the list form is released on every path
        ' past the demo check.
        FrmListe.Dispose()

    End Sub
#End Region
#Region "Selectionner un client"
    ''' <summary>
    ''' Opens the client list, and on confirmation applies the chosen code through zTraiterClient.
    ''' The client cell is flagged as changed only when the code differs from the text shown before.
    ''' The form is marked modified even when the same client is picked again.
    ''' </summary>
    Private Sub SelectionnerClient()
        Dim txtCodeClient As String = [String].Empty
        Dim Text_Client As String
        Text_Client = Me.upropAffaire.prop_ReadText(Me.Gt_Grid_Client, 0)

        FrmListe.MoTypeListe = FrmListe.dsiTypeListe.dsiTypeListe_Clients
        FrmListe.MbSaisirValeur = True
        FrmListe.ShowDialog(Me)
        If Not FrmListe.MbAnnule Then
            txtCodeClient = FrmListe.GtTabrege
            zTraiterClient(txtCodeClient)
            If Not Text_Client.Equals(txtCodeClient) Then _
                Me.upropAffaire.prop_RowChanged_Set(Me.Gt_Grid_Client, 0)
            Modification(True)
        End If
        FrmListe.Dispose()

    End Sub
#End Region
#Region "SelectOrCreateClient"
    ''' <summary>
    ''' Shows the client selection dialog modally and releases it; nothing is read back from it
    ''' here.
    ''' </summary>
    Private Sub SelectOrCreateClient()
        FrmSelectClient.ShowDialog(Me)
        FrmSelectClient.Dispose()

    End Sub
#End Region
#Region "Supprimer affaire"
    ''' <summary>
    ''' Deletion is refused for an unsaved entry and whenever the table holds one record or fewer.
    ''' Because And does not short-circuit, the COUNT query runs even when bAjout is True.
    ''' </summary>
    Private Sub SupprimerAffaire()

        Dim txtRequete As String = "SELECT COUNT(*) FROM tbl_Affaires"
        If Not bAjout And dsiDATA.RecordCount(GcnVelox, txtRequete) > 1 Then
            Dim bOK As Boolean
            ' If Gaffaire has no record, nothing happens and no message is shown.
            If dsiDATA.RecordExist(Gaffaire) Then
                If d_Message(d_TraduitTexte("ConfirmerSuppressionDossier?"), "", Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button2, Msg_Style.Application) = MsgBoxResult.Yes Then
                    Gaffaire.Delete()
                    ' The row is marked deleted first, so the Deleted pass of UpdateAffaire sends
                    ' it to the database. The Contains guard then removes it from the table only
                    ' if it is still there.
                    UpdateAffaire(DataTableAffaires, TableAdapterAffaires, DataRowState.Deleted)

                    If DataTableAffaires.Contains(Gaffaire) Then DataTableAffaires.Removetbl_AffairesRow(Gaffaire)

                    GbModificationAffaire = False
                    ' After the delete, another record is opened. If none can be opened, the form
                    ' falls back to a fresh entry.
                    bOK = OuvrirAffaire()

                    If Not bOK Then
                        InitNouvelleAffaire()
                    End If

                End If
            End If
        Else
            d_MessageOk(d_TraduitTexte("SuppressionInterdite!"), "", Msg_Icons.Information)
        End If

    End Sub

#End Region
#Region "Supprimer Lignes :"
    ''' <summary>
    ''' Empties tbl_WorkLignes in the work database and, when the adapter exists, refetches the
    ''' table so the in-memory lines match the now empty store.
    ''' </summary>
    Private Sub SupprimerLignes()
        Dim Rq$ = "DELETE * FROM tbl_WorkLignes"
        dsiDATA.DeleteAll(GcnWork, Rq$, True)
        If TableAdapterWorkLignes IsNot Nothing Then DataTableWorkLignes = TableAdapterWorkLignes.GetData

    End Sub
#End Region
#Region "VerifierSiExisteLignes :"
    ''' <summary>
    ''' Leftover work lines mean earlier lines were never cleared. OK keeps them by setting
    ''' bRecuperationLignes, which NouvelleAffaire checks; Cancel deletes them at once.
    ''' </summary>
    Private Sub VerifierSiExisteLignes()
        If dsiDATA.DataTableExists(DataTableWorkLignes) AndAlso DataTableWorkLignes.Rows.Count > 0 Then
            ' The warning text is built from four translated fragments joined without separators.
            Dim txtMessage As String = d_TraduitTexte("FichierLignesExiste1")
            txtMessage = txtMessage & d_TraduitTexte("FichierLignesExiste2")
            txtMessage = txtMessage & d_TraduitTexte("FichierLignesExiste3")
            txtMessage = txtMessage & d_TraduitTexte("FichierLignesExiste4")
            If d_Message(txtMessage, "", Msg_Icons.Exclamation, Msg_Buttons.OkCancel, Msg_DefaultButtons.Default_Button2, Msg_Style.Application) = MsgBoxResult.Ok Then
                d_MessageOk(d_TraduitTexte("Recup en cours"), "", Msg_Icons.Information)
                bRecuperationLignes = True
            Else
                SupprimerLignes()
            End If
        End If

    End Sub
#End Region
#Region "zAcompte :"
    ''' <summary>
    ''' Amount to pay is the total including tax minus the deposit: 1200 with a 300 deposit gives
    ''' 900. A deposit larger than the total gives a negative amount.
    ''' </summary>
    Private Sub zAcompte()
        Dim curPrixAPayer As Decimal

        curPrixAPayer = d_txtNumVal(CStr(Me.upropAffaire.prop_ReadValue(Me.Mt_Grid_PrixTTC, 0))) - d_txtNumVal(CStr(Me.upropAffaire.prop_ReadValue(Me.Mt_Grid_Acompte, 0)))
        upropAffaire.prop_DisplayValue(Me.Mt_Grid_PrixAPayer, 0, curPrixAPayer, 0, Nothing)
    End Sub

#End Region
#Region "zCoefficientChange:"
    ''' <summary>
    ''' For a saved record, compares the grid coefficient with the one stored in Gaffaire and
    ''' informs the user when they differ. prixCoefficientVente is updated from the grid in every
    ''' case, including new entries.
    ''' </summary>
    Private Sub zCoefficientChange()


        If Not bAjout Then
            If d_txtNumVal(CStr(Me.upropAffaire.prop_ReadValue(Me.Mt_Grid_Coefficient, 0))) <> Val(Gaffaire.sCoefficientVente) Then
                d_MessageOk(d_TraduitTexte("NouveauCoefficientValableNouvellesLignes!"), "", Msg_Icons.Information)
            End If
        End If
        prixCoefficientVente = Me.upropAffaire.prop_ReadValue(Me.Mt_Grid_Coefficient, 0)

    End Sub

#End Region
#Region "zDebut:"
    Private Sub zDebut()

        ' AnnulerDeplacement can veto leaving the current record, in which case the form stays
        ' where it is.
        If AnnulerDeplacement(Onglet.Affaire) Then Exit Sub

        Dim requete As String
        requete = "SELECT Min(lNumero) AS Id FROM tbl_Affaires"
        ' Looks up the lowest record number. When the query yields no value, nothing is loaded.
        Dim Result As Integer? = dsiDATA.ExecuteScalar(GcnVelox, requete, False)
        If Result.HasValue Then
            DataTableAffaires = TableAdapterAffaires.GetDataBylNumero(Result.Value)
            If Not v_LireAffaire(Result.Value) Then
                AfficherAffaire()
            End If
        End If

    End Sub
#End Region
#Region "SauverAffaire:"
    ''' <summary>
    ''' Copies every grid value into Gaffaire and resets the modified state. It does not push the
    ''' row to the database itself; SauverSous follows it with UpdateAffaire.
    ''' </summary>
    Public Sub SauverAffaire()
        Debug.Print(Now.ToLongTimeString & " SauverAffaire")
        ' The current line is saved and pending cell edits are committed before any grid value is
        ' read, so the last typed value is included.
        SauverLigne()
        upropAffaire.prop_FinishEditing()
        lNumeroEnCours = Gaffaire.lNumero

        Dim bOk As Boolean
        If tvw.SelectedNode IsNot Nothing AndAlso Not tvw.SelectedNode.Name.ToUpper.StartsWith("PRO") Then
            bOk = True
        End If

        If GbOptTransfertAffaire Then Gaffaire.bATransferer = upropAffaire.prop_ReadValue(Me.Mt_Grid_ATransferer, 0) Else Gaffaire.bATransferer = False

        Gaffaire.oEtat = upropAffaire.prop_ReadValue(Mt_Grid_Etat, 0)

        ' A responsable set by NouvelleAffaire takes precedence over the grid cell, which is read
        ' only when none is pending.
        If String.IsNullOrEmpty(NouveauResponsable) Then
            Gaffaire.tResponsable = CStr(upropAffaire.prop_ReadValue(Mt_Grid_Responsable, 0))
        Else
            Gaffaire.tResponsable = NouveauResponsable

        End If
        Gaffaire.tReference = CStr(upropAffaire.prop_ReadValue(Mt_Grid_Reference, 0))
        Gaffaire.tReference2 = CStr(upropAffaire.prop_ReadValue(Mt_Grid_Reference2, 0))
        Gaffaire.tClient = upropAffaire.prop_ReadText(Gt_Grid_Client, 0)
        ' Rates are shown as percentages and stored as fractions: 20 in the grid is stored as 0.2.
        If Gb_TauxTVA Then
            Gaffaire.sTauxTVA = upropAffaire.prop_ReadValue(Gt_Grid_TVA, 0) / 100
        Else
            Gaffaire.sTauxTPS = upropAffaire.prop_ReadValue(Gt_Grid_TPS, 0) / 100
            Gaffaire.sTauxTVQ = upropAffaire.prop_ReadValue(Gt_Grid_TVQ, 0) / 100
        End If
        Gaffaire.tDocument = upropAffaire.prop_ReadText(Gt_Grid_Document, 0)

        ' The creation date is set only the first time, so later saves keep the original value.
        If Gaffaire.IsdCreationNull Then
            Gaffaire.dCreation = Now
        End If

        ' A valid quote date is passed through the "G" format and parsed back before storing. Any
        ' non-date entry clears the field.
        If IsDate(upropAffaire.prop_ReadValue(Gt_Grid_DateDevis, 0)) Then
            Gaffaire.dDevis = CDate(Format(CDate(upropAffaire.prop_ReadValue(Gt_Grid_DateDevis, 0)), "G"))
        Else
            Gaffaire.dDevis = Nothing
        End If

        Gaffaire.dModification = Now

        Gaffaire.mDescription = CStr(upropAffaire.prop_ReadValue(Me.Mt_Grid_Commentaire, 0))
        Gaffaire.iGammePreferee = upropAffaire.prop_ReadValue(Me.Mt_Grid_Gamme, 0)
        Gaffaire.iDecorPrefereLP = upropAffaire.prop_ReadValue(Me.Mt_Grid_DecorLP, 0)
        Gaffaire.iDecorPrefereOPT = upropAffaire.prop_ReadValue(Me.Mt_Grid_DecorOpt, 0)

        ' With the site address box unticked, all site contact fields are blanked, so values typed
        ' earlier are not kept with the record.
        If upropAffaire.prop_ReadValue(Me.Mt_Grid_AdresseChantier, 0) = False Then
            Gaffaire.tContact_Chantier = ""
            Gaffaire.tAdresse1_Chantier = ""
            Gaffaire.tAdresse2_Chantier = ""
            Gaffaire.tCodePostal_Chantier = ""
            Gaffaire.tLocalite_Chantier = ""
            Gaffaire.tTel_Chantier = ""
            Gaffaire.tFax_Chantier = ""
            Gaffaire.tMobile_Chantier = ""
            Gaffaire.tEmail_Chantier = ""
        Else
            Gaffaire.tContact_Chantier = CStr(upropAffaire.prop_ReadValue(Me.Mt_Grid_Contact, 0))
            Gaffaire.tAdresse1_Chantier = CStr(upropAffaire.prop_ReadValue(Me.Mt_Grid_Adresse1, 0))
            Gaffaire.tAdresse2_Chantier = CStr(upropAffaire.prop_ReadValue(Me.Mt_Grid_Adresse2, 0))
            Gaffaire.tCodePostal_Chantier = CStr(upropAffaire.prop_ReadValue(Me.Mt_Grid_CodePostal, 0))
            Gaffaire.tLocalite_Chantier = CStr(upropAffaire.prop_ReadValue(Me.Mt_Grid_Localite, 0))
            Gaffaire.tTel_Chantier = CStr(upropAffaire.prop_ReadValue(Me.Mt_Grid_Telephone, 0))
            Gaffaire.tFax_Chantier = CStr(upropAffaire.prop_ReadValue(Me.Mt_Grid_Telefax, 0))
            Gaffaire.tMobile_Chantier = CStr(upropAffaire.prop_ReadValue(Me.Mt_Grid_Mobile, 0))
            Gaffaire.tEmail_Chantier = CStr(upropAffaire.prop_ReadValue(Me.Mt_Grid_Email, 0))
        End If

        Gaffaire.oTypePrix = CByte(upropAffaire.prop_ReadValue(Me.Mt_Grid_TypePrix, 0))
        ' Amounts are read as cell text and parsed with d_txtNumVal, so the stored figures match
        ' what the grid displays.
        Gaffaire.curPrixBrut = d_txtNumVal(CStr(upropAffaire.prop_ReadValue(Me.Mt_Grid_PrixBrut, 0)))
        Gaffaire.curPrixBrutRemisable = d_txtNumVal(CStr(upropAffaire.prop_ReadValue(Me.Mt_Grid_PrixRemisable, 0)))
        Gaffaire.curMontantRemise = d_txtNumVal(CStr(upropAffaire.prop_ReadValue(Me.Mt_Grid_Remise, 0)))
        Gaffaire.sTauxRemise = d_txtNumVal(CStr(upropAffaire.prop_ReadValue(Me.Mt_Grid_TauxRemise, 0)))
        Gaffaire.curPrixNet = d_txtNumVal(CStr(upropAffaire.prop_ReadValue(Me.Mt_Grid_PrixNet, 0)))
        If Gb_TauxTVA Then
            Gaffaire.curMontantTVA = d_txtNumVal(CStr(upropAffaire.prop_ReadValue(Me.Mt_Grid_ValeurTVA, 0)))
        Else
            Gaffaire.curMontantTPS = d_txtNumVal(CStr(upropAffaire.prop_ReadValue(Me.Mt_Grid_ValeurTPS, 0)))
            Gaffaire.curMontantTVQ = d_txtNumVal(CStr(upropAffaire.prop_ReadValue(Me.Mt_Grid_ValeurTVQ, 0)))
        End If
        Gaffaire.curPrixTTC = d_txtNumVal(CStr(upropAffaire.prop_ReadValue(Me.Mt_Grid_PrixTTC, 0)))
        Gaffaire.curAcompte = d_txtNumVal(CStr(upropAffaire.prop_ReadValue(Me.Mt_Grid_Acompte, 0)))
        Gaffaire.curPrixAPayer = d_txtNumVal(CStr(upropAffaire.prop_ReadValue(Me.Mt_Grid_PrixAPayer, 0)))
        Gaffaire.sCoefficientVente = d_txtNumVal(CStr(upropAffaire.prop_ReadValue(Me.Mt_Grid_Coefficient, 0)))
        ' The tree's root node is relabelled with the record number when the tree has nodes.
        If tvw.Nodes.Count > 0 Then
            tvw.Nodes(0).Text = CStr(upropAffaire.prop_ReadValue(Me.Mt_Grid_Affaire, 0))
        End If
        GbModificationAffaire = False

        zModificationTB(False, Onglet.Affaire)
        If bOk = True Then

        End If
        Debug.Print(Now.ToLongTimeString & " EndSauverAffaire")
    End Sub
#End Region
#Region "ShowNumLigne"
    ''' <summary>
    ''' Prefixes the tree label, passed ByRef, with a line's numbering when the E_NumLigne_Sur_Tvw
    ''' flag is set and the row exists. For iNumero1 3, iNumeroVar 2 and iNumero2 0, the label
    ''' "Porte" becomes "3 ( 2 ). Porte".
    ''' </summary>
    Private Sub ShowNumOnTvw(ByRef Libelle As String, ByVal WorkLine As DF_Travail.tbl_WorkLignesRow)

        Dim txtNumerotation As String = String.Empty
        Dim numFonction As String = String.Empty
        Dim numVariante As String = String.Empty
        Dim numLigne As String = String.Empty
        If ReadFlag("E_NumLigne_Sur_Tvw") Then

            If dsiDATA.RecordExist(WorkLine) Then
                If WorkLine.iNumero1 > 0 Then numFonction = CStr(WorkLine.iNumero1)
                If WorkLine.iNumero2 > 0 Then numLigne = " . " & CStr(WorkLine.iNumero2)
                If WorkLine.iNumeroVar > 0 Then numVariante = " ( " & CStr(WorkLine.iNumeroVar) & " )"
                txtNumerotation = numFonction & numVariante & numLigne

                ' Function footer lines and lines whose iNumero2 is non-zero keep their label
                ' unchanged.
                If WorkLine.iTypeLigne <> TypeLigne.evralixPiedFonction Then
                    If WorkLine.iNumero2 = 0 Then
                        Libelle = txtNumerotation & ". " & Libelle

                    End If
                End If

            End If
        End If
    End Sub

#End Region
End Class
