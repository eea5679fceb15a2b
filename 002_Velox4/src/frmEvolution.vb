''' <summary>
''' A progress window wraps the progress bar pb: callers set its minimum, maximum and caption, then
''' step or set its value. pub_SetValue ignores values outside Minimum to Maximum, so
''' pub_IncrementValue stops at Maximum. The value and text setters call Application.DoEvents so the
''' window repaints while a caller runs a long loop. Closing the form disposes it, and loading it
''' translates the wait label.
''' </summary>
Public Class frmEvolution

    'API
    Public Sub pub_IncrementValue()
        Dim liValue As Integer
        liValue = pb.Value + 1
        Call pub_SetValue(liValue)
    End Sub
    Public Sub pub_SetValue(ByVal Valeur As Integer)
        If Valeur >= pb.Minimum And Valeur <= pb.Maximum Then
            pb.Value = Valeur
        End If
        Application.DoEvents()
    End Sub
    Public Function pub_GetValue() As Integer
        pub_GetValue = pb.Value
    End Function
    Public Sub pub_SetMaxValue(ByVal Valeur As Integer)
        pb.Maximum = Valeur
    End Sub
    Public Function pub_GetMaxValue() As Integer
        pub_GetMaxValue = pb.Maximum
    End Function
    Public Sub pub_SetMinValue(ByVal Valeur As Integer)
        pb.Minimum = Valeur
    End Sub
    Public Sub pub_SetCaption(ByVal Texte As String)
        Me.Text = Texte
        Application.DoEvents()
    End Sub
    Public Sub pub_SetInfos(ByVal Texte As String)
        lblInfos.Text = Texte
        Application.DoEvents()
    End Sub
    'fin API - Les events TRONC
    Private Sub frmEvolution_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MyBase.Dispose()
    End Sub
    Private Sub frmEvolution_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'Traduction des libellés
        lblWait.Text = d_TraduitTexte(lblWait.Text)
    End Sub
End Class
