Imports System.Windows.Forms
Imports C1.Win.C1FlexGrid

' The classification window (Menu › Articles › Classification) built from nothing in one session.
Public Class ClassificationTests
    Implements IDisposable

    ' Two materials, each with a range holding a family and a decor, every entry picked after it
    ' is added; the install's material 0 and its range 0 shown, neither offered for deletion; a
    ' range and a material added and deleted; then the window opened again, "*" first, and Voir;
    ' ranges numbered from 1.
    <Fact>
    Public Sub Classification_ConstruiteEnUneSession()
        DemarreVelox()
        Dim F As New FrmMajArticlesUtilisation3
        F.Show()
        Dim Nouveau = Sub(Cle As String, Nom As String) Repondre(Sub() Outil(F, Cle), Function(D) Nommer(D, Nom))
        For Each C As String() In {({"PVC", "Confort", "Oscillo", "Blanc"}), ({"BOIS", "Prestige", "Fixe", "Chene"})}
            Nouveau("id_newmat", C(0))
            Assert.Empty(Vue(F))
            Nouveau("id_newgam", C(1))
            Assert.Equal({C(1)}, Vue(F))
            Nouveau("id_newfam", C(2))
            Nouveau("id_newdec", C(3))
        Next
        Choisir(F.FgMatieres, "*")
        Assert.Equal({"*"}, Vue(F))
        Assert.Equal({True, False}, Etat(F, "id_delmat"))
        ' A click on the range grid, whose row 1 (range 0) is already current.
        F.FgGammes.Focus()
        Assert.Equal({True, False}, Etat(F, "id_delgam"))
        Choisir(F.FgMatieres, "PVC")
        Assert.Equal({"Confort", "Oscillo", "Blanc"}, Vue(F))
        Nouveau("id_newgam", "Eco")
        Repondre(Sub() Outil(F, "id_delgam"), DialogResult.Yes)
        Nouveau("id_newmat", "ALU")
        Repondre(Sub() Outil(F, "id_delmat"), DialogResult.Yes)
        Choisir(F.FgMatieres, "BOIS")
        Assert.Equal({"Prestige", "Fixe", "Chene"}, Vue(F))
        F.Close()
        F = New FrmMajArticlesUtilisation3
        F.Show()
        Assert.Equal({"*", "BOIS", "PVC"}, Noms(F.FgMatieres))
        Choisir(F.FgMatieres, "PVC")
        Assert.Equal({"Confort", "Oscillo", "Blanc"}, Vue(F))
        Choisir(F.FgMatieres, "BOIS")
        Assert.Equal({"Prestige", "Fixe", "Chene"}, Vue(F))
        ' Voir: the materials under its first node, the install's "*" left out.
        Dim Materiaux As List(Of String) = Nothing
        Repondre(Sub() Outil(F, "id_voir"), Function(D)
                                                 If Not (TypeOf D Is FrmVueClassification AndAlso D.Visible) Then Return False
                                                 Materiaux = CType(D, FrmVueClassification).TvwMGF.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(N) N.Text).ToList
                                                 Return True
                                             End Function)
        Assert.Equal({"BOIS", "PVC"}, Materiaux)
        F.Close()
        Assert.Equal({"0 *", "1 Confort", "2 Prestige"}, DataTableGammes.OrderBy(Function(G) G.iGamme).Select(Function(G) G.iGamme & " " & G.tGamme).ToArray)
    End Sub

    ' Two families of one range, the second renamed in the grid to the first's name: refused.
    <Fact>
    Public Sub Classification_FamilleRenommeeEnDoublon()
        DemarreVelox()
        Dim F As New FrmMajArticlesUtilisation3
        F.Show()
        For Each C As String() In {({"id_newmat", "PVC"}), ({"id_newgam", "Confort"}), ({"id_newfam", "Oscillo"}), ({"id_newfam", "Fixe"})}
            Repondre(Sub() Outil(F, C(0)), Function(D) Nommer(D, C(1)))
        Next
        Choisir(F.FgFamilles, "Fixe")
        F.FgFamilles.StartEditing(F.FgFamilles.Row, 1)
        F.FgFamilles.Editor.Text = "Oscillo"
        F.FgFamilles.FinishEditing()
        F.Close()
        Assert.Equal({"Fixe", "Oscillo"}, TableAdapterFamilles.GetData.Select(Function(R) R.tFamille).Where(Function(N) N <> "*").OrderBy(Function(N) N).ToArray)
    End Sub

    ' The ranges, families and decors shown.
    Private Shared Function Vue(ByVal F As FrmMajArticlesUtilisation3) As List(Of String)
        Return Noms(F.FgGammes).Concat(Noms(F.FgFamilles)).Concat(Noms(F.FgDecors)).ToList
    End Function

    ' Whether the tool Cle is shown, and whether it is enabled.
    Private Shared Function Etat(ByVal F As FrmMajArticlesUtilisation3, ByVal Cle As String) As Boolean()
        Return {F.Utb.Tools(Cle).SharedProps.Visible, F.Utb.Tools(Cle).SharedProps.Enabled}
    End Function

    ' The name typed in the naming dialog, then OK.
    Private Shared Function Nommer(ByVal D As Form, ByVal Nom As String) As Boolean
        If TypeOf D Is frmNomMaj Then CType(D, frmNomMaj).TxtNom.Text = Nom : CType(D, frmNomMaj).cmdOK.PerformClick()
        Return False
    End Function

    ' The names of a grid's rows, header and new-row template left out.
    Private Shared Function Noms(ByVal Fg As C1FlexGrid) As List(Of String)
        Return Enumerable.Range(1, Fg.Rows.Count - 2).Select(Function(i) CStr(Fg(i, 1))).ToList
    End Function

    Private Shared Sub Choisir(ByVal Fg As C1FlexGrid, ByVal Nom As String)
        Fg.Select(Noms(Fg).IndexOf(Nom) + 1, 1)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Termine()
    End Sub

End Class
