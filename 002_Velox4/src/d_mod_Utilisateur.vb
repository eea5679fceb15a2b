''' <summary>
''' Process-wide state for the current user, shared as globals: identity and initials, profile name
''' and id, flags for the limited and intermediate profiles, the Gt_Profil_ constants holding the
''' profile names, a maximum discount, and the entry and production site and configuration ids.
''' These are plain module fields that start as zero, False or Nothing until assigned.
''' </summary>
Module d_mod_Utilisateur
    Public Const Gt_Profil_Admin As String = "Admin"
    Public Const Gt_Profil_Limite As String = "Limite"
    Public GbUtilisateurLimite As Boolean

    Public Const Gt_Profil_Intermediaire As String = "Intermediaire"
    Public GbUtilisateurIntermediaire As Boolean

    Public GlIdUtilisateur As Long
    Public GtInitiales As String
    Public GtNomUtilisateur As String

    Public GtNomResponsable As String

    Public GlIdProfil As Long
    Public GtProfil As String
    Public GsRemiseMax As Single

    Public GlIdSiteSaisie As Long

    Public GlIdSiteProduction As Long
    Public GlIdConfigProduction As Long
    Public GbConfigProductionImposee As Boolean
    Public GoTypeCP As Byte

    Public GtUtilisateurDivers As String

End Module
