Imports System.Reflection
Imports System.Windows.Forms

' Where Mono behaves unlike Windows and a job stopped, behind the licence check on a scratch
' install: the list of choices gives the calling window back, the article picker opens on its first
' group, windows closed while disabled (price increase, grid import) close, a grid file is picked
' in the grid window, and the associations' overview opens the file it wrote.
Public Class FenetresMonoTests
    Implements IDisposable

    Private Const Prive As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ' Ouvrir affaire from the main window: the list closed, then job 5 chosen.
    <Fact>
    Public Sub Liste_RendLaMainALaFenetrePrincipale()
        DemarreVeloxArticles()
        Dim F As FrmMajAffaires = FenetrePrincipale()
        For Each Ok As Boolean In {False, True}
            Repondre(Sub() Outil(F, "id_openaffaire", "UtbAffaire"),
                     Function(L As Form)
                         If TypeOf L Is FrmListe AndAlso L.Visible Then Call If(Ok, CType(L, FrmListe).BtnOk, CType(L, FrmListe).BtnFermer).PerformClick()
                         Return False
                     End Function)
            Assert.True(F.Enabled)
        Next
        Assert.Equal(5, Gaffaire.lNumero)
    End Sub

    ' The articles file's Ouvrir: the picker shows the first group's articles, OPT1 is taken.
    <Fact>
    Public Sub SelecteurArticles_OuvreSurLePremierGroupe()
        DemarreVeloxArticles()
        Dim A As FrmMajArticles = Global.Velox4.My.MyProject.Forms.FrmMajArticles
        A.Show()
        Application.DoEvents()
        Dim Groupe As String = Nothing
        Repondre(Sub() Outil(A, "id_ouvrir"),
                 Function(L As Form)
                     If TypeOf L Is FrmSelectArticle AndAlso L.Visible AndAlso Groupe Is Nothing Then
                         Dim S As FrmSelectArticle = CType(L, FrmSelectArticle)
                         Groupe = S.Tvw.SelectedNode.Name
                         S.FgArticle.Row = 2
                         S.BtnOk.PerformClick()
                     End If
                     Return False
                 End Function)
        Assert.Equal("G0", Groupe)
        Assert.Equal("OPT1", A.TxtReference.Text)
        A.Close()
    End Sub

    ' Menu's price increase (10 %, no question per article), then the grid import of two articles,
    ' each with its own file and format.
    <Fact>
    Public Sub FenetresDesactivees_SeFermentEnFin()
        Dim Dir As String = DemarreVeloxArticles()
        Dim P As New FrmAugmentationPrix
        P.Show()
        P.TxtAugmPrix.Value = 10
        P.ChkControle.Checked = False
        ' A disabled articles window left open is counted, then closed so that the test ends.
        Dim Tours As Integer
        Repondre(Sub() P.BtnOk.PerformClick(),
                 Function(L As Form)
                     If Not TypeOf L Is FrmMajArticles OrElse L.Enabled Then Return False
                     Tours += 1
                     L.Enabled = Tours > 10
                     Return L.Enabled
                 End Function, DialogResult.Yes)
        P.Close()
        Assert.True(Tours <= 10, "FrmMajArticles resté ouvert")
        Assert.Equal(110.0F, TableAdapterArticles.GetData().FindBytReference("FEN1").sForfait)

        For Each Art In {"FEN1;1;10", "OPT1;2;20"}
            Dim V() As String = Art.Split(";"c), Fichier As String = Dir & "/DATA/" & V(0) & ".txt"
            File.WriteAllLines(Fichier, {V(2) & ";11", "12;13"})
            dsiDATA.Execute(GcnVelox, "UPDATE tbl_Articles SET tFichGrilleComplet='" & Fichier & "', tFormatFichGrille='" & V(1) & "' WHERE tReference='" & V(0) & "'", False)
        Next
        Grilles()
        Repondre(Sub() Importation_Globale(), Function(L As Form) TypeOf L Is FrmLog)
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(L) TypeOf L Is FrmMajGrille OrElse TypeOf L Is FrmMajArticles)
        For Each Art In TableAdapterArticles.GetData()
            Assert.Equal(Dir & "/DATA/" & Art.tReference & ".txt", Art.tFichGrilleComplet)
            Assert.Equal(If(Art.tReference = "FEN1", "1", "2"), Art.tFormatFichGrille)
            Assert.StartsWith(If(Art.tReference = "FEN1", "10;", "20;"), Art.mGrille)
        Next
    End Sub

    ' The menu's price increase (10 %) of a grid with decimals, on a system that writes decimals
    ' with a comma.
    <Fact>
    Public Sub AugmentationPrix_GrilleDecimaleVirgule()
        DemarreVeloxArticles()
        Grilles()
        dsiDATA.Execute(GcnVelox, "UPDATE tbl_Articles SET mGrille='10.5;20" & vbCr & "30;40" & vbCr & "'", False)
        v_OpenDtArticles()
        Dim Culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("fr-FR")
        Try
            Dim P As New FrmAugmentationPrix
            P.Show()
            P.TxtAugmPrix.Value = 10
            P.ChkControle.Checked = False
            Repondre(Sub() P.BtnOk.PerformClick(), DialogResult.Yes)
            P.Close()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Culture
        End Try
        Assert.Equal("11.55;22" & vbCr & "33;44" & vbCr, TableAdapterArticles.GetData().FindBytReference("FEN1").mGrille)
    End Sub

    ' The grid window as the grid import shows it: a file picked in its file dialog, then imported.
    <Fact>
    Public Sub Grille_FichierChoisiPuisImporte()
        Dim Dir As String = DemarreVeloxArticles()
        Dim Fichier As String = Dir & "/DATA/grille.txt"
        File.WriteAllLines(Fichier, {"30;31", "32;33"})
        Grilles()
        Global.Velox4.My.MyProject.Forms.FrmMajArticles.Show()
        FrmMajGrille.MtFormatImport = "1"
        Dim G As FrmMajGrille = Global.Velox4.My.MyProject.Forms.FrmMajGrille
        G.Show()
        Application.DoEvents()
        Repondre(Sub() Outil(G, "id_ouvrir"),
                 Function(L As Form)
                     If L.GetType.Name = "DialogForm" AndAlso L.Visible Then
                         CType(GetType(FileDialog).GetField("fileNameComboBox", Prive).GetValue(G.Ofd), ComboBox).Text = Fichier
                         CType(GetType(FileDialog).GetField("openSaveButton", Prive).GetValue(G.Ofd), Button).PerformClick()
                     End If
                     Return False
                 End Function)
        Assert.Equal(Fichier, G.Usb.Panels("id_fichier").Text)
        Repondre(Sub() Outil(G, "id_importer"))
        Assert.Equal(33.0F, CSng(G.FgGrille(2, 2)))
        G.Dispose()
        Global.Velox4.My.MyProject.Forms.FrmMajArticles.Dispose()
    End Sub

    ' A format whose dimensions (read at the file's start) give one row more than the grid shown, with
    ' its block starting at line 89: the block no longer fits the 90 lines read.
    <Fact>
    Public Sub Grille_BlocTropBasRefuse()
        Dim Dir As String = DemarreVeloxArticles()
        Dim Fichier As String = Dir & "/DATA/grille.txt"
        File.WriteAllLines(Fichier, {"1000", "1100", "1000", "1200", "100", "100"})
        Grilles()
        dsiDATA.Execute(GcnVelox, "UPDATE tbl_FormatGrilles SET iLigGrille=89, bImportDim=1, bImportPrix=0 WHERE tNom='1'", False)
        DataTableFormatGrilles = TableAdapterFormatGrilles.GetData()
        Global.Velox4.My.MyProject.Forms.FrmMajArticles.Show()
        Dim G As FrmMajGrille = Global.Velox4.My.MyProject.Forms.FrmMajGrille
        G.Show()
        Application.DoEvents()
        Dim Erreur As Short
        Importe(Fichier, "1", Erreur)
        Assert.Equal(3S, Erreur)
        G.Dispose()
        Global.Velox4.My.MyProject.Forms.FrmMajArticles.Dispose()
    End Sub

    ' Associations' Visualiser: the file handed to the desktop's program (a stand-in for xdg-open
    ' that notes its argument) is the one written.
    <Fact>
    Public Sub Associations_VisualiserOuvreLeFichierEcrit()
        Dim Dir As String = DemarreVelox()
        File.WriteAllText(Dir & "/xdg-open", "#!/bin/sh" & vbLf & "echo ""$1"" > """ & Dir & "/ouvert""" & vbLf)
        Diagnostics.Process.Start("chmod", "+x " & Dir & "/xdg-open").WaitForExit()
        Dim Chemin As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", Dir & ":" & Chemin)
        Try
            Dim A As New FrmMajAssociations
            A.Show()
            Repondre(Sub() Outil(A, "id_visualiser"), DialogResult.Yes)
            A.Close()
            For Essai As Integer = 1 To 50
                If File.Exists(Dir & "/ouvert") Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.True(File.Exists(File.ReadAllText(Dir & "/ouvert").Trim))
        Finally
            Environment.SetEnvironmentVariable("PATH", Chemin)
        End Try
    End Sub

    ' Import formats 1 and 2 (a 2 x 2 block at the file's start, ";" between values), and on the
    ' articles a grid of widths and heights 1000 to 1100 by 100.
    Private Shared Sub Grilles()
        For Each Nom As String In {"1", "2"}
            dsiDATA.Execute(GcnVelox, "INSERT OR REPLACE INTO tbl_FormatGrilles VALUES ('" & Nom & "', 1, 1, 1, 1, 1, 1, 0, 0, 0, 0, 2, 1, 1)", False)
        Next
        dsiDATA.Execute(GcnVelox, "UPDATE tbl_Articles SET mGrille='0', lLMin=1000, lLMax=1100, iLPas=100, lHMin=1000, lHMax=1100, iHPas=100", False)
        DataTableFormatGrilles = TableAdapterFormatGrilles.GetData()
        v_OpenDtArticles()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Termine()
    End Sub

End Class
