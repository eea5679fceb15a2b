Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("Trad300")>  _
Partial Public Class Trad300
    Inherits Global.System.Data.DataSet
    
    Private tabletbl_Traductions As tbl_TraductionsDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Private Sub InitClass()
        Me.DataSetName = "Trad300"
        Me.EnforceConstraints = true
        Me.tabletbl_Traductions = New tbl_TraductionsDataTable()
        MyBase.Tables.Add(Me.tabletbl_Traductions)
    End Sub
    
    <Global.System.Serializable(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class tbl_TraductionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_TraductionsRow)
        
        Private columntOrigine As Global.System.Data.DataColumn
        
        Private columntCle As Global.System.Data.DataColumn
        
        Private columnbDejaTraite As Global.System.Data.DataColumn
        
        Private columntLangue1 As Global.System.Data.DataColumn
        
        Private columntLangue2 As Global.System.Data.DataColumn
        
        Private columntLangue3 As Global.System.Data.DataColumn
        
        Private columntLangue4 As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_Traductions"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property tOrigineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntOrigine
            End Get
        End Property
        
        Public ReadOnly Property tCleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntCle
            End Get
        End Property
        
        Public ReadOnly Property bDejaTraiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbDejaTraite
            End Get
        End Property
        
        Public ReadOnly Property tLangue1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntLangue1
            End Get
        End Property
        
        Public ReadOnly Property tLangue2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntLangue2
            End Get
        End Property
        
        Public ReadOnly Property tLangue3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntLangue3
            End Get
        End Property
        
        Public ReadOnly Property tLangue4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntLangue4
            End Get
        End Property
        
        Public Overloads Sub Addtbl_TraductionsRow(ByVal row As tbl_TraductionsRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Function FindBytOriginetCle(ByVal tOrigine As String, ByVal tCle As String) As tbl_TraductionsRow
            Return CType(Me.Rows.Find(New Object() {tOrigine, tCle}),tbl_TraductionsRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_TraductionsDataTable = CType(MyBase.Clone,tbl_TraductionsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_TraductionsDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columntOrigine = MyBase.Columns("tOrigine")
            Me.columntCle = MyBase.Columns("tCle")
            Me.columnbDejaTraite = MyBase.Columns("bDejaTraite")
            Me.columntLangue1 = MyBase.Columns("tLangue1")
            Me.columntLangue2 = MyBase.Columns("tLangue2")
            Me.columntLangue3 = MyBase.Columns("tLangue3")
            Me.columntLangue4 = MyBase.Columns("tLangue4")
        End Sub
        
        Private Sub InitClass()
            Me.columntOrigine = New Global.System.Data.DataColumn("tOrigine", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntOrigine)
            Me.columntCle = New Global.System.Data.DataColumn("tCle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntCle)
            Me.columnbDejaTraite = New Global.System.Data.DataColumn("bDejaTraite", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbDejaTraite)
            Me.columntLangue1 = New Global.System.Data.DataColumn("tLangue1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntLangue1)
            Me.columntLangue2 = New Global.System.Data.DataColumn("tLangue2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntLangue2)
            Me.columntLangue3 = New Global.System.Data.DataColumn("tLangue3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntLangue3)
            Me.columntLangue4 = New Global.System.Data.DataColumn("tLangue4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntLangue4)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columntOrigine, Me.columntCle}, true))
            Me.columntOrigine.AllowDBNull = false
            Me.columntOrigine.MaxLength = 1
            Me.columntCle.AllowDBNull = false
            Me.columntCle.MaxLength = 255
            Me.columntLangue1.MaxLength = 255
            Me.columntLangue2.MaxLength = 255
            Me.columntLangue3.MaxLength = 255
            Me.columntLangue4.MaxLength = 255
        End Sub
        
        Public Function Newtbl_TraductionsRow() As tbl_TraductionsRow
            Return CType(Me.NewRow,tbl_TraductionsRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_TraductionsRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_TraductionsRow)
        End Function

    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class tbl_TraductionsRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_Traductions As tbl_TraductionsDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_Traductions = CType(Me.Table,tbl_TraductionsDataTable)
        End Sub
        
        Public Property tOrigine() As String
            Get
                Return CType(Me(Me.tabletbl_Traductions.tOrigineColumn),String)
            End Get
            Set
                Me(Me.tabletbl_Traductions.tOrigineColumn) = value
            End Set
        End Property
        
        Public Property tCle() As String
            Get
                Return CType(Me(Me.tabletbl_Traductions.tCleColumn),String)
            End Get
            Set
                Me(Me.tabletbl_Traductions.tCleColumn) = value
            End Set
        End Property
        
        Public Property bDejaTraite() As Boolean
            Get
                Return CType(Me(Me.tabletbl_Traductions.bDejaTraiteColumn),Boolean)
            End Get
            Set
                Me(Me.tabletbl_Traductions.bDejaTraiteColumn) = value
            End Set
        End Property
        
        Public Property tLangue1() As String
            Get
                Return CType(Me(Me.tabletbl_Traductions.tLangue1Column),String)
            End Get
            Set
                Me(Me.tabletbl_Traductions.tLangue1Column) = value
            End Set
        End Property
        
        Public Property tLangue2() As String
            Get
                Return CType(Me(Me.tabletbl_Traductions.tLangue2Column),String)
            End Get
            Set
                Me(Me.tabletbl_Traductions.tLangue2Column) = value
            End Set
        End Property
        
        Public Property tLangue3() As String
            Get
                Return CType(Me(Me.tabletbl_Traductions.tLangue3Column),String)
            End Get
            Set
                Me(Me.tabletbl_Traductions.tLangue3Column) = value
            End Set
        End Property
        
        Public Property tLangue4() As String
            Get
                Return CType(Me(Me.tabletbl_Traductions.tLangue4Column),String)
            End Get
            Set
                Me(Me.tabletbl_Traductions.tLangue4Column) = value
            End Set
        End Property

    End Class
End Class
