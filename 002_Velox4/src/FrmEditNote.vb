''' <summary>
''' Edits a text note: the caller sets Gl_TexteStart and Gt_texteTitre before showing the form, then
''' reads Gb_Annule and Gl_TexteEnd after it closes. Load copies the start text into both the box
''' and Gl_TexteEnd. BtnOk clears Gb_Annule and stores the trimmed box text, while BtnFermer puts
''' the start text back. The character and line counts are refreshed on load and on every edit.
''' </summary>
Public Class FrmEditNote

    Public Gl_TexteEnd As String = String.Empty
    Public Gl_TexteStart As String = String.Empty
    Public Gt_texteTitre As String = String.Empty
    ''' <summary>
    ''' Stays True unless BtnOk is clicked, so closing the window any other way also counts as
    ''' cancelled.
    ''' </summary>
    Public Gb_Annule As Boolean = True

    Private Sub BtnOk_Click(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) Handles BtnOk.Click

        Gb_Annule = False
        Gl_TexteEnd = TxtSaisie.Text.Trim
        Me.Close()

    End Sub

    Private Sub BtnFermer_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles BtnFermer.Click

        Gl_TexteEnd = Gl_TexteStart
        Me.Close()

    End Sub

    Private Sub FrmEditNote_Load(ByVal sender As Object, _
                                 ByVal e As System.EventArgs) Handles MyBase.Load
        Initialisation()
    End Sub

    Private Sub Initialisation()
        d_FrmModalLoad(Me)

        Me.Text = Gt_texteTitre.Trim
        Me.Icon = FrmMajAffaires.Icon

        ' Presetting the output means any close other than BtnOk returns the unchanged start text.
        Gl_TexteEnd = Gl_TexteStart
        TxtSaisie.Text = Gl_TexteStart
        TxtSaisie.Select(0, 0)
        TxtSaisie.Focus()

        LblCaracteres.Text = d_TraduitTexte("Nombre de caractere(s): ") & TxtSaisie.Text.Length
        ' Lines are counted by splitting on carriage return only: "a" & vbCrLf & "b" gives 2
        ' pieces, and an empty box still counts as 1 line.
        Dim bloc As String() = TxtSaisie.Text.Split(Convert.ToChar(13))
        Dim nbr_mots = bloc.Length
        LblLignes.Text = d_TraduitTexte("Nombre de ligne(s): ") & nbr_mots

    End Sub

    Private Sub FrmEditNote_FormClosing(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        d_FrmModalUnLoad(Me)
    End Sub

    Private Sub TxtSaisie_TextChanged(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) Handles TxtSaisie.TextChanged

        LblCaracteres.Text = d_TraduitTexte("Nombre de caractere(s): ") & TxtSaisie.Text.Length
        Dim bloc As String() = TxtSaisie.Text.Split(Convert.ToChar(13))
        Dim nbr_mots = bloc.Length
        LblLignes.Text = d_TraduitTexte("Nombre de ligne(s): ") & nbr_mots

    End Sub

    Private Sub FrmEditNote_Shown(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles Me.Shown

        TxtSaisie.Select()

    End Sub

End Class
