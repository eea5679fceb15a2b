Option Strict Off
Option Explicit On

Partial Public Class Velox300
    Inherits Global.System.Data.DataSet

    Partial Public Class tbl_Articles_AssociationsRow

        Public Property iGamme() As Short
            Get
                Return CType(Me("iGamme"),Short)
            End Get
            Set
                Me("iGamme") = value
            End Set
        End Property

        Public Property tReference() As String
            Get
                Return CType(Me("tReference"),String)
            End Get
            Set
                Me("tReference") = value
            End Set
        End Property

        Public Property lAssociation() As Integer
            Get
                Return CType(Me("lAssociation"),Integer)
            End Get
            Set
                Me("lAssociation") = value
            End Set
        End Property

    End Class

    Partial Public Class tbl_CouleursRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property tCouleur() As String
            Get
                Return CType(Me("tCouleur"),String)
            End Get
            Set
                Me("tCouleur") = value
            End Set
        End Property

        Public Property iCouleur() As Short
            Get
                Return CType(Me("iCouleur"),Short)
            End Get
            Set
                Me("iCouleur") = value
            End Set
        End Property

        Public Property iGammeValeur() As Short
            Get
                Return CType(Me("iGammeValeur"),Short)
            End Get
            Set
                Me("iGammeValeur") = value
            End Set
        End Property

        Public Property iMatiereValeur() As Short
            Get
                Return CType(Me("iMatiereValeur"),Short)
            End Get
            Set
                Me("iMatiereValeur") = value
            End Set
        End Property

        Public Property sPlusValue() As Single
            Get
                Return CType(Me("sPlusValue"),Single)
            End Get
            Set
                Me("sPlusValue") = value
            End Set
        End Property

    End Class

    Partial Public Class tbl_DessinsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property IdDessin() As Integer
            Get
                Return CType(Me("IdDessin"),Integer)
            End Get
            Set
                Me("IdDessin") = value
            End Set
        End Property

        Public Property tNom() As String
            Get
                Return CType(Me("tNom"),String)
            End Get
            Set
                Me("tNom") = value
            End Set
        End Property

        Public Property binBMP() As Byte()
            Get
                Return CType(Me("binBMP"),Byte())
            End Get
            Set
                Me("binBMP") = value
            End Set
        End Property

        Public Property binVLX() As Byte()
            Get
                Return CType(Me("binVLX"),Byte())
            End Get
            Set
                Me("binVLX") = value
            End Set
        End Property

        Public Property iNbre_Elements() As Short
            Get
                Return CType(Me("iNbre_Elements"),Short)
            End Get
            Set
                Me("iNbre_Elements") = value
            End Set
        End Property

        Public Function IsbinBMPNull() As Boolean
            Return Me.IsNull("binBMP")
        End Function

        Public Function IsbinVLXNull() As Boolean
            Return Me.IsNull("binVLX")
        End Function

    End Class

    Partial Public Class tbl_DiversRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property tOrigine() As String
            Get
                Return CType(Me("tOrigine"),String)
            End Get
            Set
                Me("tOrigine") = value
            End Set
        End Property

        Public Property tLibelle() As String
            Get
                Return CType(Me("tLibelle"),String)
            End Get
            Set
                Me("tLibelle") = value
            End Set
        End Property

        Public Property sValeur() As Single
            Get
                Return CType(Me("sValeur"),Single)
            End Get
            Set
                Me("sValeur") = value
            End Set
        End Property

    End Class

    Partial Public Class tbl_FamillesRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property tFamille() As String
            Get
                Return CType(Me("tFamille"),String)
            End Get
            Set
                Me("tFamille") = value
            End Set
        End Property

        Public Property iFamille() As Short
            Get
                Return CType(Me("iFamille"),Short)
            End Get
            Set
                Me("iFamille") = value
            End Set
        End Property

        Public Property iGammeValeur() As Short
            Get
                Return CType(Me("iGammeValeur"),Short)
            End Get
            Set
                Me("iGammeValeur") = value
            End Set
        End Property

        Public Property iMatiereValeur() As Short
            Get
                Return CType(Me("iMatiereValeur"),Short)
            End Get
            Set
                Me("iMatiereValeur") = value
            End Set
        End Property

        Public Property sRemiseFournisseur() As Single
            Get
                Return CType(Me("sRemiseFournisseur"),Single)
            End Get
            Set
                Me("sRemiseFournisseur") = value
            End Set
        End Property

    End Class

    Partial Public Class tbl_FormatGrillesRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property tNom() As String
            Get
                Return CType(Me("tNom"),String)
            End Get
            Set
                Me("tNom") = value
            End Set
        End Property

        Public Property iColDim() As Short
            Get
                Return CType(Me("iColDim"),Short)
            End Get
            Set
                Me("iColDim") = value
            End Set
        End Property

        Public Property iLigDim() As Short
            Get
                Return CType(Me("iLigDim"),Short)
            End Get
            Set
                Me("iLigDim") = value
            End Set
        End Property

        Public Property iColPrix() As Short
            Get
                Return CType(Me("iColPrix"),Short)
            End Get
            Set
                Me("iColPrix") = value
            End Set
        End Property

        Public Property iLigPrix() As Short
            Get
                Return CType(Me("iLigPrix"),Short)
            End Get
            Set
                Me("iLigPrix") = value
            End Set
        End Property

        Public Property iColGrille() As Short
            Get
                Return CType(Me("iColGrille"),Short)
            End Get
            Set
                Me("iColGrille") = value
            End Set
        End Property

        Public Property iLigGrille() As Short
            Get
                Return CType(Me("iLigGrille"),Short)
            End Get
            Set
                Me("iLigGrille") = value
            End Set
        End Property

        Public Property iSensDim() As Short
            Get
                Return CType(Me("iSensDim"),Short)
            End Get
            Set
                Me("iSensDim") = value
            End Set
        End Property

        Public Property iSensPrix() As Short
            Get
                Return CType(Me("iSensPrix"),Short)
            End Get
            Set
                Me("iSensPrix") = value
            End Set
        End Property

        Public Property bImportDim() As Boolean
            Get
                Return CType(Me("bImportDim"),Boolean)
            End Get
            Set
                Me("bImportDim") = value
            End Set
        End Property

        Public Property bImportPrix() As Boolean
            Get
                Return CType(Me("bImportPrix"),Boolean)
            End Get
            Set
                Me("bImportPrix") = value
            End Set
        End Property

        Public Property iSepar() As Short
            Get
                Return CType(Me("iSepar"),Short)
            End Get
            Set
                Me("iSepar") = value
            End Set
        End Property

        Public Property iFinLigne() As Short
            Get
                Return CType(Me("iFinLigne"),Short)
            End Get
            Set
                Me("iFinLigne") = value
            End Set
        End Property

        Public Property iCadrage() As Short
            Get
                Return CType(Me("iCadrage"),Short)
            End Get
            Set
                Me("iCadrage") = value
            End Set
        End Property

    End Class

    Partial Public Class tbl_GammesRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property tGamme() As String
            Get
                Return CType(Me("tGamme"),String)
            End Get
            Set
                Me("tGamme") = value
            End Set
        End Property

        Public Property iGamme() As Short
            Get
                Return CType(Me("iGamme"),Short)
            End Get
            Set
                Me("iGamme") = value
            End Set
        End Property

        Public Property iMatiereValeur() As Short
            Get
                Return CType(Me("iMatiereValeur"),Short)
            End Get
            Set
                Me("iMatiereValeur") = value
            End Set
        End Property

        Public Property sPlusValue() As Single
            Get
                Return CType(Me("sPlusValue"),Single)
            End Get
            Set
                Me("sPlusValue") = value
            End Set
        End Property

        Public Property sRemiseFournisseur() As Single
            Get
                Return CType(Me("sRemiseFournisseur"),Single)
            End Get
            Set
                Me("sRemiseFournisseur") = value
            End Set
        End Property

        Public Property sCoursDevise() As Single
            Get
                Return CType(Me("sCoursDevise"),Single)
            End Get
            Set
                Me("sCoursDevise") = value
            End Set
        End Property

    End Class

    Partial Public Class tbl_LignesRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property lAffaire() As Integer
            Get
                Return CType(Me("lAffaire"),Integer)
            End Get
            Set
                Me("lAffaire") = value
            End Set
        End Property

        Public Property lOrdreSaisie() As Integer
            Get
                Return CType(Me("lOrdreSaisie"),Integer)
            End Get
            Set
                Me("lOrdreSaisie") = value
            End Set
        End Property

        Public Property iNumero1() As Short
            Get
                Return CType(Me("iNumero1"),Short)
            End Get
            Set
                Me("iNumero1") = value
            End Set
        End Property

        Public Property iNumeroVar() As Short
            Get
                Return CType(Me("iNumeroVar"),Short)
            End Get
            Set
                Me("iNumeroVar") = value
            End Set
        End Property

        Public Property iNumero2() As Short
            Get
                Return CType(Me("iNumero2"),Short)
            End Get
            Set
                Me("iNumero2") = value
            End Set
        End Property

        Public Property iTypeLigne() As Short
            Get
                Return CType(Me("iTypeLigne"),Short)
            End Get
            Set
                Me("iTypeLigne") = value
            End Set
        End Property

        Public Property tReference() As String
            Get
                Return CType(Me("tReference"),String)
            End Get
            Set
                Me("tReference") = value
            End Set
        End Property

        Public Property bDescriptionArticle() As Boolean
            Get
                Return CType(Me("bDescriptionArticle"),Boolean)
            End Get
            Set
                Me("bDescriptionArticle") = value
            End Set
        End Property

        Public Property mLibelle() As String
            Get
                Return CType(Me("mLibelle"),String)
            End Get
            Set
                Me("mLibelle") = value
            End Set
        End Property

        Public Property iGamme() As Short
            Get
                Return CType(Me("iGamme"),Short)
            End Get
            Set
                Me("iGamme") = value
            End Set
        End Property

        Public Property iCouleur() As Short
            Get
                Return CType(Me("iCouleur"),Short)
            End Get
            Set
                Me("iCouleur") = value
            End Set
        End Property

        Public Property iTypeDim() As Short
            Get
                Return CType(Me("iTypeDim"),Short)
            End Get
            Set
                Me("iTypeDim") = value
            End Set
        End Property

        Public Property iDimension1() As Short
            Get
                Return CType(Me("iDimension1"),Short)
            End Get
            Set
                Me("iDimension1") = value
            End Set
        End Property

        Public Property iDimension2() As Short
            Get
                Return CType(Me("iDimension2"),Short)
            End Get
            Set
                Me("iDimension2") = value
            End Set
        End Property

        Public Property sQuantite() As Single
            Get
                Return CType(Me("sQuantite"),Single)
            End Get
            Set
                Me("sQuantite") = value
            End Set
        End Property

        Public Property sPrix() As Single
            Get
                Return CType(Me("sPrix"),Single)
            End Get
            Set
                Me("sPrix") = value
            End Set
        End Property

        Public Property sPrixAvecOptions() As Single
            Get
                Return CType(Me("sPrixAvecOptions"),Single)
            End Get
            Set
                Me("sPrixAvecOptions") = value
            End Set
        End Property

        Public Property sPrixOptNonIncl() As Single
            Get
                Return CType(Me("sPrixOptNonIncl"),Single)
            End Get
            Set
                Me("sPrixOptNonIncl") = value
            End Set
        End Property

        Public Property sPrixImpose() As Single
            Get
                Return CType(Me("sPrixImpose"),Single)
            End Get
            Set
                Me("sPrixImpose") = value
            End Set
        End Property

        Public Property bNonRemisable() As Boolean
            Get
                Return CType(Me("bNonRemisable"),Boolean)
            End Get
            Set
                Me("bNonRemisable") = value
            End Set
        End Property

        Public Property sPrixNet() As Single
            Get
                Return CType(Me("sPrixNet"),Single)
            End Get
            Set
                Me("sPrixNet") = value
            End Set
        End Property

        Public Property sPrixAvecOptionsNet() As Single
            Get
                Return CType(Me("sPrixAvecOptionsNet"),Single)
            End Get
            Set
                Me("sPrixAvecOptionsNet") = value
            End Set
        End Property

        Public Property sPrixOptNonInclNet() As Single
            Get
                Return CType(Me("sPrixOptNonInclNet"),Single)
            End Get
            Set
                Me("sPrixOptNonInclNet") = value
            End Set
        End Property

        Public Property sPrixImposeNet() As Single
            Get
                Return CType(Me("sPrixImposeNet"),Single)
            End Get
            Set
                Me("sPrixImposeNet") = value
            End Set
        End Property

        Public Property iGammePere() As Short
            Get
                Return CType(Me("iGammePere"),Short)
            End Get
            Set
                Me("iGammePere") = value
            End Set
        End Property

        Public Property iFamillePere() As Short
            Get
                Return CType(Me("iFamillePere"),Short)
            End Get
            Set
                Me("iFamillePere") = value
            End Set
        End Property

        Public Property iMatierePere() As Short
            Get
                Return CType(Me("iMatierePere"),Short)
            End Get
            Set
                Me("iMatierePere") = value
            End Set
        End Property

        Public Property iTypeDimPere() As Short
            Get
                Return CType(Me("iTypeDimPere"),Short)
            End Get
            Set
                Me("iTypeDimPere") = value
            End Set
        End Property

        Public Property iDim1Pere() As Short
            Get
                Return CType(Me("iDim1Pere"),Short)
            End Get
            Set
                Me("iDim1Pere") = value
            End Set
        End Property

        Public Property iDim2Pere() As Short
            Get
                Return CType(Me("iDim2Pere"),Short)
            End Get
            Set
                Me("iDim2Pere") = value
            End Set
        End Property

        Public Property tDessin() As String
            Get
                Return CType(Me("tDessin"),String)
            End Get
            Set
                Me("tDessin") = value
            End Set
        End Property

        Public Property iImprDev() As Short
            Get
                Return CType(Me("iImprDev"),Short)
            End Get
            Set
                Me("iImprDev") = value
            End Set
        End Property

        Public Property tCommentaire() As String
            Get
                Return CType(Me("tCommentaire"),String)
            End Get
            Set
                Me("tCommentaire") = value
            End Set
        End Property

        Public Property bImprimerApres() As Boolean
            Get
                Return CType(Me("bImprimerApres"),Boolean)
            End Get
            Set
                Me("bImprimerApres") = value
            End Set
        End Property

        Public Property oCodeRegroupement() As Byte
            Get
                Return CType(Me("oCodeRegroupement"),Byte)
            End Get
            Set
                Me("oCodeRegroupement") = value
            End Set
        End Property

        Public Property binVLX() As Byte()
            Get
                Return CType(Me("binVLX"),Byte())
            End Get
            Set
                Me("binVLX") = value
            End Set
        End Property

        Public Function IslOrdreSaisieNull() As Boolean
            Return Me.IsNull("lOrdreSaisie")
        End Function

        Public Function IsbinVLXNull() As Boolean
            Return Me.IsNull("binVLX")
        End Function

    End Class

    Partial Public Class tbl_MatieresRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property tMatiere() As String
            Get
                Return CType(Me("tMatiere"),String)
            End Get
            Set
                Me("tMatiere") = value
            End Set
        End Property

        Public Property iMatiere() As Short
            Get
                Return CType(Me("iMatiere"),Short)
            End Get
            Set
                Me("iMatiere") = value
            End Set
        End Property

    End Class

    Partial Public Class tbl_RegroupementsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property oCode() As Byte
            Get
                Return CType(Me("oCode"),Byte)
            End Get
            Set
                Me("oCode") = value
            End Set
        End Property

        Public Property tRegroupement() As String
            Get
                Return CType(Me("tRegroupement"),String)
            End Get
            Set
                Me("tRegroupement") = value
            End Set
        End Property

        Public Property tTexte() As String
            Get
                Return CType(Me("tTexte"),String)
            End Get
            Set
                Me("tTexte") = value
            End Set
        End Property

    End Class

    Partial Public Class tbl_TextesDevisRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

    End Class

    Partial Public Class tbl_GrpRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property IdGrp() As Integer
            Get
                Return CType(Me("IdGrp"),Integer)
            End Get
            Set
                Me("IdGrp") = value
            End Set
        End Property

        Public Property tNomGrp() As String
            Get
                Return CType(Me("tNomGrp"),String)
            End Get
            Set
                Me("tNomGrp") = value
            End Set
        End Property

        Public Property IdGrpParent() As Integer
            Get
                Return CType(Me("IdGrpParent"),Integer)
            End Get
            Set
                Me("IdGrpParent") = value
            End Set
        End Property

        Public Property oOrdre() As Byte
            Get
                Return CType(Me("oOrdre"),Byte)
            End Get
            Set
                Me("oOrdre") = value
            End Set
        End Property

    End Class

    Partial Public Class tbl_ArticlesRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property tReference() As String
            Get
                Return CType(Me("tReference"),String)
            End Get
            Set
                Me("tReference") = value
            End Set
        End Property

        Public Property mDescription() As String
            Get
                Return CType(Me("mDescription"),String)
            End Get
            Set
                Me("mDescription") = value
            End Set
        End Property

        Public Property iMatiere() As Short
            Get
                Return CType(Me("iMatiere"),Short)
            End Get
            Set
                Me("iMatiere") = value
            End Set
        End Property

        Public Property iImprDev() As Short
            Get
                Return CType(Me("iImprDev"),Short)
            End Get
            Set
                Me("iImprDev") = value
            End Set
        End Property

        Public Property iGamme() As Short
            Get
                Return CType(Me("iGamme"),Short)
            End Get
            Set
                Me("iGamme") = value
            End Set
        End Property

        Public Property iFamille() As Short
            Get
                Return CType(Me("iFamille"),Short)
            End Get
            Set
                Me("iFamille") = value
            End Set
        End Property

        Public Property iCouleur() As Short
            Get
                Return CType(Me("iCouleur"),Short)
            End Get
            Set
                Me("iCouleur") = value
            End Set
        End Property

        Public Property iUtilisation() As Short
            Get
                Return CType(Me("iUtilisation"),Short)
            End Get
            Set
                Me("iUtilisation") = value
            End Set
        End Property

        Public Property iDimensions() As Short
            Get
                Return CType(Me("iDimensions"),Short)
            End Get
            Set
                Me("iDimensions") = value
            End Set
        End Property

        Public Property lLMin() As Integer
            Get
                Return CType(Me("lLMin"),Integer)
            End Get
            Set
                Me("lLMin") = value
            End Set
        End Property

        Public Property lLMax() As Integer
            Get
                Return CType(Me("lLMax"),Integer)
            End Get
            Set
                Me("lLMax") = value
            End Set
        End Property

        Public Property iLPas() As Short
            Get
                Return CType(Me("iLPas"),Short)
            End Get
            Set
                Me("iLPas") = value
            End Set
        End Property

        Public Property lHMin() As Integer
            Get
                Return CType(Me("lHMin"),Integer)
            End Get
            Set
                Me("lHMin") = value
            End Set
        End Property

        Public Property lHMax() As Integer
            Get
                Return CType(Me("lHMax"),Integer)
            End Get
            Set
                Me("lHMax") = value
            End Set
        End Property

        Public Property iHPas() As Short
            Get
                Return CType(Me("iHPas"),Short)
            End Get
            Set
                Me("iHPas") = value
            End Set
        End Property

        Public Property tDessin() As String
            Get
                Return CType(Me("tDessin"),String)
            End Get
            Set
                Me("tDessin") = value
            End Set
        End Property

        Public Property sLargeur() As Single
            Get
                Return CType(Me("sLargeur"),Single)
            End Get
            Set
                Me("sLargeur") = value
            End Set
        End Property

        Public Property sForfait() As Single
            Get
                Return CType(Me("sForfait"),Single)
            End Get
            Set
                Me("sForfait") = value
            End Set
        End Property

        Public Property sHauteur() As Single
            Get
                Return CType(Me("sHauteur"),Single)
            End Get
            Set
                Me("sHauteur") = value
            End Set
        End Property

        Public Property sLongueur() As Single
            Get
                Return CType(Me("sLongueur"),Single)
            End Get
            Set
                Me("sLongueur") = value
            End Set
        End Property

        Public Property sPerimetre() As Single
            Get
                Return CType(Me("sPerimetre"),Single)
            End Get
            Set
                Me("sPerimetre") = value
            End Set
        End Property

        Public Property sSurface() As Single
            Get
                Return CType(Me("sSurface"),Single)
            End Get
            Set
                Me("sSurface") = value
            End Set
        End Property

        Public Property mGrille() As String
            Get
                Return CType(Me("mGrille"),String)
            End Get
            Set
                Me("mGrille") = value
            End Set
        End Property

        Public Property tFichGrilleComplet() As String
            Get
                Return CType(Me("tFichGrilleComplet"),String)
            End Get
            Set
                Me("tFichGrilleComplet") = value
            End Set
        End Property

        Public Property tFormatFichGrille() As String
            Get
                Return CType(Me("tFormatFichGrille"),String)
            End Get
            Set
                Me("tFormatFichGrille") = value
            End Set
        End Property

        Public Property bNonRemise() As Boolean
            Get
                Return CType(Me("bNonRemise"),Boolean)
            End Get
            Set
                Me("bNonRemise") = value
            End Set
        End Property

        Public Property iComplementLargeur() As Short
            Get
                Return CType(Me("iComplementLargeur"),Short)
            End Get
            Set
                Me("iComplementLargeur") = value
            End Set
        End Property

        Public Property iComplementHauteur() As Short
            Get
                Return CType(Me("iComplementHauteur"),Short)
            End Get
            Set
                Me("iComplementHauteur") = value
            End Set
        End Property

        Public Property mArticlesLIES() As String
            Get
                Return CType(Me("mArticlesLIES"),String)
            End Get
            Set
                Me("mArticlesLIES") = value
            End Set
        End Property

        Public Property iGammeCompatible() As Short
            Get
                Return CType(Me("iGammeCompatible"),Short)
            End Get
            Set
                Me("iGammeCompatible") = value
            End Set
        End Property

        Public Property iMatiereCompatible() As Short
            Get
                Return CType(Me("iMatiereCompatible"),Short)
            End Get
            Set
                Me("iMatiereCompatible") = value
            End Set
        End Property

        Public Property iFamilleCompatible() As Short
            Get
                Return CType(Me("iFamilleCompatible"),Short)
            End Get
            Set
                Me("iFamilleCompatible") = value
            End Set
        End Property

        Public Property iLargeurMinimum() As Short
            Get
                Return CType(Me("iLargeurMinimum"),Short)
            End Get
            Set
                Me("iLargeurMinimum") = value
            End Set
        End Property

        Public Property iLargeurMaximum() As Short
            Get
                Return CType(Me("iLargeurMaximum"),Short)
            End Get
            Set
                Me("iLargeurMaximum") = value
            End Set
        End Property

        Public Property iHauteurMinimum() As Short
            Get
                Return CType(Me("iHauteurMinimum"),Short)
            End Get
            Set
                Me("iHauteurMinimum") = value
            End Set
        End Property

        Public Property iHauteurMaximum() As Short
            Get
                Return CType(Me("iHauteurMaximum"),Short)
            End Get
            Set
                Me("iHauteurMaximum") = value
            End Set
        End Property

        Public Property oCodeRegroupement() As Byte
            Get
                Return CType(Me("oCodeRegroupement"),Byte)
            End Get
            Set
                Me("oCodeRegroupement") = value
            End Set
        End Property

        Public Property bPasExact() As Boolean
            Get
                Return CType(Me("bPasExact"),Boolean)
            End Get
            Set
                Me("bPasExact") = value
            End Set
        End Property

        Public Property PtrIdGrp() As Integer
            Get
                Return CType(Me("PtrIdGrp"),Integer)
            End Get
            Set
                Me("PtrIdGrp") = value
            End Set
        End Property

        Public Property tImage() As String
            Get
                Return CType(Me("tImage"),String)
            End Get
            Set
                Me("tImage") = value
            End Set
        End Property

        Public Function IsmArticlesLIESNull() As Boolean
            Return Me.IsNull("mArticlesLIES")
        End Function

    End Class

    Partial Public Class tbl_ClientsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property tAbrege() As String
            Get
                Return CType(Me("tAbrege"),String)
            End Get
            Set
                Me("tAbrege") = value
            End Set
        End Property

        Public Property tNom() As String
            Get
                Return CType(Me("tNom"),String)
            End Get
            Set
                Me("tNom") = value
            End Set
        End Property

        Public Property tAppellation() As String
            Get
                Return CType(Me("tAppellation"),String)
            End Get
            Set
                Me("tAppellation") = value
            End Set
        End Property

        Public Property tContact() As String
            Get
                Return CType(Me("tContact"),String)
            End Get
            Set
                Me("tContact") = value
            End Set
        End Property

        Public Property tTelephone() As String
            Get
                Return CType(Me("tTelephone"),String)
            End Get
            Set
                Me("tTelephone") = value
            End Set
        End Property

        Public Property tTeleFax() As String
            Get
                Return CType(Me("tTeleFax"),String)
            End Get
            Set
                Me("tTeleFax") = value
            End Set
        End Property

        Public Property tMobile() As String
            Get
                Return CType(Me("tMobile"),String)
            End Get
            Set
                Me("tMobile") = value
            End Set
        End Property

        Public Property tAdresse() As String
            Get
                Return CType(Me("tAdresse"),String)
            End Get
            Set
                Me("tAdresse") = value
            End Set
        End Property

        Public Property tAdresse_2() As String
            Get
                Return CType(Me("tAdresse_2"),String)
            End Get
            Set
                Me("tAdresse_2") = value
            End Set
        End Property

        Public Property tCodePostal() As String
            Get
                Return CType(Me("tCodePostal"),String)
            End Get
            Set
                Me("tCodePostal") = value
            End Set
        End Property

        Public Property tLocalite() As String
            Get
                Return CType(Me("tLocalite"),String)
            End Get
            Set
                Me("tLocalite") = value
            End Set
        End Property

        Public Property sRemise() As Single
            Get
                Return CType(Me("sRemise"),Single)
            End Get
            Set
                Me("sRemise") = value
            End Set
        End Property

        Public Property sCoefficientVente() As Single
            Get
                Return CType(Me("sCoefficientVente"),Single)
            End Get
            Set
                Me("sCoefficientVente") = value
            End Set
        End Property

        Public Property tReference_Externe() As String
            Get
                Return CType(Me("tReference_Externe"),String)
            End Get
            Set
                Me("tReference_Externe") = value
            End Set
        End Property

        Public Property tTel1() As String
            Get
                Return CType(Me("tTel1"),String)
            End Get
            Set
                Me("tTel1") = value
            End Set
        End Property

        Public Property tTel2() As String
            Get
                Return CType(Me("tTel2"),String)
            End Get
            Set
                Me("tTel2") = value
            End Set
        End Property

        Public Property tTel3() As String
            Get
                Return CType(Me("tTel3"),String)
            End Get
            Set
                Me("tTel3") = value
            End Set
        End Property

        Public Property tTel4() As String
            Get
                Return CType(Me("tTel4"),String)
            End Get
            Set
                Me("tTel4") = value
            End Set
        End Property

        Public Property tDivers_1() As String
            Get
                Return CType(Me("tDivers_1"),String)
            End Get
            Set
                Me("tDivers_1") = value
            End Set
        End Property

        Public Property tDivers_2() As String
            Get
                Return CType(Me("tDivers_2"),String)
            End Get
            Set
                Me("tDivers_2") = value
            End Set
        End Property

        Public Property tDivers_3() As String
            Get
                Return CType(Me("tDivers_3"),String)
            End Get
            Set
                Me("tDivers_3") = value
            End Set
        End Property

        Public Property tDivers_4() As String
            Get
                Return CType(Me("tDivers_4"),String)
            End Get
            Set
                Me("tDivers_4") = value
            End Set
        End Property

        Public Property tEmail() As String
            Get
                Return CType(Me("tEmail"),String)
            End Get
            Set
                Me("tEmail") = value
            End Set
        End Property

    End Class

    Partial Public Class tbl_AffairesRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property lNumero() As Integer
            Get
                Return CType(Me("lNumero"),Integer)
            End Get
            Set
                Me("lNumero") = value
            End Set
        End Property

        Public Property oEtat() As Byte
            Get
                Return CType(Me("oEtat"),Byte)
            End Get
            Set
                Me("oEtat") = value
            End Set
        End Property

        Public Property tResponsable() As String
            Get
                Return CType(Me("tResponsable"),String)
            End Get
            Set
                Me("tResponsable") = value
            End Set
        End Property

        Public Property dCreation() As Date
            Get
                Return CType(Me("dCreation"),Date)
            End Get
            Set
                Me("dCreation") = value
            End Set
        End Property

        Public Property dModification() As Date
            Get
                Return CType(Me("dModification"),Date)
            End Get
            Set
                Me("dModification") = value
            End Set
        End Property

        Public Property dDevis() As Date
            Get
                Return CType(Me("dDevis"),Date)
            End Get
            Set
                Me("dDevis") = value
            End Set
        End Property

        Public Property mDescription() As String
            Get
                Return CType(Me("mDescription"),String)
            End Get
            Set
                Me("mDescription") = value
            End Set
        End Property

        Public Property tClient() As String
            Get
                Return CType(Me("tClient"),String)
            End Get
            Set
                Me("tClient") = value
            End Set
        End Property

        Public Property tContact_Chantier() As String
            Get
                Return CType(Me("tContact_Chantier"),String)
            End Get
            Set
                Me("tContact_Chantier") = value
            End Set
        End Property

        Public Property tAdresse1_Chantier() As String
            Get
                Return CType(Me("tAdresse1_Chantier"),String)
            End Get
            Set
                Me("tAdresse1_Chantier") = value
            End Set
        End Property

        Public Property tAdresse2_Chantier() As String
            Get
                Return CType(Me("tAdresse2_Chantier"),String)
            End Get
            Set
                Me("tAdresse2_Chantier") = value
            End Set
        End Property

        Public Property tCodePostal_Chantier() As String
            Get
                Return CType(Me("tCodePostal_Chantier"),String)
            End Get
            Set
                Me("tCodePostal_Chantier") = value
            End Set
        End Property

        Public Property tLocalite_Chantier() As String
            Get
                Return CType(Me("tLocalite_Chantier"),String)
            End Get
            Set
                Me("tLocalite_Chantier") = value
            End Set
        End Property

        Public Property tTel_Chantier() As String
            Get
                Return CType(Me("tTel_Chantier"),String)
            End Get
            Set
                Me("tTel_Chantier") = value
            End Set
        End Property

        Public Property tFax_Chantier() As String
            Get
                Return CType(Me("tFax_Chantier"),String)
            End Get
            Set
                Me("tFax_Chantier") = value
            End Set
        End Property

        Public Property tMobile_Chantier() As String
            Get
                Return CType(Me("tMobile_Chantier"),String)
            End Get
            Set
                Me("tMobile_Chantier") = value
            End Set
        End Property

        Public Property tEmail_Chantier() As String
            Get
                Return CType(Me("tEmail_Chantier"),String)
            End Get
            Set
                Me("tEmail_Chantier") = value
            End Set
        End Property

        Public Property tReference() As String
            Get
                Return CType(Me("tReference"),String)
            End Get
            Set
                Me("tReference") = value
            End Set
        End Property

        Public Property tReference2() As String
            Get
                Return CType(Me("tReference2"),String)
            End Get
            Set
                Me("tReference2") = value
            End Set
        End Property

        Public Property bATransferer() As Boolean
            Get
                Return CType(Me("bATransferer"),Boolean)
            End Get
            Set
                Me("bATransferer") = value
            End Set
        End Property

        Public Property curPrixBrut() As Decimal
            Get
                Return CType(Me("curPrixBrut"),Decimal)
            End Get
            Set
                Me("curPrixBrut") = value
            End Set
        End Property

        Public Property curPrixBrutRemisable() As Decimal
            Get
                Return CType(Me("curPrixBrutRemisable"),Decimal)
            End Get
            Set
                Me("curPrixBrutRemisable") = value
            End Set
        End Property

        Public Property sTauxRemise() As Single
            Get
                Return CType(Me("sTauxRemise"),Single)
            End Get
            Set
                Me("sTauxRemise") = value
            End Set
        End Property

        Public Property curMontantRemise() As Decimal
            Get
                Return CType(Me("curMontantRemise"),Decimal)
            End Get
            Set
                Me("curMontantRemise") = value
            End Set
        End Property

        Public Property curPrixNet() As Decimal
            Get
                Return CType(Me("curPrixNet"),Decimal)
            End Get
            Set
                Me("curPrixNet") = value
            End Set
        End Property

        Public Property curMontantTVA() As Decimal
            Get
                Return CType(Me("curMontantTVA"),Decimal)
            End Get
            Set
                Me("curMontantTVA") = value
            End Set
        End Property

        Public Property sTauxTVA() As Single
            Get
                Return CType(Me("sTauxTVA"),Single)
            End Get
            Set
                Me("sTauxTVA") = value
            End Set
        End Property

        Public Property curPrixTTC() As Decimal
            Get
                Return CType(Me("curPrixTTC"),Decimal)
            End Get
            Set
                Me("curPrixTTC") = value
            End Set
        End Property

        Public Property sTauxTPS() As Single
            Get
                Return CType(Me("sTauxTPS"),Single)
            End Get
            Set
                Me("sTauxTPS") = value
            End Set
        End Property

        Public Property curMontantTPS() As Decimal
            Get
                Return CType(Me("curMontantTPS"),Decimal)
            End Get
            Set
                Me("curMontantTPS") = value
            End Set
        End Property

        Public Property sTauxTVQ() As Single
            Get
                Return CType(Me("sTauxTVQ"),Single)
            End Get
            Set
                Me("sTauxTVQ") = value
            End Set
        End Property

        Public Property curMontantTVQ() As Decimal
            Get
                Return CType(Me("curMontantTVQ"),Decimal)
            End Get
            Set
                Me("curMontantTVQ") = value
            End Set
        End Property

        Public Property curAcompte() As Decimal
            Get
                Return CType(Me("curAcompte"),Decimal)
            End Get
            Set
                Me("curAcompte") = value
            End Set
        End Property

        Public Property curPrixAPayer() As Decimal
            Get
                Return CType(Me("curPrixAPayer"),Decimal)
            End Get
            Set
                Me("curPrixAPayer") = value
            End Set
        End Property

        Public Property oTypePrix() As Byte
            Get
                Return CType(Me("oTypePrix"),Byte)
            End Get
            Set
                Me("oTypePrix") = value
            End Set
        End Property

        Public Property tDocument() As String
            Get
                Return CType(Me("tDocument"),String)
            End Get
            Set
                Me("tDocument") = value
            End Set
        End Property

        Public Property sCoefficientVente() As Single
            Get
                Return CType(Me("sCoefficientVente"),Single)
            End Get
            Set
                Me("sCoefficientVente") = value
            End Set
        End Property

        Public Property iGammePreferee() As Short
            Get
                Return CType(Me("iGammePreferee"),Short)
            End Get
            Set
                Me("iGammePreferee") = value
            End Set
        End Property

        Public Property iDecorPrefereLP() As Short
            Get
                Return CType(Me("iDecorPrefereLP"),Short)
            End Get
            Set
                Me("iDecorPrefereLP") = value
            End Set
        End Property

        Public Property iDecorPrefereOPT() As Short
            Get
                Return CType(Me("iDecorPrefereOPT"),Short)
            End Get
            Set
                Me("iDecorPrefereOPT") = value
            End Set
        End Property

        Public Function IsdCreationNull() As Boolean
            Return Me.IsNull("dCreation")
        End Function

        Public Function IsdDevisNull() As Boolean
            Return Me.IsNull("dDevis")
        End Function

    End Class

    Partial Public Class tbl_DocumentsRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property Id() As Integer
            Get
                Return CType(Me("Id"),Integer)
            End Get
            Set
                Me("Id") = value
            End Set
        End Property

        Public Property tNomDocument() As String
            Get
                Return CType(Me("tNomDocument"),String)
            End Get
            Set
                Me("tNomDocument") = value
            End Set
        End Property

        Public Property tDescription() As String
            Get
                Return CType(Me("tDescription"),String)
            End Get
            Set
                Me("tDescription") = value
            End Set
        End Property

        Public Property oLangue() As Byte
            Get
                Return CType(Me("oLangue"),Byte)
            End Get
            Set
                Me("oLangue") = value
            End Set
        End Property

        Public Property oNbrExemplaire() As Byte
            Get
                Return CType(Me("oNbrExemplaire"),Byte)
            End Get
            Set
                Me("oNbrExemplaire") = value
            End Set
        End Property

        Public Property tPolice() As String
            Get
                Return CType(Me("tPolice"),String)
            End Get
            Set
                Me("tPolice") = value
            End Set
        End Property

        Public Property sMargeHaut() As Single
            Get
                Return CType(Me("sMargeHaut"),Single)
            End Get
            Set
                Me("sMargeHaut") = value
            End Set
        End Property

        Public Property sMargeDroit() As Single
            Get
                Return CType(Me("sMargeDroit"),Single)
            End Get
            Set
                Me("sMargeDroit") = value
            End Set
        End Property

        Public Property sMargeBas() As Single
            Get
                Return CType(Me("sMargeBas"),Single)
            End Get
            Set
                Me("sMargeBas") = value
            End Set
        End Property

        Public Property sMargeGauche() As Single
            Get
                Return CType(Me("sMargeGauche"),Single)
            End Get
            Set
                Me("sMargeGauche") = value
            End Set
        End Property

        Public Property tNomSociete() As String
            Get
                Return CType(Me("tNomSociete"),String)
            End Get
            Set
                Me("tNomSociete") = value
            End Set
        End Property

        Public Property tAdresse() As String
            Get
                Return CType(Me("tAdresse"),String)
            End Get
            Set
                Me("tAdresse") = value
            End Set
        End Property

        Public Property tCodePostal() As String
            Get
                Return CType(Me("tCodePostal"),String)
            End Get
            Set
                Me("tCodePostal") = value
            End Set
        End Property

        Public Property tLocalite() As String
            Get
                Return CType(Me("tLocalite"),String)
            End Get
            Set
                Me("tLocalite") = value
            End Set
        End Property

        Public Property tTelephone() As String
            Get
                Return CType(Me("tTelephone"),String)
            End Get
            Set
                Me("tTelephone") = value
            End Set
        End Property

        Public Property tFax() As String
            Get
                Return CType(Me("tFax"),String)
            End Get
            Set
                Me("tFax") = value
            End Set
        End Property

        Public Property tEmail() As String
            Get
                Return CType(Me("tEmail"),String)
            End Get
            Set
                Me("tEmail") = value
            End Set
        End Property

        Public Property tSiteWeb() As String
            Get
                Return CType(Me("tSiteWeb"),String)
            End Get
            Set
                Me("tSiteWeb") = value
            End Set
        End Property

        Public Property tLogo() As String
            Get
                Return CType(Me("tLogo"),String)
            End Get
            Set
                Me("tLogo") = value
            End Set
        End Property

        Public Property tNomSignataire() As String
            Get
                Return CType(Me("tNomSignataire"),String)
            End Get
            Set
                Me("tNomSignataire") = value
            End Set
        End Property

        Public Property bUtiliserRespDossier() As Boolean
            Get
                Return CType(Me("bUtiliserRespDossier"),Boolean)
            End Get
            Set
                Me("bUtiliserRespDossier") = value
            End Set
        End Property

        Public Property oTypeEntetePage1() As Byte
            Get
                Return CType(Me("oTypeEntetePage1"),Byte)
            End Get
            Set
                Me("oTypeEntetePage1") = value
            End Set
        End Property

        Public Property iBordBasEntetePage1() As Short
            Get
                Return CType(Me("iBordBasEntetePage1"),Short)
            End Get
            Set
                Me("iBordBasEntetePage1") = value
            End Set
        End Property

        Public Property oTypeEntetePageSuivante() As Byte
            Get
                Return CType(Me("oTypeEntetePageSuivante"),Byte)
            End Get
            Set
                Me("oTypeEntetePageSuivante") = value
            End Set
        End Property

        Public Property tEntetePageSuivanteRTF() As String
            Get
                Return CType(Me("tEntetePageSuivanteRTF"),String)
            End Get
            Set
                Me("tEntetePageSuivanteRTF") = value
            End Set
        End Property

        Public Property iBordEntetePageSuivante() As Short
            Get
                Return CType(Me("iBordEntetePageSuivante"),Short)
            End Get
            Set
                Me("iBordEntetePageSuivante") = value
            End Set
        End Property

        Public Property oTypeIntro() As Byte
            Get
                Return CType(Me("oTypeIntro"),Byte)
            End Get
            Set
                Me("oTypeIntro") = value
            End Set
        End Property

        Public Property iBordBasIntro() As Short
            Get
                Return CType(Me("iBordBasIntro"),Short)
            End Get
            Set
                Me("iBordBasIntro") = value
            End Set
        End Property

        Public Property bIntroSautPageApres() As Boolean
            Get
                Return CType(Me("bIntroSautPageApres"),Boolean)
            End Get
            Set
                Me("bIntroSautPageApres") = value
            End Set
        End Property

        Public Property tIntroRTF() As String
            Get
                Return CType(Me("tIntroRTF"),String)
            End Get
            Set
                Me("tIntroRTF") = value
            End Set
        End Property

        Public Property iBordBasResume() As Short
            Get
                Return CType(Me("iBordBasResume"),Short)
            End Get
            Set
                Me("iBordBasResume") = value
            End Set
        End Property

        Public Property bResumeSautPageApres() As Boolean
            Get
                Return CType(Me("bResumeSautPageApres"),Boolean)
            End Get
            Set
                Me("bResumeSautPageApres") = value
            End Set
        End Property

        Public Property oTypeCorps() As Byte
            Get
                Return CType(Me("oTypeCorps"),Byte)
            End Get
            Set
                Me("oTypeCorps") = value
            End Set
        End Property

        Public Property iBordHautCorps() As Short
            Get
                Return CType(Me("iBordHautCorps"),Short)
            End Get
            Set
                Me("iBordHautCorps") = value
            End Set
        End Property

        Public Property iBordDroitCorps() As Short
            Get
                Return CType(Me("iBordDroitCorps"),Short)
            End Get
            Set
                Me("iBordDroitCorps") = value
            End Set
        End Property

        Public Property iBordBasCorps() As Short
            Get
                Return CType(Me("iBordBasCorps"),Short)
            End Get
            Set
                Me("iBordBasCorps") = value
            End Set
        End Property

        Public Property iBordGaucheCorps() As Short
            Get
                Return CType(Me("iBordGaucheCorps"),Short)
            End Get
            Set
                Me("iBordGaucheCorps") = value
            End Set
        End Property

        Public Property bCorpsSautPageApres() As Boolean
            Get
                Return CType(Me("bCorpsSautPageApres"),Boolean)
            End Get
            Set
                Me("bCorpsSautPageApres") = value
            End Set
        End Property

        Public Property oTypeCloture() As Byte
            Get
                Return CType(Me("oTypeCloture"),Byte)
            End Get
            Set
                Me("oTypeCloture") = value
            End Set
        End Property

        Public Property iBordHautCloture() As Short
            Get
                Return CType(Me("iBordHautCloture"),Short)
            End Get
            Set
                Me("iBordHautCloture") = value
            End Set
        End Property

        Public Property bClotureSautPageApres() As Boolean
            Get
                Return CType(Me("bClotureSautPageApres"),Boolean)
            End Get
            Set
                Me("bClotureSautPageApres") = value
            End Set
        End Property

        Public Property tClotureRTF() As String
            Get
                Return CType(Me("tClotureRTF"),String)
            End Get
            Set
                Me("tClotureRTF") = value
            End Set
        End Property

        Public Property oTypeDessinAnnexe() As Byte
            Get
                Return CType(Me("oTypeDessinAnnexe"),Byte)
            End Get
            Set
                Me("oTypeDessinAnnexe") = value
            End Set
        End Property

        Public Property bDessinAnnexeSautPageApres() As Boolean
            Get
                Return CType(Me("bDessinAnnexeSautPageApres"),Boolean)
            End Get
            Set
                Me("bDessinAnnexeSautPageApres") = value
            End Set
        End Property

        Public Property oTypeAttestation() As Byte
            Get
                Return CType(Me("oTypeAttestation"),Byte)
            End Get
            Set
                Me("oTypeAttestation") = value
            End Set
        End Property

        Public Property tAttestationRTF() As String
            Get
                Return CType(Me("tAttestationRTF"),String)
            End Get
            Set
                Me("tAttestationRTF") = value
            End Set
        End Property

        Public Property oTypeBasPage1() As Byte
            Get
                Return CType(Me("oTypeBasPage1"),Byte)
            End Get
            Set
                Me("oTypeBasPage1") = value
            End Set
        End Property

        Public Property tBasPage1RTF() As String
            Get
                Return CType(Me("tBasPage1RTF"),String)
            End Get
            Set
                Me("tBasPage1RTF") = value
            End Set
        End Property

        Public Property iBordBasPage1() As Short
            Get
                Return CType(Me("iBordBasPage1"),Short)
            End Get
            Set
                Me("iBordBasPage1") = value
            End Set
        End Property

        Public Property oTypeBasPageSuivante() As Byte
            Get
                Return CType(Me("oTypeBasPageSuivante"),Byte)
            End Get
            Set
                Me("oTypeBasPageSuivante") = value
            End Set
        End Property

        Public Property tBasPageSuivanteRTF() As String
            Get
                Return CType(Me("tBasPageSuivanteRTF"),String)
            End Get
            Set
                Me("tBasPageSuivanteRTF") = value
            End Set
        End Property

        Public Property iBordHautPagSuivante() As Short
            Get
                Return CType(Me("iBordHautPagSuivante"),Short)
            End Get
            Set
                Me("iBordHautPagSuivante") = value
            End Set
        End Property

        Public Property tTypeMiseEnPage() As String
            Get
                Return CType(Me("tTypeMiseEnPage"),String)
            End Get
            Set
                Me("tTypeMiseEnPage") = value
            End Set
        End Property

        Public Property oTypeResume() As Byte
            Get
                Return CType(Me("oTypeResume"),Byte)
            End Get
            Set
                Me("oTypeResume") = value
            End Set
        End Property

        Public Property tTitreSignataire() As String
            Get
                Return CType(Me("tTitreSignataire"),String)
            End Get
            Set
                Me("tTitreSignataire") = value
            End Set
        End Property

        Public Property tResumeDebutRTF() As String
            Get
                Return CType(Me("tResumeDebutRTF"),String)
            End Get
            Set
                Me("tResumeDebutRTF") = value
            End Set
        End Property

        Public Property iEchelleDessin() As Short
            Get
                Return CType(Me("iEchelleDessin"),Short)
            End Get
            Set
                Me("iEchelleDessin") = value
            End Set
        End Property

        Public Property bCoteDessin() As Boolean
            Get
                Return CType(Me("bCoteDessin"),Boolean)
            End Get
            Set
                Me("bCoteDessin") = value
            End Set
        End Property

        Public Property sLargeurMax() As Single
            Get
                Return CType(Me("sLargeurMax"),Single)
            End Get
            Set
                Me("sLargeurMax") = value
            End Set
        End Property

        Public Property sHauteurMax() As Single
            Get
                Return CType(Me("sHauteurMax"),Single)
            End Get
            Set
                Me("sHauteurMax") = value
            End Set
        End Property

    End Class

    Public Class tbl_ArticlesRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_ArticlesRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As tbl_ArticlesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tbl_ArticlesRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class tbl_ClientsRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_ClientsRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As tbl_ClientsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tbl_ClientsRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class tbl_AffairesRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_AffairesRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As tbl_AffairesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tbl_AffairesRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class tbl_DocumentsRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_DocumentsRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As tbl_DocumentsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tbl_DocumentsRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class tbl_Articles_AssociationsRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_Articles_AssociationsRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As tbl_Articles_AssociationsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tbl_Articles_AssociationsRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class tbl_CouleursRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_CouleursRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As tbl_CouleursRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tbl_CouleursRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class tbl_DessinsRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_DessinsRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As tbl_DessinsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tbl_DessinsRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class tbl_DiversRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_DiversRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As tbl_DiversRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tbl_DiversRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class tbl_FormatGrillesRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_FormatGrillesRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As tbl_FormatGrillesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tbl_FormatGrillesRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class tbl_GammesRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_GammesRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As tbl_GammesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tbl_GammesRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class tbl_LignesRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_LignesRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As tbl_LignesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tbl_LignesRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class tbl_MatieresRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_MatieresRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As tbl_MatieresRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tbl_MatieresRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class tbl_RegroupementsRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_RegroupementsRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As tbl_RegroupementsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tbl_RegroupementsRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class tbl_TextesDevisRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_TextesDevisRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As tbl_TextesDevisRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tbl_TextesDevisRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class tbl_GrpRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_GrpRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As tbl_GrpRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tbl_GrpRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

End Class
