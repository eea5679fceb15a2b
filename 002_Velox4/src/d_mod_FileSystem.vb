' Wraps process, file and folder calls from System.IO and My.Computer.FileSystem so that callers
' get a Boolean, a message text or a message box instead of an exception. The folder helpers
' normalise the trailing backslash first: d_FolderExists strips it before checking and can call
' d_FolderCreate, which adds it back before creating. d_RunShell checks d_FileExists before it
' opens a document. The three-argument d_FileCopy runs the plain copy before it clears attributes.
Imports System.IO

Module d_mod_FileSystem

    Public Sub d_RunShell(ByVal NomProgramme As String, Optional ByVal tFilename As String = "",
                        Optional ByVal Arguments As String = "")
        Try
            ' A non-empty program name wins, so tFilename and Arguments are ignored and the
            ' program starts with no arguments.
            If (Not String.IsNullOrEmpty(NomProgramme)) Then
                Process.Start(NomProgramme)
            Else
                ' When the file is missing, nothing is launched and no message is shown; only
                ' launch errors reach the message box.
                If d_FileExists(tFilename) Then
                    Process.Start(tFilename, Arguments)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Function d_FileMove(ByVal Source As String, ByVal Destination As String, ByRef Message As String) As Boolean
        Try
            System.IO.File.Move(Source, Destination)
            Message = String.Empty
            d_FileMove = True
        Catch ex As System.IO.IOException
            Message = ex.Message
            d_FileMove = False
        End Try
    End Function

    Public Function d_FileExists(ByVal FileSpec As String) As Boolean
        ' When the flag is set, a wildcard shows a warning and then Stop breaks into the debugger,
        ' because FileExists checks one literal path.
        If GbVisualBasic Then
            If InStr(1, FileSpec, "*") > 0 Then MsgBox("Doesn't work with wildcards !!!") : Stop
            If InStr(1, FileSpec, "?") > 0 Then MsgBox("Doesn't work with wildcards !!!") : Stop
        End If
        Try
            d_FileExists = My.Computer.FileSystem.FileExists(FileSpec)
        Catch
            d_FileExists = False
        End Try
    End Function

    Public Sub d_FileCopy(ByVal Source As String, ByVal Destination As String)
        Try
            ' The True argument overwrites an existing destination file.
            My.Computer.FileSystem.CopyFile(Source, Destination, True)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub d_FileCopy(ByVal Source As String, ByVal Destination As String, ByVal RemoveAttributes As Boolean)
        ' A failed copy is only reported in a message box, so the attribute step still runs and
        ' can show a second error when the destination is absent.
        d_FileCopy(Source, Destination)
        If RemoveAttributes Then
            Try
                ' Normal clears read-only, hidden and similar attributes on the copied file.
                File.SetAttributes(Destination, FileAttributes.Normal)
            Catch
                MsgBox(Err().Description)
            End Try
        End If
    End Sub

    Public Function d_FolderExists(ByVal FolderSpec As String, Optional ByVal Create As Boolean = False) As Boolean
        Dim RetVal As Boolean
        Try
            FolderSpec = d_FolderRemoveBackSlash(FolderSpec)
            RetVal = My.Computer.FileSystem.DirectoryExists(FolderSpec)
            If Not RetVal Then
                If Create Then
                    ' d_FolderCreate reports its own errors, so the second DirectoryExists decides
                    ' the result, and a failed creation returns False.
                    d_FolderCreate(FolderSpec)
                    RetVal = My.Computer.FileSystem.DirectoryExists(FolderSpec)
                End If
            End If
        Catch
            ' After an exception, RetVal keeps its last value, which is False unless the first
            ' check had succeeded.
            d_FolderExists = RetVal
        End Try
        d_FolderExists = RetVal
    End Function

    Public Function d_FolderRemoveBackSlash(ByVal FolderSpec As String) As String
        ' Blank or whitespace-only input returns ""; only one trailing backslash is removed, so
        ' "C:\Temp\\" becomes "C:\Temp\".
        If Trim(FolderSpec) <> "" Then
            If Right(FolderSpec, 1) = "\" Then
                Return Mid(FolderSpec, 1, FolderSpec.Length - 1)
            Else
                Return FolderSpec
            End If
        Else
            Return ""
        End If
    End Function

    Public Sub d_FolderCreate(ByVal FolderSpec As String)
        FolderSpec = d_FolderAddBackSlash(FolderSpec)
        Try
            ' CreateDirectory also creates any missing parent folders and does not fail when the
            ' folder already exists.
            My.Computer.FileSystem.CreateDirectory(FolderSpec)
        Catch
            MsgBox(Err().Description)
        End Try
    End Sub

    Public Function d_FolderAddBackSlash(ByVal FolderSpec As String) As String
        If Trim(FolderSpec) <> "" Then
            If Right(FolderSpec, 1) <> "\" Then
                Return FolderSpec & "\"
            Else
                Return FolderSpec
            End If
        Else
            Return ""
        End If
    End Function

    Public Function d_FileDelete(ByVal FileSpec As String) As Boolean
        Try
            ' Any failure, a missing file included, yields False without a message.
            My.Computer.FileSystem.DeleteFile(FileSpec)
            d_FileDelete = True
        Catch
            d_FileDelete = False
        End Try
    End Function

    Public Function d_MachineName() As String
        d_MachineName = My.Computer.Name
    End Function

    Public Sub d_FolderDelete(ByVal FolderSpec As String)
        Try
            FolderSpec = d_FolderRemoveBackSlash(FolderSpec)
            ' DeleteAllContents removes files and subfolders recursively; errors only appear as a
            ' message box.
            My.Computer.FileSystem.DeleteDirectory(FolderSpec, FileIO.DeleteDirectoryOption.DeleteAllContents)
        Catch
            MsgBox(Err().Description)
        End Try
    End Sub

    Public Function d_NetworkPath(ByVal Path As String) As Boolean
        ' Paths that start with \\ are treated as network paths without querying a drive.
        If Not Path.StartsWith("\\") Then
            Dim Result As Boolean
            ' A relative path skips the drive lookup and leaves Result at its default of False.
            If System.IO.Path.IsPathRooted(Path) Then
                'Renvoie le chemin d'accès racine de la chaîne de chemin spécifiée.
                Dim drive As String = System.IO.Path.GetPathRoot(Path)
                ' For "Z:\share\a.txt" the root is "Z:\"; only the Network drive type gives True,
                ' so fixed, removable, optical and all other types give False.
                Select Case My.Computer.FileSystem.GetDriveInfo(drive).DriveType
                    Case DriveType.Network
                        Result = True
                    Case DriveType.Fixed
                        Result = False
                    Case Else
                        Result = False
                End Select
            Else
            End If
            Return Result
        Else
            'Réseau local
            Return True
        End If
    End Function

End Module
