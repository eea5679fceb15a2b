' Prompts for one line of text: the caller sets caption, message, password flag and initial reply
' before showing, then reads MtReponse and MbAnnule after close.
Imports System.Windows.Forms

Public Class FrmInputBox

    'Message de la fenetre
    Public MtMessage As String
    'Titre de la fenetre
    Public MtCaption As String
    'Taper les caractères en mode password
    Public MbPassword As Boolean
    'Si mis a true, = annule
    Public MbAnnule As Boolean
    ''' <summary>
    ''' Pre-fills the box on load; only OK overwrites it with the typed text.
    ''' </summary>
    Public MtReponse As String

    Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
        MtReponse = txtReponse.Text
        MbAnnule = False
        Me.Close()
    End Sub


    Private Sub cmdAnnuler_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAnnuler.Click
        ' MbAnnule stays True from Load, so the caller sees a cancel.
        Me.Close()
    End Sub

    Private Sub frmInputBox_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        txtReponse.Focus()
    End Sub

    Private Sub frmInputBox_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Text = MtCaption
        lblMessage.Text = MtMessage
        txtReponse.Text = MtReponse
        If MbPassword Then txtReponse.PasswordChar = "*"c
        ' Any close except OK, including the title-bar button, counts as cancel.
        MbAnnule = True
    End Sub

    Private Sub txtReponse_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtReponse.GotFocus
        dsi_TrtTextBoxes.d_txtGotFocus(txtReponse)
    End Sub
End Class
