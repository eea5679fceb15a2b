' Defines a typed DataSet with two typed tables, tbl_Familles and tbl_Gammes, whose rows are keyed
' by a Short code and carry Single rate columns. Each table builds its columns and primary key in
' InitClass, keeps references to those columns in private fields, and re-binds the fields by
' column name in InitVars whenever the columns were made some other way (Clone, deserialization).
' Row creation goes through NewRowFromBuilder, so every row is the matching typed row class, which
' is what makes the casts in Find, Item and the event overrides valid. Each base row event is
' forwarded as a typed event after the base one fires, and GetTypedTableSchema describes the table
' to XML serialization while registering the DataSet schema once per schema set.
Option Strict Off
Option Explicit On

Partial Public Class VeloxTrfData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_FamillesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_FamillesRow)
        
        ''' <summary>
        ''' Looks a row up through the primary key set in InitClass (iFamille) and returns Nothing
        ''' when no row has that code; for example FindByiFamille(3) returns the row whose iFamille
        ''' is 3, or Nothing if there is none.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function FindByiFamille(ByVal iFamille As Short) As tbl_FamillesRow
            ' Find takes one value per primary-key column, so a one-element array is passed for
            ' the single key column.
            Return CType(Me.Rows.Find(New Object() {iFamille}),tbl_FamillesRow)
        End Function
        
        ''' <summary>
        ''' The base copy holds its own column objects, so InitVars re-reads them by name; without
        ''' it the clone's cached fields would stay wrong for its own columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_FamillesDataTable = CType(MyBase.Clone,tbl_FamillesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Called by the base class when it needs a fresh table (as in Clone), so the copy is this
        ''' typed class and not a plain DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_FamillesDataTable()
        End Function
        
        ''' <summary>
        ''' Binds the cached fields to columns that already exist. A lookup by a name the table
        ''' lacks yields Nothing, so a column renamed in InitClass must be renamed here too or its
        ''' typed accessor breaks.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columntFamille = MyBase.Columns("tFamille")
            Me.columniFamille = MyBase.Columns("iFamille")
            Me.columniGammeValeur = MyBase.Columns("iGammeValeur")
            Me.columniMatiereValeur = MyBase.Columns("iMatiereValeur")
            Me.columnsRemiseFournisseur = MyBase.Columns("sRemiseFournisseur")
        End Sub
        
        ''' <summary>
        ''' Builds the schema. The order of Columns.Add fixes each column's ordinal: tFamille 0,
        ''' iFamille 1, iGammeValeur 2, iMatiereValeur 3, sRemiseFournisseur 4.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columntFamille = New Global.System.Data.DataColumn("tFamille", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntFamille)
            Me.columniFamille = New Global.System.Data.DataColumn("iFamille", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniFamille)
            Me.columniGammeValeur = New Global.System.Data.DataColumn("iGammeValeur", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniGammeValeur)
            Me.columniMatiereValeur = New Global.System.Data.DataColumn("iMatiereValeur", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniMatiereValeur)
            Me.columnsRemiseFournisseur = New Global.System.Data.DataColumn("sRemiseFournisseur", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsRemiseFournisseur)
            ' The last argument True makes iFamille the table's primary key, which FindByiFamille
            ' depends on; adding a second row with an existing iFamille throws a
            ' ConstraintException.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columniFamille}, true))
            ' A tFamille value longer than 32 characters is rejected when it is assigned to the
            ' row.
            Me.columntFamille.MaxLength = 32
            ' The key may not be null, so a row with no iFamille is refused when added; Unique
            ' matches the constraint above.
            Me.columniFamille.AllowDBNull = false
            Me.columniFamille.Unique = true
        End Sub
        
        ''' <summary>
        ''' The row is detached until passed to Rows.Add; the cast holds because NewRow builds rows
        ''' through NewRowFromBuilder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newtbl_FamillesRow() As tbl_FamillesRow
            Return CType(Me.NewRow,tbl_FamillesRow)
        End Function
        
        ''' <summary>
        ''' The base table calls this for every row it creates, whether by NewRow or while loading
        ''' data, so every row in the table is a tbl_FamillesRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_FamillesRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base class which row type this table holds, so the row arrays it builds use
        ''' the typed class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_FamillesRow)
        End Function
        
        ''' <summary>
        ''' The base RowChanged event fires first, then the typed one; the check on the event's
        ''' backing field skips building event arguments when no handler is attached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tbl_FamillesRowChangedEvent) Is Nothing) Then
                RaiseEvent tbl_FamillesRowChanged(Me, New tbl_FamillesRowChangeEvent(CType(e.Row,tbl_FamillesRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Fires before the change is applied; e.Action tells handlers whether the row is being
        ''' added, changed, committed or rolled back.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tbl_FamillesRowChangingEvent) Is Nothing) Then
                RaiseEvent tbl_FamillesRowChanging(Me, New tbl_FamillesRowChangeEvent(CType(e.Row,tbl_FamillesRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Fires after deletion, when the row is marked Deleted, so handlers can no longer read its
        ''' current values.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tbl_FamillesRowDeletedEvent) Is Nothing) Then
                RaiseEvent tbl_FamillesRowDeleted(Me, New tbl_FamillesRowChangeEvent(CType(e.Row,tbl_FamillesRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Fires before deletion, while the row's current values can still be read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tbl_FamillesRowDeletingEvent) Is Nothing) Then
                RaiseEvent tbl_FamillesRowDeleting(Me, New tbl_FamillesRowChangeEvent(CType(e.Row,tbl_FamillesRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove drops the row outright instead of marking it Deleted, so unlike row.Delete
        ''' nothing remains to tell a data adapter about the deletion.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removetbl_FamillesRow(ByVal row As tbl_FamillesRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Describes this table type to XML serialization as a sequence of any XML Schema elements
        ''' (the inline schema) followed by a required diffgram element, with fixed attributes
        ''' naming the DataSet namespace and the table type. It also adds the DataSet's schema to xs
        ''' unless a byte-identical schema is already there.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A new DataSet is made only to read its Namespace and its serializable schema.
            Dim ds As VeloxTrfData = New VeloxTrfData()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' Zero to unbounded elements from the XML Schema namespace, processed laxly, hold the
            ' inline schema.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1 makes the diffgram element, which carries the row data, required;
            ' MaxOccurs stays at its default.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tbl_FamillesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' This schema is added to xs at the end unless an identical one is found below.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Only schemas under the same target namespace are candidates; if there are none, the
            ' schema is added straight away.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    ' Each candidate is written to s2 and compared with the DataSet schema in s1
                    ' byte by byte.
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is emptied for each candidate so bytes from the previous one do not
                        ' remain.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Streams of different length cannot match, so the byte comparison runs
                        ' only when lengths agree.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' The position test comes first, so ReadByte never reads past the end.
                            ' If both streams hold 100 bytes and differ at byte 40, the loop stops
                            ' with s1.Position at 41, not 100, so there is no match.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end means every byte matched; the type is returned
                            ' without adding a duplicate schema.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Runs on the early return as well as after the loop, so both streams are
                    ' always closed.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when no candidate matched or none existed.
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
        
        ''' <summary>
        ''' The cached column fields below are set by InitClass in the default constructor or by
        ''' InitVars after Clone or deserialization, and the typed column properties return them.
        ''' </summary>
        Private columntGamme As Global.System.Data.DataColumn
        
        Private columniGamme As Global.System.Data.DataColumn
        
        Private columniMatiereValeur As Global.System.Data.DataColumn
        
        Private columnsPlusValue As Global.System.Data.DataColumn
        
        Private columnsRemiseFournisseur As Global.System.Data.DataColumn
        
        Private columnsCoursDevise As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The table name is set first, then the columns and key are built inside the table's
        ''' BeginInit/EndInit initialization pair.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_Gammes"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies table-level settings from an existing table without creating columns, so the
        ''' cached fields stay Nothing until InitVars runs on a table that has them. table.DataSet
        ''' must not be Nothing, or the comparisons below throw a NullReferenceException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when the source table overrides
            ' its DataSet's value; otherwise they are left to follow the DataSet the new table
            ' joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by culture name through ToString.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' The base constructor restores the columns from serialized data, and InitVars binds the
        ''' cached fields to them by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' The column properties return the cached fields, for use in expressions, sorting or
        ''' binding; they give Nothing until InitClass or InitVars has run.
        ''' </summary>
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
        
        ''' <summary>
        ''' Rows.Count includes rows marked Deleted until changes are accepted; Browsable(False)
        ''' hides the property from designer property grids.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Index is zero-based and out-of-range values throw; the cast is valid because every row
        ''' is made by NewRowFromBuilder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_GammesRow
            Get
                Return CType(Me.Rows(index),tbl_GammesRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Each typed event is raised by the matching OnRow override after the base DataTable
        ''' event.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_GammesRowChanging As tbl_GammesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_GammesRowChanged As tbl_GammesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_GammesRowDeleting As tbl_GammesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_GammesRowDeleted As tbl_GammesRowChangeEventHandler
        
        ''' <summary>
        ''' The row should come from Newtbl_GammesRow and be detached; Rows.Add throws if it already
        ''' belongs to a table, breaks a constraint or has a null iGamme.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addtbl_GammesRow(ByVal row As tbl_GammesRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Values are placed by position in InitClass column order. For example
        ''' Addtbl_GammesRow("Std", 4, 2, 1.5, 0.1, 1.0) stores iGamme 4 and sCoursDevise 1.0, and a
        ''' second call with iGamme 4 throws a ConstraintException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addtbl_GammesRow(ByVal tGamme As String, ByVal iGamme As Short, ByVal iMatiereValeur As Short, ByVal sPlusValue As Single, ByVal sRemiseFournisseur As Single, ByVal sCoursDevise As Single) As tbl_GammesRow
            Dim rowtbl_GammesRow As tbl_GammesRow = CType(Me.NewRow,tbl_GammesRow)
            Dim columnValuesArray() As Object = New Object() {tGamme, iGamme, iMatiereValeur, sPlusValue, sRemiseFournisseur, sCoursDevise}
            ' ItemArray converts and checks each value, including the 32-character limit on
            ' tGamme, before the row is added.
            rowtbl_GammesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbl_GammesRow)
            Return rowtbl_GammesRow
        End Function
        
        ''' <summary>
        ''' Uses the primary key set in InitClass on iGamme and returns Nothing when no row matches.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByiGamme(ByVal iGamme As Short) As tbl_GammesRow
            Return CType(Me.Rows.Find(New Object() {iGamme}),tbl_GammesRow)
        End Function
        
        ''' <summary>
        ''' As for tbl_Familles, InitVars re-binds the cached fields to the clone's own columns by
        ''' name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_GammesDataTable = CType(MyBase.Clone,tbl_GammesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Lets the base class make a typed tbl_GammesDataTable when it copies this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_GammesDataTable()
        End Function
        
        ''' <summary>
        ''' A name missing from the table leaves its field Nothing, so these names must match the
        ''' ones used in InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columntGamme = MyBase.Columns("tGamme")
            Me.columniGamme = MyBase.Columns("iGamme")
            Me.columniMatiereValeur = MyBase.Columns("iMatiereValeur")
            Me.columnsPlusValue = MyBase.Columns("sPlusValue")
            Me.columnsRemiseFournisseur = MyBase.Columns("sRemiseFournisseur")
            Me.columnsCoursDevise = MyBase.Columns("sCoursDevise")
        End Sub
        
        ''' <summary>
        ''' Column order fixes ordinals 0 to 5 (tGamme, iGamme, iMatiereValeur, sPlusValue,
        ''' sRemiseFournisseur, sCoursDevise), which Addtbl_GammesRow relies on when it fills
        ''' ItemArray.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columntGamme = New Global.System.Data.DataColumn("tGamme", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntGamme)
            Me.columniGamme = New Global.System.Data.DataColumn("iGamme", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniGamme)
            Me.columniMatiereValeur = New Global.System.Data.DataColumn("iMatiereValeur", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniMatiereValeur)
            Me.columnsPlusValue = New Global.System.Data.DataColumn("sPlusValue", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsPlusValue)
            Me.columnsRemiseFournisseur = New Global.System.Data.DataColumn("sRemiseFournisseur", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsRemiseFournisseur)
            Me.columnsCoursDevise = New Global.System.Data.DataColumn("sCoursDevise", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsCoursDevise)
            ' True makes iGamme the primary key that FindByiGamme searches; a duplicate iGamme
            ' throws a ConstraintException when added.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columniGamme}, true))
            ' tGamme values over 32 characters are refused; iGamme may not be null and must be
            ' unique.
            Me.columntGamme.MaxLength = 32
            Me.columniGamme.AllowDBNull = false
            Me.columniGamme.Unique = true
        End Sub
        
        ''' <summary>
        ''' Returns a detached typed row that must be passed to Addtbl_GammesRow before it is part
        ''' of the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newtbl_GammesRow() As tbl_GammesRow
            Return CType(Me.NewRow,tbl_GammesRow)
        End Function
        
        ''' <summary>
        ''' Called for every row the table creates, so all its rows are tbl_GammesRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_GammesRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base class the row type so the row arrays it builds are typed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_GammesRow)
        End Function
        
        ''' <summary>
        ''' Typed handlers run after the base RowChanged event and only when at least one is
        ''' attached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tbl_GammesRowChangedEvent) Is Nothing) Then
                RaiseEvent tbl_GammesRowChanged(Me, New tbl_GammesRowChangeEvent(CType(e.Row,tbl_GammesRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised before the change is applied, with e.Action naming the kind of change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tbl_GammesRowChangingEvent) Is Nothing) Then
                RaiseEvent tbl_GammesRowChanging(Me, New tbl_GammesRowChangeEvent(CType(e.Row,tbl_GammesRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised after the row is marked Deleted, when its current values can no longer be read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tbl_GammesRowDeletedEvent) Is Nothing) Then
                RaiseEvent tbl_GammesRowDeleted(Me, New tbl_GammesRowChangeEvent(CType(e.Row,tbl_GammesRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Raised before deletion, while the row's values are still readable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tbl_GammesRowDeletingEvent) Is Nothing) Then
                RaiseEvent tbl_GammesRowDeleting(Me, New tbl_GammesRowChangeEvent(CType(e.Row,tbl_GammesRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
