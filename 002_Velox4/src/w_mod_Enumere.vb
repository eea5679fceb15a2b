''' <summary>
''' Codes the forms compare line types, article uses and dimension types with.
''' </summary>
Module w_mod_Enumere
    ''' <summary>
    ''' Values of a line's iTypeDim and an article's iDimensions.
    ''' </summary>
    Public Enum EnumTypeDimension
        EnumAucuneDimension = 0
        EnumDimHL = 1
        EnumDimL = 2
        EnumDimH = 3
        EnumQuadri = 4
    End Enum
End Module

''' <summary>
''' Values of a line's iTypeLigne.
''' </summary>
Public Enum evralixTypeLigne
    Dessin = 0
    Remarque = 1
    DevisVelox = 2
End Enum

Public Enum TypeLigne
    evralixPiedFonction = 3
End Enum

Public Enum ObjTypeLigne
    Decompo = evralixTypeLigne.DevisVelox
End Enum

''' <summary>
''' Values of an article's iUtilisation.
''' </summary>
Public Enum ObjUtilArticle
    Article = 0
    Cote = 4
End Enum

''' <summary>
''' FrmSelectArticle.MoConditionLigne: a main line filters on its own range, a component line on
''' its parent's.
''' </summary>
Public Enum dsiLigneInv
    Inventaire = 0
    Decompo = 1
End Enum

''' <summary>
''' Values of a line's iTypeDim as SelectionneDimensions reads them: the codes of an article's
''' iDimensions (0 none, 1 width and height, 2 widths, 3 heights, 4 length).
''' </summary>
Public Enum evralixDimensions
    AucuneDimension = 0
    LargeurHauteur = 1
    Largeur = 2
    Hauteur = 3
    Longueur = 4
End Enum

''' <summary>
''' The same codes read as an option's own iTypeDim in zAfficheDimensions.
''' </summary>
Public Enum ObjTypeDim
    Rien = 0
    LaHaut = 1
    LaUniquement = 2
    HaUniquement = 3
    LiUniquement = 4
End Enum

''' <summary>
''' The same codes read as the parent line's iTypeDimPere in zAfficheDimensions.
''' </summary>
Public Enum ObjDimConfig
    Rien = 0
    Article = 1
    Largeur = 2
    Hauteur = 3
    LiHaut = 4
End Enum

''' <summary>
''' Values of an article's iUtilisation as AfficherLigne reads them to default the grouping code.
''' They give the same groupings as zAfficheArticle: 0 gives 1, 3 gives 2, and 1, 2, 4, 5 or 6 give 3.
''' </summary>
Public Enum evralixUtilisationArticle
    Materiel = 0
    Electrique = 1
    Plomberie = 2
    Sous_traitance = 3
    Quincaillerie = 4
    Menuiserie = 5
    Vitrage = 6
End Enum
