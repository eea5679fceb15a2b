''' <summary>
''' Access to the HASP key: lists the keys that carry a feature, logs in to one and reads its
''' memory and features. Every call goes to the HASP driver (HaspDevice); the last error is
''' returned in sErreur.
''' </summary>
Public Class clsHaspDSI

    Public Enum dsiHaspFeature
        Velox = 1
        VeloxTSE = 2
        VeloxReseau = 3
        VeloxTRF = 4
    End Enum

    Public Enum dsiHaspScope
        LocalOnly
        SpecifiedNameOrIp
        SpecifiedKey
    End Enum

    Public Class dsiHaspKey
        Public KeyNumber As Integer
    End Class

    Public HaspKeys As New List(Of dsiHaspKey)

    Private MlKey As Integer
    Private MbLogged As Boolean

    Public Function GetVersion(ByRef major As Integer, ByRef minor As Integer, ByRef build As Integer, ByRef devBuild As Integer) As Integer
        Return HaspDevice.GetVersion(major, minor, build, devBuild)
    End Function

    ''' <summary>
    ''' Fills HaspKeys with the key found for the feature in the scope: local keys, or the keys of
    ''' the server named in Cible.
    ''' </summary>
    Public Sub KeyList(ByVal Feature As dsiHaspFeature, ByVal Scope As dsiHaspScope, ByVal Cible As String, ByRef sErreur As String)
        HaspKeys.Clear()
        If LoginKey(Feature, Scope, Cible, sErreur) Then HaspKeys.Add(New dsiHaspKey With {.KeyNumber = MlKey})
    End Sub

    ''' <summary>
    ''' Cible is the key number for SpecifiedKey, the server name or address for SpecifiedNameOrIp,
    ''' and is ignored for LocalOnly.
    ''' </summary>
    Public Function LoginKey(ByVal Feature As dsiHaspFeature, ByVal Scope As dsiHaspScope, ByVal Cible As String, ByRef sErreur As String) As Boolean
        If Scope = dsiHaspScope.LocalOnly Then Cible = ""
        Dim st As HaspDevice.HaspStatus = HaspDevice.Login(Feature, Cible, MlKey)
        MbLogged = (st = HaspDevice.HaspStatus.StatusOk)
        If Not MbLogged Then sErreur = "HASP : " & st.ToString
        Return MbLogged
    End Function

    ''' <summary>
    ''' Reads Longueur characters at Offset of the logged-in key's memory; bNumerique returns them
    ''' as a number (Val).
    ''' </summary>
    Public Function ReadKey(ByVal bNumerique As Boolean, ByVal Offset As Integer, ByVal Longueur As Integer, ByRef sErreur As String) As Object
        Dim sData As String = ""
        If MbLogged Then
            Dim st As HaspDevice.HaspStatus = HaspDevice.Read(MlKey, Offset, Longueur, sData)
            If st <> HaspDevice.HaspStatus.StatusOk Then sErreur = "HASP : " & st.ToString
        End If
        If bNumerique Then Return CInt(Val(sData))
        Return sData
    End Function

    ''' <summary>True when the logged-in key also carries the feature.</summary>
    Public Function CheckFeature(ByVal Feature As dsiHaspFeature, ByRef sErreur As String) As Boolean
        If Not MbLogged Then Return False
        Dim lKey As Integer
        Dim st As HaspDevice.HaspStatus = HaspDevice.Login(Feature, CStr(MlKey), lKey)
        If st <> HaspDevice.HaspStatus.StatusOk Then sErreur = "HASP : " & st.ToString
        Return st = HaspDevice.HaspStatus.StatusOk
    End Function

End Class
