Option Strict Off
Option Explicit On

Partial Public Class Velox300
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_FormatGrillesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_FormatGrillesRow)
        
        Private columntNom As Global.System.Data.DataColumn
        
        Private columniColDim As Global.System.Data.DataColumn
        
        Private columniLigDim As Global.System.Data.DataColumn
        
        Private columniColPrix As Global.System.Data.DataColumn
        
        Private columniLigPrix As Global.System.Data.DataColumn
        
        Private columniColGrille As Global.System.Data.DataColumn
        
        Private columniLigGrille As Global.System.Data.DataColumn
        
        Private columniSensDim As Global.System.Data.DataColumn
        
        Private columniSensPrix As Global.System.Data.DataColumn
        
        Private columnbImportDim As Global.System.Data.DataColumn
        
        Private columnbImportPrix As Global.System.Data.DataColumn
        
        Private columniSepar As Global.System.Data.DataColumn
        
        Private columniFinLigne As Global.System.Data.DataColumn
        
        Private columniCadrage As Global.System.Data.DataColumn
        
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_FormatGrillesRow
            Get
                Return CType(Me.Rows(index),tbl_FormatGrillesRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_FormatGrillesRowChanging As tbl_FormatGrillesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_FormatGrillesRowChanged As tbl_FormatGrillesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_FormatGrillesRowDeleting As tbl_FormatGrillesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_FormatGrillesRowDeleted As tbl_FormatGrillesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addtbl_FormatGrillesRow(ByVal row As tbl_FormatGrillesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addtbl_FormatGrillesRow( _
                    ByVal tNom As String,  _
                    ByVal iColDim As Short,  _
                    ByVal iLigDim As Short,  _
                    ByVal iColPrix As Short,  _
                    ByVal iLigPrix As Short,  _
                    ByVal iColGrille As Short,  _
                    ByVal iLigGrille As Short,  _
                    ByVal iSensDim As Short,  _
                    ByVal iSensPrix As Short,  _
                    ByVal bImportDim As Boolean,  _
                    ByVal bImportPrix As Boolean,  _
                    ByVal iSepar As Short,  _
                    ByVal iFinLigne As Short,  _
                    ByVal iCadrage As Short) As tbl_FormatGrillesRow
            Dim rowtbl_FormatGrillesRow As tbl_FormatGrillesRow = CType(Me.NewRow,tbl_FormatGrillesRow)
            Dim columnValuesArray() As Object = New Object() {tNom, iColDim, iLigDim, iColPrix, iLigPrix, iColGrille, iLigGrille, iSensDim, iSensPrix, bImportDim, bImportPrix, iSepar, iFinLigne, iCadrage}
            rowtbl_FormatGrillesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbl_FormatGrillesRow)
            Return rowtbl_FormatGrillesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBytNom(ByVal tNom As String) As tbl_FormatGrillesRow
            Return CType(Me.Rows.Find(New Object() {tNom}),tbl_FormatGrillesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_FormatGrillesDataTable = CType(MyBase.Clone,tbl_FormatGrillesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_FormatGrillesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columntNom = MyBase.Columns("tNom")
            Me.columniColDim = MyBase.Columns("iColDim")
            Me.columniLigDim = MyBase.Columns("iLigDim")
            Me.columniColPrix = MyBase.Columns("iColPrix")
            Me.columniLigPrix = MyBase.Columns("iLigPrix")
            Me.columniColGrille = MyBase.Columns("iColGrille")
            Me.columniLigGrille = MyBase.Columns("iLigGrille")
            Me.columniSensDim = MyBase.Columns("iSensDim")
            Me.columniSensPrix = MyBase.Columns("iSensPrix")
            Me.columnbImportDim = MyBase.Columns("bImportDim")
            Me.columnbImportPrix = MyBase.Columns("bImportPrix")
            Me.columniSepar = MyBase.Columns("iSepar")
            Me.columniFinLigne = MyBase.Columns("iFinLigne")
            Me.columniCadrage = MyBase.Columns("iCadrage")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columntNom = New Global.System.Data.DataColumn("tNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntNom)
            Me.columniColDim = New Global.System.Data.DataColumn("iColDim", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniColDim)
            Me.columniLigDim = New Global.System.Data.DataColumn("iLigDim", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniLigDim)
            Me.columniColPrix = New Global.System.Data.DataColumn("iColPrix", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniColPrix)
            Me.columniLigPrix = New Global.System.Data.DataColumn("iLigPrix", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniLigPrix)
            Me.columniColGrille = New Global.System.Data.DataColumn("iColGrille", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniColGrille)
            Me.columniLigGrille = New Global.System.Data.DataColumn("iLigGrille", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniLigGrille)
            Me.columniSensDim = New Global.System.Data.DataColumn("iSensDim", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniSensDim)
            Me.columniSensPrix = New Global.System.Data.DataColumn("iSensPrix", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniSensPrix)
            Me.columnbImportDim = New Global.System.Data.DataColumn("bImportDim", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbImportDim)
            Me.columnbImportPrix = New Global.System.Data.DataColumn("bImportPrix", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbImportPrix)
            Me.columniSepar = New Global.System.Data.DataColumn("iSepar", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniSepar)
            Me.columniFinLigne = New Global.System.Data.DataColumn("iFinLigne", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniFinLigne)
            Me.columniCadrage = New Global.System.Data.DataColumn("iCadrage", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniCadrage)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columntNom}, true))
            Me.columntNom.AllowDBNull = false
            Me.columntNom.Unique = true
            Me.columntNom.MaxLength = 32
            Me.columniColDim.DefaultValue = CType(0,Short)
            Me.columniLigDim.DefaultValue = CType(0,Short)
            Me.columniColPrix.DefaultValue = CType(0,Short)
            Me.columniLigPrix.DefaultValue = CType(0,Short)
            Me.columniColGrille.DefaultValue = CType(0,Short)
            Me.columniLigGrille.DefaultValue = CType(0,Short)
            Me.columniSensDim.DefaultValue = CType(0,Short)
            Me.columniSensPrix.DefaultValue = CType(0,Short)
            Me.columnbImportDim.DefaultValue = CType(false,Boolean)
            Me.columnbImportPrix.DefaultValue = CType(false,Boolean)
            Me.columniSepar.DefaultValue = CType(0,Short)
            Me.columniFinLigne.DefaultValue = CType(0,Short)
            Me.columniCadrage.DefaultValue = CType(0,Short)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newtbl_FormatGrillesRow() As tbl_FormatGrillesRow
            Return CType(Me.NewRow,tbl_FormatGrillesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_FormatGrillesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_FormatGrillesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tbl_FormatGrillesRowChangedEvent) Is Nothing) Then
                RaiseEvent tbl_FormatGrillesRowChanged(Me, New tbl_FormatGrillesRowChangeEvent(CType(e.Row,tbl_FormatGrillesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tbl_FormatGrillesRowChangingEvent) Is Nothing) Then
                RaiseEvent tbl_FormatGrillesRowChanging(Me, New tbl_FormatGrillesRowChangeEvent(CType(e.Row,tbl_FormatGrillesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tbl_FormatGrillesRowDeletedEvent) Is Nothing) Then
                RaiseEvent tbl_FormatGrillesRowDeleted(Me, New tbl_FormatGrillesRowChangeEvent(CType(e.Row,tbl_FormatGrillesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tbl_FormatGrillesRowDeletingEvent) Is Nothing) Then
                RaiseEvent tbl_FormatGrillesRowDeleting(Me, New tbl_FormatGrillesRowChangeEvent(CType(e.Row,tbl_FormatGrillesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removetbl_FormatGrillesRow(ByVal row As tbl_FormatGrillesRow)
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
            attribute2.FixedValue = "tbl_FormatGrillesDataTable"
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
    Partial Public Class tbl_GammesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_GammesRow)
        
        Private columntGamme As Global.System.Data.DataColumn
        
        Private columniGamme As Global.System.Data.DataColumn
        
        Private columniMatiereValeur As Global.System.Data.DataColumn
        
        Private columnsPlusValue As Global.System.Data.DataColumn
        
        Private columnsRemiseFournisseur As Global.System.Data.DataColumn
        
        Private columnsCoursDevise As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_Gammes"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tGammeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntGamme
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property iGammeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniGamme
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property iMatiereValeurColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniMatiereValeur
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sPlusValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsPlusValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sRemiseFournisseurColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsRemiseFournisseur
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sCoursDeviseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsCoursDevise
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_GammesRow
            Get
                Return CType(Me.Rows(index),tbl_GammesRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_GammesRowChanging As tbl_GammesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_GammesRowChanged As tbl_GammesRowChangeEventHandler
        
    End Class
    
End Class
