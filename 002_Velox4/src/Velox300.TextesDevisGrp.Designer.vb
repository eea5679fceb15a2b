Option Strict Off
Option Explicit On

Partial Public Class Velox300
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_TextesDevisDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_TextesDevisRow)
        
        Private columntNomTexte As Global.System.Data.DataColumn
        
        Private columntDescription As Global.System.Data.DataColumn
        
        Private columnmEntete As Global.System.Data.DataColumn
        
        Private columnmAdresse As Global.System.Data.DataColumn
        
        Private columnmDate As Global.System.Data.DataColumn
        
        Private columnmRef As Global.System.Data.DataColumn
        
        Private columnmIntrod As Global.System.Data.DataColumn
        
        Private columnmNiv1deb As Global.System.Data.DataColumn
        
        Private columnmNiv1Cor As Global.System.Data.DataColumn
        
        Private columnmNiv1Clo As Global.System.Data.DataColumn
        
        Private columnmNiv1Rem As Global.System.Data.DataColumn
        
        Private columnmVar1Deb As Global.System.Data.DataColumn
        
        Private columnmVar1Cor As Global.System.Data.DataColumn
        
        Private columnmVar1Clo As Global.System.Data.DataColumn
        
        Private columnmNiv2cor As Global.System.Data.DataColumn
        
        Private columnmNiv2Rem As Global.System.Data.DataColumn
        
        Private columnmCloture As Global.System.Data.DataColumn
        
        Private columnmPolites As Global.System.Data.DataColumn
        
        Private columnmBasPage As Global.System.Data.DataColumn
        
        Private columnmEntet2 As Global.System.Data.DataColumn
        
        Private columnmBasPag2 As Global.System.Data.DataColumn
        
        Private columnmDessins As Global.System.Data.DataColumn
        
        Private columnmNiv1RemAP As Global.System.Data.DataColumn
        
        Private columnmNiv2RemAP As Global.System.Data.DataColumn
        
        Private columnmNiv3cor As Global.System.Data.DataColumn
        
        Private columnmNiv3Rem As Global.System.Data.DataColumn
        
        Private columnmNiv3RemAP As Global.System.Data.DataColumn
        
        Private columntLangue As Global.System.Data.DataColumn
        
        Private columnoExemplaires As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_TextesDevisRowDeleted As tbl_TextesDevisRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addtbl_TextesDevisRow(ByVal row As tbl_TextesDevisRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addtbl_TextesDevisRow( _
                    ByVal tNomTexte As String,  _
                    ByVal tDescription As String,  _
                    ByVal mEntete As String,  _
                    ByVal mAdresse As String,  _
                    ByVal mDate As String,  _
                    ByVal mRef As String,  _
                    ByVal mIntrod As String,  _
                    ByVal mNiv1deb As String,  _
                    ByVal mNiv1Cor As String,  _
                    ByVal mNiv1Clo As String,  _
                    ByVal mNiv1Rem As String,  _
                    ByVal mVar1Deb As String,  _
                    ByVal mVar1Cor As String,  _
                    ByVal mVar1Clo As String,  _
                    ByVal mNiv2cor As String,  _
                    ByVal mNiv2Rem As String,  _
                    ByVal mCloture As String,  _
                    ByVal mPolites As String,  _
                    ByVal mBasPage As String,  _
                    ByVal mEntet2 As String,  _
                    ByVal mBasPag2 As String,  _
                    ByVal mDessins As String,  _
                    ByVal mNiv1RemAP As String,  _
                    ByVal mNiv2RemAP As String,  _
                    ByVal mNiv3cor As String,  _
                    ByVal mNiv3Rem As String,  _
                    ByVal mNiv3RemAP As String,  _
                    ByVal tLangue As String,  _
                    ByVal oExemplaires As Byte) As tbl_TextesDevisRow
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
            Me.columntDescription.DefaultValue = CType("",String)
            Me.columntDescription.MaxLength = 255
            Me.columnmEntete.DefaultValue = CType("",String)
            Me.columnmEntete.MaxLength = 536870910
            Me.columnmAdresse.DefaultValue = CType("",String)
            Me.columnmAdresse.MaxLength = 536870910
            Me.columnmDate.DefaultValue = CType("",String)
            Me.columnmDate.MaxLength = 536870910
            Me.columnmRef.DefaultValue = CType("",String)
            Me.columnmRef.MaxLength = 536870910
            Me.columnmIntrod.DefaultValue = CType("",String)
            Me.columnmIntrod.MaxLength = 536870910
            Me.columnmNiv1deb.DefaultValue = CType("",String)
            Me.columnmNiv1deb.MaxLength = 536870910
            Me.columnmNiv1Cor.DefaultValue = CType("",String)
            Me.columnmNiv1Cor.MaxLength = 536870910
            Me.columnmNiv1Clo.DefaultValue = CType("",String)
            Me.columnmNiv1Clo.MaxLength = 536870910
            Me.columnmNiv1Rem.DefaultValue = CType("",String)
            Me.columnmNiv1Rem.MaxLength = 536870910
            Me.columnmVar1Deb.DefaultValue = CType("",String)
            Me.columnmVar1Deb.MaxLength = 536870910
            Me.columnmVar1Cor.DefaultValue = CType("",String)
            Me.columnmVar1Cor.MaxLength = 536870910
            Me.columnmVar1Clo.DefaultValue = CType("",String)
            Me.columnmVar1Clo.MaxLength = 536870910
            Me.columnmNiv2cor.DefaultValue = CType("",String)
            Me.columnmNiv2cor.MaxLength = 536870910
            Me.columnmNiv2Rem.DefaultValue = CType("",String)
            Me.columnmNiv2Rem.MaxLength = 536870910
            Me.columnmCloture.DefaultValue = CType("",String)
            Me.columnmCloture.MaxLength = 536870910
            Me.columnmPolites.DefaultValue = CType("",String)
            Me.columnmPolites.MaxLength = 536870910
            Me.columnmBasPage.DefaultValue = CType("",String)
            Me.columnmBasPage.MaxLength = 536870910
            Me.columnmEntet2.DefaultValue = CType("",String)
            Me.columnmEntet2.MaxLength = 536870910
            Me.columnmBasPag2.DefaultValue = CType("",String)
            Me.columnmBasPag2.MaxLength = 536870910
            Me.columnmDessins.DefaultValue = CType("",String)
            Me.columnmDessins.MaxLength = 536870910
            Me.columnmNiv1RemAP.DefaultValue = CType("",String)
            Me.columnmNiv1RemAP.MaxLength = 536870910
            Me.columnmNiv2RemAP.DefaultValue = CType("",String)
            Me.columnmNiv2RemAP.MaxLength = 536870910
            Me.columnmNiv3cor.DefaultValue = CType("",String)
            Me.columnmNiv3cor.MaxLength = 536870910
            Me.columnmNiv3Rem.DefaultValue = CType("",String)
            Me.columnmNiv3Rem.MaxLength = 536870910
            Me.columnmNiv3RemAP.DefaultValue = CType("",String)
            Me.columnmNiv3RemAP.MaxLength = 536870910
            Me.columntLangue.DefaultValue = CType("",String)
            Me.columntLangue.MaxLength = 1
            Me.columnoExemplaires.DefaultValue = CType(CType(0,Byte),Byte)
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tbl_TextesDevisRowDeletedEvent) Is Nothing) Then
                RaiseEvent tbl_TextesDevisRowDeleted(Me, New tbl_TextesDevisRowChangeEvent(CType(e.Row,tbl_TextesDevisRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tbl_TextesDevisRowDeletingEvent) Is Nothing) Then
                RaiseEvent tbl_TextesDevisRowDeleting(Me, New tbl_TextesDevisRowChangeEvent(CType(e.Row,tbl_TextesDevisRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removetbl_TextesDevisRow(ByVal row As tbl_TextesDevisRow)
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
            attribute2.FixedValue = "tbl_TextesDevisDataTable"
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
    Partial Public Class tbl_GrpDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_GrpRow)
        
        Private columnIdGrp As Global.System.Data.DataColumn
        
        Private columntNomGrp As Global.System.Data.DataColumn
        
        Private columnIdGrpParent As Global.System.Data.DataColumn
        
        Private columnoOrdre As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_Grp"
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
        Public ReadOnly Property IdGrpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdGrp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tNomGrpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntNomGrp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdGrpParentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdGrpParent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property oOrdreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoOrdre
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_GrpRow
            Get
                Return CType(Me.Rows(index),tbl_GrpRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_GrpRowChanging As tbl_GrpRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_GrpRowChanged As tbl_GrpRowChangeEventHandler
        
    End Class
    
End Class
