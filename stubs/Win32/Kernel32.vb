' A plain stand-in for the kernel32 functions the code declares: the profile (INI file) pair,
' reading and writing real INI files with the Windows rules, and GetVersionEx.
Imports System.IO
Imports System.Text

Friend Module Kernel32

    Private ReadOnly Ansi As Encoding = Encoding.GetEncoding(1252)

    ''' <summary>Index of the [section] line, or -1; names compare without regard to case.</summary>
    Private Function FindSection(ByVal lines As List(Of String), ByVal section As String) As Integer
        For i As Integer = 0 To lines.Count - 1
            Dim t As String = lines(i).Trim()
            If t.StartsWith("[") AndAlso t.EndsWith("]") AndAlso String.Equals(t.Substring(1, t.Length - 2).Trim(), section.Trim(), StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

    ''' <summary>Index of the key=value line in the section starting at start, or -1; the end of
    ''' the section (next section or end of file) is returned in sectionEnd.</summary>
    Private Function FindKey(ByVal lines As List(Of String), ByVal start As Integer, ByVal key As String, ByRef sectionEnd As Integer) As Integer
        Dim found As Integer = -1
        sectionEnd = lines.Count
        For i As Integer = start + 1 To lines.Count - 1
            Dim t As String = lines(i).Trim()
            If t.StartsWith("[") Then sectionEnd = i : Exit For
            Dim eq As Integer = t.IndexOf("="c)
            If found < 0 AndAlso eq >= 0 AndAlso String.Equals(t.Substring(0, eq).Trim(), key.Trim(), StringComparison.OrdinalIgnoreCase) Then found = i
        Next
        Return found
    End Function

    Private Function ReadLines(ByVal fileName As String) As List(Of String)
        If Not File.Exists(fileName) Then Return New List(Of String)
        Return New List(Of String)(File.ReadAllLines(fileName, Ansi))
    End Function

    ''' <summary>
    ''' Copies the value of the key (or lpDefault when the section or key is missing) into
    ''' lpReturnedString, cut to nSize - 1 characters and ended by a null, and returns the number
    ''' of characters copied. Surrounding blanks and quotes of the value are removed.
    ''' </summary>
    Public Function GetPrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByRef lpReturnedString As String, ByVal nSize As Int32, ByVal lpFileName As String) As Int32
        Dim value As String = Nothing
        If lpAppName IsNot Nothing AndAlso lpKeyName IsNot Nothing Then
            Dim lines As List(Of String) = ReadLines(lpFileName)
            Dim s As Integer = FindSection(lines, lpAppName)
            If s >= 0 Then
                Dim sectionEnd As Integer
                Dim k As Integer = FindKey(lines, s, lpKeyName, sectionEnd)
                If k >= 0 Then
                    Dim t As String = lines(k).Trim()
                    value = t.Substring(t.IndexOf("="c) + 1).Trim()
                    If value.Length >= 2 AndAlso (value(0) = """"c OrElse value(0) = "'"c) AndAlso value(value.Length - 1) = value(0) Then value = value.Substring(1, value.Length - 2)
                End If
            End If
        End If
        If value Is Nothing Then value = If(lpDefault, "").TrimEnd()
        If nSize <= 0 Then Return 0
        If value.Length > nSize - 1 Then value = value.Substring(0, nSize - 1)
        lpReturnedString = value & vbNullChar
        Return value.Length
    End Function

    ''' <summary>
    ''' Sets key=value in the section, adding the section or the key when missing. A Nothing key
    ''' removes the section, a Nothing value removes the key. False when the file cannot be written.
    ''' </summary>
    Public Function WritePrivateProfileString(ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Boolean
        Try
            Dim lines As List(Of String) = ReadLines(lpFileName)
            Dim s As Integer = FindSection(lines, lpAppName)
            Dim sectionEnd As Integer
            If lpKeyName Is Nothing Then
                If s >= 0 Then FindKey(lines, s, "", sectionEnd) : lines.RemoveRange(s, sectionEnd - s)
            Else
                If s < 0 Then
                    If lpString Is Nothing Then Return True
                    lines.Add("[" & lpAppName & "]")
                    s = lines.Count - 1
                End If
                Dim k As Integer = FindKey(lines, s, lpKeyName, sectionEnd)
                If lpString Is Nothing Then
                    If k >= 0 Then lines.RemoveAt(k)
                ElseIf k >= 0 Then
                    lines(k) = lpKeyName & "=" & lpString
                Else
                    ' After the last non-blank line of the section.
                    Do While sectionEnd > s + 1 AndAlso lines(sectionEnd - 1).Trim() = ""
                        sectionEnd -= 1
                    Loop
                    lines.Insert(sectionEnd, lpKeyName & "=" & lpString)
                End If
            End If
            File.WriteAllText(lpFileName, String.Join(vbCrLf, lines) & vbCrLf, Ansi)
            Return True
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
            Return False
        End Try
    End Function

    ''' <summary>Fills the version record of the running system; this is no terminal server, so
    ''' the suite mask is empty.</summary>
    Public Function GetVersionEx(ByRef osvi As d_mod_API.OSVersionInfo) As Boolean
        Dim v As Version = Environment.OSVersion.Version
        osvi.majorVersion = v.Major
        osvi.minorVersion = v.Minor
        osvi.buildNumber = v.Build
        osvi.platformId = Environment.OSVersion.Platform
        osvi.versionString = Environment.OSVersion.ServicePack
        osvi.SuiteMask = 0
        Return True
    End Function

End Module
