' Collects a percentage price variation and the price sets it applies to, then passes them to
' FrmMajArticles. On load, all three boxes start checked and a percent mask is appended to the
' input. The two checkbox handlers keep at least one of LHFS and grille checked. On a confirmed
' OK, the flags and the fraction are written into FrmMajArticles's members before it is shown
' modally.
Partial Public Class FrmAugmentationPrix2

    Private Const MtMask As String = "\%"

    Private Sub ChkGrille_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkGrille.CheckedChanged
        ' Clearing the grille box re-checks LHFS, so both can never be off at once.
        If Me.ChkGrille.Checked = False Then
            Me.ChkLHFS.Checked = True
        End If
    End Sub

    Private Sub ChkLHFS_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkLHFS.CheckedChanged
        ' Mirror of the grille handler.
        If Me.ChkLHFS.Checked = False Then
            Me.ChkGrille.Checked = True
        End If
    End Sub

    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Dim LsMsg As String
        Dim MsSgn As Single

        LsMsg = d_TraduitTexte("ConfirmerAugmentation?")
        ' The field holds a percentage, so 5 becomes 0.05 and -3 becomes -0.03.
        MsSgn = CSng(Me.TxtAugmPrix.Value / 100)
        ' The second button is the default.
        If d_Message(LsMsg, "", Msg_Icons.Question, Msg_Buttons.YesNo, Msg_DefaultButtons.Default_Button2, Msg_Style.Application) = MsgBoxResult.Yes Then
            FrmMajArticles.MbAugmentationPrix = True
            FrmMajArticles.MsAugmentation = MsSgn
            FrmMajArticles.MbControle = Me.ChkControle.Checked
            FrmMajArticles.MbLHFS = Me.ChkLHFS.Checked
            FrmMajArticles.MbGrille = Me.ChkGrille.Checked
            ' All members must be set before ShowDialog, because that form reads them once it is
            ' open.
            FrmMajArticles.ShowDialog(Me)
            FrmMajArticles.Dispose()
        End If
    End Sub

    Private Sub FrmAugmentationPrix2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        d_FrmModalLoad(Me)
        Me.Icon = FrmMajAffaires.Icon
        Call TradCtrls()
        Me.ChkControle.Checked = True
        Me.ChkLHFS.Checked = True
        Me.ChkGrille.Checked = True
        Me.TxtAugmPrix.MaskInput += MtMask
    End Sub

    Private Sub FrmAugmentationPrix2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        d_FrmModalUnLoad(Me)
    End Sub

    Private Sub TradCtrls()
        Me.GrpVariationPrixArticles.Text = d_TraduitTexte("VariationPrixArticles")
        Me.ChkControle.Text = d_TraduitTexte("Avec Controle")
        Me.ChkLHFS.Text = d_TraduitTexte("Prix L.H.F.S.")
        Me.ChkGrille.Text = d_TraduitTexte("Prix Grille")
        Me.lblAugmPrix2.Text = d_TraduitTexte("VariationPourcent")
    End Sub

    Private Sub TxtAugmPrix_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtAugmPrix.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter leaves edit mode so the typed text becomes Value before OK is clicked.
            Me.TxtAugmPrix.Editor.ExitEditMode(True, True)
        End If
    End Sub
End Class
