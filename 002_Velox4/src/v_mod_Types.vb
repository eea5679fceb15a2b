''' <summary>
''' Fixed-layout record structures; VBFixedString fixes each string field's length for Visual Basic
''' file I/O, so every structure has a constant record size.
''' </summary>
Module v_mod_Types

    ''' <summary>
    ''' Under Visual Basic file I/O, 14 Shorts (28 bytes), three Bytes plus BattementLarge (4), the
    ''' Boolean (2), HauteurSol (2) and the 60-character Filler make 96 bytes, the same size as
    ''' TDessin.
    ''' </summary>
    Public Structure DessinBase
        Public NombreEnreg As Short
        Public Nh As Short
        Public Nl As Short
        Public NTot As Short
        Public CroisTravHorFil As Short
        Public CroisTravVerFil As Short
        Public MaximumL As Short  'maximum des modèles
        Public MaximumH As Short
        Public NombreCotesL As Short
        Public NombreCotesH As Short
        Public Priorite As Short    'Type de priorité L = 1 H = 2
        Public NBorneL As Short
        Public NBorneH As Short
        Public Exterieur As Short   '1=face arrière , 2=face avant
        Public EpaisseurPetitBois As Byte
        Public FauxCintre As Boolean
        Public Volet As Byte
        Public ChassisVELOXVisible As Byte
        Public HauteurSol As Short         'Direction des quotes par rapport à une hauteur sol
        Public BattementLarge As Byte   'Largeur minimum des battements ouvrants
        <VBFixedString(60)> Public Filler As String
    End Structure

    ''' <summary>
    ''' Thirty-three Shorts (66 bytes) plus the 8, 12 and 10 character strings (30) give a 96-byte
    ''' record; the five BorneL and five BorneH values are separate fields, so the layout stays
    ''' flat.
    ''' </summary>
    Public Structure TDessin
        Public MesureL As Short
        Public MesureH As Short
        Public MesureLPri As Short
        Public MesureHPri As Short
        Public Haut As Short
        Public Hauteur As Short
        Public Gauche As Short
        Public Largeur As Short
        Public Contour As Short
        Public PositionHor As Short
        Public LargeurForme As Short
        Public HauteurForme As Short
        Public GenreOuvrant As Short
        Public CasSpeciaux As Short
        Public CroisNombreH As Short
        Public CroisNombreV As Short
        Public CroisFilH As Short
        Public CroisFilV As Short
        Public CroisAutorises As Short
        Public PlanchAngle As Short
        Public PlanchTaux As Short
        Public QuelleBorneL As Short
        Public QuelleBorneH As Short
        Public BorneL0 As Short
        Public BorneL1 As Short
        Public BorneL2 As Short
        Public BorneL3 As Short
        Public BorneL4 As Short
        Public BorneH0 As Short
        Public BorneH1 As Short
        Public BorneH2 As Short
        Public BorneH3 As Short
        Public BorneH4 As Short
        <VBFixedString(8)> Public Vitrage As String
        <VBFixedString(12)> Public DessinPerso As String
        <VBFixedString(10)> Public Filler As String
    End Structure

    ''' <summary>
    ''' A 32-character name plus width, alignment and order; under file I/O the name is padded or
    ''' cut to exactly 32 characters.
    ''' </summary>
    Public Structure ChampListe
        <VBFixedString(32)> Public Champ As String
        Public Largeur As Short
        Public Alignement As Byte
        Public Ordre As Byte
    End Structure

    ''' <summary>
    ''' Each edge is a 16-bit Short, so positions and sizes are limited to -32768 through 32767.
    ''' </summary>
    Public Structure Coordonnees
        Public Top As Short
        Public Left As Short
        Public Height As Short
        Public Width As Short
    End Structure

End Module
