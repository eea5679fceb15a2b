' Gathers a price increase percentage and three options, asks for confirmation, then passes them
' to FrmMajArticles through its public fields before showing it modally and disposing it. The LHFS
' and grid checkboxes are tied so that at least one of them stays checked.
Imports System.Windows.Forms

Public Class FrmAugmentationPrix

    Const MtMask = "\%"

    ''' <summary>
    ''' Unchecking one of the two boxes turns the other back on, so both can never be cleared
    ''' together.
    ''' </summary>
    Private Sub ChkGrille_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkGrille.CheckedChanged
        If Not ChkGrille.Checked Then
            ChkLHFS.Checked = True
        End If
    End Sub

    Private Sub ChkLHFS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkLHFS.CheckedChanged
        If Not ChkLHFS.Checked Then
            ChkGrille.Checked = True
        End If
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click

        Dim Msg As String
        Dim sAugmentation As Single
        Msg = d_TraduitTexte("ConfirmerAugmentation?")

        ' The entered percentage becomes a fraction, for example 5 gives 0.05.
        sAugmentation = TxtAugmPrix.Value / 100
        ' Default_Button2 pre-selects No.
        If d_Message(Msg, "", Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button2, Msg_Style.Application) = MsgBoxResult.Yes Then
            ' These fields are set before ShowDialog so they are already in place when
            ' FrmMajArticles opens.
            FrmMajArticles.MbAugmentationPrix = True
            FrmMajArticles.MsAugmentation = sAugmentation
            FrmMajArticles.MbControle = ChkControle.Checked
            FrmMajArticles.MbLHFS = ChkLHFS.Checked
            FrmMajArticles.MbGrille = ChkGrille.Checked
            FrmMajArticles.ShowDialog(Me)
            FrmMajArticles.Dispose()
        End If
    End Sub


    Private Sub FrmAugmentationPrix_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        d_FrmModalLoad(Me)
        Me.Icon = FrmMajAffaires.Icon
        ChkControle.Checked = True
        ChkLHFS.Checked = True
        ChkGrille.Checked = True
        TxtAugmPrix.MaskInput &= MtMask
    End Sub

    Private Sub FrmAugmentationPrix_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        d_FrmModalUnLoad(Me)
    End Sub
End Class
