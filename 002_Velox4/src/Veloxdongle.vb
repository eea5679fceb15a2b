''' <summary>
''' HASP key check of the start and of the alive timer, and the options the key (or the
''' activation) grants.
''' </summary>
Module Veloxdongle

    Public GlNKey As Integer
    Public GbOptReseau As Boolean
    Public GbOptTransfertAffaire As Boolean
    Public GbOptTransfertAffaireSite0 As Boolean

    ''' <summary>
    ''' Logs in to the Velox feature on a local key, or on the key server named in SafeNet.DAT.
    ''' </summary>
    Private Function zLoginVelox(ByVal X As clsHaspDSI) As Boolean
        Dim sErreur As String = ""
        GtNomServeurCle = ""
        If d_FileExists(GtFichierSafeNet) Then
            GtNomServeurCle = d_cls_IniFiles.API_ReadIniFile(dcls_Secured_Ini_File.IniMode.APISensible, GtFichierSafeNet, "SafenetHASP", "ProtectionServer", "")
        End If
        If GtNomServeurCle = "" Then
            zLoginVelox = X.LoginKey(clsHaspDSI.dsiHaspFeature.Velox, clsHaspDSI.dsiHaspScope.LocalOnly, "", sErreur)
        Else
            zLoginVelox = X.LoginKey(clsHaspDSI.dsiHaspFeature.Velox, clsHaspDSI.dsiHaspScope.SpecifiedNameOrIp, GtNomServeurCle, sErreur)
        End If
        If sErreur <> "" Then g_AddLog(sErreur)
    End Function

    ''' <summary>
    ''' True when a key with the Velox feature answers; it then sets the key number and the
    ''' network and transfer options.
    ''' </summary>
    Public Function HaspCheck_Velox() As Boolean
        Dim X As New clsHaspDSI
        Dim sErreur As String = ""

        If Not zLoginVelox(X) Then Return False

        GlNKey = X.ReadKey(True, 0, 5, sErreur)
        GbOptReseau = X.CheckFeature(clsHaspDSI.dsiHaspFeature.VeloxReseau, sErreur)
        GbOptTransfertAffaire = X.CheckFeature(clsHaspDSI.dsiHaspFeature.VeloxTRF, sErreur)
        Cle_Presente = True
        Return True
    End Function

    ''' <summary>
    ''' Run by the alive timer: once the key no longer answers, the program ends as at start.
    ''' </summary>
    Public Sub HaspAlive_Velox()
        If Not zLoginVelox(New clsHaspDSI) Then
            Cle_Presente = False
            MsgBox("Clé non trouvée.")
            System.Environment.Exit(-1)
        End If
    End Sub

End Module
