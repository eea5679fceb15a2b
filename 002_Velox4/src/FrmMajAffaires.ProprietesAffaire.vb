' Shows one job record in the upropAffaire property grid and keeps the form's state in step with
' what the user edits there. Each grid row is named by a string key constant. AfficherAffaire
' copies Gaffaire into those rows between prop_Update_Begin and prop_Update_End, then reads the
' discount rate and price type back, loads the job's lines and recalculates the prices. Edits in
' the grid reach uPropAffaire_prop_AfterEdit, which sends each key to its enable, recalculation or
' decor routine and then flags the job as modified. The form also restores and saves its splitter
' sizes in the station ini settings, guards tree-node selection against unsaved line edits, and on
' close empties the work lines table and closes the databases before ending the application.
Option Explicit On
Imports System.Data.OleDb
Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Velox4.Velox300ClassLibrary


Partial Public Class FrmMajAffaires
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row keys of the upropAffaire grid. Each one is passed as Key to prop_DisplayValue,
    ''' prop_ReadValue, prop_Enable and prop_Disable, and is matched in prop_AfterEdit, so renaming
    ''' one means changing it in every one of those places. The Gt_ keys are Public so that code
    ''' outside this class can address the same rows.
    ''' </summary>
    Private Const Mt_Grid_Contact As String = "tContact"
    Private Const Mt_Grid_Adresse1 As String = "tAdr1"
    Private Const Mt_Grid_Adresse2 As String = "tAdr2"
    Private Const Mt_Grid_CodePostal As String = "tCP"
    Private Const Mt_Grid_Localite As String = "tLocalite"
    Private Const Mt_Grid_Remise As String = "nRemise"


    ''' <summary>
    ''' Transfer flag row. AfficherAffaire fills it from the record only when
    ''' Veloxdongle.GbOptTransfertAffaire is set; otherwise it is forced to False.
    ''' </summary>
    Private Const Mt_Grid_ATransferer As String = "bATransferer"    ' 12/11/07
    Private Const Mt_Grid_Reference As String = "tReference"
    Private Const Mt_Grid_Reference2 As String = "tReference2"    ' 21/03/10
    Private Const Mt_Grid_Responsable As String = "tResponsable"
    Public Const Gt_Grid_Client As String = "cboClient"
    Public Const Gt_Grid_TVA As String = "cboTVA"                    ' 30/12/15
    Public Const Gt_Grid_TPS As String = "sTPS"                     ' 30/12/15
    Public Const Gt_Grid_TVQ As String = "sTVQ"                     ' 30/12/15

    Public Const Gt_Grid_Document As String = "cboDocument"
    Private Const Mt_Grid_Etat As String = "cboEtat"
    Private Const Mt_Grid_Commentaire As String = "tCommentaire"
    Private Const Mt_Grid_DateCreation As String = "tDateCreation"
    Private Const Mt_Grid_DateModification As String = "tDateModification"
    Public Const Gt_Grid_DateDevis As String = "tDateDevis"    ' 25/11/10
    ''' <summary>
    ''' Checkbox row whose value decides whether the nine site-address rows below it are editable
    ''' (see zAdresseChantier).
    ''' </summary>
    Private Const Mt_Grid_AdresseChantier As String = "bAdresseChantier"
    Private Const Mt_Grid_Telephone As String = "tTelephone"
    Private Const Mt_Grid_Telefax As String = "tTelefax"
    Private Const Mt_Grid_Mobile As String = "tMobile"          ' 04/10/17
    Private Const Mt_Grid_Email As String = "tEmail"                    ' 04/10/17

    ''' <summary>
    ''' Price block keys. zTypePrix makes exactly one of TauxRemise, Remise, PrixNet or PrixTTC
    ''' editable, depending on the value of the TypePrix row.
    ''' </summary>
    Private Const Mt_Grid_TypePrix As String = "cboTypePrix"
    Private Const Mt_Grid_Coefficient As String = "tCoefficient"
    Private Const Mt_Grid_PrixBrut As String = "tPrixBrut"
    Private Const Mt_Grid_PrixRemisable As String = "tPrixRemisable"    ' 26/06/08
    Private Const Mt_Grid_TauxRemise As String = "tTauxRemise"
    Private Const Mt_Grid_PrixNet As String = "tPrixNet"
    ''' <summary>
    ''' When Gb_TauxTVA is set, AfficherAffaire fills the single TVA rate and amount rows; otherwise
    ''' it fills the TPS and TVQ amount rows instead, and never both.
    ''' </summary>
    Private Const Mt_Grid_TauxTVA As String = "tTauxTVA"        ' 30/12/15
    Private Const Mt_Grid_ValeurTVA As String = "tTVA"          ' 30/12/15
    Private Const Mt_Grid_ValeurTPS As String = "tTPS"          ' 30/12/15
    Private Const Mt_Grid_ValeurTVQ As String = "tTVQ"          ' 30/12/15
    Private Const Mt_Grid_PrixTTC As String = "tPrixTTC"
    Private Const Mt_Grid_Acompte As String = "tAcompte"
    Private Const Mt_Grid_PrixAPayer As String = "tPrixAPayer"

    ''' <summary>
    ''' Loads Gaffaire into the grid, or starts a new job through NouvelleAffaire when no record
    ''' exists. After that, both cases run the same way: grid values are read back, the lines are
    ''' loaded, the modification flags are cleared and the totals are recalculated. The whole
    ''' display is bracketed by prop_Update_Begin and prop_Update_End(False).
    ''' </summary>
    Private Sub AfficherAffaire()
        upropAffaire.prop_Update_Begin()                                ' 10/02/13
        zActiverPremierNode()                                           ' 17/06/12
        ' Stays True while values are pushed into the grid. It is cleared again before the price
        ' recalculation at the end of the method.
        bAffichageEnCours = True                                        ' 04/06/10
        ' Cleared before either branch runs, so the previous job's coefficient and preferred range
        ' and decor values are not carried over. Only prixCoefficientVente is reassigned in this
        ' method (from the record).
        prixCoefficientVente = 0                                        ' 09/05/05
        GiGammePreferee = 0                                             ' 20/10/05
        GiDecorLPPrefere = 0                                            ' 20/10/05
        GiDecorOPTPrefere = 0                                           ' 20/10/05

        NouveauResponsable = ""                                         ' 16/09/10
        Responsable = ""                                                ' 16/09/10

        Dim NumeroAffaire As String
        Dim Etat As Short
        Dim TypePrix As Short

        If dsiDATA.RecordExist(Gaffaire) Then                           ' 09/02/12
            lNumeroEnCours = Gaffaire.lNumero                                      ' 13/10/17
            GlNumeroAffaire = lNumeroEnCours                                       ' 27/02/18

            If Veloxdongle.GbOptTransfertAffaire Then                              ' 12/11/07
                upropAffaire.prop_DisplayValue(Mt_Grid_ATransferer, 0, Gaffaire.bATransferer)
            Else                                                                    ' 12/11/07
                upropAffaire.prop_DisplayValue(Mt_Grid_ATransferer, 0, False)
            End If
            ' The custom format inserts a literal slash before the last six digits and pads with
            ' zeros. For example, 12000345 gives "12/000345" and 345 gives "00/000345". The same
            ' string is used for the window title, the grid row and the tree root.
            NumeroAffaire = Gaffaire.lNumero.ToString("00/000000")
            Text = MtTxtFrm & " (" & NumeroAffaire & ")"
            upropAffaire.prop_DisplayValue(Mt_Grid_Affaire, 0, NumeroAffaire)
            upropAffaire.prop_Disable(Mt_Grid_Affaire)
            upropAffaire.prop_DisplayValue(Mt_Grid_Responsable, 0, Gaffaire.tResponsable)
            Responsable = Gaffaire.tResponsable
            upropAffaire.prop_DisplayValue(Mt_Grid_Reference, 0, Gaffaire.tReference)
            upropAffaire.prop_DisplayValue(Mt_Grid_Reference2, 0, Gaffaire.tReference2)    ' 21/03/10
            upropAffaire.prop_DisplayValue(Gt_Grid_Client, 0, Gaffaire.tClient.Trim)
            upropAffaire.prop_DisplayValue(Mt_Grid_Commentaire, 0, Gaffaire.mDescription)
            upropAffaire.prop_DisplayValue(Mt_Grid_DateCreation, 0, ToDSIdate(Gaffaire.dCreation))
            upropAffaire.prop_DisplayValue(Mt_Grid_DateModification, 0, ToDSIdate(Gaffaire.dModification))
            upropAffaire.prop_DisplayValue(Gt_Grid_DateDevis, 0, ToDSIdate(Gaffaire.dDevis))    ' 25/11/10
            ' The range and decor rows are combo rows selected by index with an empty text. The LP
            ' decor list is rebuilt for the job's range before the LP decor index is set, so that
            ' the index is looked up in the list that belongs to that range.
            upropAffaire.prop_DisplayValue(Mt_Grid_Gamme, 0, "", Gaffaire.iGammePreferee)
            upropAffaire.prop_Combo_ChangeList(Mt_Grid_DecorLP, 0, v_ListeCouleurs_Combolist(Gaffaire.iGammePreferee))
            upropAffaire.prop_DisplayValue(Mt_Grid_DecorLP, 0, "", Gaffaire.iDecorPrefereLP)
            upropAffaire.prop_DisplayValue(Mt_Grid_DecorOpt, 0, "", Gaffaire.iDecorPrefereOPT)

            upropAffaire.prop_DisplayValue(Mt_Grid_Contact, 0, Gaffaire.tContact_Chantier)
            upropAffaire.prop_DisplayValue(Mt_Grid_Adresse1, 0, Gaffaire.tAdresse1_Chantier)
            upropAffaire.prop_DisplayValue(Mt_Grid_Adresse2, 0, Gaffaire.tAdresse2_Chantier)
            upropAffaire.prop_DisplayValue(Mt_Grid_CodePostal, 0, Gaffaire.tCodePostal_Chantier)
            upropAffaire.prop_DisplayValue(Mt_Grid_Localite, 0, Gaffaire.tLocalite_Chantier)
            upropAffaire.prop_DisplayValue(Mt_Grid_Telephone, 0, Gaffaire.tTel_Chantier)
            upropAffaire.prop_DisplayValue(Mt_Grid_Telefax, 0, Gaffaire.tFax_Chantier)
            upropAffaire.prop_DisplayValue(Mt_Grid_Mobile, 0, Gaffaire.tMobile_Chantier)          ' 04/10/17
            upropAffaire.prop_DisplayValue(Mt_Grid_Email, 0, Gaffaire.tEmail_Chantier)            ' 04/10/17
            ' Len of the concatenated trimmed values is used as a Boolean, so any non-blank
            ' character sets the checkbox. For example, a locality of "  X " alone gives length 1,
            ' which is True. Only the contact, the two address lines, postal code, locality, phone
            ' and fax are part of this test.
            If Len(Gaffaire.tContact_Chantier.Trim +
                   Gaffaire.tAdresse1_Chantier.Trim +
                   Gaffaire.tAdresse2_Chantier.Trim +
                   Gaffaire.tCodePostal_Chantier.Trim +
                   Gaffaire.tLocalite_Chantier.Trim +
                   Gaffaire.tTel_Chantier.Trim +
                   Gaffaire.tFax_Chantier.Trim
                  ) Then
                upropAffaire.prop_DisplayValue(Mt_Grid_AdresseChantier, 0, True)
            Else
                upropAffaire.prop_DisplayValue(Mt_Grid_AdresseChantier, 0, False)
            End If
            ' Applies the enabled or disabled state for the checkbox value that was just written.
            zAdresseChantier()

            upropAffaire.prop_DisplayValue(Mt_Grid_PrixBrut, 0, Gaffaire.curPrixBrut)    ' 26/04/08
            upropAffaire.prop_DisplayValue(Mt_Grid_PrixRemisable, 0, Gaffaire.curPrixBrutRemisable)    ' 26/06/08
            upropAffaire.prop_DisplayValue(Mt_Grid_Remise, 0, Gaffaire.curMontantRemise)
            upropAffaire.prop_DisplayValue(Mt_Grid_TauxRemise, 0, Gaffaire.sTauxRemise)
            upropAffaire.prop_DisplayValue(Mt_Grid_PrixNet, 0, Gaffaire.curPrixNet)
            If Gb_TauxTVA Then                                                          ' 01/01/16
                upropAffaire.prop_DisplayValue(Mt_Grid_TauxTVA, 0, Gaffaire.sTauxTVA)               ' 30/12/15
                upropAffaire.prop_DisplayValue(Mt_Grid_ValeurTVA, 0, Gaffaire.curMontantTVA)        ' 30/12/15
            Else
                upropAffaire.prop_DisplayValue(Mt_Grid_ValeurTPS, 0, Gaffaire.curMontantTPS)        ' 30/12/15
                upropAffaire.prop_DisplayValue(Mt_Grid_ValeurTVQ, 0, Gaffaire.curMontantTVQ)        ' 30/12/15
            End If
            upropAffaire.prop_DisplayValue(Mt_Grid_PrixTTC, 0, Gaffaire.curPrixTTC)
            upropAffaire.prop_DisplayValue(Mt_Grid_Acompte, 0, Gaffaire.curAcompte)
            upropAffaire.prop_DisplayValue(Mt_Grid_PrixAPayer, 0, Gaffaire.curPrixAPayer)     ' 16/10/09
            upropAffaire.prop_DisplayValue(Mt_Grid_Coefficient, 0, Gaffaire.sCoefficientVente)
            prixCoefficientVente = Gaffaire.sCoefficientVente                           ' 09/05/05
            Etat = Gaffaire.oEtat                                                       ' 28/09/06
            ' Etat = 0 n'aurait pas du être possible, mais la V3 autorisait que le fichier affaire soit vierge
            ' Lors des Updates, un enregistrement affaire vierge est modifié par les données entrées et état = 0
            ' Corrigé en v4 mais par sécurité, retablissement en cas de problème de cette inadvertance de V3
            If Etat = 0 Then Etat = 1
            upropAffaire.prop_DisplayValue(Mt_Grid_Etat, 0, "", Etat)
            If Gb_TauxTVA Then                                                          ' 01/01/16
                ' The TVA combo is selected by the rate times 100, converted to an integer. A
                ' stored rate of 0.2 selects item 20, while the TauxTVA row above shows the raw
                ' stored rate.
                upropAffaire.prop_DisplayValue(Gt_Grid_TVA, 0, "", CInt(Gaffaire.sTauxTVA * 100))
            Else
                ' TPS and TVQ are shown as Single percentage values rather than combo indexes. No
                ' empty text argument is passed, unlike the TVA combo.
                upropAffaire.prop_DisplayValue(Gt_Grid_TPS, 0, CSng(Gaffaire.sTauxTPS * 100))
                upropAffaire.prop_DisplayValue(Gt_Grid_TVQ, 0, CSng(Gaffaire.sTauxTVQ * 100))
            End If
            TypePrix = Gaffaire.oTypePrix                                               ' 01/11/04
            ' Clamps the price type to the five cases handled by zTypePrix. A stored 0 or 9 is
            ' shown as type 1.
            If TypePrix < 1 Or TypePrix > 5 Then                                        ' 02/06/07
                TypePrix = 1
            End If
            upropAffaire.prop_DisplayValue(Mt_Grid_TypePrix, 0, "", TypePrix)
            upropAffaire.prop_DisplayValue(Gt_Grid_Document, 0, Gaffaire.tDocument)
            ' The first tree node carries the job number as its text, and only when the tree
            ' already has nodes.
            If Tvw.Nodes.Count > 0 Then
                Tvw.Nodes(0).Text = NumeroAffaire
            End If
        Else
            NouvelleAffaire()                                                                       ' Pour au chargement
        End If

        ' Read back from the grid instead of from Gaffaire, so that a loaded job and one created
        ' by NouvelleAffaire feed the same discount rate and price type into zTypePrix and the
        ' price routines.
        sTauxRemise = d_txtNumVal(upropAffaire.prop_ReadValue(Mt_Grid_TauxRemise, 0))               ' 14/10/05
        oTypePrix = upropAffaire.prop_ReadValue(Mt_Grid_TypePrix, 0)                                ' 22/04/07
        zTypePrix()                                                                                 ' 19/05/08
        LireFichierLignes()                                                                         ' 24/04/08
        ListeDesLignes()                                                                            ' 03/06/12
        ' The values just displayed are not user edits, so the add, job-modified and
        ' lines-modified flags and the toolbar state are reset after loading.
        bAjout = False
        GbModificationAffaire = False
        bModificationLignes = False                                                                 ' 27/06/12
        zModificationTB(False, Onglet.Affaire)                                                      ' 23/09/06
        bAffichageEnCours = False                                                                   ' 04/06/10
        ' Runs after bAffichageEnCours is cleared, so the totals are computed as for a normal
        ' edit, using the lines just loaded.
        CalculPrixTotalAffaire()                                                                    ' 20/01/13
        CalculPrixEcranAffaire()

        upropAffaire.prop_RowChanged_Clear()                                                        ' 10/02/13
        ' 08/06/13 : Après avoir ajouter un client, un message "sauvegarde affaire" est toujours en 
        '           placé mais il n'y a aucune modification après l'enregistrement du client
        upropAffaire.prop_Update_End(False)                                                         ' 10/02/13

        ' Re-enables the tabs once the display has finished.
        EnableAllTab()                                                                              ' 23/09/06
    End Sub

    ''' <summary>
    ''' Enables or disables the nine site contact and address rows together, following the checkbox
    ''' value currently in the grid. It is called after loading and after each edit of that
    ''' checkbox.
    ''' </summary>
    Private Sub zAdresseChantier()
        If upropAffaire.prop_ReadValue(Mt_Grid_AdresseChantier, 0) Then                             ' 23/09/06
            upropAffaire.prop_Enable(Mt_Grid_Contact, 0)
            upropAffaire.prop_Enable(Mt_Grid_Adresse1, 0)
            upropAffaire.prop_Enable(Mt_Grid_Adresse2, 0)
            upropAffaire.prop_Enable(Mt_Grid_CodePostal, 0)
            upropAffaire.prop_Enable(Mt_Grid_Localite, 0)
            upropAffaire.prop_Enable(Mt_Grid_Telephone, 0)
            upropAffaire.prop_Enable(Mt_Grid_Telefax, 0)
            upropAffaire.prop_Enable(Mt_Grid_Mobile, 0)                                             ' 04/10/17
            upropAffaire.prop_Enable(Mt_Grid_Email, 0)                                              ' 04/10/17

        Else
            upropAffaire.prop_Disable(Mt_Grid_Contact, 0)
            upropAffaire.prop_Disable(Mt_Grid_Adresse1, 0)
            upropAffaire.prop_Disable(Mt_Grid_Adresse2, 0)
            upropAffaire.prop_Disable(Mt_Grid_CodePostal, 0)
            upropAffaire.prop_Disable(Mt_Grid_Localite, 0)
            upropAffaire.prop_Disable(Mt_Grid_Telephone, 0)
            upropAffaire.prop_Disable(Mt_Grid_Telefax, 0)
            upropAffaire.prop_Disable(Mt_Grid_Mobile, 0)                                            ' 04/10/17
            upropAffaire.prop_Disable(Mt_Grid_Email, 0)                                             ' 04/10/17

        End If
    End Sub

    ''' <summary>
    ''' Resets all four price labels to plain first, then enables and bolds the one input that
    ''' drives the price for the selected type. Types 1 and 5 both use the discount rate. A value
    ''' outside 1 to 5 matches no case, so the labels stay plain and the enabled states are left
    ''' unchanged.
    ''' </summary>
    Private Sub zTypePrix()                                 ' Activation du champ en fonction de la saisie

        upropAffaire.prop_Label_SetBold(Mt_Grid_TauxRemise, False)      ' 18/02/09
        upropAffaire.prop_Label_SetBold(Mt_Grid_Remise, False)          ' 18/02/09
        upropAffaire.prop_Label_SetBold(Mt_Grid_PrixNet, False)         ' 18/02/09
        upropAffaire.prop_Label_SetBold(Mt_Grid_PrixTTC, False)         ' 18/02/09
        Select Case upropAffaire.prop_ReadValue(Mt_Grid_TypePrix, 0)
            Case 1
                upropAffaire.prop_Enable(Mt_Grid_TauxRemise, 0)
                upropAffaire.prop_Disable(Mt_Grid_Remise, 0)
                upropAffaire.prop_Disable(Mt_Grid_PrixNet, 0)
                upropAffaire.prop_Disable(Mt_Grid_PrixTTC, 0)
                upropAffaire.prop_Label_SetBold(Mt_Grid_TauxRemise, True)      ' 18/02/09
            Case 2
                upropAffaire.prop_Disable(Mt_Grid_TauxRemise, 0)
                upropAffaire.prop_Enable(Mt_Grid_Remise, 0)
                upropAffaire.prop_Disable(Mt_Grid_PrixNet, 0)
                upropAffaire.prop_Disable(Mt_Grid_PrixTTC, 0)
                upropAffaire.prop_Label_SetBold(Mt_Grid_Remise, True)          ' 18/02/09
            Case 3
                upropAffaire.prop_Disable(Mt_Grid_TauxRemise, 0)
                upropAffaire.prop_Disable(Mt_Grid_Remise, 0)
                upropAffaire.prop_Enable(Mt_Grid_PrixNet, 0)
                upropAffaire.prop_Disable(Mt_Grid_PrixTTC, 0)
                upropAffaire.prop_Label_SetBold(Mt_Grid_PrixNet, True)         ' 18/02/09
            Case 4
                upropAffaire.prop_Disable(Mt_Grid_TauxRemise, 0)
                upropAffaire.prop_Disable(Mt_Grid_Remise, 0)
                upropAffaire.prop_Disable(Mt_Grid_PrixNet, 0)
                upropAffaire.prop_Enable(Mt_Grid_PrixTTC, 0)
                upropAffaire.prop_Label_SetBold(Mt_Grid_PrixTTC, True)         ' 18/02/09
            Case 5
                upropAffaire.prop_Enable(Mt_Grid_TauxRemise, 0)
                upropAffaire.prop_Disable(Mt_Grid_Remise, 0)
                upropAffaire.prop_Disable(Mt_Grid_PrixNet, 0)
                upropAffaire.prop_Disable(Mt_Grid_PrixTTC, 0)
                upropAffaire.prop_Label_SetBold(Mt_Grid_TauxRemise, True)         ' 18/02/09
        End Select
    End Sub

    ''' <summary>
    ''' Runs VerifierPrixLignes between d_DebutAttente and d_FinAttente.
    ''' </summary>
    Private Sub zCheckPrix()                                ' 13/06/10
        d_DebutAttente()
        VerifierPrixLignes()
        d_FinAttente()
    End Sub

    ''' <summary>
    ''' Fills the client row from an abbreviation and applies that client's discount rate and sales
    ''' coefficient. A null or empty abbreviation leaves the grid untouched.
    ''' </summary>
    Public Sub zTraiterClient(ByVal Abrege As String)
        If Not String.IsNullOrEmpty(Abrege) Then
            upropAffaire.prop_DisplayValue(Gt_Grid_Client, 0, Abrege)
            ' Replaces the DataTableClients field with the rows returned for this abbreviation.
            ' The rows are then filtered again on an exact tAbrege match, and only the first
            ' match's discount and coefficient are taken.
            DataTableClients = TableAdapterClients.GetDataBytAbrege(Abrege)                         ' 21/08/07
            Dim InfosClient = DataTableClients.AsEnumerable().Where(
                                    Function(UnClients) UnClients.tAbrege = Abrege).
                                    Select(Function(UnClient) New With {
                                                Key .sRemise = UnClient.sRemise,
                                                Key .sCoefficientVente = UnClient.sCoefficientVente
                                                }).FirstOrDefault
            ' FirstOrDefault gives Nothing when no row matches exactly. In that case the client
            ' name is shown, but the discount and coefficient stay as they were.
            If dsiDATA.RecordExist(InfosClient) Then
                upropAffaire.prop_DisplayValue(Mt_Grid_TauxRemise, 0, InfosClient.sRemise)         ' 18/12/07
                ' The new discount rate is pushed through zTauxRemiseModifie so the dependent
                ' prices follow.
                zTauxRemiseModifie()
                ' A coefficient of 0 or less is ignored, so the job keeps its current coefficient.
                ' For example, a client stored with 0 leaves a job coefficient of 1.25 in place,
                ' while a client with 1.4 replaces it.
                If InfosClient.sCoefficientVente > 0 Then                                      ' 23/05/05
                    upropAffaire.prop_DisplayValue(Mt_Grid_Coefficient, 0, InfosClient.sCoefficientVente)
                    prixCoefficientVente = InfosClient.sCoefficientVente                       ' 09/05/05
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The Static flag is kept per form instance, so the startup logic runs only on the first
    ''' Shown. Focus, tab enabling and MbShowOK run every time.
    ''' </summary>
    Private Sub FrmMajAffaires_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Static Appele As Boolean

        If Not Appele Then
            Appele = True
            ' When no lines are being recovered, a new job is started only if the jobs table
            ' exists but has no rows.
            If Not bRecuperationLignes Then
                If dsiDATA.DataTableExists(DataTableAffaires) Then                                  ' 13/02/13
                    If DataTableAffaires.Rows.Count() = 0 Then
                        NouvelleAffaire()                                                           ' 13/02/13 DataTableExists peut retouver True alors que DataTable vide
                    End If
                End If
            Else                                                                                    ' 14/02/13
                ' When lines are recovered, the form starts a new job in add mode, reloads the
                ' lines and marks them modified so that they are treated as unsaved.
                bAjout = True                                                                       ' 14/02/13
                NouvelleAffaire()                                                                   ' 01/08/12
                Modification(False)                                                                 ' 15/02/13
                LireFichierLignes()                                                                 ' 01/08/12
                ListeDesLignes()                                                                    ' 03/06/12
                bModificationLignes = True                                                          ' 27/06/12
            End If
        End If

        Me.Focus()
        MyBase.Select()
        EnableAllTab()                                                                              ' 18/10/12
        MbShowOK = True                                                                             ' 11/11/13
    End Sub

    ''' <summary>
    ''' Runs only once per instance. It restores the splitter positions saved by Quitter, where a
    ''' stored 0 means "not saved yet" and is replaced by a quarter of the container size. For
    ''' example, a client width of 1000 gives a tree panel width of 250.
    ''' </summary>
    Private Sub InitSplitDistance()                                                                 ' 03/11/12
        Static Appele As Boolean

        If Not Appele Then
            Appele = True
            ImgSplitDist = CInt(d_cls_IniFiles.ReadIniStation(255, "frmAffaires", "TopPanelHeight", 0))
            TvwSplitDist = CInt(d_cls_IniFiles.ReadIniStation(255, "frmAffaires", "LeftPanelWidth", 0))
            ' The second panels' minimum sizes are derived from the first panels' minimum sizes.
            ' These minimums are set before the saved distances are range-checked against them.
            SplitImg.Panel2MinSize = 2 * SplitImg.Panel1MinSize             ' 05/11/12
            SplitCtner.Panel2MinSize = 3 * SplitCtner.Panel1MinSize         ' 24/06/16 Remplacer 4 par 3 car le deuxième Panel n'a plus besoin d'espace
            If TvwSplitDist = 0 Then TvwSplitDist = CInt(SplitCtner.ClientSize.Width / 4)               ' 05/11/12
            If ImgSplitDist = 0 Then ImgSplitDist = CInt(SplitImg.ClientSize.Height / 4)                ' 05/11/12
            SplitImg.Dock = DockStyle.Fill
            ' The saved image height is applied only if the resulting distance fits within the
            ' minimum sizes, checked against the property grid's height. Otherwise the splitter
            ' keeps its current position.
            If (ImgSplitDist - SplitImg.Panel2MinSize >= SplitImg.Panel1MinSize) And
                   (ImgSplitDist - SplitImg.Panel2MinSize <= upropAffaire.Height - SplitImg.Panel1MinSize - SplitImg.Panel2MinSize) Then
                ' The height is saved as SplitterDistance plus Panel2MinSize, which is subtracted
                ' here. With a splitter at 100 and Panel2MinSize 50, the saved value is 150 and the
                ' restored distance is 100.
                SplitImg.SplitterDistance = ImgSplitDist - SplitImg.Panel2MinSize
            End If
            ' For example, with Panel1MinSize 25 (so Panel2MinSize 75), a client width of 1000 and
            ' a splitter width of 4, a saved width is accepted only between 25 and 921. Outside
            ' that range the splitter is not moved.
            If (TvwSplitDist >= SplitCtner.Panel1MinSize) And (TvwSplitDist <= SplitCtner.ClientSize.Width - SplitCtner.Panel2MinSize - SplitCtner.SplitterWidth) Then
                SplitCtner.SplitterDistance = TvwSplitDist                  ' 04/07/11
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selects the lines node, but only when it exists and has child nodes.
    ''' </summary>
    Private Sub zActiverPremierNode()                                       ' 17/06/12
        If NodeLignes IsNot Nothing Then
            If NodeLignes.Nodes.Count > 0 Then
                Tvw.SelectedNode = NodeLignes
            End If
        End If
    End Sub

    Private Sub FrmMajAffaires_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Quitter()
    End Sub
    ''' <summary>
    ''' Shutdown sequence. The splitter sizes are saved while the controls still exist.
    ''' tbl_WORKLignes is emptied through GcnWork before FermeDbWork closes that connection. The
    ''' temporary directory is then cleared. With bQuitterForTools, Application.ExitThread ends only
    ''' the current thread's message loop; otherwise Application.Exit closes every form.
    ''' </summary>
    Public Sub Quitter(Optional ByVal bQuitterForTools As Boolean = False)                  ' 05/01/18
        d_FrmModalUnLoad(Me)                                                                       ' 02/11/13
        FermeDbTrad()
        TvwSplitDist = SplitCtner.SplitterDistance
        d_cls_IniFiles.WriteIniStation(255, "frmAffaires", "LeftPanelWidth", CStr(TvwSplitDist))
        ' Stored as SplitterDistance plus Panel2MinSize, which is the inverse of the subtraction
        ' made in InitSplitDistance.
        ImgSplitDist = SplitImg.SplitterDistance + SplitImg.Panel2MinSize
        d_cls_IniFiles.WriteIniStation(255, "frmAffaires", "TopPanelHeight", CStr(ImgSplitDist))
        FermeDbVelox()
        dsiDATA.DeleteAll(GcnWork, "DELETE * FROM tbl_WORKLignes", True)                         ' 18/07/07
        FermeDbWork()                                                                           ' 18/07/07
        CleanUpTmpDir()                                                                         ' 01/11/10
        If bQuitterForTools Then                                                                ' 05/01/18
            Application.ExitThread()                                                            ' 05/01/18
        Else                                                                                    ' 05/01/18
            Application.Exit()                                                                  ' 05/01/18
        End If
    End Sub

    ''' <summary>
    ''' A right click on any node opens the tree popup menu of the lines toolbar.
    ''' </summary>
    Private Sub Tvw_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles Tvw.NodeMouseClick
        If e.Button = MouseButtons.Right Then UtbLignes.ShowPopup("id_tvwpopup")
    End Sub

    ''' <summary>
    ''' The selected node's Name is the key that LireLigne uses to read the line.
    ''' </summary>
    Private Sub Tvw_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles Tvw.AfterSelect
        ShowHideCotes()                                                                             ' 08/05/12
        LireLigne(e.Node.Name)
    End Sub

    Private Sub Tvw_BeforeCollapse(sender As Object, e As TreeViewCancelEventArgs) Handles Tvw.BeforeCollapse
        ' The node named "LIG" cannot be collapsed, so its lines stay visible.
        If e.Node.Name.Equals("LIG") Then e.Cancel = True                                           ' 06/11/12
    End Sub

    ''' <summary>
    ''' The Static flag lets a nested BeforeSelect, raised while this handler is still running, pass
    ''' through without any checks. It is reset at the end of the handler.
    ''' </summary>
    Private Sub Tvw_BeforeSelect(sender As Object, e As TreeViewCancelEventArgs) Handles Tvw.BeforeSelect
        Static BeforeSelect As Boolean

        If Not BeforeSelect Then
            BeforeSelect = True
            If e.Node.Name.Length >= 3 Then
                ' Leaving a line may need a save first. If zVerificationSauverLigne returns False
                ' the move is cancelled; otherwise the line-modified flag is cleared and the save
                ' button is disabled.
                If Not zVerificationSauverLigne() Then
                    e.Cancel = True
                Else
                    bModificationLigne = False                                                      ' 05/04/07
                    UtbLignes.Tools.Item("id_sauver").SharedProps.Enabled = False                   ' 26/02/08
                End If
            End If

            ' In add mode, the "LIG" node itself cannot be selected.
            If bAjout Then
                If e.Node.Name.Equals("LIG") Then e.Cancel = True                                   ' 06/11/12
            End If

            If Not e.Cancel Then
                ' Only nodes whose name starts with "LIG" can be selected. Any other node is
                ' refused unless the selection was already cancelled above.
                If Not e.Node.Name.Substring(0, 3).Equals("LIG") Then e.Cancel = True               ' 15/11/10
            End If
            BeforeSelect = False
        End If
    End Sub


