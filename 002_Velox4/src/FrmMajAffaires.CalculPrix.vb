' Prices, prints, selects and opens affaires on the affaire form. CalculPrixTotalAffaire sums the
' work lines into the gross, discountable and net grid cells. CalculPrixEcranAffaire then reads
' those cells back, together with the discount, tax and deposit fields, and derives the discount,
' taxes, total with tax and amount due according to the price type. The discount and tax change
' handlers run line recalculation, then totals, then the screen calculation, in that order.
' Printing either builds a Stimulsoft report from the chosen document's layout row or passes the
' document name to the print dialog form. The upropAffaire grid is the shared state: the
' calculations take their inputs from its cells and write their results back into them.
Imports Infragistics.Win.UltraWinTabControl
Imports Stimulsoft.Report
Imports System.Data.SqlClient

Partial Public Class FrmMajAffaires
    Inherits System.Windows.Forms.Form

#Region " Méthodes de classe propres au programme "

    ''' <summary>
    ''' bRapide chooses between printing straight away with the document selected in the grid and
    ''' opening the print dialog. When neither the key check nor the affaire-number condition
    ''' passes, the demo form is shown instead.
    ''' </summary>
    Private Sub Impression(ByVal bRapide As Boolean)
        If AnnulerDeplacement(Onglet.Affaire) Then Exit Sub

        If Cle_Presente Or (GlNumeroAffaire = 99999999 And Not GbModificationAffaire) Then
            If bRapide Then
                d_DebutAttente(False)

                Dim TypeDocId As Integer
                Dim TypeDocument As String
                Dim Report As New StiReport()

                ' TypeDocument first holds the document name from the grid. On success it is
                ' overwritten with the report path, so the error messages further down still see
                ' the original name.
                TypeDocument = upropAffaire.prop_ReadText(Gt_Grid_Document, 0)
                If GListDocs.ContainsKey(TypeDocument) Then
                    TypeDocId = GListDocs.Item(TypeDocument)
                Else
                    ' -1 marks a name that is absent from GListDocs, so the row lookup below is
                    ' expected to miss and the error branch reports the name.
                    TypeDocId = -1
                End If

                Dim TypeDoc As Velox300.tbl_DocumentsRow = GDataTableDocuments.FindById(TypeDocId)

                If RecordExist(TypeDoc) Then
                    ' The first two characters of tTypeMiseEnPage are a prefix and are always
                    ' stripped. "*S" selects the system reports folder and anything else selects
                    ' the data reports folder, so "*SDevis" becomes GtCheminSystemReports &
                    ' "Devis.mrt".
                    If TypeDoc.tTypeMiseEnPage.StartsWith("*S") Then
                        TypeDocument = GtCheminSystemReports & TypeDoc.tTypeMiseEnPage.Substring(2) & ".mrt"
                    Else
                        TypeDocument = GtCheminDataReports & TypeDoc.tTypeMiseEnPage.Substring(2) & ".mrt"
                    End If
                    Dim Viewer As Stimulsoft.Report.Viewer.StiViewerControl = Nothing
                    InitReport(Report, Viewer, TypeDoc, TypeDocument, TypeDoc.oLangue, TypeDoc.bCoteDessin, TypeDoc.sLargeurMax, TypeDoc.sHauteurMax, TypeDoc.iEchelleDessin, CType(9, StiGlobalGuiStyle), False)

                    ' Each block dictionary must be filled here before the section calls below
                    ' index it with the layout row's o* type codes. The second argument (0, 1, 2)
                    ' is the position of the block inside its band and matches the index passed to
                    ' the section method that uses it.
                    GetTypeDeBloc("EntetePg1", 0, Report, Nothing, Nothing, GdicHeaderPg1)
                    GetTypeDeBloc("PiedPg1", 0, Report, Nothing, Nothing, GdicFooterPg1)
                    GetTypeDeBloc("IntroPg1", 0, Report, Nothing, Nothing, GdicIntro)
                    GetTypeDeBloc("IntroPg1", 1, Report, Nothing, Nothing, GdicResDebut)
                    GetTypeDeBloc("CorpsRpt", 0, Report, Nothing, Nothing, GdicCorps)
                    GetTypeDeBloc("ResumeDeFin", 0, Report, Nothing, Nothing, GdicCloture)
                    GetTypeDeBloc("ResumeDeFin", 1, Report, Nothing, Nothing, GdicDessAnx)
                    GetTypeDeBloc("ResumeDeFin", 2, Report, Nothing, Nothing, GdicAttest)
                    GetTypeDeBloc("EntetePgNext", 0, Report, Nothing, Nothing, GdicHeaderPgNext)
                    GetTypeDeBloc("PiedPgNext", 0, Report, Nothing, Nothing, GdicFooterPgNext)

                    ' Integer border fields become flags through "<> 0", so any non-zero value
                    ' draws the border.
                    EntetePg1(Report, 0, "EntetePg1", GdicHeaderPg1(TypeDoc.oTypeEntetePage1), TypeDoc.tPolice, TypeDoc.tNomSociete, TypeDoc.tAdresse, TypeDoc.tCodePostal, TypeDoc.tLocalite, TypeDoc.tTelephone, TypeDoc.tFax, TypeDoc.tEmail, TypeDoc.tSiteWeb, TypeDoc.tLogo, (TypeDoc.iBordBasEntetePage1 <> 0), True)
                    EntetePgNext(Report, 0, "EntetePgNext", GdicHeaderPgNext(TypeDoc.oTypeEntetePageSuivante), TypeDoc.tEntetePageSuivanteRTF, (TypeDoc.iBordEntetePageSuivante <> 0), True)
                    Intro(Report, 0, "IntroPg1", GdicIntro(TypeDoc.oTypeIntro), TypeDoc.tIntroRTF, TypeDoc.tPolice, (TypeDoc.iBordBasIntro <> 0), (TypeDoc.bIntroSautPageApres), TypeDoc.tLocalite, True)
                    ResumeDebut(Report, 1, "IntroPg1", GdicResDebut(TypeDoc.oTypeResume), TypeDoc.tResumeDebutRTF, (TypeDoc.iBordBasResume <> 0), (TypeDoc.bResumeSautPageApres), True)
                    Corps(Report, 0, "CorpsRpt", GdicCorps(TypeDoc.oTypeCorps), (TypeDoc.bCorpsSautPageApres), (TypeDoc.iBordHautCorps <> 0), (TypeDoc.iBordDroitCorps <> 0), (TypeDoc.iBordBasCorps <> 0), (TypeDoc.iBordGaucheCorps <> 0), TypeDoc.sLargeurMax, TypeDoc.sHauteurMax, True)
                    Cloture(Report, 0, "ResumeDeFin", GdicCloture(TypeDoc.oTypeCloture), TypeDoc.tClotureRTF, TypeDoc.tPolice, (TypeDoc.iBordHautCloture <> 0), (TypeDoc.bClotureSautPageApres), (TypeDoc.bUtiliserRespDossier), TypeDoc.tTitreSignataire, TypeDoc.tNomSignataire, True)
                    DessinAnnexe(Report, 1, "ResumeDeFin", GdicDessAnx(TypeDoc.oTypeDessinAnnexe), (TypeDoc.bDessinAnnexeSautPageApres), TypeDoc.sLargeurMax, TypeDoc.sHauteurMax, True)
                    Attestation(Report, 2, "ResumeDeFin", GdicAttest(TypeDoc.oTypeAttestation), TypeDoc.tAttestationRTF, True)
                    PiedPage1(Report, 0, "PiedPg1", GdicFooterPg1(TypeDoc.oTypeBasPage1), "stiTxtLibrePg1Pied", TypeDoc.tBasPage1RTF, (TypeDoc.iBordBasPage1 <> 0), True)
                    PiedPageNext(Report, 0, "PiedPgNext", GdicFooterPgNext(TypeDoc.oTypeBasPageSuivante), "stiRichPiedLibre", TypeDoc.tBasPageSuivanteRTF, (TypeDoc.iBordHautPagSuivante <> 0), True)

                    ' The output name joins the affaire number with the layout name minus its
                    ' prefix, so affaire 1234 with "*SDevis" gives "1234-Devis".
                    PrintDoc(Report, TypeDoc.oNbrExemplaire, String.Empty, Gaffaire.lNumero & "-" & TypeDoc.tTypeMiseEnPage.Substring(2), TypeDoc.tNomDocument)
                    If RecordExist(Gaffaire) Then
                        ' After printing, the quote date is stamped with the current time, saved
                        ' through the adapter and shown in the grid.
                        Gaffaire.dDevis = Now
                        TableAdapterAffaires.Update(CType(Gaffaire, DataRow))
                        upropAffaire.prop_DisplayValue(Gt_Grid_DateDevis, 0, ToDSIdate(Now), 0, Nothing)
                    End If
                Else
                    If String.IsNullOrEmpty(TypeDocument) Then
                        MessageBox.Show(d_TraduitTexte("SelectionnerDocument"), d_TraduitTexte("Impression"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        MessageBox.Show(d_TraduitTexte("LeDocument") & " " & TypeDocument & " " & d_TraduitTexte("nexistePas"), d_TraduitTexte("Impression"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If

                d_FinAttente()
            Else
                ' The dialog receives the document name, and disposing the default instance after
                ' it closes means the next use starts with fresh state.
                FrmImpDoc.GtDocument = upropAffaire.prop_ReadText(Gt_Grid_Document, 0)
                FrmImpDoc.ShowDialog(Me)
                FrmImpDoc.Dispose()
            End If
        Else
            FrmDemo.ShowDialog(Me)
            FrmDemo.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the client form was not cancelled; in that case the trimmed client
    ''' abbreviation goes into the grid and the affaire is flagged as modified. Otherwise the
    ''' function's default value of False is returned.
    ''' </summary>
    Public Function NewClient() As Boolean
        FrmMajClients.GbDepuisAffaire = True
        FrmMajClients.ShowDialog(Me)
        If Not FrmMajClients.GbAnnule Then
            upropAffaire.prop_DisplayValue(Gt_Grid_Client, 0, FrmMajClients.GtAbrge.Trim(), 0, Nothing)
            Modification(True)
            NewClient = True
        End If
        FrmMajClients.Dispose()
    End Function

    Private Sub zTauxRemiseModifie()
        Dim Res As Boolean

        ' The new rate is stored even when it falls outside the range checked below.
        sTauxRemise = CSng(d_txtNumVal(CType(upropAffaire.prop_ReadValue(Mt_Grid_TauxRemise, 0), String)))

        ' The lines are repriced only when the rate differs from RemisePriseEnCompte and lies
        ' between -100 and 100. A rate of 150 therefore skips the repricing, but the screen
        ' calculation at the end still runs.
        Res = (d_txtNumVal(CType(upropAffaire.prop_ReadValue(Mt_Grid_TauxRemise, 0), String)) <> RemisePriseEnCompte) And _
              ((d_txtNumVal(CType(upropAffaire.prop_ReadValue(Mt_Grid_TauxRemise, 0), String)) >= -100) And _
              (d_txtNumVal(CType(upropAffaire.prop_ReadValue(Mt_Grid_TauxRemise, 0), String)) <= 100))
        If Res Then
            d_DebutAttente(False)
            'add:30/03/2005
            CalculerPrixLignes(0, 0, True)
            CalculPrixTotalAffaire()
            bModificationLignes = True
            d_FinAttente()
        End If
        ' Runs whether or not the lines were repriced, so the discount and net cells always
        ' reflect the current rate.
        CalculPrixEcranAffaire()
    End Sub

    Private Sub zTauxTVAModifie()
        ' In single-tax mode the rate cell is refreshed from the TVA grid value before anything is
        ' repriced.
        If Gb_TauxTVA Then
            upropAffaire.prop_DisplayValue(Mt_Grid_TauxTVA, 0, Val(upropAffaire.prop_ReadValue(Gt_Grid_TVA, 0)) / 100, 0, Nothing)
        End If

        d_DebutAttente(False)

        'add:30/03/2005
        CalculerPrixLignes(0, 0, True)
        CalculPrixTotalAffaire()
        bModificationLignes = True
        d_FinalAttente()
        CalculPrixEcranAffaire()
    End Sub

    ''' <summary>
    ''' Totals are built from scratch on each call, so the three grid cells receive zeros when the
    ''' table exists but has no lines.
    ''' </summary>
    Public Sub CalculPrixTotalAffaire()
        Dim PrixImpose As Boolean
        Dim Qte As Integer
        Dim Prix As Single
        Dim PrixNet As Single
        Dim TotalBrut As Double
        Dim TotalNet As Double
        Dim TotalRemisable As Double

        If DataTableExists(DataTableWorkLignes) Then
            ' The lines are processed in entry order. Lines with iNumero2 <> 0 reuse Qte and
            ' PrixImpose from the last iNumero2 = 0 line before them, so reordering the lines
            ' changes the totals.
            Dim qryGetWorkLignes = From Wl In DataTableWorkLignes
                                   Order By Wl.lOrdreSaisie
                                   Select Wl

            Dim qryRecWorkLignes = qryGetWorkLignes.ToList()
            If RecordExist(qryRecWorkLignes) Then

                For iBcl As Integer = 0 To qryRecWorkLignes.Count - 1
                    ' Only lines with iNumeroVar = 0 that are not flagged bImprimerApres count
                    ' toward the totals.
                    If qryRecWorkLignes.Item(iBcl).iNumeroVar = 0 And Not qryRecWorkLignes.Item(iBcl).bImprimerApres Then
                        ' Without an imposed price the line falls back to sPrix and sPrixNet.
                        If qryRecWorkLignes.Item(iBcl).sPrixImpose = 0 Then
                            Prix = qryRecWorkLignes.Item(iBcl).sPrix * qryRecWorkLignes.Item(iBcl).sQuantite
                            PrixNet = qryRecWorkLignes.Item(iBcl).sPrixNet * qryRecWorkLignes.Item(iBcl).sQuantite
                            If qryRecWorkLignes.Item(iBcl).iNumero2 = 0 Then
                                PrixImpose = False
                            End If
                        Else
                            ' A non-zero imposed price overrides sPrix and sPrixNet, and for
                            ' iNumero2 = 0 lines it also sets the flag that the following lines
                            ' inherit.
                            Prix = qryRecWorkLignes.Item(iBcl).sPrixImpose * qryRecWorkLignes.Item(iBcl).sQuantite
                            PrixNet = qryRecWorkLignes.Item(iBcl).sPrixImposeNet * qryRecWorkLignes.Item(iBcl).sQuantite
                            If qryRecWorkLignes.Item(iBcl).iNumero2 = 0 Then
                                PrixImpose = True
                            End If
                        End If

                        If qryRecWorkLignes.Item(iBcl).iNumero2 = 0 Then
                            ' Converting the quantity to Integer rounds it to the nearest even
                            ' whole number, so 2.5 becomes 2 and 3.5 becomes 4. That rounded value
                            ' multiplies the following lines.
                            Qte = CType(qryRecWorkLignes.Item(iBcl).sQuantite, Integer)
                            TotalBrut += CType(Prix, Double)
                            TotalNet += CType(PrixNet, Double)
                            If Not qryRecWorkLignes.Item(iBcl).bNonRemisable Then
                                ' Lines flagged bNonRemisable add to the gross and net totals but
                                ' never to the discountable total.
                                TotalRemisable += CType(Prix, Double)
                            End If
                        Else
                            If Not PrixImpose Then
                                ' A line under a parent without an imposed price is multiplied by
                                ' the parent quantity. For example, parent quantity 2 and a line
                                ' of 3 × 4 = 12 add 24 to the gross total.
                                TotalBrut += CType(Prix * Qte, Double)
                                TotalNet += CType(PrixNet * Qte, Double)
                                If Not qryRecWorkLignes.Item(iBcl).bNonRemisable Then
                                    TotalRemisable += CType(Prix * Qte, Double)
                                End If
                            Else
                                ' Under a parent with an imposed price, a following line counts
                                ' only when iImprDev is 0.
                                If qryRecWorkLignes.Item(iBcl).iImprDev = 0 Then
                                    TotalBrut += CType(Prix * Qte, Double)
                                    TotalNet += CType(PrixNet * Qte, Double)
                                    If Not qryRecWorkLignes.Item(iBcl).bNonRemisable Then
                                        TotalRemisable += CType(Prix * Qte, Double)
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next iBcl

            End If
            ' These cells are the inputs CalculPrixEcranAffaire reads back, so this method has to
            ' run before that one.
            upropAffaire.prop_DisplayValue(Mt_Grid_PrixBrut, 0, TotalBrut, 0, Nothing)
            upropAffaire.prop_DisplayValue(Mt_Grid_PrixRemisable, 0, TotalRemisable, 0, Nothing)
            upropAffaire.prop_DisplayValue(Mt_Grid_PrixNet, 0, TotalNet, 0, Nothing)
        End If
    End Sub

    Public Sub CalculPrixEcranAffaire()
        Dim TypePrix As Integer
        Dim Brut As Decimal
        Dim Remisable As Decimal
        Dim TauxRemise As Single
        Dim Remise As Decimal
        Dim Net As Decimal
        Dim TxTva As Single
        Dim TxTps As Single
        Dim TxTvq As Single
        Dim VlTva As Decimal
        Dim VlTps As Decimal
        Dim VlTvq As Decimal
        Dim TTc As Decimal
        Dim Acompte As Decimal
        Dim APayer As Decimal

        TypePrix = CType(upropAffaire.prop_ReadValue(Mt_Grid_TypePrix, 0), Integer)
        ' Each amount is read back from the grid and rounded to two decimals, so the computations
        ' start from the displayed values.
        Brut = CDec(d_Round(d_txtNumVal(CType(upropAffaire.prop_ReadValue(Mt_Grid_PrixBrut, 0), String)), 2))
        Remisable = CDec(d_Round(d_txtNumVal(CType(upropAffaire.prop_ReadValue(Mt_Grid_PrixRemisable, 0), String)), 2))
        TauxRemise = CSng(d_Round(d_txtNumVal(CType(upropAffaire.prop_ReadValue(Mt_Grid_TauxRemise, 0), String)), 2))
        Remise = CDec(d_Round(d_txtNumVal(CType(upropAffaire.prop_ReadValue(Mt_Grid_Remise, 0), String)), 2))
        Net = CDec(d_Round(d_txtNumVal(CType(upropAffaire.prop_ReadValue(Mt_Grid_PrixNet, 0), String)), 2))

        ' Only one tax regime is active: a single TVA rate, or a TPS and TVQ pair. The rates of
        ' the other regime stay at zero, so their amounts come out as zero.
        If Gb_TauxTVA Then
            TxTva = CSng(d_txtNumVal(CType(upropAffaire.prop_ReadValue(Mt_Grid_TauxTVA, 0), String)) / 100)
        Else
            TxTps = CSng(d_txtNumVal(CType(upropAffaire.prop_ReadValue(Gt_Grid_TPS, 0), String)) / 100)
            TxTvq = CSng(d_txtNumVal(CType(upropAffaire.prop_ReadValue(Gt_Grid_TVQ, 0), String)) / 100)
        End If

        TTc = CDec(d_txtNumVal(CType(upropAffaire.prop_ReadValue(Mt_Grid_PrixTTC, 0), String)))
        Acompte = CDec(d_txtNumVal(CType(upropAffaire.prop_ReadValue(Mt_Grid_Acompte, 0), String)))

        Select Case TypePrix

            'CAS des prix remisables
            Case 1

                ' Discountable pricing applies the rate to the discountable amount only. For
                ' example, Brut 200, Remisable 150 and a 10% rate give Remise 15, Net 185, TVA at
                ' 20% of 37.00 and TTC 222.
                Remise = CDec(CSng(Remisable) * TauxRemise / 100)
                Remise = CDec(d_Round(Remise, 2))

                Net = Brut - Remise

                ' Each tax product is computed in Single before it is rounded, so it can differ
                ' from exact decimal arithmetic by a rounding step.
                VlTva = CDec(CSng(Net) * TxTva)
                VlTva = CDec(d_Round(VlTva, 2))
                VlTps = CDec(CSng(Net) * TxTps)
                VlTps = CDec(d_Round(VlTps, 2))
                VlTvq = CDec(CSng(Net) * TxTvq)
                VlTvq = CDec(d_Round(VlTvq, 2))

                TTc = Net + VlTva + VlTps + VlTvq

                'CAS des prix Net 
            Case 2

                TauxRemise = 0
                ' Net pricing drops the rate but keeps the discount amount as entered.
                Net = Brut - Remise

                VlTva = CDec(CSng(Net) * TxTva)
                VlTva = CDec(d_Round(VlTva, 2))
                VlTps = CDec(CSng(Net) * TxTps)
                VlTps = CDec(d_Round(VlTps, 2))
                VlTvq = CDec(CSng(Net) * TxTvq)
                VlTvq = CDec(d_Round(VlTvq, 2))

                TTc = Net + VlTva + VlTps + VlTvq

                'CAS des prix brut
            Case 3

                ' Gross pricing clears the discount and taxes the net cell as it was read, without
                ' deriving it from Brut.
                TauxRemise = 0
                Remise = 0

                VlTva = CDec(CSng(Net) * TxTva)
                VlTva = CDec(d_Round(VlTva, 2))
                VlTps = CDec(CSng(Net) * TxTps)
                VlTps = CDec(d_Round(VlTps, 2))
                VlTvq = CDec(CSng(Net) * TxTvq)
                VlTvq = CDec(d_Round(VlTvq, 2))

                TTc = Net + VlTva + VlTps + VlTvq

                'CAS des prix TTC 
            Case 4

                TauxRemise = 0
                Remise = 0

                ' Total-with-tax pricing extracts each tax from the entered total as rate × TTC /
                ' (1 + rate). TTC 120 at 20% gives a TVA of 20 and a Net of 100.
                VlTva = CDec(TxTva * CSng(TTc) / (1 + TxTva))
                VlTva = CDec(d_Round(VlTva, 2))
                VlTps = CDec(TxTps * CSng(TTc) / (1 + TxTps))
                VlTps = CDec(d_Round(VlTps, 2))
                VlTvq = CDec(TxTvq * CSng(TTc) / (1 + TxTvq))
                VlTvq = CDec(d_Round(VlTvq, 2))

                Net = CDec(d_Round(TTc - VlTva - VlTps - VlTvq, 2))

                'CAS via la remise
            Case 5

                ' Discount-by-amount pricing derives the discount from the entered gross and net
                ' and leaves the rate cell unchanged.
                Remise = Brut - Net

                VlTva = CDec(CSng(Net) * TxTva)
                VlTva = CDec(d_Round(VlTva, 2))
                VlTps = CDec(CSng(Net) * TxTps)
                VlTps = CDec(d_Round(VlTps, 2))
                VlTvq = CDec(CSng(Net) * TxTvq)
                VlTvq = CDec(d_Round(VlTvq, 2))

                TTc = Net + VlTva + VlTps + VlTvq

        End Select

        ' For any price type outside 1 to 5 nothing is recomputed; the values read at the start,
        ' including TTC, are written back, and the tax amounts go out as zero.
        APayer = TTc - Acompte

        upropAffaire.prop_DisplayValue(Mt_Grid_PrixRemisable, 0, Remisable, 0, Nothing)
        upropAffaire.prop_DisplayValue(Mt_Grid_PrixBrut, 0, Brut, 0, Nothing)
        upropAffaire.prop_DisplayValue(Mt_Grid_TauxRemise, 0, TauxRemise, 0, Nothing)
        upropAffaire.prop_DisplayValue(Mt_Grid_Remise, 0, Remise, 0, Nothing)
        upropAffaire.prop_DisplayValue(Mt_Grid_PrixNet, 0, Net, 0, Nothing)

        ' Only the tax cells of the active regime are written, so the cells of the other regime
        ' keep whatever they held before.
        If Gb_TauxTVA Then
            upropAffaire.prop_DisplayValue(Mt_Grid_ValeurTVA, 0, VlTva, 0, Nothing)
        Else
            upropAffaire.prop_DisplayValue(Mt_Grid_ValeurTPS, 0, VlTps, 0, Nothing)
            upropAffaire.prop_DisplayValue(Mt_Grid_ValeurTVQ, 0, VlTvq, 0, Nothing)
        End If

        upropAffaire.prop_DisplayValue(Mt_Grid_PrixTTC, 0, TTc, 0, Nothing)
        upropAffaire.prop_DisplayValue(Mt_Grid_PrixAPayer, 0, APayer, 0, Nothing)
    End Sub

    Private Sub InitNouvelleAffaire()
        If Not AnnulerDeplacement(Onglet.Affaire) Then
            ' A new affaire is created first, then the existing lines are cleared and the line
            ' list is rebuilt, all only if leaving the current tab is not refused.
            NouvelleAffaire()
            SupprimerLignes()
            ListeDesLignes()
        End If
    End Sub

    Private Sub SelectAffaire()
        ' The upper-cased tClient is compared with tAbrege as it stands, so a match needs tAbrege
        ' to already be upper case. The lowest lNumero is picked first.
        Dim qSelAffaires = From Aff In DataTableAffaires
                           Where Aff.tClient.ToUpper.Equals(Client.tAbrege)
                           Order By Aff.lNumero
                           Select Aff

        ' Gaffaire becomes Nothing when the client has no affaire, and then nothing is displayed.
        Gaffaire = qSelAffaires.FirstOrDefault

        If Gaffaire IsNot Nothing Then
            AfficherAffaire()
        End If
    End Sub

    Private Function OuvrirAffaire() As Boolean
        If Not AnnulerDeplacement(Onglet.Affaire) Then

            With FrmListe
                .MbSaisirValeur = False
                .MoTypeListe = FrmListe.dsiTypeListe.dsiTypeListe_Affaires
                .ShowDialog(Me)

                ' Returns True only when the list was not cancelled and a row was chosen, with -1
                ' meaning no row. When leaving the tab is refused, the default of False is
                ' returned.
                OuvrirAffaire = Not .MbAnnule And .MiIndexRow <> -1

                If OuvrirAffaire Then
                    bModificationLigne = False
                    GbModificationAffaire = False
                    ' DataTableAffaires is replaced by a table that holds only the chosen affaire
                    ' number.
                    DataTableAffaires = TableAdapterAffaires.GetDataBylNumero(.GiNumero)
                    ' The affaire is displayed and the tabs are unlocked only when v_LireAffaire
                    ' returns False.
                    If Not v_LireAffaire(.GiNumero) Then
                        AfficherAffaire()
                        EnableAllTab()
                    End If
                End If

                .Dispose()
            End With
            Cursor = Cursors.Default
        End If
    End Function

