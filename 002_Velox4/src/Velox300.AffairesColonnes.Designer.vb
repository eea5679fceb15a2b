Option Strict Off
Option Explicit On

Partial Public Class Velox300
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_ClientsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_ClientsRow)

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columntAbrege = New Global.System.Data.DataColumn("tAbrege", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntAbrege)
            Me.columntNom = New Global.System.Data.DataColumn("tNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntNom)
            Me.columntAppellation = New Global.System.Data.DataColumn("tAppellation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntAppellation)
            Me.columntContact = New Global.System.Data.DataColumn("tContact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntContact)
            Me.columntTelephone = New Global.System.Data.DataColumn("tTelephone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntTelephone)
            Me.columntTeleFax = New Global.System.Data.DataColumn("tTeleFax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntTeleFax)
            Me.columntMobile = New Global.System.Data.DataColumn("tMobile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntMobile)
            Me.columntAdresse = New Global.System.Data.DataColumn("tAdresse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntAdresse)
            Me.columntAdresse_2 = New Global.System.Data.DataColumn("tAdresse_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntAdresse_2)
            Me.columntCodePostal = New Global.System.Data.DataColumn("tCodePostal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntCodePostal)
            Me.columntLocalite = New Global.System.Data.DataColumn("tLocalite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntLocalite)
            Me.columnsRemise = New Global.System.Data.DataColumn("sRemise", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsRemise)
            Me.columnsCoefficientVente = New Global.System.Data.DataColumn("sCoefficientVente", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsCoefficientVente)
            Me.columntReference_Externe = New Global.System.Data.DataColumn("tReference_Externe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntReference_Externe)
            Me.columntTel1 = New Global.System.Data.DataColumn("tTel1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntTel1)
            Me.columntTel2 = New Global.System.Data.DataColumn("tTel2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntTel2)
            Me.columntTel3 = New Global.System.Data.DataColumn("tTel3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntTel3)
            Me.columntTel4 = New Global.System.Data.DataColumn("tTel4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntTel4)
            Me.columntDivers_1 = New Global.System.Data.DataColumn("tDivers_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntDivers_1)
            Me.columntDivers_2 = New Global.System.Data.DataColumn("tDivers_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntDivers_2)
            Me.columntDivers_3 = New Global.System.Data.DataColumn("tDivers_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntDivers_3)
            Me.columntDivers_4 = New Global.System.Data.DataColumn("tDivers_4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntDivers_4)
            Me.columntEmail = New Global.System.Data.DataColumn("tEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntEmail)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columntAbrege}, true))
            Me.columntAbrege.AllowDBNull = false
            Me.columntAbrege.Unique = true
            Me.columntAbrege.DefaultValue = CType("",String)
            Me.columntAbrege.MaxLength = 25
            Me.columntNom.DefaultValue = CType("",String)
            Me.columntNom.MaxLength = 40
            Me.columntAppellation.DefaultValue = CType("",String)
            Me.columntAppellation.MaxLength = 40
            Me.columntContact.DefaultValue = CType("",String)
            Me.columntContact.MaxLength = 40
            Me.columntTelephone.DefaultValue = CType("",String)
            Me.columntTelephone.MaxLength = 20
            Me.columntTeleFax.DefaultValue = CType("",String)
            Me.columntTeleFax.MaxLength = 20
            Me.columntMobile.DefaultValue = CType("",String)
            Me.columntMobile.MaxLength = 20
            Me.columntAdresse.DefaultValue = CType("",String)
            Me.columntAdresse.MaxLength = 40
            Me.columntAdresse_2.DefaultValue = CType("",String)
            Me.columntAdresse_2.MaxLength = 40
            Me.columntCodePostal.DefaultValue = CType("",String)
            Me.columntCodePostal.MaxLength = 10
            Me.columntLocalite.DefaultValue = CType("",String)
            Me.columntLocalite.MaxLength = 40
            Me.columnsRemise.DefaultValue = CType(0,Single)
            Me.columnsCoefficientVente.DefaultValue = CType(0,Single)
            Me.columntReference_Externe.DefaultValue = CType("",String)
            Me.columntReference_Externe.MaxLength = 20
            Me.columntTel1.DefaultValue = CType("",String)
            Me.columntTel1.MaxLength = 20
            Me.columntTel2.DefaultValue = CType("",String)
            Me.columntTel2.MaxLength = 20
            Me.columntTel3.DefaultValue = CType("",String)
            Me.columntTel3.MaxLength = 20
            Me.columntTel4.DefaultValue = CType("",String)
            Me.columntTel4.MaxLength = 20
            Me.columntDivers_1.DefaultValue = CType("",String)
            Me.columntDivers_1.MaxLength = 40
            Me.columntDivers_2.DefaultValue = CType("",String)
            Me.columntDivers_2.MaxLength = 40
            Me.columntDivers_3.DefaultValue = CType("",String)
            Me.columntDivers_3.MaxLength = 40
            Me.columntDivers_4.DefaultValue = CType("",String)
            Me.columntDivers_4.MaxLength = 40
            Me.columntEmail.DefaultValue = CType("",String)
            Me.columntEmail.MaxLength = 536870910
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newtbl_ClientsRow() As tbl_ClientsRow
            Return CType(Me.NewRow,tbl_ClientsRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_ClientsRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_ClientsRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tbl_ClientsRowChangedEvent) Is Nothing) Then
                RaiseEvent tbl_ClientsRowChanged(Me, New tbl_ClientsRowChangeEvent(CType(e.Row,tbl_ClientsRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tbl_ClientsRowChangingEvent) Is Nothing) Then
                RaiseEvent tbl_ClientsRowChanging(Me, New tbl_ClientsRowChangeEvent(CType(e.Row,tbl_ClientsRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tbl_ClientsRowDeletedEvent) Is Nothing) Then
                RaiseEvent tbl_ClientsRowDeleted(Me, New tbl_ClientsRowChangeEvent(CType(e.Row,tbl_ClientsRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tbl_ClientsRowDeletingEvent) Is Nothing) Then
                RaiseEvent tbl_ClientsRowDeleting(Me, New tbl_ClientsRowChangeEvent(CType(e.Row,tbl_ClientsRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removetbl_ClientsRow(ByVal row As tbl_ClientsRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As Velox300 = New Velox300
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tbl_ClientsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    Partial Public Class tbl_AffairesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_AffairesRow)

        Private columnlNumero As Global.System.Data.DataColumn

        Private columnoEtat As Global.System.Data.DataColumn

        Private columntResponsable As Global.System.Data.DataColumn

        Private columndCreation As Global.System.Data.DataColumn

        Private columndModification As Global.System.Data.DataColumn

        Private columndDevis As Global.System.Data.DataColumn

        Private columnmDescription As Global.System.Data.DataColumn

        Private columntClient As Global.System.Data.DataColumn

        Private columntContact_Chantier As Global.System.Data.DataColumn

        Private columntAdresse1_Chantier As Global.System.Data.DataColumn

        Private columntAdresse2_Chantier As Global.System.Data.DataColumn

        Private columntCodePostal_Chantier As Global.System.Data.DataColumn

        Private columntLocalite_Chantier As Global.System.Data.DataColumn

        Private columntTel_Chantier As Global.System.Data.DataColumn

        Private columntFax_Chantier As Global.System.Data.DataColumn

        Private columntMobile_Chantier As Global.System.Data.DataColumn

        Private columntEmail_Chantier As Global.System.Data.DataColumn

        Private columntReference As Global.System.Data.DataColumn

        Private columntReference2 As Global.System.Data.DataColumn

        Private columnbATransferer As Global.System.Data.DataColumn

        Private columncurPrixBrut As Global.System.Data.DataColumn

        Private columncurPrixBrutRemisable As Global.System.Data.DataColumn

        Private columnsTauxRemise As Global.System.Data.DataColumn

        Private columncurMontantRemise As Global.System.Data.DataColumn

        Private columncurPrixNet As Global.System.Data.DataColumn

        Private columncurMontantTVA As Global.System.Data.DataColumn

        Private columnsTauxTVA As Global.System.Data.DataColumn

        Private columncurPrixTTC As Global.System.Data.DataColumn

        Private columnsTauxTPS As Global.System.Data.DataColumn

        Private columncurMontantTPS As Global.System.Data.DataColumn

        Private columnsTauxTVQ As Global.System.Data.DataColumn

        Private columncurMontantTVQ As Global.System.Data.DataColumn

        Private columncurAcompte As Global.System.Data.DataColumn

        Private columncurPrixAPayer As Global.System.Data.DataColumn

        Private columnoTypePrix As Global.System.Data.DataColumn

        Private columntDocument As Global.System.Data.DataColumn

        Private columnsCoefficientVente As Global.System.Data.DataColumn

        Private columniGammePreferee As Global.System.Data.DataColumn

        Private columniDecorPrefereLP As Global.System.Data.DataColumn

        Private columniDecorPrefereOPT As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_Affaires"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property lNumeroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlNumero
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property oEtatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoEtat
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tResponsableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntResponsable
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dCreationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndCreation
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dModificationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndModification
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dDevisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndDevis
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmDescription
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tClientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntClient
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tContact_ChantierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntContact_Chantier
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tAdresse1_ChantierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntAdresse1_Chantier
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tAdresse2_ChantierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntAdresse2_Chantier
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tCodePostal_ChantierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntCodePostal_Chantier
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tLocalite_ChantierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntLocalite_Chantier
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tTel_ChantierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntTel_Chantier
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tFax_ChantierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntFax_Chantier
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tMobile_ChantierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntMobile_Chantier
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tEmail_ChantierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntEmail_Chantier
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tReferenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntReference
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tReference2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columntReference2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property bATransfererColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbATransferer
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property curPrixBrutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncurPrixBrut
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property curPrixBrutRemisableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncurPrixBrutRemisable
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sTauxRemiseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTauxRemise
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property curMontantRemiseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncurMontantRemise
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property curPrixNetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncurPrixNet
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property curMontantTVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncurMontantTVA
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sTauxTVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTauxTVA
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property curPrixTTCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncurPrixTTC
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sTauxTPSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTauxTPS
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property curMontantTPSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncurMontantTPS
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sTauxTVQColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsTauxTVQ
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property curMontantTVQColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncurMontantTVQ
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property curAcompteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncurAcompte
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property curPrixAPayerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncurPrixAPayer
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property oTypePrixColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoTypePrix
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tDocumentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntDocument
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sCoefficientVenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsCoefficientVente
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property iGammePrefereeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniGammePreferee
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property iDecorPrefereLPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniDecorPrefereLP
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property iDecorPrefereOPTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniDecorPrefereOPT
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_AffairesRowChanging As tbl_AffairesRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_AffairesRowChanged As tbl_AffairesRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_AffairesRowDeleting As tbl_AffairesRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_AffairesRowDeleted As tbl_AffairesRowChangeEventHandler

    End Class

End Class
