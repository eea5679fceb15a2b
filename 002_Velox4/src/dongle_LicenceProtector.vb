''' <summary>
''' Activation through the licence component (Licence Protector): the activation state, its
''' serial and licence file, and the modules it grants.
''' </summary>
Module dongle_LicenceProtector

    Public lp_Activation As Boolean
    ''' <summary>Set by /forcelp: the activation is checked online rather than from the cache.</summary>
    Public lp_ForceCheck As Boolean
    Public lp_ModuleTransfert As Boolean
    Public lp_ModuleReseau As Boolean
    Public lp_Serial As String = ""
    Public lp_LicPath As String = ""
    Public lp_Concurrent As Boolean

    ''' <summary>
    ''' Asks the licence server for the activation of this installation. bAfficher shows the
    ''' reason of a refusal.
    ''' </summary>
    Public Sub lp_TestActivation_EasyGo(ByVal bAfficher As Boolean)
        Dim sMessage As String = ""

        lp_LicPath = GtCheminEXE & "Velox4.lic"
        lp_Activation = (LicenceServer.CheckActivation(lp_LicPath, lp_ForceCheck, lp_Serial, sMessage) = LicenceServer.Activated)
        lp_ModuleTransfert = lp_Activation AndAlso LicenceServer.ModuleActive("Transfert")
        lp_ModuleReseau = lp_Activation AndAlso LicenceServer.ModuleActive("Reseau")
        lp_Concurrent = lp_Activation AndAlso LicenceServer.ModuleActive("Concurrent")

        If Not lp_Activation Then
            lp_Serial = ""
            g_AddLog(sMessage)
            If bAfficher Then d_MessageOk(sMessage, "", Msg_Icons.Information)
        End If
    End Sub

    Public Function LP_GetNextVerificationOfModule() As String
        If Not lp_Activation Then Return ""
        Return LicenceServer.NextVerification(lp_LicPath)
    End Function

    ''' <summary>
    ''' Shows the activation state; bDetail adds the modules.
    ''' </summary>
    Public Sub lp_Infos(ByVal bDetail As Boolean)
        Dim sTexte As String = "Activation : " & CStr(lp_Activation) & vbCrLf & "Serial : " & lp_Serial & vbCrLf & "Key : " & lp_LicPath
        If bDetail Then
            sTexte &= vbCrLf & "Transfert : " & CStr(lp_ModuleTransfert) & vbCrLf & "Reseau : " & CStr(lp_ModuleReseau) & vbCrLf & "Concurrent : " & CStr(lp_Concurrent)
        End If
        d_MessageOk(sTexte, "", Msg_Icons.Information)
    End Sub

    Public Sub lp_Quit()
        LicenceServer.Release(lp_LicPath)
        lp_Activation = False
    End Sub

End Module
