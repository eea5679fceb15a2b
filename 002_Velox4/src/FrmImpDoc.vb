#Region " Imports "

Imports C1.Win.C1Input

#End Region


''' <summary>
''' Fiche d'impression d'un seul document d'une affaire 
''' </summary>
Public Class FrmImpDoc

#Region "Déclarations générales"

    ' Pour savoir si la fiche est correctement initialisée
    Private MbLoadOK As Boolean

    ' Important pour la sauvegarde de l'écartement du Splitter
    Private TvwSplitDist As Integer

    ' Lien vers le document affaire à exporter
    Private Mdoc As Velox300.tbl_DocumentsRow

    ' Nom du document à imprimer
    Public GtDocument As String

#End Region

#Region "Form"

    ''' <summary>
    ''' Fermeture de l'écran
    ''' </summary>
    Private Sub FrmImpDoc_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        'Gestion du DetailsSplitter
        TvwSplitDist = SplitCtner.SplitterDistance
        ' Saved per workstation and read back by InitSplitDistance.
        Call d_cls_IniFiles.WriteIniStation(255, "FrmImpDoc", "LeftPanelWidth", TvwSplitDist.ToString)
        Call d_FrmModalUnLoad(Me)
    End Sub

    ''' <summary>
    ''' Affichage de la fiche
    ''' </summary>
    Private Sub FrmImpDoc_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        ' Set only once the form is shown, so the selection made during Load does not fire a
        ' second Preview through CboDocument_ValueChanged. It is still False while Preview runs
        ' from Load.
        MbLoadOK = True
    End Sub

    ''' <summary>
    ''' Début de fiche
    ''' </summary>
    Private Sub FrmImpDoc_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        Call d_DebutAttente(False)
        Call d_FrmModalLoad(Me)

        ' Uses the same icon as the case form.
        Icon = FrmMajAffaires.Icon

        Call InitCboImp()
        Call InitCboDocument()
        Call InitStiViewerCtrl()
        Call InitSplitDistance()

        ' Construction du document à l'écran
        Call Preview()

        Call d_FinAttente()
    End Sub

#End Region

