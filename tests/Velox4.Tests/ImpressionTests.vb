Imports System.Reflection
Imports System.Windows.Forms
Imports Stimulsoft.Report

' A quote with a client and two windows, saved, then printed through the main window's print tool:
' FrmImpDoc previews it with the shipped document "Devis" (System/Reports/Devis.mrt) and prints it
' to a file, behind the licence check on a scratch install.
Public Class ImpressionTests
    Implements IDisposable

    Private F As FrmMajAffaires

    Private Function Etape(ByVal Nom As String, ParamArray Args() As Object) As Object
        Return Appel(F, Nom, Args)
    End Function

    Private Sub Outil(ByVal Barre As String, ByVal Cle As String)
        Harness.Outil(F, Cle, Barre)
    End Sub

    ' The print tool: FrmImpDoc, acted on by Action once shown (its MbLoadOK, its preview built
    ' during Load), then closed. The print file is named after the job, in the current folder: the
    ' install's Tmp here. Returns the messages shown.
    Private Function Imprimer(ByVal Dir As String, ByVal Action As Action(Of FrmImpDoc)) As List(Of String)
        Dim Courant As String = Environment.CurrentDirectory, Fait As Boolean
        Environment.CurrentDirectory = Path.Combine(Dir, "Tmp")
        Try
            Return Repondre(Sub() Outil("UtbAffaire", "id_imprimer"),
                Function(Fen As Form)
                    Dim I As FrmImpDoc = TryCast(Fen, FrmImpDoc)
                    If I Is Nothing OrElse Not CBool(GetType(FrmImpDoc).GetField("MbLoadOK", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(I)) Then Return False
                    If Not Fait Then Fait = True : Action(I)
                    Return True
                End Function)
        Finally
            Environment.CurrentDirectory = Courant
        End Try
    End Function

    <Fact>
    Public Sub Devis_DeuxLignes_ApercuEtImpression()
        Dim Dir As String = DemarreVeloxArticles()
        dsiDATA.Execute(GcnVelox, "INSERT INTO tbl_Clients VALUES ('DUPONT', 'Jean Dupont', '', '', '', '', '', '12 rue des Lilas', '', '1000', 'Bruxelles', 0, 0, '', '', '', '', '', '', '', '', '', '')", False)
        F = FenetrePrincipale()
        Outil("UtbAffaire", "id_newaffaire")
        F.upropAffaire.prop_DisplayValue(FrmMajAffaires.Gt_Grid_Client, 0, "DUPONT", 0, Nothing)
        F.upropAffaire.prop_DisplayValue(FrmMajAffaires.Gt_Grid_Document, 0, "", 1, Nothing)
        F.upropAffaire.prop_DisplayValue("cboGamme", 0, "", 1, Nothing)
        Etape("zGammeDecor")
        F.Utc.SelectedTab = F.Utc.Tabs(1)
        ' Two windows: 1200 x 1000 (160) and 2000 x 1000 (200).
        For Each Largeur As Integer In {1200, 2000}
            Outil("UtbLignes", "id_nouvelleligne")
            F.upropLignes.prop_DisplayValue("tReference", 0, "FEN1", 0, Nothing)
            Etape("zTraiterArticle")
            F.upropLignes.prop_DisplayValue("nDimension1", 0, Largeur, 0, Nothing)
            F.upropLignes.prop_DisplayValue("nDimension2", 0, 1000, 0, Nothing)
            Etape("zDimensions", 0S)
            Etape("zModification", True)
            Outil("UtbLignes", "id_sauver")
        Next
        ' Saved under the number proposed in the number list.
        Repondre(Sub() Outil("UtbAffaire", "id_saveaffaire"),
                 AddressOf Accepter)
        Assert.Equal(360.0, Gaffaire.curPrixBrut, 2)

        ' The print tool opens FrmImpDoc on the job's document; its preview is read, then printed.
        Dim Apercu As String = Nothing, Document As String = Nothing
        Dim Messages As List(Of String) = Imprimer(Dir, Sub(I)
                                                            Document = I.CboDocument.Text
                                                            If I.StiRapport.RenderedPages IsNot Nothing Then Apercu = StiRenderer.PagesText(I.StiRapport.RenderedPages)
                                                            I.BtnPrint.PerformClick()
                                                        End Sub)
        Assert.True(Messages.Count = 0, String.Join(" | ", Messages))
        Assert.Equal("Devis", Document)
        Assert.NotNull(Apercu)

        ' What the program's own code registered for the report: the client, the lines, the totals.
        Dim Devis As DocumentVelox.DevisVelox = F.Gdevis
        Dim Monnaie As String = "{0:0.00 " & ReadFlag("E_Documents_SigleDevise") & "}"
        Dim Attendus As New List(Of String) From {"Jean Dupont", "12 rue des Lilas"}
        Assert.Equal(2, Devis.Lignes.Count)
        For Each L In Devis.Lignes
            Attendus.Add(L.LineNumber & vbTab & (L.TranslatedName & " " & L.Dimensions).Trim)
            Attendus.Add(String.Format(Monnaie, L.TotalNetPrice))
        Next
        Assert.Equal(360.0, CDbl(Devis.Affaire.GrossPrice), 2)
        Assert.Equal(360.0, CDbl(Devis.Affaire.PriceToPay), 2)
        For Each Total In {Devis.Affaire.GrossPrice, Devis.Affaire.NetPrice, Devis.Affaire.AllTaxInclPrice, Devis.Affaire.PriceToPay}
            Attendus.Add(String.Format(Monnaie, Total))
        Next
        For Each Texte As String In Attendus
            Assert.True(Apercu.Contains(Texte), Texte & " not in:" & vbLf & Apercu)
        Next
        Dim Fichier As String = Path.Combine(Dir, "Tmp", Gaffaire.lNumero & "-Devis")
        Assert.True(File.Exists(Fichier))
        Assert.Equal(Apercu, File.ReadAllText(Fichier))
    End Sub

    ' "Utiliser resp dossier" ticked on the document "Devis" stays ticked when the documents window
    ' saves another change to it, and a print from the print window stores on the job
    ' (tbl_Affaires.dDevis) the quote date it shows in the job's header.
    <Fact>
    Public Sub Document_RespDossierGardeEtDateDevisDeImpressionSauvee()
        Dim Dir As String = DemarreVeloxArticles()
        dsiDATA.Execute(GcnVelox, "INSERT INTO tbl_Clients VALUES ('DUPONT', 'Jean Dupont', '', '', '', '', '', '', '', '', '', 0, 0, '', '', '', '', '', '', '', '', '', '')", False)
        dsiDATA.Execute(GcnVelox, "UPDATE tbl_Affaires SET tClient = 'DUPONT', tDocument = 'Devis'", False)
        dsiDATA.Execute(GcnVelox, "UPDATE tbl_Documents SET bUtiliserRespDossier = 1 WHERE tNomDocument = 'Devis'", False)
        GDataTableDocuments = GTableAdapterDocuments.GetData
        F = FenetrePrincipale()
        Outil("UtbAffaire", "id_fin")
        Dim Doc As New FrmMajDocument
        Doc.Show()
        Repondre(Sub() Harness.Outil(Doc, "id_ouvrir"),
                 AddressOf Accepter)
        Doc.UpropDoc.prop_DisplayValue("socTelephone", 0, "02 123 45 67")
        Harness.Outil(Doc, "id_sauvegarder")
        Assert.True(CBool(dsiDATA.ExecuteScalar(GcnVelox, "SELECT bUtiliserRespDossier FROM tbl_Documents WHERE tTelephone = '02 123 45 67'", False)))
        ' New twice: the second resets the unnamed document, and it is saved with the flag as shown.
        Harness.Outil(Doc, "id_nouveau")
        Harness.Outil(Doc, "id_nouveau")
        Doc.UpropDoc.prop_DisplayValue("NomDoc", 0, "Neuf")
        Harness.Outil(Doc, "id_sauvegarder")
        Doc.Close()
        Assert.False(CBool(dsiDATA.ExecuteScalar(GcnVelox, "SELECT bUtiliserRespDossier FROM tbl_Documents WHERE tNomDocument = 'NEUF'", False)))

        ' The job printed from the print window.
        Imprimer(Dir, Sub(I) I.BtnPrint.PerformClick())
        Dim Stockee As Date = CDate(dsiDATA.ExecuteScalar(GcnVelox, "SELECT dDevis FROM tbl_Affaires WHERE lNumero = 5", False))
        Assert.Equal(F.upropAffaire.prop_ReadText(FrmMajAffaires.Gt_Grid_DateDevis, 0), Stockee.ToString("G"))
    End Sub

    ' A job number with no job row, as the document's variables are read for printing: the job
    ' error is shown and no line is read.
    <Fact>
    Public Sub Document_AffaireAbsente_Signalee()
        DemarreVeloxArticles()
        GlNumeroAffaire = 999
        Dim Messages As List(Of String) = Repondre(Sub() SelectionneVariable("0", New List(Of DocumentVelox.DevisLigne)))
        Assert.Equal({"Velox 4 - Error 32000"}, Messages)
    End Sub

    ' The page total as the document's amounts are added up (CalculPrixTotal): an amount with
    ' cents, as CStr gives it, is added, and an empty one adds nothing.
    <Fact>
    Public Sub Document_TotalMontantDecimalEtVide()
        DemarreVeloxArticles()
        F = FenetrePrincipale()
        GlNumeroAffaire = 5
        Repondre(Sub() SelectionneVariable("0", New List(Of DocumentVelox.DevisLigne)))
        Dim Avant As Double = d_txtNumVal(MvDivers(15))
        For Each Montant As String In {CStr(123.45D), ""}
            Appel(GetType(i_mod_Document), "CalculPrixTotal", 14, Montant)
        Next
        Assert.Equal(Avant + 123.45, d_txtNumVal(MvDivers(15)), 2)
    End Sub

    ' A width x height line entered in millimetres and converted for the document: the converted
    ' text gives both dimensions in inches.
    <Fact>
    Public Sub Document_LargeurHauteurConvertiesEnPouces()
        DemarreVeloxArticles()
        dsiDATA.Execute(GcnVelox, "INSERT INTO tbl_Clients VALUES ('DUPONT', 'Jean Dupont', '', '', '', '', '', '', '', '', '', 0, 0, '', '', '', '', '', '', '', '', '', '')", False)
        dsiDATA.Execute(GcnVelox, "UPDATE tbl_Affaires SET tClient = 'DUPONT'", False)
        WriteFlag("E_Documents_FormatLH", "<1,4,0> x <2,4,0>")
        Dim Saisie As dsiMesures = Ge_Saisie_Imperiale
        Ge_Saisie_Imperiale = dsiMesures.MetriqueEtCnv
        Try
            F = FenetrePrincipale()
            GlNumeroAffaire = 5
            Dim Ligne As New DocumentVelox.DevisLigne With {.Dimension1 = "1200", .Dimension2 = "1000", .TypeDim = 1}
            Assert.Empty(Repondre(Sub() SelectionneVariable("0", New List(Of DocumentVelox.DevisLigne) From {Ligne})))
            Assert.Equal(ImperialFromDecimal(1200, Gs_Saisie_PrecisionDeMesure, Gb_Saisie_UniteDeMesureAvecPied) & " x " &
                         ImperialFromDecimal(1000, Gs_Saisie_PrecisionDeMesure, Gb_Saisie_UniteDeMesureAvecPied), Ligne.SecDimensions)
        Finally
            Ge_Saisie_Imperiale = Saisie
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Termine()
    End Sub

End Class
