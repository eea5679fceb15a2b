' A plain stand-in for Windows' shell execution behind Process.Start: a program (.exe) starts
' as Mono starts it, "Explorer /e,<folder>" and documents, folders, web and mailto: addresses
' go to the desktop's program through xdg-open (xdg-utils); without xdg-open the start fails
' with the Win32Exception the callers catch.
Imports System.IO

Friend Class Process
    Inherits System.Diagnostics.Process

    Public Shadows Function Start() As Boolean
        Dim si As System.Diagnostics.ProcessStartInfo = StartInfo
        If si.UseShellExecute Then
            Dim target As String = si.FileName
            If String.Equals(Path.GetFileNameWithoutExtension(target), "explorer", StringComparison.OrdinalIgnoreCase) Then
                target = si.Arguments
                If target.StartsWith("/e,", StringComparison.OrdinalIgnoreCase) Then target = target.Substring(3)
            End If
            If Not target.EndsWith(".exe", StringComparison.OrdinalIgnoreCase) Then
                ' A path (not an address such as http: or mailto:) takes the system's separators.
                If target.IndexOf(":"c) < 2 Then target = target.Replace("\"c, "/"c)
                si.FileName = "xdg-open"
                si.Arguments = """" & target.Replace("""", "\""") & """"
                si.UseShellExecute = False
            End If
        End If
        Return MyBase.Start()
    End Function

    Public Shared Shadows Function Start(ByVal fileName As String) As System.Diagnostics.Process
        Return Start(fileName, "")
    End Function

    Public Shared Shadows Function Start(ByVal fileName As String, ByVal arguments As String) As System.Diagnostics.Process
        Dim p As New Process
        p.StartInfo.FileName = fileName
        p.StartInfo.Arguments = arguments
        p.Start()
        Return p
    End Function

End Class