#Region "Génération"

    ''' <summary>
    ''' Positionnement du séparateur
    ''' </summary>
    Private Sub InitSplitDistance()

        ' Récupération de la largeur automatique
        TvwSplitDist = CInt(d_cls_IniFiles.ReadIniStation(255, "FrmImpDoc", "LeftPanelWidth", CStr(0)))
        ' Both panes keep the same minimum width, 340 as set in the designer.
        SplitCtner.Panel2MinSize = SplitCtner.Panel1MinSize

        ' Recalcul de la largeur par rapport à la taille de la fenêtre
        If TvwSplitDist = 0 Then
            ' Without a saved width, the splitter takes a quarter of the width. For example, 1030
            ' / 4 = 257.5, which CInt rounds to 258 and is then raised to 340 below.
            TvwSplitDist = CInt(SplitCtner.ClientSize.Width / 4)
        End If

        ' Largeur minimum à respecter (pourrait être attribut par programme en configuration)
        If TvwSplitDist < SplitCtner.Panel1MinSize Then
            TvwSplitDist = SplitCtner.Panel1MinSize
        End If

        SplitCtner.SplitterDistance = TvwSplitDist
    End Sub

    ''' <summary>
    ''' Remplissage des imprimantes disponibles sur le poste
    ''' </summary>
    Private Sub InitCboImp()
        ' A new PrintDocument starts on the default printer, whose name is preselected below.
        Dim PdAe As New System.Drawing.Printing.PrintDocument()

        CboImp.ValueList.ValueListItems.Clear()
        For Each Ilist As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            CboImp.ValueList.ValueListItems.Add(Ilist)
        Next

        ' The default printer becomes the initial choice, even if the list is empty.
        CboImp.Text = PdAe.PrinterSettings.PrinterName
    End Sub

    ''' <summary>
    ''' Remplissage de la liste des documents avec sélection de celui qui a été choisi
    ''' </summary>
    Private Sub InitCboDocument()

        Dim LdQry = (From TxtDoc In GDataTableDocuments
                     Order By TxtDoc.tNomDocument
                     Select TxtDoc).ToList

        If LdQry IsNot Nothing Then
            CboDocument.ValueList.ValueListItems.Clear()
            For Each docc As Velox300.tbl_DocumentsRow In LdQry
                CboDocument.ValueList.ValueListItems.Add(docc.Id, docc.tNomDocument)
            Next
            ' Sélection du type de doc
            If String.IsNullOrEmpty(GtDocument) Then
                CboDocument.SelectedIndex = -1
            Else
                Dim Litm = (From Elt As Infragistics.Win.ValueListItem In CboDocument.ValueList.ValueListItems
                            Where Elt.DisplayText.Equals(GtDocument)
                            Select Elt).FirstOrDefault
                If Litm IsNot Nothing Then
                    CboDocument.SelectedItem = Litm
                Else
                    ' Clearing the text as well leaves Value empty when the requested name is not
                    ' in the list.
                    CboDocument.SelectedIndex = -1
                    CboDocument.Text = ""
                End If
            End If
            ' With no item selected, Value is Nothing and CInt gives 0, so the lookup runs with Id
            ' 0. RecordExist then decides whether the template defaults apply.
            Mdoc = GDataTableDocuments.FindById(CInt(CboDocument.Value))
            If dsiDATA.RecordExist(Mdoc) Then
                ' The template's default number of copies replaces the designer value of 1.
                NumCopie.Value = Mdoc.oNbrExemplaire         ' Mise à jour du nombre de copies par défaut
            End If
        End If
    End Sub

    ''' <summary>
    ''' Initialisation du contrôle Viewer
    ''' </summary>
    Private Sub InitStiViewerCtrl()
        StiViewerCtrl.SetThumbsButtonChecked(True)
    End Sub

    ''' <summary>
    ''' Préparation du document à imprimer
    ''' </summary>
    Private Sub Preview()
        Dim MtCheminRpt As String = CboDocument.Text

        Mdoc = GDataTableDocuments.FindById(CInt(CboDocument.Value))
        If dsiDATA.RecordExist(Mdoc) Then
            Try
                Enabled = False

                ' Construction complète du chemin vers le rapport à imprimer
                If Mdoc.tTypeMiseEnPage.StartsWith("*S") Then
                    ' A "*S" prefix selects the system reports folder, any other value selects the
                    ' data folder. In both cases the first two characters are dropped, e.g.
                    ' "*SFacture" gives GtCheminSystemReports & "Facture.mrt".
                    MtCheminRpt = GtCheminSystemReports & Mdoc.tTypeMiseEnPage.Substring(2) & ".mrt"
                Else
                    MtCheminRpt = GtCheminDataReports & Mdoc.tTypeMiseEnPage.Substring(2) & ".mrt"
                End If

                Call InitReport(StiRapport, StiViewerCtrl, Mdoc, MtCheminRpt, Mdoc.oLangue, Mdoc.bCoteDessin _
                                , Mdoc.sLargeurMax, Mdoc.sHauteurMax, Mdoc.iEchelleDessin, Stimulsoft.Report.StiGlobalGuiStyle.Office2010Black, False)

                'Récupération des blocs disponibles dans le rapport (pour éviter les messages d'erreurs)
                Call GetTypeDeBloc("EntetePg1", 0, StiRapport, Nothing, Nothing, GdicHeaderPg1)
                ' Each dictionary must be filled before the block calls below, which test the
                ' template's configured type against it. The index matches the one passed to the
                ' block call for the same band.
                Call GetTypeDeBloc("PiedPg1", 0, StiRapport, Nothing, Nothing, GdicFooterPg1)
                Call GetTypeDeBloc("IntroPg1", 0, StiRapport, Nothing, Nothing, GdicIntro)
                Call GetTypeDeBloc("IntroPg1", 1, StiRapport, Nothing, Nothing, GdicResDebut)
                Call GetTypeDeBloc("CorpsRpt", 0, StiRapport, Nothing, Nothing, GdicCorps)
                Call GetTypeDeBloc("ResumeDeFin", 0, StiRapport, Nothing, Nothing, GdicCloture)
                Call GetTypeDeBloc("ResumeDeFin", 1, StiRapport, Nothing, Nothing, GdicDessAnx)
                Call GetTypeDeBloc("ResumeDeFin", 2, StiRapport, Nothing, Nothing, GdicAttest)
                Call GetTypeDeBloc("EntetePgNext", 0, StiRapport, Nothing, Nothing, GdicHeaderPgNext)
                Call GetTypeDeBloc("PiedPgNext", 0, StiRapport, Nothing, Nothing, GdicFooterPgNext)

                ' Intégration des blocs solidaires à la mise en page sélectionnée et en fonction de la langue utilisée
                Call EntetePg1(StiRapport, 0, "EntetePg1", d_mod_ListControl.Contains(GdicHeaderPg1, Mdoc.oTypeEntetePage1), Mdoc.tPolice _
                               , Mdoc.tNomSociete, Mdoc.tAdresse, Mdoc.tCodePostal, Mdoc.tLocalite _
                               , Mdoc.tTelephone, Mdoc.tFax, Mdoc.tEmail, Mdoc.tSiteWeb, Mdoc.tLogo, Mdoc.iBordBasEntetePage1 <> 0, True)
                Call EntetePgNext(StiRapport, 0, "EntetePgNext", d_mod_ListControl.Contains(GdicHeaderPgNext, Mdoc.oTypeEntetePageSuivante) _
                                  , Mdoc.tEntetePageSuivanteRTF, Mdoc.iBordEntetePageSuivante <> 0, True)

                Call Intro(StiRapport, 0, "IntroPg1", d_mod_ListControl.Contains(GdicIntro, Mdoc.oTypeIntro _
                                        ), Mdoc.tIntroRTF, Mdoc.tPolice, Mdoc.iBordBasIntro <> 0, Mdoc.bIntroSautPageApres, Mdoc.tLocalite, True)

                Call ResumeDebut(StiRapport, 1, "IntroPg1", d_mod_ListControl.Contains(GdicResDebut, Mdoc.oTypeResume), Mdoc.tResumeDebutRTF, Mdoc.iBordBasResume <> 0 _
                                 , Mdoc.bResumeSautPageApres, True)

                Call Corps(StiRapport, 0, "CorpsRpt", d_mod_ListControl.Contains(GdicCorps, Mdoc.oTypeCorps), Mdoc.bCorpsSautPageApres, Mdoc.iBordHautCorps _
                           , Mdoc.iBordDroitCorps, Mdoc.iBordBasCorps, Mdoc.iBordGaucheCorps, Mdoc.sLargeurMax, Mdoc.sHauteurMax, True)

                Call Cloture(StiRapport, 0, "ResumeDeFin", d_mod_ListControl.Contains(GdicCloture, Mdoc.oTypeCloture), Mdoc.tClotureRTF _
                             , Mdoc.tPolice, Mdoc.iBordHautCloture <> 0, Mdoc.bClotureSautPageApres, Mdoc.bUtiliserRespDossier _
                             , Mdoc.tTitreSignataire, Mdoc.tNomSignataire, True)

                Call DessinAnnexe(StiRapport, 1, "ResumeDeFin", d_mod_ListControl.Contains(GdicDessAnx, Mdoc.oTypeDessinAnnexe), Mdoc.bDessinAnnexeSautPageApres _
                                  , Mdoc.sLargeurMax, Mdoc.sHauteurMax, True)

                Call Attestation(StiRapport, 2, "ResumeDeFin", d_mod_ListControl.Contains(GdicAttest, Mdoc.oTypeAttestation), Mdoc.tAttestationRTF, True)

                Call PiedPage1(StiRapport, 0, "PiedPg1", d_mod_ListControl.Contains(GdicFooterPg1, Mdoc.oTypeBasPage1), "stiTxtLibrePg1Pied" _
                               , Mdoc.tBasPage1RTF, Mdoc.iBordBasPage1 <> 0, True)

                Call PiedPageNext(StiRapport, 0, "PiedPgNext", d_mod_ListControl.Contains(GdicFooterPgNext, Mdoc.oTypeBasPageSuivante), "stiRichPiedLibre" _
                                  , Mdoc.tBasPageSuivanteRTF, Mdoc.iBordHautPagSuivante <> 0, True)

                Call PreviewRpt(StiRapport, MbLoadOK)

                Enabled = True
                BringToFront()
                BtnPrint.Enabled = True
            Catch ex As Exception
                ' Any exception while building the report is reported as a missing block, followed
                ' by the exception text. BtnPrint is disabled until a report builds completely.
                BtnPrint.Enabled = False
                MessageBox.Show(d_TraduitTexte("UnOuPlusieursBlocManquant") & Environment.NewLine & ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                d_FinAttente()
                ' The form was disabled before the build, so it must be re-enabled here or it
                ' stays locked.
                Enabled = True
            End Try
        Else
            ' With no matching template, the name shown in the message comes from the case's own
            ' document field.
            MtCheminRpt = FrmMajAffaires.upropAffaire.prop_ReadText("cboDocument", 0)
            If String.IsNullOrEmpty(MtCheminRpt) Then
                MessageBox.Show(d_TraduitTexte("CeDocument") & " " & d_TraduitTexte("nexistePas"),
                                d_TraduitTexte("Impression"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                CboDocument.Text = String.Empty
                MessageBox.Show(d_TraduitTexte("LeDocument") & " " & MtCheminRpt & " " & d_TraduitTexte("nexistePas"),
                                d_TraduitTexte("Impression"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' Blocks printing while no valid template is loaded.
            BtnPrint.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Gestion de la liste déroulante des document à imprimer
    ''' </summary>
    Private Sub CboDocument_ValueChanged(sender As Object, e As System.EventArgs) Handles CboDocument.ValueChanged

        ' Ignores the value changes that InitCboDocument makes before the form is shown.
        If MbLoadOK = True Then
            CboDocument.CloseUp()
            Call Preview()
        End If

    End Sub

