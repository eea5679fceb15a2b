' Builds the printable quote for the current affaire and handles the line data the form works
' with. InitPrint is the entry point: it checks for unsaved changes, then copies the client
' record, the affaire record and the grid values into a fresh Gdevis, turning each work line into
' a print line through WorkLigneToLignePrint. LireFichierLignes fills the shared
' DataTableWorkLignes from the affaire's stored lines, and InitPrint later reads those same rows.
' So the work lines must be loaded for the current Gaffaire before printing. LirePrix and
' EcrirePrix move price totals between the affaire grid and the caller, and ActiverLigne and
' MajLibelleLigne keep the tree view in step with the current line.
Partial Public Class FrmMajAffaires
    Inherits System.Windows.Forms.Form

    'contants pour affectation des controles de saisie devis

    '------------------------------
    ' Création d'affaires
    '------------------------------

    'Indicateur de modificatin de l'affaire

    'Variables Taux remises

    'objet devis

    'Enregistrement Ligne


    Public Sub InitPrint()
        ' A True result means the user chose Cancel at the unsaved-changes prompt, so the method
        ' leaves before anything is reset or built.
        If AnnulerDeplacement(Onglet.Affaire) = True Then
            Exit Sub
        End If
        Dim DevisClient As New DocumentVelox.DevisClient
        Dim DevisAffaire As New DocumentVelox.DevisAffaire
        Dim Client As Velox300.tbl_ClientsRow
        ' The flag is cleared only after the prompt has been answered with Yes or No.
        GbModificationAffaire = False
        ' A new DevisVelox is created on every call, so lines from an earlier print never build up
        ' in Gdevis.Lignes.
        Gdevis = New DocumentVelox.DevisVelox()
        ' The wait state is ended at the single d_FinAttente at the end. When Gaffaire does not
        ' exist, Gdevis is left with no Affaire, no Client and no lines.
        d_DebutAttente(False)
        'chargement table clients
        If RecordExist(Gaffaire) Then
            ' The client is found by the affaire's trimmed abbreviation, and only the first
            ' matching row is used. With no match, Client is set to Nothing and DevisClient keeps
            ' its default values.
            DataTableClients = TableAdapterClients.GetDataBytAbrege(Gaffaire.tClient.Trim)
            If DataTableClients.Rows.Count > 0 Then
                Client = DataTableClients.Item(0)
            Else
                Client = Nothing
            End If
            If RecordExist(Client) Then
                DevisClient.Shortened = Client.tAbrege.Trim
                DevisClient.ClientAddress1 = Client.tAdresse
                DevisClient.ClientAddress2 = Client.tAdresse_2 : DevisClient.Title = Client.tAppellation
                DevisClient.TranslatedTitle = String.Empty : DevisClient.ClientPostCode = Client.tCodePostal
                DevisClient.ClientSaleCoefficient = Client.sCoefficientVente : DevisClient.ClientContact = Client.tContact
                DevisClient.Miscellaneous1 = Client.tDivers_1
                DevisClient.Miscellaneous2 = Client.tDivers_2
                DevisClient.Miscellaneous3 = Client.tDivers_3
                DevisClient.Miscellaneous4 = Client.tDivers_4
                DevisClient.ClientTown = Client.tLocalite
                DevisClient.ClientName = Client.tNom
                DevisClient.ExternalReference = Client.tReference_Externe
                DevisClient.ClientDiscount = Client.sRemise
                DevisClient.Fax = Client.tTeleFax
                DevisClient.Email = Client.tEmail
                DevisClient.Phone = Client.tTelephone
                DevisClient.Phone1 = Client.tTel1
                DevisClient.Phone2 = Client.tTel2
                DevisClient.Phone3 = Client.tTel3
                DevisClient.Phone4 = Client.tTel4
                DevisClient.Mobile = Client.tMobile
            End If
            DevisAffaire.ClientShortened = Gaffaire.tClient.Trim
            DevisAffaire.Deposit = Gaffaire.curAcompte

            ' When the site-address option is set in the grid, the affaire's own site fields are
            ' printed. Otherwise the client's address is reused, or empty strings are used when
            ' there is no client.
            If upropAffaire.prop_ReadValue(Mt_Grid_AdresseChantier, 0) Then
                DevisAffaire.ProjectContact = Gaffaire.tContact_Chantier
                DevisAffaire.ProjectAddress1 = Gaffaire.tAdresse1_Chantier
                DevisAffaire.ProjectAddress2 = Gaffaire.tAdresse2_Chantier
                DevisAffaire.ProjectPostCode = Gaffaire.tCodePostal_Chantier
                DevisAffaire.ProjectTown = Gaffaire.tLocalite_Chantier
                DevisAffaire.ProjectPhone = Gaffaire.tTel_Chantier
                DevisAffaire.ProjectFax = Gaffaire.tFax_Chantier
                DevisAffaire.ProjectMobile = Gaffaire.tMobile_Chantier
                DevisAffaire.ProjectEmail = Gaffaire.tEmail_Chantier
            Else
                If RecordExist(Client) Then
                    DevisAffaire.ProjectContact = DevisClient.ClientContact
                    DevisAffaire.ProjectAddress1 = DevisClient.ClientAddress1
                    DevisAffaire.ProjectAddress2 = DevisClient.ClientAddress2
                    DevisAffaire.ProjectPostCode = DevisClient.ClientPostCode
                    DevisAffaire.ProjectTown = DevisClient.ClientTown
                    DevisAffaire.ProjectPhone = DevisClient.Phone
                    DevisAffaire.ProjectFax = DevisClient.Fax
                    DevisAffaire.ProjectMobile = DevisClient.Mobile
                    DevisAffaire.ProjectEmail = DevisClient.Email
                Else
                    DevisAffaire.ProjectContact = String.Empty
                    DevisAffaire.ProjectAddress1 = String.Empty
                    DevisAffaire.ProjectAddress2 = String.Empty
                    DevisAffaire.ProjectPostCode = String.Empty
                    DevisAffaire.ProjectTown = String.Empty
                    DevisAffaire.ProjectPhone = String.Empty
                    DevisAffaire.ProjectFax = String.Empty
                    DevisAffaire.ProjectMobile = String.Empty
                    DevisAffaire.ProjectEmail = String.Empty
                End If
            End If

            DevisAffaire.ProjectSaleCoffecient = Gaffaire.sCoefficientVente
            DevisAffaire.ProjectCreationDate = Gaffaire.dCreation
            ' QuoteDate is set only when the date is present. The value is formatted with the
            ' general short date/time pattern and parsed back, so seconds are dropped.
            If Gaffaire.IsdDevisNull = False Then
                DevisAffaire.QuoteDate = CDate(Format(Gaffaire.dDevis, "g"))
            End If
            DevisAffaire.ProjectModificationDate = Gaffaire.dModification
            DevisAffaire.Description = Gaffaire.mDescription
            DevisAffaire.Document = Gaffaire.tDocument
            DevisAffaire.Status = Gaffaire.oEtat
            DevisAffaire.TextStatus = upropAffaire.prop_ReadText(Mt_Grid_Etat, 0)
            DevisAffaire.DiscountSum = Gaffaire.curMontantRemise
            DevisAffaire.VATSum = Gaffaire.curMontantTVA
            DevisAffaire.ProjectNumber = Gaffaire.lNumero
            ' The number is formatted with a literal slash after the first two digits. For
            ' example, 1234567 prints as "01/234567".
            DevisAffaire.TextProjectNumber = Gaffaire.lNumero.ToString("00/000000")
            DevisAffaire.PriceToPay = Gaffaire.curPrixAPayer
            DevisAffaire.GrossPrice = Gaffaire.curPrixBrut
            DevisAffaire.DiscountableGrossPrice = Gaffaire.curPrixBrutRemisable
            DevisAffaire.NetPrice = Gaffaire.curPrixNet
            DevisAffaire.AllTaxInclPrice = Gaffaire.curPrixTTC
            DevisAffaire.ProjectReference1 = Gaffaire.tReference
            DevisAffaire.ProjectReference2 = Gaffaire.tReference2
            DevisAffaire.Responsible = Gaffaire.tResponsable
            DevisAffaire.DiscountRate = Gaffaire.sTauxRemise
            ' Gb_TauxTVA picks between a single VAT rate and the TPS/TVQ pair. Only one set of
            ' fields is filled, and the other keeps its defaults.
            If Gb_TauxTVA Then
                DevisAffaire.VATRate = Gaffaire.sTauxTVA
                DevisAffaire.VATRateText = upropAffaire.prop_ReadText(Gt_Grid_TVA, 0)
            Else '16/12/2014
                DevisAffaire.TPSRate = Gaffaire.sTauxTPS
                ' The TPS and TVQ sums are taken as the text shown in the grid, not as numbers
                ' from the record.
                DevisAffaire.TPSSum = upropAffaire.prop_ReadText(Mt_Grid_ValeurTPS, 0)
                DevisAffaire.QSTRate = Gaffaire.sTauxTVQ
                DevisAffaire.QSTSum = upropAffaire.prop_ReadText(Mt_Grid_ValeurTVQ, 0)
            End If
            DevisAffaire.PreferedRange = v_LireTexteGamme(Gaffaire.iGammePreferee)
            DevisAffaire.MIPreferedColour = v_LireTexteCouleur(Gaffaire.iDecorPrefereLP)
            DevisAffaire.OptPreferedColour = v_LireTexteCouleur(Gaffaire.iDecorPrefereOPT)
            ' A line with iNumero2 = 0 is always printed with its prices. Any other line follows
            ' its iImprDev setting: text with prices, text without prices, or skipped. A skipped
            ' line goes through Continue For and is never added to Gdevis.Lignes.
            If DataTableWorkLignes.Rows.Count > 0 Then
                For Each Wl As DF_Travail.tbl_WorkLignesRow In DataTableWorkLignes
                    Dim DevisLigne As New DocumentVelox.DevisLigne
                    If Wl.iNumero2 = 0 Then
                        WorkLigneToLignePrint(Wl, DevisLigne, SurDevis.TexteEtPrix)
                    Else
                        Select Case Wl.iImprDev
                            Case SurDevis.TexteEtPrix
                                WorkLigneToLignePrint(Wl, DevisLigne, SurDevis.TexteEtPrix)
                            Case SurDevis.TexteSansPrix
                                WorkLigneToLignePrint(Wl, DevisLigne, SurDevis.TexteSansPrix)
                            Case Else
                                Continue For
                        End Select
                    End If
                    Gdevis.Lignes.Add(DevisLigne)
                Next
            End If
            Gdevis.Affaire = DevisAffaire
            Gdevis.Client = DevisClient
        End If
        d_FinAttente()
    End Sub

    ''' <summary>
    ''' Fills the given print line in place from one work row. Prices are computed only when
    ''' iImprDev is TexteEtPrix.
    ''' </summary>
    Private Sub WorkLigneToLignePrint(ByVal Wl As DF_Travail.tbl_WorkLignesRow, ByRef LigneToPrint As DocumentVelox.DevisLigne, Optional ByVal iImprDev As SurDevis = SurDevis.TexteEtPrix)
        LigneToPrint.TypeDim = Wl.iTypeDim
        LigneToPrint.Comment = Wl.tCommentaire

        ' Ge_Saisie_Imperiale decides which unit the main dimensions use and which unit the
        ' secondary ones use. In the two plain modes both are the same. In the two "EtCnv" modes
        ' the secondary pair holds the other unit, and SecDimensions is not assigned.
        Select Case Ge_Saisie_Imperiale
            Case dsiMesures.Metrique
                LigneToPrint.Dimension1 = Wl.iDimension1
                LigneToPrint.Dimension2 = Wl.iDimension2
                LigneToPrint.SecDimension1 = LigneToPrint.Dimension1
                LigneToPrint.SecDimension2 = LigneToPrint.Dimension2
                LigneToPrint.SecDimensions = LigneToPrint.Dimensions
            Case dsiMesures.Imperiale
                LigneToPrint.Dimension1 = ImperialFromDecimal(Wl.iDimension1, Gs_Saisie_PrecisionDeMesure, Gb_Saisie_UniteDeMesureAvecPied)
                LigneToPrint.Dimension2 = ImperialFromDecimal(Wl.iDimension2, Gs_Saisie_PrecisionDeMesure, Gb_Saisie_UniteDeMesureAvecPied)
                LigneToPrint.SecDimension1 = LigneToPrint.Dimension1
                LigneToPrint.SecDimension2 = LigneToPrint.Dimension2
                LigneToPrint.SecDimensions = LigneToPrint.Dimensions
            Case dsiMesures.MetriqueEtCnv
                LigneToPrint.Dimension1 = Wl.iDimension1
                LigneToPrint.Dimension2 = Wl.iDimension2
                LigneToPrint.SecDimension1 = ImperialFromDecimal(Wl.iDimension1, Gs_Saisie_PrecisionDeMesure, Gb_Saisie_UniteDeMesureAvecPied)
                LigneToPrint.SecDimension2 = ImperialFromDecimal(Wl.iDimension2, Gs_Saisie_PrecisionDeMesure, Gb_Saisie_UniteDeMesureAvecPied)
            Case dsiMesures.ImperialeEtCnv
                LigneToPrint.Dimension1 = ImperialFromDecimal(Wl.iDimension1, Gs_Saisie_PrecisionDeMesure, Gb_Saisie_UniteDeMesureAvecPied)
                LigneToPrint.Dimension2 = ImperialFromDecimal(Wl.iDimension2, Gs_Saisie_PrecisionDeMesure, Gb_Saisie_UniteDeMesureAvecPied)
                LigneToPrint.SecDimension1 = Wl.iDimension1
                LigneToPrint.SecDimension2 = Wl.iDimension2
        End Select

        ' Local copies are used in the queries. FirstOrDefault returns Nothing when no colour or
        ' range row matches the code.
        Dim Gamme = Wl.iGamme : Dim Couleur = Wl.iCouleur
        LigneToPrint.Colour = (From c In DataTableCouleurs Where c.iCouleur = Couleur Select c.tCouleur).FirstOrDefault
        LigneToPrint.Range = (From G In DataTableGammes Where G.iGamme = Gamme Select G.tGamme).FirstOrDefault

        LigneToPrint.TranslatedColour = String.Empty
        LigneToPrint.TranslatedRange = String.Empty
        LigneToPrint.TranslatedComment = String.Empty
        LigneToPrint.Name = EVRALIXTrimEnd(Wl.mLibelle)
        LigneToPrint.TranslatedName = String.Empty
        LigneToPrint.Reference = EVRALIXTrimEnd(Wl.tReference)
        ' When the line has no reference, the first 50 characters of its trimmed label are used
        ' instead.
        If String.IsNullOrEmpty(LigneToPrint.Reference) Then
            LigneToPrint.Reference = Strings.Left(v_mod_DbVelox.EVRALIXTrimEnd(Wl.mLibelle), 50)
        End If

        If Not Wl.IsbinVLXNull Then
            ' The stored drawing bytes must be written to the .VLX file before LitFichierDessin
            ' reads it. FloorHeight is then taken from HauteurSol after that load. A line without
            ' a drawing gets a height of 0.
            v_BinToFile(Wl.binVLX, GtFichierVLX & ".VLX") : LitFichierDessin(GtFichierVLX & ".VLX")
            LigneToPrint.FloorHeight = HauteurSol
        Else
            LigneToPrint.FloorHeight = 0
        End If

        LigneToPrint.LineNumber = Wl.iNumero1
        LigneToPrint.OptionNumber = Wl.iNumero2
        LigneToPrint.VariantNumber = Wl.iNumeroVar
        LigneToPrint.ProjectNumberPointer = Gaffaire.lNumero
        LigneToPrint.Quantity = Wl.sQuantite
        LigneToPrint.PrintAfter = Wl.bImprimerApres
        ' A line of type 1 is a remark. Remarks print "*" as their material instead of a looked-up
        ' material text.
        LigneToPrint.Remark = (Wl.iTypeLigne = 1)
        If LigneToPrint.Remark = False Then LigneToPrint.Material = v_LireTexteMatiere(Wl.iMatierePere) Else LigneToPrint.Material = "*"

        LigneToPrint.TranslatedMaterial = String.Empty

        ' For TexteSansPrix lines, the non-discountable flag and both price totals are left unset.
        If iImprDev = SurDevis.TexteEtPrix Then
            LigneToPrint.PriceWithoutDiscount = Wl.bNonRemisable
            PrixTotDevis(Wl, LigneToPrint)
            PrixTotNetDevis(Wl, LigneToPrint)
        End If
    End Sub

    ''' <summary>
    ''' Builds the line key from the three numbers and looks up the tree node named "LIG" plus that
    ''' key, searching all levels. The first match is selected. If nothing matches, the selection is
    ''' left unchanged.
    ''' </summary>
    Public Sub ActiverLigne(ByVal Numero1 As Short, Optional ByVal NumeroVar As Short = 0, Optional ByVal Numero2 As Short = 0)
        Dim cleLigne As String
        cleLigne = zFormatCleLigne(Numero1, NumeroVar, Numero2)

        Dim Liste As List(Of TreeNode) = Tvw.Nodes.Find("LIG" & cleLigne, True).ToList
        Dim TvwNode = Liste.FirstOrDefault
        If TvwNode IsNot Nothing Then
            Tvw.SelectedNode = TvwNode
        End If
    End Sub
    ''' <summary>
    ''' Copies the current affaire's stored lines into the work table and pushes the new rows
    ''' through UpdateWorkLignes.
    ''' </summary>
    Public Sub LireFichierLignes()

        d_DebutAttente(False)

        Dim NumeroAffaire As Integer
        If RecordExist(Gaffaire) Then
            NumeroAffaire = Gaffaire.lNumero
        Else
            ' This fallback key is used when no affaire record exists, and it is also saved in
            ' oldAffaire.
            NumeroAffaire = -999999999
        End If
        oldAffaire = NumeroAffaire

        ' When bRecuperationLignes is set, the existing work lines are kept and nothing is
        ' reloaded. The flag is cleared at once, so it affects only one call.
        If bRecuperationLignes = False Then SupprimerLignes()

        If bRecuperationLignes Then
            bRecuperationLignes = False
            d_FinAttente()
            Exit Sub
        End If

        Dim ordre As Integer = 0

        DataTableLignes = TableAdapterLignes.GetDataBylAffaire(NumeroAffaire)
        ' The sort by iNumero1, iNumeroVar and iNumero2 sets lOrdreSaisie. Rows get 100, 200, 300
        ' and so on in that order, which leaves gaps between neighbouring rows.
        MListLignes = (From l In DataTableLignes _
                       Where l.lAffaire = NumeroAffaire _
                       Order By l.iNumero1, l.iNumeroVar, l.iNumero2).ToList
        If RecordExist(MListLignes) Then
            For Each lrow As Velox300.tbl_LignesRow In MListLignes
                ordre = ordre + 100
                Ligne = DataTableWorkLignes.Newtbl_WorkLignesRow()
                With lrow
                    Ligne.iTypeLigne = .iTypeLigne
                    Ligne.lOrdreSaisie = ordre
                    Ligne.iNumero1 = .iNumero1
                    Ligne.iNumero2 = .iNumero2
                    Ligne.iNumeroVar = .iNumeroVar
                    Ligne.tReference = .tReference
                    Ligne.iGamme = .iGamme
                    Ligne.iCouleur = .iCouleur
                    Ligne.iDimension1 = .iDimension1
                    Ligne.iDimension2 = .iDimension2
                    Ligne.sQuantite = .sQuantite
                    Ligne.sPrix = .sPrix
                    Ligne.sPrixImpose = .sPrixImpose
                    Ligne.iGammePere = .iGammePere
                    Ligne.iFamillePere = .iFamillePere
                    Ligne.iMatierePere = .iMatierePere
                    Ligne.iTypeDimPere = .iTypeDimPere
                    Ligne.iDim1Pere = .iDim1Pere
                    Ligne.iDim2Pere = .iDim2Pere
                    Ligne.iTypeDim = .iTypeDim
                    Ligne.tDessin = .tDessin
                    If .IsbinVLXNull Then
                        Ligne.binVLX = Nothing
                    Else
                        ' The drawing bytes are cloned, so the work row has its own array rather
                        ' than sharing the source row's.
                        Ligne.binVLX = CType(.binVLX.Clone, Byte())
                    End If
                    Ligne.iImprDev = .iImprDev
                    Ligne.sPrixAvecOptions = .sPrixAvecOptions
                    Ligne.sPrixOptNonIncl = .sPrixOptNonIncl
                    Ligne.sPrixNet = .sPrixNet
                    Ligne.sPrixAvecOptionsNet = .sPrixAvecOptionsNet
                    Ligne.sPrixOptNonInclNet = .sPrixOptNonInclNet
                    Ligne.bNonRemisable = .bNonRemisable
                    Ligne.sPrixImposeNet = .sPrixImposeNet
                    Ligne.tCommentaire = .tCommentaire
                    Ligne.bDescriptionArticle = .bDescriptionArticle
                    Ligne.bImprimerApres = .bImprimerApres
                    Ligne.oCodeRegroupement = .oCodeRegroupement
                    ' When bDescriptionArticle is set, the label comes from the article
                    ' description looked up by reference instead of the stored label.
                    If Ligne.bDescriptionArticle = False Then
                        Ligne.mLibelle = EVRALIXTrimEnd(.mLibelle)
                    Else
                        Ligne.mLibelle = EVRALIXTrimEnd(v_LireDescription(.tReference))
                    End If
                End With
                DataTableWorkLignes.Addtbl_WorkLignesRow(Ligne)

            Next
            ' Runs once, after every row has been added, and passes the rows in the Added state.
            ' When the affaire has no lines, ClearLigne runs instead.
            UpdateWorkLignes(DataTableWorkLignes, TableAdapterWorkLignes, DataRowState.Added)
        Else
            ClearLigne()
        End If
        d_FinAttente()
    End Sub
    ''' <summary>
    ''' Asks whether to save when the tab given by Index has unsaved changes. It returns True only
    ''' when the user picks Cancel. Yes saves the affaire on the Affaire tab but does nothing for
    ''' Lignes. No goes on without saving.
    ''' </summary>
    Private Function AnnulerDeplacement(Optional ByVal Index As Onglet = Onglet.Affaire) As Boolean
        Dim bmodif As Boolean
        Select Case Index
            Case Onglet.Affaire
                bmodif = GbModificationAffaire
            Case Onglet.Lignes
                bmodif = bModificationLigne

        End Select
        AnnulerDeplacement = False
        If bmodif Then
            Select Case d_Message(d_TraduitTexte("ModificationsNonSauvees!Sauver?"), _
                                                           "", Msg_Icons.Question, Msg_Buttons.YesNoCancel, _
                                                           Msg_DefaultButtons.Default_Button1, Msg_Style.Application)
                Case MsgBoxResult.Yes
                    Select Case Index
                        Case Onglet.Affaire
                            InitSauverAffaire()
                        Case Onglet.Lignes
                    End Select

                Case MsgBoxResult.No
                Case MsgBoxResult.Cancel
                    AnnulerDeplacement = True
            End Select
        End If

    End Function
    ''' <summary>
    ''' Reads the totals shown in the affaire grid into the ByRef arguments. Only the outputs for
    ''' the active tax mode are assigned, and the others keep whatever the caller passed in.
    ''' </summary>
    Public Sub LirePrix(ByRef PrixBrut As Double, ByRef PrixRemisable As Double, ByRef PrixNet As Double, ByRef PrixRemise As Double, ByRef TauxRemise As Double, ByRef PrixTVA As Double, ByRef TauxTVA As Double, ByRef PrixTPS As Double, ByRef TauxTPS As Double, ByRef PrixTVQ As Double, ByRef TauxTVQ As Double, ByRef PrixTTC As Double)
        PrixBrut = d_txtNumVal(upropAffaire.prop_ReadValue(Mt_Grid_PrixBrut, 0))
        PrixRemisable = d_txtNumVal(upropAffaire.prop_ReadValue(Mt_Grid_PrixRemisable, 0))
        PrixRemise = d_txtNumVal(upropAffaire.prop_ReadValue(Mt_Grid_Remise, 0))
        TauxRemise = d_txtNumVal(upropAffaire.prop_ReadValue(Mt_Grid_TauxRemise, 0))
        PrixNet = d_txtNumVal(upropAffaire.prop_ReadValue(Mt_Grid_PrixNet, 0))
        PrixTTC = d_txtNumVal(upropAffaire.prop_ReadValue(Mt_Grid_PrixTTC, 0))

        If Gb_TauxTVA Then
            ' The VAT rate is divided by 100, so 20 becomes 0.2. The TPS and TVQ rates below are
            ' returned as shown in the grid.
            TauxTVA = d_txtNumVal(upropAffaire.prop_ReadValue(Gt_Grid_TVA, 0)) / 100
            PrixTVA = d_txtNumVal(upropAffaire.prop_ReadValue(Mt_Grid_ValeurTVA, 0))
        Else 'Tps Tvq
            TauxTPS = d_txtNumVal(upropAffaire.prop_ReadValue(Gt_Grid_TPS, 0))
            PrixTPS = d_txtNumVal(upropAffaire.prop_ReadValue(Mt_Grid_ValeurTPS, 0))
            TauxTVQ = d_txtNumVal(upropAffaire.prop_ReadValue(Gt_Grid_TVQ, 0))
            PrixTVQ = d_txtNumVal(upropAffaire.prop_ReadValue(Mt_Grid_ValeurTVQ, 0))
        End If
    End Sub
    ''' <summary>
    ''' Writes the totals back to the same grid rows that LirePrix reads. Rates are not written, and
    ''' the VAT value or the TPS/TVQ pair is written depending on Gb_TauxTVA.
    ''' </summary>
    Public Sub EcrirePrix(ByVal PrixBrut As Double, ByVal PrixRemisable As Double, ByVal PrixNet As Double, ByVal PrixRemise As Double, ByVal PrixTVA As Double, ByVal PrixTPS As Double, ByVal PrixTVQ As Double, ByVal PrixTTC As Double)
        upropAffaire.prop_DisplayValue(Mt_Grid_PrixBrut, 0, PrixBrut, 0, Nothing)
        upropAffaire.prop_DisplayValue(Mt_Grid_PrixRemisable, 0, PrixRemisable, 0, Nothing)
        upropAffaire.prop_DisplayValue(Mt_Grid_Remise, 0, PrixRemise, 0, Nothing)
        upropAffaire.prop_DisplayValue(Mt_Grid_PrixNet, 0, PrixNet, 0, Nothing)
        upropAffaire.prop_DisplayValue(Mt_Grid_PrixTTC, 0, PrixTTC, 0, Nothing)
        If Gb_TauxTVA Then
            upropAffaire.prop_DisplayValue(Mt_Grid_ValeurTVA, 0, PrixTVA, 0, Nothing)
        Else
            upropAffaire.prop_DisplayValue(Mt_Grid_ValeurTPS, 0, PrixTPS, 0, Nothing)
            upropAffaire.prop_DisplayValue(Mt_Grid_ValeurTVQ, 0, PrixTVQ, 0, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Sets the selected tree node's text from the current line label. The label is cut to 50
    ''' characters and then at the first carriage return. For example, "Window" followed by a
    ''' carriage return and "double" becomes "Window". InStr returns 0 when there is no carriage
    ''' return, so the text is then left uncut.
    ''' </summary>
    Public Sub MajLibelleLigne()
        Dim MLibelleTree As String
        Dim iPos As Short
        MLibelleTree = Strings.Left(EVRALIXTrimEnd(Ligne.mLibelle), 50)
        iPos = InStr(MLibelleTree, vbCr)
        If iPos Then MLibelleTree = Strings.Left(MLibelleTree, iPos - 1)
        If Tvw.SelectedNode IsNot Nothing Then Tvw.SelectedNode.Text = MLibelleTree
    End Sub
End Class
