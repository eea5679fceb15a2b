' A plain stand-in for Xceed.Ftp (Xceed FTP for .NET): an FTP client that sends a file, handed
' on to FtpWebRequest.
Imports System.ComponentModel
Imports System.IO
Imports System.Net

Namespace Global.Xceed.Ftp

    Public NotInheritable Class Licenser
        Public Shared Property LicenseKey As String
    End Class

    Public Class FileTransferStatusEventArgs
        Inherits EventArgs

        Public ReadOnly Property LocalFilename As String
        Public ReadOnly Property RemoteFilename As String
        Public ReadOnly Property BytesPercent As Integer
        Public ReadOnly Property BytesPerSecond As Integer

        Friend Sub New(ByVal local As String, ByVal remote As String, ByVal percent As Integer, ByVal perSecond As Integer)
            LocalFilename = local
            RemoteFilename = remote
            BytesPercent = percent
            BytesPerSecond = perSecond
        End Sub
    End Class

    Public Delegate Sub FileTransferStatusEventHandler(ByVal sender As Object, ByVal e As FileTransferStatusEventArgs)

    Public Class FtpClient
        Private host As String
        Private port As Integer
        Private credentials As NetworkCredential
        Private folder As String = ""

        ''' <summary>
        ''' Only stored in this stub, and FileTransferStatus is raised on the thread that calls
        ''' SendFile; Xceed uses this object to raise its events on that object's thread.
        ''' </summary>
        Public Property SynchronizingObject As ISynchronizeInvoke
        Public ReadOnly Property ServerAddress As IPAddress

        Public Event FileTransferStatus As FileTransferStatusEventHandler

        ''' <summary>Opens a connection to the server to check it answers.</summary>
        Public Sub Connect(ByVal hostName As String, ByVal portNumber As Integer)
            ' This stub only checks with one TCP connection, closed at once, that the server
            ' answers, and no FTP session stays open, unlike Xceed's Connect, which opens the
            ' control connection that later calls use; here Login, ChangeCurrentFolder and
            ' SendFile each open their own FtpWebRequest.
            Using tcp As New Sockets.TcpClient(hostName, portNumber)
                _ServerAddress = DirectCast(tcp.Client.RemoteEndPoint, IPEndPoint).Address
            End Using
            host = hostName
            port = portNumber
        End Sub

        Public Sub Login(ByVal userName As String, ByVal password As String)
            credentials = New NetworkCredential(userName, password)
            Request("", WebRequestMethods.Ftp.PrintWorkingDirectory).GetResponse().Close()
        End Sub

        Public Sub ChangeCurrentFolder(ByVal folderName As String)
            Request(folderName.Trim("/"c) & "/", WebRequestMethods.Ftp.ListDirectory).GetResponse().Close()
            folder = folderName.Trim("/"c)
        End Sub

        Public Sub SendFile(ByVal localFile As String, ByVal remoteFile As String)
            Dim target As String = If(folder = "", remoteFile, folder & "/" & remoteFile)
            Dim req = Request(target, WebRequestMethods.Ftp.UploadFile)
            Dim started = DateTime.Now
            Using src = File.OpenRead(localFile), dst = req.GetRequestStream()
                Dim buffer(32767) As Byte, sent As Long, n As Integer
                Do
                    n = src.Read(buffer, 0, buffer.Length)
                    If n <= 0 Then Exit Do
                    dst.Write(buffer, 0, n)
                    sent += n
                    Dim seconds = Math.Max((DateTime.Now - started).TotalSeconds, 0.001)
                    RaiseEvent FileTransferStatus(Me, New FileTransferStatusEventArgs(localFile, remoteFile, CInt(sent * 100 \ Math.Max(src.Length, 1)), CInt(sent / seconds)))
                Loop
            End Using
            req.GetResponse().Close()
        End Sub

        Public Sub Disconnect()
            host = Nothing
        End Sub

        Private Function Request(ByVal path As String, ByVal method As String) As FtpWebRequest
            If host Is Nothing Then Throw New InvalidOperationException("Not connected.")
            Dim req = DirectCast(WebRequest.Create("ftp://" & host & ":" & port & "/" & path), FtpWebRequest)
            req.Method = method
            req.Credentials = credentials
            req.UsePassive = True
            req.KeepAlive = False
            Return req
        End Function
    End Class

End Namespace
