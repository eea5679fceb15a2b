Partial Public Class Velox300
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_ArticlesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_ArticlesRow)
        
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
            attribute2.FixedValue = "tbl_ArticlesDataTable"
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
    Partial Public Class tbl_ClientsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_ClientsRow)
        
        Private columntAbrege As Global.System.Data.DataColumn
        
        Private columntNom As Global.System.Data.DataColumn
        
        Private columntAppellation As Global.System.Data.DataColumn
        
        Private columntContact As Global.System.Data.DataColumn
        
        Private columntTelephone As Global.System.Data.DataColumn
        
        Private columntTeleFax As Global.System.Data.DataColumn
        
        Private columntMobile As Global.System.Data.DataColumn
        
        Private columntAdresse As Global.System.Data.DataColumn
        
        Private columntAdresse_2 As Global.System.Data.DataColumn
        
        Private columntCodePostal As Global.System.Data.DataColumn
        
        Private columntLocalite As Global.System.Data.DataColumn
        
        Private columnsRemise As Global.System.Data.DataColumn
        
        Private columnsCoefficientVente As Global.System.Data.DataColumn
        
        Private columntReference_Externe As Global.System.Data.DataColumn
        
        Private columntTel1 As Global.System.Data.DataColumn
        
        Private columntTel2 As Global.System.Data.DataColumn
        
        Private columntTel3 As Global.System.Data.DataColumn
        
        Private columntTel4 As Global.System.Data.DataColumn
        
        Private columntDivers_1 As Global.System.Data.DataColumn
        
        Private columntDivers_2 As Global.System.Data.DataColumn
        
        Private columntDivers_3 As Global.System.Data.DataColumn
        
        Private columntDivers_4 As Global.System.Data.DataColumn
        
        Private columntEmail As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_Clients"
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
        Public ReadOnly Property tAbregeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntAbrege
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntNom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tAppellationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntAppellation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tContactColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntContact
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tTelephoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntTelephone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tTeleFaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntTeleFax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tMobileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntMobile
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tAdresseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntAdresse
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tAdresse_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntAdresse_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tCodePostalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntCodePostal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tLocaliteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntLocalite
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sRemiseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsRemise
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sCoefficientVenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsCoefficientVente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tReference_ExterneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntReference_Externe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tTel1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntTel1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tTel2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntTel2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tTel3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntTel3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tTel4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntTel4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tDivers_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntDivers_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tDivers_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntDivers_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tDivers_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntDivers_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tDivers_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntDivers_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tEmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntEmail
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_ClientsRow
            Get
                Return CType(Me.Rows(index),tbl_ClientsRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_ClientsRowChanging As tbl_ClientsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_ClientsRowChanged As tbl_ClientsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_ClientsRowDeleting As tbl_ClientsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_ClientsRowDeleted As tbl_ClientsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addtbl_ClientsRow(ByVal row As tbl_ClientsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addtbl_ClientsRow( _
                    ByVal tAbrege As String,  _
                    ByVal tNom As String,  _
                    ByVal tAppellation As String,  _
                    ByVal tContact As String,  _
                    ByVal tTelephone As String,  _
                    ByVal tTeleFax As String,  _
                    ByVal tMobile As String,  _
                    ByVal tAdresse As String,  _
                    ByVal tAdresse_2 As String,  _
                    ByVal tCodePostal As String,  _
                    ByVal tLocalite As String,  _
                    ByVal sRemise As Single,  _
                    ByVal sCoefficientVente As Single,  _
                    ByVal tReference_Externe As String,  _
                    ByVal tTel1 As String,  _
                    ByVal tTel2 As String,  _
                    ByVal tTel3 As String,  _
                    ByVal tTel4 As String,  _
                    ByVal tDivers_1 As String,  _
                    ByVal tDivers_2 As String,  _
                    ByVal tDivers_3 As String,  _
                    ByVal tDivers_4 As String,  _
                    ByVal tEmail As String) As tbl_ClientsRow
            Dim rowtbl_ClientsRow As tbl_ClientsRow = CType(Me.NewRow,tbl_ClientsRow)
            Dim columnValuesArray() As Object = New Object() {tAbrege, tNom, tAppellation, tContact, tTelephone, tTeleFax, tMobile, tAdresse, tAdresse_2, tCodePostal, tLocalite, sRemise, sCoefficientVente, tReference_Externe, tTel1, tTel2, tTel3, tTel4, tDivers_1, tDivers_2, tDivers_3, tDivers_4, tEmail}
            rowtbl_ClientsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbl_ClientsRow)
            Return rowtbl_ClientsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindBytAbrege(ByVal tAbrege As String) As tbl_ClientsRow
            Return CType(Me.Rows.Find(New Object() {tAbrege}),tbl_ClientsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_ClientsDataTable = CType(MyBase.Clone,tbl_ClientsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_ClientsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columntAbrege = MyBase.Columns("tAbrege")
            Me.columntNom = MyBase.Columns("tNom")
            Me.columntAppellation = MyBase.Columns("tAppellation")
            Me.columntContact = MyBase.Columns("tContact")
            Me.columntTelephone = MyBase.Columns("tTelephone")
            Me.columntTeleFax = MyBase.Columns("tTeleFax")
            Me.columntMobile = MyBase.Columns("tMobile")
            Me.columntAdresse = MyBase.Columns("tAdresse")
            Me.columntAdresse_2 = MyBase.Columns("tAdresse_2")
            Me.columntCodePostal = MyBase.Columns("tCodePostal")
            Me.columntLocalite = MyBase.Columns("tLocalite")
            Me.columnsRemise = MyBase.Columns("sRemise")
            Me.columnsCoefficientVente = MyBase.Columns("sCoefficientVente")
            Me.columntReference_Externe = MyBase.Columns("tReference_Externe")
            Me.columntTel1 = MyBase.Columns("tTel1")
            Me.columntTel2 = MyBase.Columns("tTel2")
            Me.columntTel3 = MyBase.Columns("tTel3")
            Me.columntTel4 = MyBase.Columns("tTel4")
            Me.columntDivers_1 = MyBase.Columns("tDivers_1")
            Me.columntDivers_2 = MyBase.Columns("tDivers_2")
            Me.columntDivers_3 = MyBase.Columns("tDivers_3")
            Me.columntDivers_4 = MyBase.Columns("tDivers_4")
            Me.columntEmail = MyBase.Columns("tEmail")
        End Sub
        
    End Class
    
End Class
