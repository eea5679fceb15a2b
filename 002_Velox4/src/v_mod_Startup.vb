''' <summary>
''' Start-up globals shared across the program, starting as False, Nothing or zero.
''' </summary>
Module v_mod_Startup

    Public GbAdministrateur As Boolean
    Public GtInitialesUtilisateur As String
    Public GbDaldebex As Boolean
    Public GlNumeroAffaire As Integer
End Module
