''' <summary>
''' On load, runs d_FrmModalLoad and sets the caption to GtNomLogicielCourt plus the translated
''' designer caption; BtnOk closes the form.
''' </summary>
Public Class FrmDemo

    Private Sub FrmDemo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        d_FrmModalLoad(Me)
        Me.Text = GtNomLogicielCourt & " : " & d_TraduitTexte(Me.Text)
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Me.Close()
    End Sub
End Class
