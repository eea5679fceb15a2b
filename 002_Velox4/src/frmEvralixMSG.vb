' A message window whose content and layout come from fields that ShowModal or ShowNonModal fill
' in before the form is shown. Load then reads those fields to size the label, panel and form,
' pick the system icon, place the buttons and start the auto-close timer. OK, Cancel and the timer
' all close the form, and only Cancel sets GFbCancel, which a caller can read after ShowModal
' returns.
Imports System.Drawing
Imports System.Windows.Forms
Partial Public Class frmEvralixMSG

    Private MtMessage As String
    Private MoIcon As Byte
    Private MiMaxSeconds As Single
    Private MbShowCancel As Boolean
    Private MbHideOk As Boolean

    ''' <summary>
    ''' Only cmdCancel sets this field and nothing here clears it, so a reused instance keeps True.
    ''' </summary>
    Public GFbCancel As Boolean

    Public Sub ShowModal(ByVal Message As String, ByVal TypeOfIcon As Msg_Icons, ByVal MaxSeconds As Single, Optional ByVal ShowCancel As Boolean = False, Optional ByVal HideOK As Boolean = False)
        ' These fields must be set before ShowDialog because Load, which runs on the first show,
        ' reads them.
        MtMessage = Message
        MoIcon = TypeOfIcon
        MiMaxSeconds = MaxSeconds
        MbShowCancel = ShowCancel
        MbHideOk = HideOK

        Me.ShowDialog()
    End Sub
    Public Sub ShowNonModal(ByVal Message As String, ByVal TypeOfIcon As Msg_Icons, ByVal MaxSeconds As Single, Optional ByVal ShowCancel As Boolean = False, Optional ByVal HideOK As Boolean = False)
        MtMessage = Message
        MoIcon = TypeOfIcon
        MiMaxSeconds = MaxSeconds
        MbShowCancel = ShowCancel
        MbHideOk = HideOK
        MyBase.Show()
        Dim viIndex As Byte
        ' Pumps messages 100 times so the window paints before the caller goes on with its own
        ' work.
        For viIndex = 1 To 100
            My.Application.DoEvents()
        Next viIndex
    End Sub
    Private Sub frmEvralixMSG_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' A value of 0.5 seconds or less means no auto-close. For example, 3 seconds gives an
        ' interval of 3000 ms, and the timer is started further down.
        If MiMaxSeconds > 0.5 Then tmrMessage.Interval = MiMaxSeconds * 1000
        lblMessage.BorderStyle = BorderStyle.None
        lblMessage.AutoSize = True
        lblMessage.Text = MtMessage
        ' A label wider than a third of the working area gets a fixed width of that third, minus
        ' the frame, icon width and 22. Its height is then computed for word wrap.
        If lblMessage.Width > My.Computer.Screen.WorkingArea.Width / 3 Then
            lblMessage.AutoSize = False
            lblMessage.Width = My.Computer.Screen.WorkingArea.Width / 3 - (Me.Width - Me.ClientSize.Width - picMessage.Width - 22)

            lblMessage.Height = TextFunctions.Text_WordWrapHeight(MtMessage, lblMessage.ClientSize.Width, lblMessage.Font)
        End If
        Dim liWidth As Integer
        Dim liHeight As Integer
        Dim liLeft As Integer
        Dim liTop As Integer
        ' The panel is the label height plus 8, at least 75, and the label plus icon width plus 22
        ' wide, at least 250.
        liHeight = lblMessage.Height + 8
        If liHeight < 75 Then liHeight = 75
        pnl.Height = 75
        liWidth = lblMessage.Width + picMessage.Width + 22
        If liWidth < 250 Then liWidth = 250
        pnl.SetBounds(0, 0, liWidth, liHeight)
        liLeft = 6
        ' Centres the icon and then the label vertically within the panel.
        liTop = (pnl.Height - picMessage.Height) / 2
        picMessage.Location = New System.Drawing.Point(liLeft, liTop)

        liLeft = picMessage.Left + picMessage.Width + 10
        liTop = (pnl.Height - lblMessage.Height) / 2
        lblMessage.Location = New System.Drawing.Point(liLeft, liTop)

        Select Case MoIcon
            Case Msg_Icons.Error_Icon
                picMessage.Image = SystemIcons.Hand.ToBitmap
            Case Msg_Icons.Warning
                picMessage.Image = SystemIcons.Exclamation.ToBitmap
            Case Msg_Icons.Question
                picMessage.Image = SystemIcons.Question.ToBitmap
            Case Msg_Icons.Message
                picMessage.Image = SystemIcons.Information.ToBitmap
            Case Else
                picMessage.Image = SystemIcons.Application.ToBitmap
        End Select
        ' Ajuste la taille de la fenetre
        If MbHideOk Then
            liHeight = Me.Height - Me.ClientSize.Height + pnl.Height
        Else
            liHeight = Me.Height - Me.ClientSize.Height + pnl.Height + 8 + cmdOk.Height + 8
        End If
        liWidth = Me.Width - Me.ClientSize.Width + pnl.Width
        liLeft = (My.Computer.Screen.WorkingArea.Width - Me.Width) / 2
        liTop = (My.Computer.Screen.WorkingArea.Height - Me.Height) / 2
        Me.SetBounds(liLeft, liTop, liWidth, liHeight)

        '-- positionne les bouttons
        liTop = pnl.Height + 8
        ' With Cancel shown, Cancel sits at the right edge and OK just left of it. Otherwise OK
        ' takes the right edge, or is hidden when HideOK is set.
        If MbShowCancel Then
            With Me.cmdCancel
                .Left = Me.ClientSize.Width - .Width - 6
                .Top = liTop
                .Visible = True
                .Enabled = True
            End With
            With Me.cmdOk
                .Left = cmdCancel.Left - .Width - 6
                .Top = liTop
            End With
        Else
            If MbHideOk = False Then
                With cmdOk
                    .Left = Me.ClientSize.Width - .Width - 6
                    .Top = liTop
                End With
            Else
                cmdOk.Visible = False
            End If
            cmdCancel.Visible = False
        End If
        '-- démarre le CountDown
        If MiMaxSeconds > 0.5 Then
            Me.tmrMessage.Enabled = True
        End If
        MbShowCancel = False

        ' Centres the form again at its new size, because the position worked out above used the
        ' size from before SetBounds.
        Me.Left = (My.Computer.Screen.WorkingArea.Width - Me.Width) / 2
        Me.Top = (My.Computer.Screen.WorkingArea.Height - Me.Height) / 2

        'Traduction
        Me.cmdOk.Text = d_TraduitTexte(Me.cmdOk.Text)
        Me.cmdCancel.Text = d_TraduitTexte(Me.cmdCancel.Text)
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Me.Close()
    End Sub
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        GFbCancel = True
        Me.Close()
    End Sub
    ''' <summary>
    ''' The timer closes the form like OK does and leaves GFbCancel untouched.
    ''' </summary>
    Private Sub tmrMessage_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrMessage.Tick
        Me.Close()
    End Sub
End Class
