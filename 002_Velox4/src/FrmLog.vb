Public Class FrmLog

    ''' <summary>
    ''' The caller sets the full path of the log file before showing the form.
    ''' </summary>
    Public MtFileName As String = String.Empty

    Private Sub FrmLog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        d_FrmModalLoad(Me)
        Me.Icon = FrmMajAffaires.Icon
        Me.Text = d_TraduitTexte("Log") & " - " & MtFileName

        ' A missing or locked file leaves the window empty.
        Try
            If IO.File.Exists(MtFileName) Then TxtLog.Text = IO.File.ReadAllText(MtFileName, System.Text.Encoding.Default)
        Catch ex As Exception
            If GbVisualBasic Then MessageBox.Show(ex.Message, "FrmLog", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        TxtLog.Select(0, 0)
    End Sub

    Private Sub BtnFermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFermer.Click
        Me.Close()
    End Sub

    Private Sub FrmLog_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        d_FrmModalUnLoad(Me)
    End Sub

End Class
