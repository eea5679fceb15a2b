Partial Public Class VeloxTrfData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_ArticlesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_ArticlesRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sForfaitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsForfait
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sHauteurColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsHauteur
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sLongueurColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsLongueur
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sPerimetreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsPerimetre
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sSurfaceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsSurface
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mGrilleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmGrille
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tFichGrilleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntFichGrille
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tFichGrilleCompletColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntFichGrilleComplet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tFormatFichGrilleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntFormatFichGrille
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property bNonRemiseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbNonRemise
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property oFournisseurColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoFournisseur
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property iComplementLargeurColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniComplementLargeur
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property iComplementHauteurColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniComplementHauteur
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mArticlesLIESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmArticlesLIES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property iGammeCompatibleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniGammeCompatible
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property iMatiereCompatibleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniMatiereCompatible
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property iFamilleCompatibleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniFamilleCompatible
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property iLargeurMinimumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniLargeurMinimum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property iLargeurMaximumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniLargeurMaximum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property iHauteurMinimumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniHauteurMinimum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property iHauteurMaximumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniHauteurMaximum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property oCodeRegroupementColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoCodeRegroupement
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property bPasExactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbPasExact
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PtrIdGrpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPtrIdGrp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntImage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_ArticlesRow
            Get
                Return CType(Me.Rows(index),tbl_ArticlesRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_ArticlesRowChanging As tbl_ArticlesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_ArticlesRowChanged As tbl_ArticlesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_ArticlesRowDeleting As tbl_ArticlesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_ArticlesRowDeleted As tbl_ArticlesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addtbl_ArticlesRow(ByVal row As tbl_ArticlesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addtbl_ArticlesRow( _
                    ByVal tReference As String,  _
                    ByVal mDescription As String,  _
                    ByVal iMatiere As Short,  _
                    ByVal iImprDev As Short,  _
                    ByVal iGamme As Short,  _
                    ByVal iFamille As Short,  _
                    ByVal iCouleur As Short,  _
                    ByVal iUtilisation As Short,  _
                    ByVal iDimensions As Short,  _
                    ByVal lLMin As Integer,  _
                    ByVal lLMax As Integer,  _
                    ByVal iLPas As Short,  _
                    ByVal lHMin As Integer,  _
                    ByVal lHMax As Integer,  _
                    ByVal iHPas As Short,  _
                    ByVal tDessin As String,  _
                    ByVal sLargeur As Single,  _
                    ByVal sForfait As Single,  _
                    ByVal sHauteur As Single,  _
                    ByVal sLongueur As Single,  _
                    ByVal sPerimetre As Single,  _
                    ByVal sSurface As Single,  _
                    ByVal mGrille As String,  _
                    ByVal tFichGrille As String,  _
                    ByVal tFichGrilleComplet As String,  _
                    ByVal tFormatFichGrille As String,  _
                    ByVal bNonRemise As Boolean,  _
                    ByVal oFournisseur As Byte,  _
                    ByVal iComplementLargeur As Short,  _
                    ByVal iComplementHauteur As Short,  _
                    ByVal mArticlesLIES As String,  _
                    ByVal iGammeCompatible As Short,  _
                    ByVal iMatiereCompatible As Short,  _
                    ByVal iFamilleCompatible As Short,  _
                    ByVal iLargeurMinimum As Short,  _
                    ByVal iLargeurMaximum As Short,  _
                    ByVal iHauteurMinimum As Short,  _
                    ByVal iHauteurMaximum As Short,  _
                    ByVal oCodeRegroupement As Byte,  _
                    ByVal bPasExact As Boolean,  _
                    ByVal PtrIdGrp As Integer,  _
                    ByVal tImage As String) As tbl_ArticlesRow
            Dim rowtbl_ArticlesRow As tbl_ArticlesRow = CType(Me.NewRow,tbl_ArticlesRow)
            Dim columnValuesArray() As Object = New Object() {tReference, mDescription, iMatiere, iImprDev, iGamme, iFamille, iCouleur, iUtilisation, iDimensions, lLMin, lLMax, iLPas, lHMin, lHMax, iHPas, tDessin, sLargeur, sForfait, sHauteur, sLongueur, sPerimetre, sSurface, mGrille, tFichGrille, tFichGrilleComplet, tFormatFichGrille, bNonRemise, oFournisseur, iComplementLargeur, iComplementHauteur, mArticlesLIES, iGammeCompatible, iMatiereCompatible, iFamilleCompatible, iLargeurMinimum, iLargeurMaximum, iHauteurMinimum, iHauteurMaximum, oCodeRegroupement, bPasExact, PtrIdGrp, tImage}
            rowtbl_ArticlesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbl_ArticlesRow)
            Return rowtbl_ArticlesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBytReference(ByVal tReference As String) As tbl_ArticlesRow
            Return CType(Me.Rows.Find(New Object() {tReference}),tbl_ArticlesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_ArticlesDataTable = CType(MyBase.Clone,tbl_ArticlesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_ArticlesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columntReference = MyBase.Columns("tReference")
            Me.columnmDescription = MyBase.Columns("mDescription")
            Me.columniMatiere = MyBase.Columns("iMatiere")
            Me.columniImprDev = MyBase.Columns("iImprDev")
            Me.columniGamme = MyBase.Columns("iGamme")
            Me.columniFamille = MyBase.Columns("iFamille")
            Me.columniCouleur = MyBase.Columns("iCouleur")
            Me.columniUtilisation = MyBase.Columns("iUtilisation")
            Me.columniDimensions = MyBase.Columns("iDimensions")
            Me.columnlLMin = MyBase.Columns("lLMin")
            Me.columnlLMax = MyBase.Columns("lLMax")
            Me.columniLPas = MyBase.Columns("iLPas")
            Me.columnlHMin = MyBase.Columns("lHMin")
            Me.columnlHMax = MyBase.Columns("lHMax")
            Me.columniHPas = MyBase.Columns("iHPas")
            Me.columntDessin = MyBase.Columns("tDessin")
            Me.columnsLargeur = MyBase.Columns("sLargeur")
            Me.columnsForfait = MyBase.Columns("sForfait")
            Me.columnsHauteur = MyBase.Columns("sHauteur")
            Me.columnsLongueur = MyBase.Columns("sLongueur")
            Me.columnsPerimetre = MyBase.Columns("sPerimetre")
            Me.columnsSurface = MyBase.Columns("sSurface")
            Me.columnmGrille = MyBase.Columns("mGrille")
            Me.columntFichGrille = MyBase.Columns("tFichGrille")
            Me.columntFichGrilleComplet = MyBase.Columns("tFichGrilleComplet")
            Me.columntFormatFichGrille = MyBase.Columns("tFormatFichGrille")
            Me.columnbNonRemise = MyBase.Columns("bNonRemise")
            Me.columnoFournisseur = MyBase.Columns("oFournisseur")
            Me.columniComplementLargeur = MyBase.Columns("iComplementLargeur")
            Me.columniComplementHauteur = MyBase.Columns("iComplementHauteur")
            Me.columnmArticlesLIES = MyBase.Columns("mArticlesLIES")
            Me.columniGammeCompatible = MyBase.Columns("iGammeCompatible")
            Me.columniMatiereCompatible = MyBase.Columns("iMatiereCompatible")
            Me.columniFamilleCompatible = MyBase.Columns("iFamilleCompatible")
            Me.columniLargeurMinimum = MyBase.Columns("iLargeurMinimum")
            Me.columniLargeurMaximum = MyBase.Columns("iLargeurMaximum")
            Me.columniHauteurMinimum = MyBase.Columns("iHauteurMinimum")
            Me.columniHauteurMaximum = MyBase.Columns("iHauteurMaximum")
            Me.columnoCodeRegroupement = MyBase.Columns("oCodeRegroupement")
            Me.columnbPasExact = MyBase.Columns("bPasExact")
            Me.columnPtrIdGrp = MyBase.Columns("PtrIdGrp")
            Me.columntImage = MyBase.Columns("tImage")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columntReference = New Global.System.Data.DataColumn("tReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntReference)
            Me.columnmDescription = New Global.System.Data.DataColumn("mDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmDescription)
            Me.columniMatiere = New Global.System.Data.DataColumn("iMatiere", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniMatiere)
            Me.columniImprDev = New Global.System.Data.DataColumn("iImprDev", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniImprDev)
            Me.columniGamme = New Global.System.Data.DataColumn("iGamme", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniGamme)
            Me.columniFamille = New Global.System.Data.DataColumn("iFamille", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniFamille)
            Me.columniCouleur = New Global.System.Data.DataColumn("iCouleur", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniCouleur)
            Me.columniUtilisation = New Global.System.Data.DataColumn("iUtilisation", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniUtilisation)
            Me.columniDimensions = New Global.System.Data.DataColumn("iDimensions", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniDimensions)
            Me.columnlLMin = New Global.System.Data.DataColumn("lLMin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlLMin)
            Me.columnlLMax = New Global.System.Data.DataColumn("lLMax", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlLMax)
            Me.columniLPas = New Global.System.Data.DataColumn("iLPas", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniLPas)
            Me.columnlHMin = New Global.System.Data.DataColumn("lHMin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlHMin)
            Me.columnlHMax = New Global.System.Data.DataColumn("lHMax", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlHMax)
            Me.columniHPas = New Global.System.Data.DataColumn("iHPas", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniHPas)
            Me.columntDessin = New Global.System.Data.DataColumn("tDessin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntDessin)
            Me.columnsLargeur = New Global.System.Data.DataColumn("sLargeur", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsLargeur)
            Me.columnsForfait = New Global.System.Data.DataColumn("sForfait", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsForfait)
            Me.columnsHauteur = New Global.System.Data.DataColumn("sHauteur", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsHauteur)
            Me.columnsLongueur = New Global.System.Data.DataColumn("sLongueur", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsLongueur)
            Me.columnsPerimetre = New Global.System.Data.DataColumn("sPerimetre", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsPerimetre)
            Me.columnsSurface = New Global.System.Data.DataColumn("sSurface", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsSurface)
            Me.columnmGrille = New Global.System.Data.DataColumn("mGrille", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmGrille)
            Me.columntFichGrille = New Global.System.Data.DataColumn("tFichGrille", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntFichGrille)
            Me.columntFichGrilleComplet = New Global.System.Data.DataColumn("tFichGrilleComplet", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntFichGrilleComplet)
            Me.columntFormatFichGrille = New Global.System.Data.DataColumn("tFormatFichGrille", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntFormatFichGrille)
            Me.columnbNonRemise = New Global.System.Data.DataColumn("bNonRemise", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbNonRemise)
            Me.columnoFournisseur = New Global.System.Data.DataColumn("oFournisseur", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoFournisseur)
            Me.columniComplementLargeur = New Global.System.Data.DataColumn("iComplementLargeur", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniComplementLargeur)
            Me.columniComplementHauteur = New Global.System.Data.DataColumn("iComplementHauteur", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniComplementHauteur)
            Me.columnmArticlesLIES = New Global.System.Data.DataColumn("mArticlesLIES", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmArticlesLIES)
            Me.columniGammeCompatible = New Global.System.Data.DataColumn("iGammeCompatible", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniGammeCompatible)
            Me.columniMatiereCompatible = New Global.System.Data.DataColumn("iMatiereCompatible", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniMatiereCompatible)
            Me.columniFamilleCompatible = New Global.System.Data.DataColumn("iFamilleCompatible", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniFamilleCompatible)
            Me.columniLargeurMinimum = New Global.System.Data.DataColumn("iLargeurMinimum", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniLargeurMinimum)
            Me.columniLargeurMaximum = New Global.System.Data.DataColumn("iLargeurMaximum", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniLargeurMaximum)
            Me.columniHauteurMinimum = New Global.System.Data.DataColumn("iHauteurMinimum", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniHauteurMinimum)
            Me.columniHauteurMaximum = New Global.System.Data.DataColumn("iHauteurMaximum", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniHauteurMaximum)
            Me.columnoCodeRegroupement = New Global.System.Data.DataColumn("oCodeRegroupement", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoCodeRegroupement)
            Me.columnbPasExact = New Global.System.Data.DataColumn("bPasExact", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbPasExact)
            Me.columnPtrIdGrp = New Global.System.Data.DataColumn("PtrIdGrp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPtrIdGrp)
            Me.columntImage = New Global.System.Data.DataColumn("tImage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntImage)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columntReference}, true))
            Me.columntReference.AllowDBNull = false
            Me.columntReference.Unique = true
            Me.columntReference.MaxLength = 16
            Me.columnmDescription.MaxLength = 536870910
            Me.columntDessin.MaxLength = 12
            Me.columnmGrille.MaxLength = 536870910
            Me.columntFichGrille.MaxLength = 12
            Me.columntFichGrilleComplet.MaxLength = 255
            Me.columntFormatFichGrille.MaxLength = 32
            Me.columnmArticlesLIES.MaxLength = 536870910
            Me.columntImage.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newtbl_ArticlesRow() As tbl_ArticlesRow
            Return CType(Me.NewRow,tbl_ArticlesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_ArticlesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_ArticlesRow)
        End Function
        
    End Class
    
End Class
