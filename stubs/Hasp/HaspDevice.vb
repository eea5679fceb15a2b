' A plain stand-in for the HASP driver and key: no driver is installed and no key is present,
' so every call answers NoDriver.
Friend NotInheritable Class HaspDevice

    Friend Enum HaspStatus
        StatusOk = 0
        HaspNotFound
        NoDriver
    End Enum

    Friend Shared Function GetVersion(ByRef major As Integer, ByRef minor As Integer, ByRef build As Integer, ByRef devBuild As Integer) As HaspStatus
        major = 0 : minor = 0 : build = 0 : devBuild = 0
        Return HaspStatus.NoDriver
    End Function

    ''' <summary>Logs in to a feature of a key found in the scope (a key number, a server, or
    ''' local keys when empty) and gives the key's number; always refused.</summary>
    Friend Shared Function Login(ByVal feature As Integer, ByVal scope As String, ByRef keyNumber As Integer) As HaspStatus
        keyNumber = 0
        Return HaspStatus.NoDriver
    End Function

    ''' <summary>Reads text from the memory of a logged-in key; always refused.</summary>
    Friend Shared Function Read(ByVal keyNumber As Integer, ByVal offset As Integer, ByVal length As Integer, ByRef data As String) As HaspStatus
        data = ""
        Return HaspStatus.NoDriver
    End Function

End Class
