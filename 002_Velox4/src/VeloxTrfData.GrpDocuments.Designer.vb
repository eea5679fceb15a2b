Partial Public Class VeloxTrfData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_GrpDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_GrpRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addtbl_GrpRow(ByVal row As tbl_GrpRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addtbl_GrpRow(ByVal IdGrp As Integer, ByVal tNomGrp As String, ByVal IdGrpParent As Integer, ByVal oOrdre As Byte) As tbl_GrpRow
            Dim rowtbl_GrpRow As tbl_GrpRow = CType(Me.NewRow,tbl_GrpRow)
            Dim columnValuesArray() As Object = New Object() {IdGrp, tNomGrp, IdGrpParent, oOrdre}
            rowtbl_GrpRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbl_GrpRow)
            Return rowtbl_GrpRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByIdGrp(ByVal IdGrp As Integer) As tbl_GrpRow
            Return CType(Me.Rows.Find(New Object() {IdGrp}),tbl_GrpRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_GrpDataTable = CType(MyBase.Clone,tbl_GrpDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_GrpDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIdGrp = MyBase.Columns("IdGrp")
            Me.columntNomGrp = MyBase.Columns("tNomGrp")
            Me.columnIdGrpParent = MyBase.Columns("IdGrpParent")
            Me.columnoOrdre = MyBase.Columns("oOrdre")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIdGrp = New Global.System.Data.DataColumn("IdGrp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdGrp)
            Me.columntNomGrp = New Global.System.Data.DataColumn("tNomGrp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntNomGrp)
            Me.columnIdGrpParent = New Global.System.Data.DataColumn("IdGrpParent", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdGrpParent)
            Me.columnoOrdre = New Global.System.Data.DataColumn("oOrdre", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoOrdre)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIdGrp}, true))
            Me.columnIdGrp.AllowDBNull = false
            Me.columnIdGrp.Unique = true
            Me.columntNomGrp.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newtbl_GrpRow() As tbl_GrpRow
            Return CType(Me.NewRow,tbl_GrpRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_GrpRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_GrpRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tbl_GrpRowChanged(Me, New tbl_GrpRowChangeEvent(CType(e.Row,tbl_GrpRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tbl_GrpRowChanging(Me, New tbl_GrpRowChangeEvent(CType(e.Row,tbl_GrpRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tbl_GrpRowDeleted(Me, New tbl_GrpRowChangeEvent(CType(e.Row,tbl_GrpRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tbl_GrpRowDeleting(Me, New tbl_GrpRowChangeEvent(CType(e.Row,tbl_GrpRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removetbl_GrpRow(ByVal row As tbl_GrpRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As VeloxTrfData = New VeloxTrfData()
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
            attribute2.FixedValue = "tbl_GrpDataTable"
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
    Partial Public Class tbl_DocumentsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_DocumentsRow)
        
        Private columnId As Global.System.Data.DataColumn
        
        Private columntNomDocument As Global.System.Data.DataColumn
        
        Private columntDescription As Global.System.Data.DataColumn
        
        Private columnoLangue As Global.System.Data.DataColumn
        
        Private columnoNbrExemplaire As Global.System.Data.DataColumn
        
        Private columntPolice As Global.System.Data.DataColumn
        
        Private columnsMargeHaut As Global.System.Data.DataColumn
        
        Private columnsMargeDroit As Global.System.Data.DataColumn
        
        Private columnsMargeBas As Global.System.Data.DataColumn
        
        Private columnsMargeGauche As Global.System.Data.DataColumn
        
        Private columntNomSociete As Global.System.Data.DataColumn
        
        Private columntAdresse As Global.System.Data.DataColumn
        
        Private columntCodePostal As Global.System.Data.DataColumn
        
        Private columntLocalite As Global.System.Data.DataColumn
        
        Private columntTelephone As Global.System.Data.DataColumn
        
        Private columntFax As Global.System.Data.DataColumn
        
        Private columntEmail As Global.System.Data.DataColumn
        
        Private columntSiteWeb As Global.System.Data.DataColumn
        
        Private columntLogo As Global.System.Data.DataColumn
        
        Private columntNomSignataire As Global.System.Data.DataColumn
        
        Private columnbUtiliserRespDossier As Global.System.Data.DataColumn
        
        Private columnoTypeEntetePage1 As Global.System.Data.DataColumn
        
        Private columniBordBasEntetePage1 As Global.System.Data.DataColumn
        
        Private columnoTypeEntetePageSuivante As Global.System.Data.DataColumn
        
        Private columntEntetePageSuivanteRTF As Global.System.Data.DataColumn
        
        Private columniBordEntetePageSuivante As Global.System.Data.DataColumn
        
        Private columnoTypeIntro As Global.System.Data.DataColumn
        
        Private columniBordBasIntro As Global.System.Data.DataColumn
        
        Private columnbIntroSautPageApres As Global.System.Data.DataColumn
        
        Private columntIntroRTF As Global.System.Data.DataColumn
        
        Private columnoIntroResume As Global.System.Data.DataColumn
        
        Private columniBordBasResume As Global.System.Data.DataColumn
        
        Private columnbResumeSautPageApres As Global.System.Data.DataColumn
        
        Private columnoTypeCorps As Global.System.Data.DataColumn
        
        Private columniBordHautCorps As Global.System.Data.DataColumn
        
        Private columniBordDroitCorps As Global.System.Data.DataColumn
        
        Private columniBordBasCorps As Global.System.Data.DataColumn
        
        Private columniBordGaucheCorps As Global.System.Data.DataColumn
        
        Private columnbCorpsSautPageApres As Global.System.Data.DataColumn
        
        Private columnoTypeCloture As Global.System.Data.DataColumn
        
        Private columniBordHautCloture As Global.System.Data.DataColumn
        
        Private columnbClotureSautPageApres As Global.System.Data.DataColumn
        
        Private columntClotureRTF As Global.System.Data.DataColumn
        
        Private columnoTypeDessinAnnexe As Global.System.Data.DataColumn
        
        Private columnbDessinAnnexeSautPageApres As Global.System.Data.DataColumn
        
        Private columnoTypeAttestation As Global.System.Data.DataColumn
        
        Private columntAttestationRTF As Global.System.Data.DataColumn
        
        Private columnoTypeBasPage1 As Global.System.Data.DataColumn
        
        Private columntBasPage1RTF As Global.System.Data.DataColumn
        
        Private columniBordBasPage1 As Global.System.Data.DataColumn
        
        Private columnoTypeBasPageSuivante As Global.System.Data.DataColumn
        
        Private columntBasPageSuivanteRTF As Global.System.Data.DataColumn
        
        Private columniBordHautPagSuivante As Global.System.Data.DataColumn
        
        Private columntCheminFichierMRT As Global.System.Data.DataColumn
        
        Private columntTypeMiseEnPage As Global.System.Data.DataColumn
        
        Private columnoTypeResume As Global.System.Data.DataColumn
        
        Private columntTitreSignataire As Global.System.Data.DataColumn
        
        Private columntResumeDebutRTF As Global.System.Data.DataColumn
        
        Private columniEchelleDessin As Global.System.Data.DataColumn
        
        Private columnbCoteDessin As Global.System.Data.DataColumn
        
        Private columnsLargeurMax As Global.System.Data.DataColumn
        
        Private columnsHauteurMax As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_Documents"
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
        Public ReadOnly Property IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tNomDocumentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntNomDocument
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property oLangueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoLangue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property oNbrExemplaireColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoNbrExemplaire
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tPoliceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntPolice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sMargeHautColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsMargeHaut
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sMargeDroitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsMargeDroit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sMargeBasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsMargeBas
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property sMargeGaucheColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsMargeGauche
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tNomSocieteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntNomSociete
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
        Public ReadOnly Property tTelephoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntTelephone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tFaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntFax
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tSiteWebColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntSiteWeb
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tLogoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntLogo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tNomSignataireColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntNomSignataire
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property bUtiliserRespDossierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbUtiliserRespDossier
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property oTypeEntetePage1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnoTypeEntetePage1
            End Get
        End Property
        
    End Class
    
End Class