#Region " Proprietes de l affaire "

    ''' <summary>
    ''' Every grid edit, including keys not listed below, ends with Modification(True). Each listed
    ''' key first runs its own update: the range, decor and site-address rows, the price
    ''' recalculation, the tax, coefficient and discount routines, and the deposit.
    ''' </summary>
    Private Sub uPropAffaire_prop_AfterEdit(Key As String, Row As Short, Text As String) Handles upropAffaire.prop_AfterEdit
        Select Case Key
            ' Changing the range runs zGammeChange before zGammeDecor, so the decor handling sees
            ' the new range.
            Case Mt_Grid_Gamme
                zGammeChange()
                zGammeDecor()

            Case Mt_Grid_DecorLP
                zGammeDecor()

            Case Mt_Grid_DecorOpt
                zGammeDecor()

            Case Mt_Grid_AdresseChantier
                zAdresseChantier()

            Case Mt_Grid_PrixTTC, Mt_Grid_PrixNet, Mt_Grid_Remise
                CalculPrixEcranAffaire()

            Case Gt_Grid_TVA                                                ' 11/07/06
                zTauxTVAModifie()

            Case Mt_Grid_Coefficient
                zCoefficientChange()

            Case Mt_Grid_TauxRemise                                         ' 22/04/07
                zTauxRemiseModifie()

            ' Re-applies the editable field for the new type, stores the type, then recomputes
            ' through zTauxRemiseModifie so the prices follow the new mode.
            Case Mt_Grid_TypePrix
                zTypePrix()
                oTypePrix = upropAffaire.prop_ReadValue(Mt_Grid_TypePrix, 0)
                zTauxRemiseModifie()

            ' The deposit is processed by zAcompte before the on-screen prices are recomputed.
            Case Mt_Grid_Acompte
                zAcompte()
                CalculPrixEcranAffaire()

        End Select
        Modification(True)                                                  ' 02/08/06 Pour ne pas oublier à l'avenir !!
    End Sub

    ''' <summary>
    ''' The button on the client row opens client selection. Buttons on any other row do nothing
    ''' here.
    ''' </summary>
    Private Sub uPropAffaire_prop_ButtonClick(Key As String, Row As Short, Text As String) Handles upropAffaire.prop_ButtonClick
        If Key.Equals(Gt_Grid_Client) Then SelectionnerClient()
    End Sub

#End Region


End Class
