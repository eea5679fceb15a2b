' A modal picker form in which the caller sets the origin reference, the gamme labels and
' MiNumeroGamme before showing it. On load it lists the sorted article references of that gamme.
' Choosing one with OK or a double-click stores it in MtReferenceDestination and closes the form;
' any other close leaves that field empty.
Option Explicit On
Option Strict On

Public Class FrmTraiterGammeActionAssociation

    Public MtReferenceOrigine As String
    Public MtReferenceDestination As String
    Public MtGammeOrigine As String
    Public MtGammeDestination As String
    ''' <summary>
    ''' Read only at load time to filter the article list, so it must be set before the form is
    ''' shown.
    ''' </summary>
    Public MiNumeroGamme As Integer


    Private Sub BtnFermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFermer.Click

        ' fermer
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shared by the OK button and double-click; with no selection it does nothing and the form
    ''' stays open.
    ''' </summary>
    Private Sub ButtonOk()

    With Me.LstArticles

          If .SelectedIndex <> -1 Then

              MtReferenceDestination = CType(.Items(.SelectedIndex), String)

              Me.Close()

          End If

    End With
    End Sub
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click

        ButtonOk()

    End Sub

    Private Sub FrmTraiterGammeActionAssociation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        d_FrmModalLoad(Me)

        Me.Icon = FrmMajAffaires.Icon

        ' For example, with MiNumeroGamme = 3 only rows whose iGamme is 3 are kept, and their
        ' tReference values are sorted.
        Dim LstrArticles As List(Of String) = (From Art As Velox300.tbl_ArticlesRow In DataTableArticles _
                                      Where Art.iGamme = MiNumeroGamme _
                                      Order By Art.tReference _
                                      Select Art.tReference).ToList


        Me.LstArticles.Items.Clear()

        If LstrArticles IsNot Nothing Then

            For MiI As Integer = 0 To LstrArticles.Count - 1

                Me.LstArticles.Items.Add(LstrArticles(MiI))

            Next

        End If

        Me.TxtOrigine.Text = MtReferenceOrigine
        Me.TxtGammeOrigine.Text = MtGammeOrigine
        Me.TxtGammeDestination.Text = MtGammeDestination

        ' Reset so that closing without a choice returns an empty destination.
        MtReferenceDestination = String.Empty
    End Sub

    Private Sub FrmTraiterGammeActionAssociation_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        d_FrmModalUnLoad(Me)
    End Sub

    Private Sub LstArticles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstArticles.SelectedIndexChanged

        ' OK stays disabled until an item is selected.
        Me.BtnOk.Enabled = (Me.LstArticles.SelectedIndex <> -1)

    End Sub

    Private Sub LstArticles_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LstArticles.MouseDoubleClick

        If Me.BtnOk.Enabled Then

            ButtonOk()

        End If

    End Sub
End Class