#End Region

#Region " Méthodes d’objet propres au programme "

    ''' <summary>
    ''' Drs left at -1 takes every pending change; otherwise only rows in that state are sent.
    ''' Returns True when at least one row was written, and False when there was nothing to save.
    ''' </summary>
    Public Function UpdateAffaire(ByRef DtAffaire As Velox300.tbl_AffairesDataTable, ByRef TaAffaire As Velox300TableAdapters.tbl_AffairesTableAdapter, Optional Drs As DataRowState = -1) As Boolean
        Dim ResUpdate As Int32
        Dim AffairesChanges As DataTable = Nothing

        If Drs = -1 Then
            AffairesChanges = DtAffaire.GetChanges
        Else
            AffairesChanges = DtAffaire.GetChanges(Drs)
        End If

        If DataTableExists(AffairesChanges) Then
            ' The update runs on a copy made by GetChanges. The ByRef table is then replaced by a
            ' fresh load of lNumeroEnCours, which discards the old table's pending row states.
            ResUpdate = TaAffaire.Update(CType(AffairesChanges, Velox300.tbl_AffairesDataTable))
            DtAffaire = TaAffaire.GetDataBylNumero(lNumeroEnCours)
            v_LireAffaire(lNumeroEnCours)
        End If

        Return ResUpdate > 0
    End Function

    Private Sub InitUpropClients()
    End Sub

    ''' <summary>
    ''' Both tabs are locked, then the one whose index equals the Onglet value is unlocked. This
    ''' relies on Onglet values matching the tab positions 0 and 1.
    ''' </summary>
    Private Sub zVerouAllTabExcept(ByVal oIndex As Onglet)
        Utc.Tabs(0).Enabled = False
        Utc.Tabs(1).Enabled = False

        Utc.Tabs(CType(oIndex, Integer)).Enabled = True
    End Sub

    ''' <summary>
    ''' Undoes zVerouAllTabExcept by unlocking both tabs at positions 0 and 1.
    ''' </summary>
    Private Sub EnableAllTab()
        Utc.Tabs(0).Enabled = True
        Utc.Tabs(1).Enabled = True
    End Sub

#End Region

End Class
