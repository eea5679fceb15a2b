' A plain stand-in for the Licence Protector licence server: it knows no activation and refuses
' every request, so no module is ever licensed here.
Friend NotInheritable Class LicenceServer

    Friend Const Activated As Integer = 0
    Friend Const NotActivated As Integer = 1

    ''' <summary>Asks for the activation of the licence file (forceCheck: online rather than
    ''' from the cache); always answers NotActivated.</summary>
    Friend Shared Function CheckActivation(ByVal licenceFile As String, ByVal forceCheck As Boolean, ByRef serial As String, ByRef message As String) As Integer
        serial = ""
        message = "Licence Protector : aucune activation (" & licenceFile & ")"
        Return NotActivated
    End Function

    ''' <summary>Whether a module of the licence is active; always False.</summary>
    Friend Shared Function ModuleActive(ByVal moduleName As String) As Boolean
        Return False
    End Function

    ''' <summary>Date of the next online verification of an activated licence; none here.</summary>
    Friend Shared Function NextVerification(ByVal licenceFile As String) As String
        Return ""
    End Function

    ''' <summary>Ends the session opened by CheckActivation.</summary>
    Friend Shared Sub Release(ByVal licenceFile As String)
    End Sub

End Class