#End Region

#Region "Impression"

    ''' <summary>
    ''' Impression du document en cours
    ''' </summary>
    Private Sub BtnPrint_Click(sender As System.Object, e As System.EventArgs) Handles BtnPrint.Click
        ' Captured before printing, so the saved quote date is the time of the click, not the end
        ' of the job.
        Dim Date_DateDevis As DateTime = Now    ' Date de devis

        Enabled = False

        Call d_DebutAttente(False)
        ' The job name is the case number and GtDocument joined by "-".
        Call PrintDoc(StiRapport, NumCopie.Value, CboImp.Text, CStr(Gaffaire.lNumero) & "-" & GtDocument, CboDocument.Text)

        ' Mise à jour de la date de devis
        If dsiDATA.RecordExist(Gaffaire) Then
            ' The date is saved only for an existing case. It is shown on the case form with the
            ' "G" format (short date and long time in the current culture) first, since
            ' SauverAffaire reads it back from there; the job's row is then written as the quick
            ' print writes it.
            Gaffaire.dDevis = Date_DateDevis
            Call FrmMajAffaires.upropAffaire.prop_DisplayValue("tDateDevis", 0, Date_DateDevis.ToString("G"), 0, Nothing)
            Call FrmMajAffaires.SauverAffaire()
            TableAdapterAffaires.Update(CType(Gaffaire, DataRow))
        End If

        Call d_FinAttente()
        Enabled = True
    End Sub

#End Region

End Class
