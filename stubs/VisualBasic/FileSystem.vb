' A stand-in for ChDrive of the Visual Basic run time (Microsoft.VisualBasic.FileSystem), whose
' Mono version throws "Argument 'Drive' is not a valid value." for this machine's paths. Being in
' the project's root namespace, it is the ChDrive the code's unqualified calls reach. There is one
' file-system root here (a drive letter names it too, as MONO_IOMAP maps "C:\" to it), so changing
' to the drive of a rooted path has nothing to do; a first character that names no drive throws
' the ArgumentException Windows throws, and an empty string does nothing, as on Windows.
Friend Module FileSystem

    Public Sub ChDrive(ByVal Drive As String)
        If String.IsNullOrEmpty(Drive) Then Return
        ChDrive(Drive.Chars(0))
    End Sub

    Public Sub ChDrive(ByVal Drive As Char)
        If "ABCDEFGHIJKLMNOPQRSTUVWXYZ/\".IndexOf(Char.ToUpperInvariant(Drive)) < 0 Then
            Throw New ArgumentException("Argument 'Drive' is not a valid value.")
        End If
    End Sub

End Module
