Public NotInheritable Class frmLogo

    Private Sub v_frm_Logo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        d_TraduitEcran(Me, Nothing)
        Me.LblCopyRight.Text = d_TraduitTexte("CopyRight")
        ' A count of -1 replaces every "#" in the label, not just the first, with the current
        ' year.
        Me.LblCopyRight.Text = Replace(Me.LblCopyRight.Text, "#", Year(Now), 1, -1, CompareMethod.Binary)

        ' Lets pending window messages, such as repaints, run before the load handler returns.
        Application.DoEvents()
    End Sub

End Class
