' The drawing editor (FrmMajDessin) on a scratch install: a new 2-by-1 element with a sash, its
' overall sizes typed in, saved to tbl_Dessins and read back the same.
Public Class DessinTests

    ' The editor's own steps are Private: they are run as its toolbar and text boxes run them.
    Private Shared Sub Etape(ByVal Nom As String, ParamArray Args() As Object)
        Appel(Global.Velox4.My.MyProject.Forms.FrmMajDessin, Nom, Args)
    End Sub

    <Fact>
    Public Sub NouveauDessin_EnregistreEtRelu()
        DemarreVelox()
        Dim F As FrmMajDessin = Global.Velox4.My.MyProject.Forms.FrmMajDessin
        ' Bibliothèque (mode 0, depuis le menu) : le chargement de la fenêtre, sans l'afficher
        GtEcranDOrigine = "VELOX"
        F.MiAppelDessin = 0
        Etape("FrmMajDessin_Load", F, EventArgs.Empty)

        ' Nouveau, 2 cases en largeur et 1 en hauteur, géométrie terminée
        NbCasesTot = 2 : NbCasesLarg = 2 : NbCasesHaut = 1
        Etape("Nouveau")
        Etape("GeoTerminer")
        Assert.Equal(2S, NTot)
        ' Deux cotes de section en largeur (indices 0 et 1), aucune en hauteur
        Assert.Equal(1S, NombreCotes(0))
        Assert.Equal(-1S, NombreCotes(1))

        ' Un ouvrant à la française sur l'élément de gauche
        Actif(0) = True
        AnalyseForme()
        Etape("OuvrantsFrappe")
        Etape("DessinOuvrants", 5S)
        Assert.Equal(3S, GenreOuvrant(0))

        ' Largeur et hauteur saisies
        F.TxtLargeur.Text = "1500"
        F.TxtHauteur.Text = "1200"
        Etape("ValideLargeurHauteur")
        Assert.Equal(1500S, Mesure(0, 2))
        Assert.Equal(750S, Mesure(0, 1))
        Assert.Equal(1200S, Mesure(1, 1))
        ' Un texte non numérique laisse la case comme elle est
        Dim Avant As String = F.TxtLargeur.Text
        CheckMinValue(F.TxtLargeur, String.Empty)
        Assert.Equal(Avant, F.TxtLargeur.Text)

        Etape("SauverDessin", False)
        Dim Id As Integer = DessinNumeroEnregistrement
        F.Dispose()

        ' Relu de la base comme la liste des dessins le fait
        NTot = 0 : GenreOuvrant(0) = 0 : Mesure(0, 2) = 0
        DataTableDessins = TableAdapterDessins.GetData()
        Dim Row As Velox300.tbl_DessinsRow = DataTableDessins.FindByIdDessin(Id)
        Assert.NotNull(Row)
        Assert.Equal(2S, Row.iNbre_Elements)
        evralixCompression.v_BinToFile(Row.binVLX, GtFichierVLX)
        GtRepertoire = String.Empty
        LitFichierDessin(GtFichierVLX)
        Assert.Equal(2S, NTot)
        Assert.Equal(3S, GenreOuvrant(0))
        Assert.Equal(0S, GenreOuvrant(1))
        Assert.Equal(1500S, Borne(0, 0, 2))
        Assert.Equal(1200S, Borne(1, 0, 2))
        Assert.Equal(750S, Mesure(0, 1))

        ' Depuis une ligne de devis (mode 3) : le même dessin, aux cotes de la ligne
        Dim A As FrmMajAffaires = Global.Velox4.My.MyProject.Forms.FrmMajAffaires
        A.AffTxtLargeur.Text = "1800"
        A.AffTxtHauteur.Text = "1000"
        GtEcranDOrigine = "LIGNES"
        F = Global.Velox4.My.MyProject.Forms.FrmMajDessin
        F.MiAppelDessin = 3
        F.Show()
        System.Windows.Forms.Application.DoEvents()
        Assert.Equal(3S, GenreOuvrant(0))
        Assert.Equal(1800S, Borne(0, 0, 2))
        Assert.Equal(900S, Mesure(0, 1))
        Assert.Equal(1000S, Mesure(1, 1))
        Assert.Equal("1800", F.TxtLargeur.Text)
        F.Close()
        Assert.Equal("LIGNES", GtEcranDOrigine)
    End Sub

    ' The dimensions redrawn for print (Imprime) with the floor handled: the floor line, HauteurSol
    ' below the frame, runs from the frame's left up to the overall height dimension.
    <Fact>
    Public Sub CotesImprimees_SolSousToutLeCadre()
        DemarreVelox()
        Dim F As FrmMajDessin = Global.Velox4.My.MyProject.Forms.FrmMajDessin
        GtEcranDOrigine = "VELOX"
        F.MiAppelDessin = 0
        Etape("FrmMajDessin_Load", F, EventArgs.Empty)
        NbCasesTot = 2 : NbCasesLarg = 2 : NbCasesHaut = 1
        Etape("Nouveau")
        Etape("GeoTerminer")
        GererSol = 1 : HauteurSol = 100
        Try
            Dim Img As New Drawing.Bitmap(F.PicElement.Width, F.PicElement.Height)
            Using G As Drawing.Graphics = Drawing.Graphics.FromImage(Img), Stylo As New Drawing.Pen(Drawing.Color.Black)
                RetraceCotes(G, Stylo, True, F.PicElement)
            End Using
            Dim YSol As Integer = Y0 + Echelle * (Mesure(1, Maximum(1)) + HauteurSol)
            Assert.NotEqual(0, Img.GetPixel(X0 + Echelle * Mesure(0, Maximum(0)) / 2, YSol).A)
        Finally
            HauteurSol = 0
            F.Dispose()
        End Try
    End Sub

End Class
