Partial Public Class VeloxTrfData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_TextesDevisDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_TextesDevisRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mEnteteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmEntete
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mAdresseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmAdresse
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmRef
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mIntrodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmIntrod
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mNiv1debColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmNiv1deb
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mNiv1CorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmNiv1Cor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mNiv1CloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmNiv1Clo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mNiv1RemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmNiv1Rem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mVar1DebColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmVar1Deb
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mVar1CorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmVar1Cor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mVar1CloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmVar1Clo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mNiv2corColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmNiv2cor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mNiv2RemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmNiv2Rem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mClotureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmCloture
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mPolitesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmPolites
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mBasPageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmBasPage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mEntet2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnmEntet2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mBasPag2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnmBasPag2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mDessinsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmDessins
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mNiv1RemAPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmNiv1RemAP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mNiv2RemAPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmNiv2RemAP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mNiv3corColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmNiv3cor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mNiv3RemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmNiv3Rem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mNiv3RemAPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmNiv3RemAP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tLangueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntLangue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property oExemplairesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoExemplaires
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_TextesDevisRow
            Get
                Return CType(Me.Rows(index),tbl_TextesDevisRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addtbl_TextesDevisRow(ByVal row As tbl_TextesDevisRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addtbl_TextesDevisRow(ByVal tNomTexte As String, ByVal tDescription As String, ByVal mEntete As String, ByVal mAdresse As String, ByVal mDate As String, ByVal mRef As String, ByVal mIntrod As String, ByVal mNiv1deb As String, ByVal mNiv1Cor As String, ByVal mNiv1Clo As String, ByVal mNiv1Rem As String, ByVal mVar1Deb As String, ByVal mVar1Cor As String, ByVal mVar1Clo As String, ByVal mNiv2cor As String, ByVal mNiv2Rem As String, ByVal mCloture As String, ByVal mPolites As String, ByVal mBasPage As String, ByVal mEntet2 As String, ByVal mBasPag2 As String, ByVal mDessins As String, ByVal mNiv1RemAP As String, ByVal mNiv2RemAP As String, ByVal mNiv3cor As String, ByVal mNiv3Rem As String, ByVal mNiv3RemAP As String, ByVal tLangue As String, ByVal oExemplaires As Byte) As tbl_TextesDevisRow
            Dim rowtbl_TextesDevisRow As tbl_TextesDevisRow = CType(Me.NewRow,tbl_TextesDevisRow)
            Dim columnValuesArray() As Object = New Object() {tNomTexte, tDescription, mEntete, mAdresse, mDate, mRef, mIntrod, mNiv1deb, mNiv1Cor, mNiv1Clo, mNiv1Rem, mVar1Deb, mVar1Cor, mVar1Clo, mNiv2cor, mNiv2Rem, mCloture, mPolites, mBasPage, mEntet2, mBasPag2, mDessins, mNiv1RemAP, mNiv2RemAP, mNiv3cor, mNiv3Rem, mNiv3RemAP, tLangue, oExemplaires}
            rowtbl_TextesDevisRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbl_TextesDevisRow)
            Return rowtbl_TextesDevisRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBytNomTexte(ByVal tNomTexte As String) As tbl_TextesDevisRow
            Return CType(Me.Rows.Find(New Object() {tNomTexte}),tbl_TextesDevisRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_TextesDevisDataTable = CType(MyBase.Clone,tbl_TextesDevisDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_TextesDevisDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columntNomTexte = MyBase.Columns("tNomTexte")
            Me.columntDescription = MyBase.Columns("tDescription")
            Me.columnmEntete = MyBase.Columns("mEntete")
            Me.columnmAdresse = MyBase.Columns("mAdresse")
            Me.columnmDate = MyBase.Columns("mDate")
            Me.columnmRef = MyBase.Columns("mRef")
            Me.columnmIntrod = MyBase.Columns("mIntrod")
            Me.columnmNiv1deb = MyBase.Columns("mNiv1deb")
            Me.columnmNiv1Cor = MyBase.Columns("mNiv1Cor")
            Me.columnmNiv1Clo = MyBase.Columns("mNiv1Clo")
            Me.columnmNiv1Rem = MyBase.Columns("mNiv1Rem")
            Me.columnmVar1Deb = MyBase.Columns("mVar1Deb")
            Me.columnmVar1Cor = MyBase.Columns("mVar1Cor")
            Me.columnmVar1Clo = MyBase.Columns("mVar1Clo")
            Me.columnmNiv2cor = MyBase.Columns("mNiv2cor")
            Me.columnmNiv2Rem = MyBase.Columns("mNiv2Rem")
            Me.columnmCloture = MyBase.Columns("mCloture")
            Me.columnmPolites = MyBase.Columns("mPolites")
            Me.columnmBasPage = MyBase.Columns("mBasPage")
            Me.columnmEntet2 = MyBase.Columns("mEntet2")
            Me.columnmBasPag2 = MyBase.Columns("mBasPag2")
            Me.columnmDessins = MyBase.Columns("mDessins")
            Me.columnmNiv1RemAP = MyBase.Columns("mNiv1RemAP")
            Me.columnmNiv2RemAP = MyBase.Columns("mNiv2RemAP")
            Me.columnmNiv3cor = MyBase.Columns("mNiv3cor")
            Me.columnmNiv3Rem = MyBase.Columns("mNiv3Rem")
            Me.columnmNiv3RemAP = MyBase.Columns("mNiv3RemAP")
            Me.columntLangue = MyBase.Columns("tLangue")
            Me.columnoExemplaires = MyBase.Columns("oExemplaires")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columntNomTexte = New Global.System.Data.DataColumn("tNomTexte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntNomTexte)
            Me.columntDescription = New Global.System.Data.DataColumn("tDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntDescription)
            Me.columnmEntete = New Global.System.Data.DataColumn("mEntete", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmEntete)
            Me.columnmAdresse = New Global.System.Data.DataColumn("mAdresse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmAdresse)
            Me.columnmDate = New Global.System.Data.DataColumn("mDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmDate)
            Me.columnmRef = New Global.System.Data.DataColumn("mRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmRef)
            Me.columnmIntrod = New Global.System.Data.DataColumn("mIntrod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmIntrod)
            Me.columnmNiv1deb = New Global.System.Data.DataColumn("mNiv1deb", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmNiv1deb)
            Me.columnmNiv1Cor = New Global.System.Data.DataColumn("mNiv1Cor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmNiv1Cor)
            Me.columnmNiv1Clo = New Global.System.Data.DataColumn("mNiv1Clo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmNiv1Clo)
            Me.columnmNiv1Rem = New Global.System.Data.DataColumn("mNiv1Rem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmNiv1Rem)
            Me.columnmVar1Deb = New Global.System.Data.DataColumn("mVar1Deb", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmVar1Deb)
            Me.columnmVar1Cor = New Global.System.Data.DataColumn("mVar1Cor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmVar1Cor)
            Me.columnmVar1Clo = New Global.System.Data.DataColumn("mVar1Clo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmVar1Clo)
            Me.columnmNiv2cor = New Global.System.Data.DataColumn("mNiv2cor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmNiv2cor)
            Me.columnmNiv2Rem = New Global.System.Data.DataColumn("mNiv2Rem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmNiv2Rem)
            Me.columnmCloture = New Global.System.Data.DataColumn("mCloture", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmCloture)
            Me.columnmPolites = New Global.System.Data.DataColumn("mPolites", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmPolites)
            Me.columnmBasPage = New Global.System.Data.DataColumn("mBasPage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmBasPage)
            Me.columnmEntet2 = New Global.System.Data.DataColumn("mEntet2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmEntet2)
            Me.columnmBasPag2 = New Global.System.Data.DataColumn("mBasPag2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmBasPag2)
            Me.columnmDessins = New Global.System.Data.DataColumn("mDessins", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmDessins)
            Me.columnmNiv1RemAP = New Global.System.Data.DataColumn("mNiv1RemAP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmNiv1RemAP)
            Me.columnmNiv2RemAP = New Global.System.Data.DataColumn("mNiv2RemAP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmNiv2RemAP)
            Me.columnmNiv3cor = New Global.System.Data.DataColumn("mNiv3cor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmNiv3cor)
            Me.columnmNiv3Rem = New Global.System.Data.DataColumn("mNiv3Rem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmNiv3Rem)
            Me.columnmNiv3RemAP = New Global.System.Data.DataColumn("mNiv3RemAP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmNiv3RemAP)
            Me.columntLangue = New Global.System.Data.DataColumn("tLangue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntLangue)
            Me.columnoExemplaires = New Global.System.Data.DataColumn("oExemplaires", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoExemplaires)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columntNomTexte}, true))
            Me.columntNomTexte.AllowDBNull = false
            Me.columntNomTexte.Unique = true
            Me.columntNomTexte.MaxLength = 32
            Me.columntDescription.MaxLength = 255
            Me.columnmEntete.MaxLength = 536870910
            Me.columnmAdresse.MaxLength = 536870910
            Me.columnmDate.MaxLength = 536870910
            Me.columnmRef.MaxLength = 536870910
            Me.columnmIntrod.MaxLength = 536870910
            Me.columnmNiv1deb.MaxLength = 536870910
            Me.columnmNiv1Cor.MaxLength = 536870910
            Me.columnmNiv1Clo.MaxLength = 536870910
            Me.columnmNiv1Rem.MaxLength = 536870910
            Me.columnmVar1Deb.MaxLength = 536870910
            Me.columnmVar1Cor.MaxLength = 536870910
            Me.columnmVar1Clo.MaxLength = 536870910
            Me.columnmNiv2cor.MaxLength = 536870910
            Me.columnmNiv2Rem.MaxLength = 536870910
            Me.columnmCloture.MaxLength = 536870910
            Me.columnmPolites.MaxLength = 536870910
            Me.columnmBasPage.MaxLength = 536870910
            Me.columnmEntet2.MaxLength = 536870910
            Me.columnmBasPag2.MaxLength = 536870910
            Me.columnmDessins.MaxLength = 536870910
            Me.columnmNiv1RemAP.MaxLength = 536870910
            Me.columnmNiv2RemAP.MaxLength = 536870910
            Me.columnmNiv3cor.MaxLength = 536870910
            Me.columnmNiv3Rem.MaxLength = 536870910
            Me.columnmNiv3RemAP.MaxLength = 536870910
            Me.columntLangue.MaxLength = 1
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newtbl_TextesDevisRow() As tbl_TextesDevisRow
            Return CType(Me.NewRow,tbl_TextesDevisRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_TextesDevisRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_TextesDevisRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tbl_TextesDevisRowChangedEvent) Is Nothing) Then
                RaiseEvent tbl_TextesDevisRowChanged(Me, New tbl_TextesDevisRowChangeEvent(CType(e.Row,tbl_TextesDevisRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tbl_TextesDevisRowChangingEvent) Is Nothing) Then
                RaiseEvent tbl_TextesDevisRowChanging(Me, New tbl_TextesDevisRowChangeEvent(CType(e.Row,tbl_TextesDevisRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
