Option Strict Off
Option Explicit On

Partial Public Class Velox300
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_LignesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_LignesRow)
        
        Private columnlAffaire As Global.System.Data.DataColumn
        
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
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_LignesRowChanging As tbl_LignesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_LignesRowChanged As tbl_LignesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_LignesRowDeleting As tbl_LignesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_LignesRowDeleted As tbl_LignesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addtbl_LignesRow(ByVal row As tbl_LignesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addtbl_LignesRow(ByVal parenttbl_AffairesRowBytbl_tbl_Affairestbl_Lignes As tbl_AffairesRow, ByVal lOrdreSaisie As Integer, ByVal iNumero1 As Short, ByVal iNumeroVar As Short, ByVal iNumero2 As Short, ByVal iTypeLigne As Short, ByVal tReference As String, ByVal bDescriptionArticle As Boolean, ByVal mLibelle As String, ByVal iGamme As Short, ByVal iCouleur As Short, ByVal iTypeDim As Short, ByVal iDimension1 As Short, ByVal iDimension2 As Short, ByVal sQuantite As Single, ByVal sPrix As Single, ByVal sPrixAvecOptions As Single, ByVal sPrixOptNonIncl As Single, ByVal sPrixImpose As Single, ByVal bNonRemisable As Boolean, ByVal sPrixNet As Single, ByVal sPrixAvecOptionsNet As Single, ByVal sPrixOptNonInclNet As Single, ByVal sPrixImposeNet As Single, ByVal iGammePere As Short, ByVal iFamillePere As Short, ByVal iMatierePere As Short, ByVal iTypeDimPere As Short, ByVal iDim1Pere As Short, ByVal iDim2Pere As Short, ByVal tDessin As String, ByVal iImprDev As Short, ByVal tCommentaire As String, ByVal bImprimerApres As Boolean, ByVal oCodeRegroupement As Byte, ByVal binVLX() As Byte) As tbl_LignesRow
            Dim rowtbl_LignesRow As tbl_LignesRow = CType(Me.NewRow,tbl_LignesRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, lOrdreSaisie, iNumero1, iNumeroVar, iNumero2, iTypeLigne, tReference, bDescriptionArticle, mLibelle, iGamme, iCouleur, iTypeDim, iDimension1, iDimension2, sQuantite, sPrix, sPrixAvecOptions, sPrixOptNonIncl, sPrixImpose, bNonRemisable, sPrixNet, sPrixAvecOptionsNet, sPrixOptNonInclNet, sPrixImposeNet, iGammePere, iFamillePere, iMatierePere, iTypeDimPere, iDim1Pere, iDim2Pere, tDessin, iImprDev, tCommentaire, bImprimerApres, oCodeRegroupement, binVLX}
            If (Not (parenttbl_AffairesRowBytbl_tbl_Affairestbl_Lignes) Is Nothing) Then
                columnValuesArray(0) = parenttbl_AffairesRowBytbl_tbl_Affairestbl_Lignes(0)
            End If
            rowtbl_LignesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbl_LignesRow)
            Return rowtbl_LignesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBylAffairelOrdreSaisieiNumero1iNumeroVariNumero2(ByVal lAffaire As Integer, ByVal lOrdreSaisie As Integer, ByVal iNumero1 As Short, ByVal iNumeroVar As Short, ByVal iNumero2 As Short) As tbl_LignesRow
            Return CType(Me.Rows.Find(New Object() {lAffaire, lOrdreSaisie, iNumero1, iNumeroVar, iNumero2}),tbl_LignesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_LignesDataTable = CType(MyBase.Clone,tbl_LignesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_LignesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnlAffaire = MyBase.Columns("lAffaire")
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
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnlAffaire = New Global.System.Data.DataColumn("lAffaire", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlAffaire)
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
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnlAffaire, Me.columnlOrdreSaisie, Me.columniNumero1, Me.columniNumeroVar, Me.columniNumero2}, true))
            Me.columnlAffaire.AllowDBNull = false
            Me.columnlOrdreSaisie.AllowDBNull = false
            Me.columniNumero1.AllowDBNull = false
            Me.columniNumeroVar.AllowDBNull = false
            Me.columniNumero2.AllowDBNull = false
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
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newtbl_LignesRow() As tbl_LignesRow
            Return CType(Me.NewRow,tbl_LignesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_LignesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_LignesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tbl_LignesRowChanged(Me, New tbl_LignesRowChangeEvent(CType(e.Row,tbl_LignesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tbl_LignesRowChanging(Me, New tbl_LignesRowChangeEvent(CType(e.Row,tbl_LignesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tbl_LignesRowDeleted(Me, New tbl_LignesRowChangeEvent(CType(e.Row,tbl_LignesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tbl_LignesRowDeleting(Me, New tbl_LignesRowChangeEvent(CType(e.Row,tbl_LignesRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removetbl_LignesRow(ByVal row As tbl_LignesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As Velox300 = New Velox300()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tbl_LignesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tbl_MatieresDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_MatieresRow)
        
        Private columntMatiere As Global.System.Data.DataColumn
        
        Private columniMatiere As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_Matieres"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
    End Class
    
End Class
