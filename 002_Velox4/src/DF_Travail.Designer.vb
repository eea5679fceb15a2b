Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DF_Travail")>  _
Partial Public Class DF_Travail
    Inherits Global.System.Data.DataSet
    
    Private tabletbl_WorkLignes As tbl_WorkLignesDataTable
    
    Private tabletbl_CopieLignes As tbl_CopieLignesDataTable
    
    Private tabletbl_WorkGrilles As tbl_WorkGrillesDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Private Sub InitClass()
        Me.DataSetName = "DF_Travail"
        Me.EnforceConstraints = true
        Me.tabletbl_WorkLignes = New tbl_WorkLignesDataTable()
        MyBase.Tables.Add(Me.tabletbl_WorkLignes)
        Me.tabletbl_CopieLignes = New tbl_CopieLignesDataTable()
        MyBase.Tables.Add(Me.tabletbl_CopieLignes)
        Me.tabletbl_WorkGrilles = New tbl_WorkGrillesDataTable()
        MyBase.Tables.Add(Me.tabletbl_WorkGrilles)
    End Sub
    
    <Global.System.Serializable(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class tbl_WorkLignesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_WorkLignesRow)
        
        Private columnlCompteur As Global.System.Data.DataColumn
        
        Private columnlOrdreSaisie As Global.System.Data.DataColumn
        
        Private columniNumero1 As Global.System.Data.DataColumn
        
        Private columniNumeroVar As Global.System.Data.DataColumn
        
        Private columniNumero2 As Global.System.Data.DataColumn
        
        Private columniTypeLigne As Global.System.Data.DataColumn
        
        Private columntReference As Global.System.Data.DataColumn
        
        Private columnbDescriptionArticle As Global.System.Data.DataColumn
        
        Private columnmLibelle As Global.System.Data.DataColumn
        
        Private columniGamme As Global.System.Data.DataColumn
        
        Private columniCouleur As Global.System.Data.DataColumn
        
        Private columniTypeDim As Global.System.Data.DataColumn
        
        Private columniDimension1 As Global.System.Data.DataColumn
        
        Private columniDimension2 As Global.System.Data.DataColumn
        
        Private columnsQuantite As Global.System.Data.DataColumn
        
        Private columnsPrix As Global.System.Data.DataColumn
        
        Private columnsPrixAvecOptions As Global.System.Data.DataColumn
        
        Private columnsPrixOptNonIncl As Global.System.Data.DataColumn
        
        Private columnsPrixImpose As Global.System.Data.DataColumn
        
        Private columnbNonRemisable As Global.System.Data.DataColumn
        
        Private columnsPrixNet As Global.System.Data.DataColumn
        
        Private columnsPrixAvecOptionsNet As Global.System.Data.DataColumn
        
        Private columnsPrixOptNonInclNet As Global.System.Data.DataColumn
        
        Private columnsPrixImposeNet As Global.System.Data.DataColumn
        
        Private columniGammePere As Global.System.Data.DataColumn
        
        Private columniFamillePere As Global.System.Data.DataColumn
        
        Private columniMatierePere As Global.System.Data.DataColumn
        
        Private columniTypeDimPere As Global.System.Data.DataColumn
        
        Private columniDim1Pere As Global.System.Data.DataColumn
        
        Private columniDim2Pere As Global.System.Data.DataColumn
        
        Private columntDessin As Global.System.Data.DataColumn
        
        Private columniImprDev As Global.System.Data.DataColumn
        
        Private columntCommentaire As Global.System.Data.DataColumn
        
        Private columnbImprimerApres As Global.System.Data.DataColumn
        
        Private columnoCodeRegroupement As Global.System.Data.DataColumn
        
        Private columnbinVLX As Global.System.Data.DataColumn
        
        Private columnbNumeroter As Global.System.Data.DataColumn
        
        Private columndDatePriseMesure As Global.System.Data.DataColumn
        
        Private columndDateConfirmation As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_WorkLignes"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property lCompteurColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlCompteur
            End Get
        End Property
        
        Public ReadOnly Property lOrdreSaisieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlOrdreSaisie
            End Get
        End Property
        
        Public ReadOnly Property iNumero1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columniNumero1
            End Get
        End Property
        
        Public ReadOnly Property iNumeroVarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniNumeroVar
            End Get
        End Property
        
        Public ReadOnly Property iNumero2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columniNumero2
            End Get
        End Property
        
        Public ReadOnly Property iTypeLigneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniTypeLigne
            End Get
        End Property
        
        Public ReadOnly Property tReferenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntReference
            End Get
        End Property
        
        Public ReadOnly Property bDescriptionArticleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbDescriptionArticle
            End Get
        End Property
        
        Public ReadOnly Property mLibelleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmLibelle
            End Get
        End Property
        
        Public ReadOnly Property iGammeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniGamme
            End Get
        End Property
        
        Public ReadOnly Property iCouleurColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniCouleur
            End Get
        End Property
        
        Public ReadOnly Property iTypeDimColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniTypeDim
            End Get
        End Property
        
        Public ReadOnly Property iDimension1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columniDimension1
            End Get
        End Property
        
        Public ReadOnly Property iDimension2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columniDimension2
            End Get
        End Property
        
        Public ReadOnly Property sQuantiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsQuantite
            End Get
        End Property
        
        Public ReadOnly Property sPrixColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsPrix
            End Get
        End Property
        
        Public ReadOnly Property sPrixAvecOptionsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsPrixAvecOptions
            End Get
        End Property
        
        Public ReadOnly Property sPrixOptNonInclColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsPrixOptNonIncl
            End Get
        End Property
        
        Public ReadOnly Property sPrixImposeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsPrixImpose
            End Get
        End Property
        
        Public ReadOnly Property bNonRemisableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbNonRemisable
            End Get
        End Property
        
        Public ReadOnly Property sPrixNetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsPrixNet
            End Get
        End Property
        
        Public ReadOnly Property sPrixAvecOptionsNetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsPrixAvecOptionsNet
            End Get
        End Property
        
        Public ReadOnly Property sPrixOptNonInclNetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsPrixOptNonInclNet
            End Get
        End Property
        
        Public ReadOnly Property sPrixImposeNetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsPrixImposeNet
            End Get
        End Property
        
        Public ReadOnly Property iGammePereColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniGammePere
            End Get
        End Property
        
        Public ReadOnly Property iFamillePereColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniFamillePere
            End Get
        End Property
        
        Public ReadOnly Property iMatierePereColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniMatierePere
            End Get
        End Property
        
        Public ReadOnly Property iTypeDimPereColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniTypeDimPere
            End Get
        End Property
        
        Public ReadOnly Property iDim1PereColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniDim1Pere
            End Get
        End Property
        
        Public ReadOnly Property iDim2PereColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniDim2Pere
            End Get
        End Property
        
        Public ReadOnly Property tDessinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntDessin
            End Get
        End Property
        
        Public ReadOnly Property iImprDevColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniImprDev
            End Get
        End Property
        
        Public ReadOnly Property tCommentaireColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntCommentaire
            End Get
        End Property
        
        Public ReadOnly Property bImprimerApresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbImprimerApres
            End Get
        End Property
        
        Public ReadOnly Property oCodeRegroupementColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoCodeRegroupement
            End Get
        End Property
        
        Public ReadOnly Property binVLXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbinVLX
            End Get
        End Property
        
        Public ReadOnly Property bNumeroterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbNumeroter
            End Get
        End Property
        
        Public ReadOnly Property dDatePriseMesureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndDatePriseMesure
            End Get
        End Property
        
        Public ReadOnly Property dDateConfirmationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndDateConfirmation
            End Get
        End Property
        
        Public Overloads Sub Addtbl_WorkLignesRow(ByVal row As tbl_WorkLignesRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Function FindBylCompteur(ByVal lCompteur As Integer) As tbl_WorkLignesRow
            Return CType(Me.Rows.Find(New Object() {lCompteur}),tbl_WorkLignesRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_WorkLignesDataTable = CType(MyBase.Clone,tbl_WorkLignesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_WorkLignesDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnlCompteur = MyBase.Columns("lCompteur")
            Me.columnlOrdreSaisie = MyBase.Columns("lOrdreSaisie")
            Me.columniNumero1 = MyBase.Columns("iNumero1")
            Me.columniNumeroVar = MyBase.Columns("iNumeroVar")
            Me.columniNumero2 = MyBase.Columns("iNumero2")
            Me.columniTypeLigne = MyBase.Columns("iTypeLigne")
            Me.columntReference = MyBase.Columns("tReference")
            Me.columnbDescriptionArticle = MyBase.Columns("bDescriptionArticle")
            Me.columnmLibelle = MyBase.Columns("mLibelle")
            Me.columniGamme = MyBase.Columns("iGamme")
            Me.columniCouleur = MyBase.Columns("iCouleur")
            Me.columniTypeDim = MyBase.Columns("iTypeDim")
            Me.columniDimension1 = MyBase.Columns("iDimension1")
            Me.columniDimension2 = MyBase.Columns("iDimension2")
            Me.columnsQuantite = MyBase.Columns("sQuantite")
            Me.columnsPrix = MyBase.Columns("sPrix")
            Me.columnsPrixAvecOptions = MyBase.Columns("sPrixAvecOptions")
            Me.columnsPrixOptNonIncl = MyBase.Columns("sPrixOptNonIncl")
            Me.columnsPrixImpose = MyBase.Columns("sPrixImpose")
            Me.columnbNonRemisable = MyBase.Columns("bNonRemisable")
            Me.columnsPrixNet = MyBase.Columns("sPrixNet")
            Me.columnsPrixAvecOptionsNet = MyBase.Columns("sPrixAvecOptionsNet")
            Me.columnsPrixOptNonInclNet = MyBase.Columns("sPrixOptNonInclNet")
            Me.columnsPrixImposeNet = MyBase.Columns("sPrixImposeNet")
            Me.columniGammePere = MyBase.Columns("iGammePere")
            Me.columniFamillePere = MyBase.Columns("iFamillePere")
            Me.columniMatierePere = MyBase.Columns("iMatierePere")
            Me.columniTypeDimPere = MyBase.Columns("iTypeDimPere")
            Me.columniDim1Pere = MyBase.Columns("iDim1Pere")
            Me.columniDim2Pere = MyBase.Columns("iDim2Pere")
            Me.columntDessin = MyBase.Columns("tDessin")
            Me.columniImprDev = MyBase.Columns("iImprDev")
            Me.columntCommentaire = MyBase.Columns("tCommentaire")
            Me.columnbImprimerApres = MyBase.Columns("bImprimerApres")
            Me.columnoCodeRegroupement = MyBase.Columns("oCodeRegroupement")
            Me.columnbinVLX = MyBase.Columns("binVLX")
            Me.columnbNumeroter = MyBase.Columns("bNumeroter")
            Me.columndDatePriseMesure = MyBase.Columns("dDatePriseMesure")
            Me.columndDateConfirmation = MyBase.Columns("dDateConfirmation")
        End Sub
        
        Private Sub InitClass()
            Me.columnlCompteur = New Global.System.Data.DataColumn("lCompteur", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlCompteur)
            Me.columnlOrdreSaisie = New Global.System.Data.DataColumn("lOrdreSaisie", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlOrdreSaisie)
            Me.columniNumero1 = New Global.System.Data.DataColumn("iNumero1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniNumero1)
            Me.columniNumeroVar = New Global.System.Data.DataColumn("iNumeroVar", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniNumeroVar)
            Me.columniNumero2 = New Global.System.Data.DataColumn("iNumero2", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniNumero2)
            Me.columniTypeLigne = New Global.System.Data.DataColumn("iTypeLigne", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniTypeLigne)
            Me.columntReference = New Global.System.Data.DataColumn("tReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntReference)
            Me.columnbDescriptionArticle = New Global.System.Data.DataColumn("bDescriptionArticle", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbDescriptionArticle)
            Me.columnmLibelle = New Global.System.Data.DataColumn("mLibelle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmLibelle)
            Me.columniGamme = New Global.System.Data.DataColumn("iGamme", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniGamme)
            Me.columniCouleur = New Global.System.Data.DataColumn("iCouleur", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniCouleur)
            Me.columniTypeDim = New Global.System.Data.DataColumn("iTypeDim", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniTypeDim)
            Me.columniDimension1 = New Global.System.Data.DataColumn("iDimension1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniDimension1)
            Me.columniDimension2 = New Global.System.Data.DataColumn("iDimension2", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniDimension2)
            Me.columnsQuantite = New Global.System.Data.DataColumn("sQuantite", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsQuantite)
            Me.columnsPrix = New Global.System.Data.DataColumn("sPrix", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsPrix)
            Me.columnsPrixAvecOptions = New Global.System.Data.DataColumn("sPrixAvecOptions", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsPrixAvecOptions)
            Me.columnsPrixOptNonIncl = New Global.System.Data.DataColumn("sPrixOptNonIncl", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsPrixOptNonIncl)
            Me.columnsPrixImpose = New Global.System.Data.DataColumn("sPrixImpose", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsPrixImpose)
            Me.columnbNonRemisable = New Global.System.Data.DataColumn("bNonRemisable", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbNonRemisable)
            Me.columnsPrixNet = New Global.System.Data.DataColumn("sPrixNet", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsPrixNet)
            Me.columnsPrixAvecOptionsNet = New Global.System.Data.DataColumn("sPrixAvecOptionsNet", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsPrixAvecOptionsNet)
            Me.columnsPrixOptNonInclNet = New Global.System.Data.DataColumn("sPrixOptNonInclNet", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsPrixOptNonInclNet)
            Me.columnsPrixImposeNet = New Global.System.Data.DataColumn("sPrixImposeNet", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsPrixImposeNet)
            Me.columniGammePere = New Global.System.Data.DataColumn("iGammePere", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniGammePere)
            Me.columniFamillePere = New Global.System.Data.DataColumn("iFamillePere", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniFamillePere)
            Me.columniMatierePere = New Global.System.Data.DataColumn("iMatierePere", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniMatierePere)
            Me.columniTypeDimPere = New Global.System.Data.DataColumn("iTypeDimPere", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniTypeDimPere)
            Me.columniDim1Pere = New Global.System.Data.DataColumn("iDim1Pere", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniDim1Pere)
            Me.columniDim2Pere = New Global.System.Data.DataColumn("iDim2Pere", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniDim2Pere)
            Me.columntDessin = New Global.System.Data.DataColumn("tDessin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntDessin)
            Me.columniImprDev = New Global.System.Data.DataColumn("iImprDev", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniImprDev)
            Me.columntCommentaire = New Global.System.Data.DataColumn("tCommentaire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntCommentaire)
            Me.columnbImprimerApres = New Global.System.Data.DataColumn("bImprimerApres", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbImprimerApres)
            Me.columnoCodeRegroupement = New Global.System.Data.DataColumn("oCodeRegroupement", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoCodeRegroupement)
            Me.columnbinVLX = New Global.System.Data.DataColumn("binVLX", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbinVLX)
            Me.columnbNumeroter = New Global.System.Data.DataColumn("bNumeroter", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbNumeroter)
            Me.columndDatePriseMesure = New Global.System.Data.DataColumn("dDatePriseMesure", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndDatePriseMesure)
            Me.columndDateConfirmation = New Global.System.Data.DataColumn("dDateConfirmation", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndDateConfirmation)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnlCompteur}, true))
            Me.columnlCompteur.AutoIncrement = true
            Me.columnlCompteur.AutoIncrementSeed = -1
            Me.columnlCompteur.AutoIncrementStep = -1
            Me.columnlCompteur.AllowDBNull = false
            Me.columnlCompteur.Unique = true
            Me.columnlOrdreSaisie.DefaultValue = CType(0,Integer)
            Me.columniNumero1.DefaultValue = CType(0,Short)
            Me.columniNumeroVar.DefaultValue = CType(0,Short)
            Me.columniNumero2.DefaultValue = CType(0,Short)
            Me.columniTypeLigne.DefaultValue = CType(0,Short)
            Me.columntReference.DefaultValue = CType("",String)
            Me.columntReference.MaxLength = 16
            Me.columnbDescriptionArticle.DefaultValue = CType(false,Boolean)
            Me.columnmLibelle.DefaultValue = CType("",String)
            Me.columnmLibelle.MaxLength = 536870910
            Me.columniGamme.DefaultValue = CType(0,Short)
            Me.columniCouleur.DefaultValue = CType(0,Short)
            Me.columniTypeDim.DefaultValue = CType(0,Short)
            Me.columniDimension1.DefaultValue = CType(0,Short)
            Me.columniDimension2.DefaultValue = CType(0,Short)
            Me.columnsQuantite.DefaultValue = CType(0,Single)
            Me.columnsPrix.DefaultValue = CType(0,Single)
            Me.columnsPrixAvecOptions.DefaultValue = CType(0,Single)
            Me.columnsPrixOptNonIncl.DefaultValue = CType(0,Single)
            Me.columnsPrixImpose.DefaultValue = CType(0,Single)
            Me.columnbNonRemisable.DefaultValue = CType(false,Boolean)
            Me.columnsPrixNet.DefaultValue = CType(0,Single)
            Me.columnsPrixAvecOptionsNet.DefaultValue = CType(0,Single)
            Me.columnsPrixOptNonInclNet.DefaultValue = CType(0,Single)
            Me.columnsPrixImposeNet.DefaultValue = CType(0,Single)
            Me.columniGammePere.DefaultValue = CType(0,Short)
            Me.columniFamillePere.DefaultValue = CType(0,Short)
            Me.columniMatierePere.DefaultValue = CType(0,Short)
            Me.columniTypeDimPere.DefaultValue = CType(0,Short)
            Me.columniDim1Pere.DefaultValue = CType(0,Short)
            Me.columniDim2Pere.DefaultValue = CType(0,Short)
            Me.columntDessin.DefaultValue = CType("",String)
            Me.columntDessin.MaxLength = 12
            Me.columniImprDev.DefaultValue = CType(0,Short)
            Me.columntCommentaire.DefaultValue = CType("",String)
            Me.columntCommentaire.MaxLength = 32
            Me.columnbImprimerApres.DefaultValue = CType(false,Boolean)
            Me.columnoCodeRegroupement.DefaultValue = CType(0,Byte)
            Me.columnbNumeroter.DefaultValue = CType(false,Boolean)
        End Sub
        
        Public Function Newtbl_WorkLignesRow() As tbl_WorkLignesRow
            Return CType(Me.NewRow,tbl_WorkLignesRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_WorkLignesRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_WorkLignesRow)
        End Function

    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class tbl_WorkLignesRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_WorkLignes As tbl_WorkLignesDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_WorkLignes = CType(Me.Table,tbl_WorkLignesDataTable)
        End Sub
        
        Public Property lCompteur() As Integer
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.lCompteurColumn),Integer)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.lCompteurColumn) = value
            End Set
        End Property
        
        Public Property lOrdreSaisie() As Integer
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.lOrdreSaisieColumn),Integer)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.lOrdreSaisieColumn) = value
            End Set
        End Property
        
        Public Property iNumero1() As Short
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.iNumero1Column),Short)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.iNumero1Column) = value
            End Set
        End Property
        
        Public Property iNumeroVar() As Short
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.iNumeroVarColumn),Short)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.iNumeroVarColumn) = value
            End Set
        End Property
        
        Public Property iNumero2() As Short
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.iNumero2Column),Short)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.iNumero2Column) = value
            End Set
        End Property
        
        Public Property iTypeLigne() As Short
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.iTypeLigneColumn),Short)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.iTypeLigneColumn) = value
            End Set
        End Property
        
        Public Property tReference() As String
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.tReferenceColumn),String)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.tReferenceColumn) = value
            End Set
        End Property
        
        Public Property bDescriptionArticle() As Boolean
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.bDescriptionArticleColumn),Boolean)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.bDescriptionArticleColumn) = value
            End Set
        End Property
        
        Public Property mLibelle() As String
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.mLibelleColumn),String)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.mLibelleColumn) = value
            End Set
        End Property
        
        Public Property iGamme() As Short
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.iGammeColumn),Short)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.iGammeColumn) = value
            End Set
        End Property
        
        Public Property iCouleur() As Short
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.iCouleurColumn),Short)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.iCouleurColumn) = value
            End Set
        End Property
        
        Public Property iTypeDim() As Short
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.iTypeDimColumn),Short)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.iTypeDimColumn) = value
            End Set
        End Property
        
        Public Property iDimension1() As Short
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.iDimension1Column),Short)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.iDimension1Column) = value
            End Set
        End Property
        
        Public Property iDimension2() As Short
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.iDimension2Column),Short)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.iDimension2Column) = value
            End Set
        End Property
        
        Public Property sQuantite() As Single
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.sQuantiteColumn),Single)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.sQuantiteColumn) = value
            End Set
        End Property
        
        Public Property sPrix() As Single
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.sPrixColumn),Single)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.sPrixColumn) = value
            End Set
        End Property
        
        Public Property sPrixAvecOptions() As Single
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.sPrixAvecOptionsColumn),Single)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.sPrixAvecOptionsColumn) = value
            End Set
        End Property
        
        Public Property sPrixOptNonIncl() As Single
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.sPrixOptNonInclColumn),Single)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.sPrixOptNonInclColumn) = value
            End Set
        End Property
        
        Public Property sPrixImpose() As Single
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.sPrixImposeColumn),Single)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.sPrixImposeColumn) = value
            End Set
        End Property
        
        Public Property bNonRemisable() As Boolean
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.bNonRemisableColumn),Boolean)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.bNonRemisableColumn) = value
            End Set
        End Property
        
        Public Property sPrixNet() As Single
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.sPrixNetColumn),Single)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.sPrixNetColumn) = value
            End Set
        End Property
        
        Public Property sPrixAvecOptionsNet() As Single
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.sPrixAvecOptionsNetColumn),Single)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.sPrixAvecOptionsNetColumn) = value
            End Set
        End Property
        
        Public Property sPrixOptNonInclNet() As Single
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.sPrixOptNonInclNetColumn),Single)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.sPrixOptNonInclNetColumn) = value
            End Set
        End Property
        
        Public Property sPrixImposeNet() As Single
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.sPrixImposeNetColumn),Single)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.sPrixImposeNetColumn) = value
            End Set
        End Property
        
        Public Property iGammePere() As Short
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.iGammePereColumn),Short)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.iGammePereColumn) = value
            End Set
        End Property
        
        Public Property iFamillePere() As Short
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.iFamillePereColumn),Short)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.iFamillePereColumn) = value
            End Set
        End Property
        
        Public Property iMatierePere() As Short
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.iMatierePereColumn),Short)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.iMatierePereColumn) = value
            End Set
        End Property
        
        Public Property iTypeDimPere() As Short
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.iTypeDimPereColumn),Short)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.iTypeDimPereColumn) = value
            End Set
        End Property
        
        Public Property iDim1Pere() As Short
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.iDim1PereColumn),Short)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.iDim1PereColumn) = value
            End Set
        End Property
        
        Public Property iDim2Pere() As Short
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.iDim2PereColumn),Short)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.iDim2PereColumn) = value
            End Set
        End Property
        
        Public Property tDessin() As String
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.tDessinColumn),String)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.tDessinColumn) = value
            End Set
        End Property
        
        Public Property iImprDev() As Short
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.iImprDevColumn),Short)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.iImprDevColumn) = value
            End Set
        End Property
        
        Public Property tCommentaire() As String
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.tCommentaireColumn),String)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.tCommentaireColumn) = value
            End Set
        End Property
        
        Public Property bImprimerApres() As Boolean
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.bImprimerApresColumn),Boolean)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.bImprimerApresColumn) = value
            End Set
        End Property
        
        Public Property oCodeRegroupement() As Byte
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.oCodeRegroupementColumn),Byte)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.oCodeRegroupementColumn) = value
            End Set
        End Property
        
        Public Property binVLX() As Byte()
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.binVLXColumn),Byte())
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.binVLXColumn) = value
            End Set
        End Property
        
        Public Property bNumeroter() As Boolean
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.bNumeroterColumn),Boolean)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.bNumeroterColumn) = value
            End Set
        End Property
        
        Public Property dDatePriseMesure() As Date
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.dDatePriseMesureColumn),Date)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.dDatePriseMesureColumn) = value
            End Set
        End Property
        
        Public Property dDateConfirmation() As Date
            Get
                Return CType(Me(Me.tabletbl_WorkLignes.dDateConfirmationColumn),Date)
            End Get
            Set
                Me(Me.tabletbl_WorkLignes.dDateConfirmationColumn) = value
            End Set
        End Property
        
        Public Function IslOrdreSaisieNull() As Boolean
            Return Me.IsNull(Me.tabletbl_WorkLignes.lOrdreSaisieColumn)
        End Function
        
        Public Function IsbinVLXNull() As Boolean
            Return Me.IsNull(Me.tabletbl_WorkLignes.binVLXColumn)
        End Function
        
        Public Function IsdDatePriseMesureNull() As Boolean
            Return Me.IsNull(Me.tabletbl_WorkLignes.dDatePriseMesureColumn)
        End Function

    End Class
    
    <Global.System.Serializable(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class tbl_CopieLignesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_CopieLignesRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_CopieLignes"
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_CopieLignesRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_CopieLignesRow)
        End Function

    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class tbl_CopieLignesRow
        Inherits Global.System.Data.DataRow
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

    End Class
    
    <Global.System.Serializable(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class tbl_WorkGrillesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_WorkGrillesRow)
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_WorkGrilles"
        End Sub
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_WorkGrillesRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_WorkGrillesRow)
        End Function

    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class tbl_WorkGrillesRow
        Inherits Global.System.Data.DataRow
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

    End Class
End Class
