' Uploads one local file to an FTP server and shows the outcome of each step in a fourteen-row
' grid. Load fills the grid labels through init and then enables a timer. The timer's first tick
' runs Traitement, so the transfer starts after the form is shown. Traitement connects on port 21,
' logs in, changes folder, sends the file under a generated name cleaned by zAdapterNom, and
' disconnects, marking each step's row through AddInfo. If a step fails, it shows the error, sets
' GbAuMoinsUneErreur and stops, closing any open connection through zDeconnecter.
Imports Xceed.Ftp

Public Class d_frm_TransferFTP
    Public GtFileName As String

    Public GtFTPHost As String
    Public GtFTPUserName As String
    Public GtFTPPassword As String
    Public GtFTPFolder As String

    ''' <summary>
    ''' init resets this flag to False, and every failed step in Traitement sets it to True, so
    ''' after a run it tells whether that run stopped early.
    ''' </summary>
    Public GbAuMoinsUneErreur As Boolean

    ''' <summary>
    ''' WithEvents routes the client's FileTransferStatus events to the handler below; Traitement
    ''' creates a new client on each call.
    ''' </summary>
    Private WithEvents FtpClient As Xceed.Ftp.FtpClient

    Private Sub d_frm_TransferFTP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Licenser.LicenseKey = "YOUR-XCEED-FTP-LICENSE-KEY"

        Me.GrpFTP.BackColor = Infragistics.Win.Office2007ColorTable.Colors.FloatingControlContainerToolbar
        Me.GrpFTP.ForeColor = Infragistics.Win.Office2007ColorTable.Colors.FloatingToolbarCaptionText

        init()

        tmr.Enabled = True
    End Sub

    Private Sub tmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr.Tick
        ' Disabling the timer before doing the work makes the tick act once, so one load starts
        ' exactly one transfer.
        tmr.Enabled = False
        Me.Traitement()
    End Sub

    Sub init()
        Me.GbAuMoinsUneErreur = False

        Me.Pgb.Value = 0
        Me.txtVitesse.Text = ""

        Me.txtFileName.Text = Me.GtFileName
        Me.txtHost.Text = Me.GtFTPHost

        Me.fg.BeginUpdate()
        ' Rows 0 to 13 hold preset labels that AddInfo later overwrites, using the same row
        ' indices as Traitement.
        Me.fg(0, 1) = "Host : "
        Me.fg(1, 1) = "Port : "
        Me.fg(2, 1) = "FTP : Connecting"
        Me.fg(3, 1) = "FTP : Connected"
        Me.fg(4, 1) = "User : "
        Me.fg(5, 1) = "Password : "
        Me.fg(6, 1) = "FTP : Login"
        Me.fg(7, 1) = "FTP : Logged in"
        Me.fg(8, 1) = "FTP : Change Folder"
        Me.fg(9, 1) = "FTP : OK"
        Me.fg(10, 1) = "FTP : Copy File"
        Me.fg(11, 1) = "FTP : Copy OK"
        Me.fg(12, 1) = "FTP : Disconnecting"
        Me.fg(13, 1) = "FTP : Disconnected"
        Me.fg.EndUpdate()
    End Sub

    Sub Traitement()
        ' Execution
        Me.FtpClient = New Xceed.Ftp.FtpClient()
        ' Setting the form as synchronizing object makes the client raise its events on the UI
        ' thread, which lets the progress handler write to controls directly.
        Me.FtpClient.SynchronizingObject = Me

        Dim sFileNameSrv As String
        ' The local file name is not reused on the server. For a machine named "MY PC", the name
        ' starts "FTP-MY PC-", and zAdapterNom then turns it into "FTP-MY_PC-".
        sFileNameSrv = "FTP-" & My.Computer.Name & "-" & Format(Now, "ddMMyy-HHmm") & ".ZIP"
        Me.txtFileName.Text = sFileNameSrv
        sFileNameSrv = zAdapterNom(sFileNameSrv)


        Me.AddInfo("Host : " & Me.GtFTPHost, 0, True)
        Me.AddInfo("Port : " & 21, 1, True)
        Try
            ' A failed connect exits without disconnecting, because no session exists yet.
            Me.FtpClient.Connect(Me.GtFTPHost, 21)
            Me.AddInfo("FTP : Connecting", 2, True)
        Catch ex As Exception
            Me.AddInfo("FTP : Connecting", 2, False)
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Me.GbAuMoinsUneErreur = True
            Exit Sub
        End Try
        Me.AddInfo("FTP : Connected (" & Me.FtpClient.ServerAddress.ToString & ")", 3, True)


        Me.AddInfo("User : " & Me.GtFTPUserName, 4, True)
        ' Only asterisks are shown, one per character of the password.
        Me.AddInfo("Password : " & New String("*"c, Len(Me.GtFTPPassword)), 5, True)

        Try
            Me.FtpClient.Login(Me.GtFTPUserName, Me.GtFTPPassword)
            Me.AddInfo("FTP : Login", 6, True)
        Catch ex As Exception
            Me.AddInfo("FTP : Login", 6, False)
            ' The session is closed before the message box, so the connection is not held open
            ' while the user reads the error.
            zDeconnecter()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Me.GbAuMoinsUneErreur = True
            Exit Sub
        End Try
        Me.AddInfo("FTP : Logged in", 7, True)

        Try
            Me.FtpClient.ChangeCurrentFolder(Me.GtFTPFolder)
            Me.AddInfo("FTP : Change Folder", 8, True)
        Catch ex As Exception
            Me.AddInfo("FTP : Change Folder", 8, False)
            zDeconnecter()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Me.GbAuMoinsUneErreur = True
            Exit Sub
        End Try
        Me.AddInfo("FTP : OK", 9, True)

        Try
            Me.FtpClient.SendFile(Me.GtFileName, sFileNameSrv)
            Me.AddInfo("FTP : Copy File", 10, True)
        Catch ex As Exception
            Me.AddInfo("FTP : Copy File", 10, False)
            zDeconnecter()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Me.GbAuMoinsUneErreur = True
            Exit Sub
        End Try
        Me.AddInfo("FTP : Copy OK", 11, True)

        Me.AddInfo("FTP : Disconnecting", 12, True)
        ' This call sits outside any Try, so an error here reaches the caller instead of setting
        ' the error flag.
        Me.FtpClient.Disconnect()
        Me.AddInfo("FTP : Disconnected", 13, True)

        ' The one-second pause leaves the finished grid and fields visible before they are
        ' cleared.
        d_Sleep(1000)

        Me.Pgb.Value = 0
        Me.txtFileName.Text = ""
        Me.txtRemoteFileName.Text = ""
        Me.txtHost.Text = ""
        Me.txtVitesse.Text = ""

        d_DoEvents()
    End Sub

    Private Sub zDeconnecter()
        Try
            ' Errors are swallowed, so the message for the step that actually failed is the one
            ' the user sees.
            Me.FtpClient.Disconnect()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Supprime les accents et remplace les caractères spéciaux par "_"
    ''' </summary>
    Private Function zAdapterNom(ByVal Nom As String) As String
        Dim i As Integer, car As String, iAsc As Integer
        Dim strTemp As String = ""

        ' Mid is 1-based. Accented letters are mapped before the code check, so "é" becomes "e"
        ' and is kept, while a space or a control character becomes "_".
        For i = 1 To Len(Nom)
            car = Mid(Nom, i, 1)
            Select Case car
                Case "é", "è", "ë", "ê" : car = "e"
                Case "ç" : car = "c"
                Case "à", "á", "ä", "â" : car = "a"
                Case "ú", "û", "ù", "ü" : car = "u"
                Case "ì", "í", "ï", "î" : car = "i"
            End Select

            iAsc = Asc(car)
            Select Case iAsc
                Case Is < 32 : car = "_"
                Case 32 : car = "_" 'space
                Case Is >= 127 : car = "_"
                Case Else
            End Select

            strTemp = strTemp & car
        Next

        Return strTemp
    End Function

    ''' <summary>
    ''' Column 1 takes the text and column 0 an Ok or Delete icon. d_DoEvents lets the grid repaint
    ''' while Traitement still holds the UI thread.
    ''' </summary>
    Public Sub AddInfo(ByVal Texte As String, ByVal iRow As Integer, ByVal bSuccess As Boolean)
        Me.fg(iRow, 1) = Texte
        If bSuccess = True Then
            Me.fg.SetCellImage(iRow, 0, Me.Iml16.Images("Ok"))
        Else
            Me.fg.SetCellImage(iRow, 0, Me.Iml16.Images("Delete"))
        End If
        d_DoEvents()
    End Sub

    Private Sub FtpClient_FileTransferStatus(ByVal sender As Object, ByVal e As Xceed.Ftp.FileTransferStatusEventArgs) Handles FtpClient.FileTransferStatus
        Me.txtFileName.Text = e.LocalFilename
        d_DoEvents()
        Me.txtRemoteFileName.Text = e.RemoteFilename
        d_DoEvents()

        ' The speed is bytes per second divided by 1000, so 256000 B/s is shown as "256.00 KB/s".
        Me.Pgb.Value = e.BytesPercent
        d_DoEvents()
        Me.txtVitesse.Text = Format$(e.BytesPerSecond / 1000.0, "0.00") & " KB/s"
        d_DoEvents()
    End Sub

End Class
