Partial Public Class VeloxTrfData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_ArticlesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_ArticlesRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tbl_ArticlesRowChangedEvent) Is Nothing) Then
                RaiseEvent tbl_ArticlesRowChanged(Me, New tbl_ArticlesRowChangeEvent(CType(e.Row,tbl_ArticlesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tbl_ArticlesRowChangingEvent) Is Nothing) Then
                RaiseEvent tbl_ArticlesRowChanging(Me, New tbl_ArticlesRowChangeEvent(CType(e.Row,tbl_ArticlesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tbl_ArticlesRowDeletedEvent) Is Nothing) Then
                RaiseEvent tbl_ArticlesRowDeleted(Me, New tbl_ArticlesRowChangeEvent(CType(e.Row,tbl_ArticlesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tbl_ArticlesRowDeletingEvent) Is Nothing) Then
                RaiseEvent tbl_ArticlesRowDeleting(Me, New tbl_ArticlesRowChangeEvent(CType(e.Row,tbl_ArticlesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub Removetbl_ArticlesRow(ByVal row As tbl_ArticlesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tbl_TextesDevisRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_TextesDevis As tbl_TextesDevisDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_TextesDevis = CType(Me.Table,tbl_TextesDevisDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property tNomTexte() As String
            Get
                Return CType(Me(Me.tabletbl_TextesDevis.tNomTexteColumn),String)
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.tNomTexteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property tDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_TextesDevis.tDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tDescription' in table 'tbl_TextesDevis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.tDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property mEntete() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_TextesDevis.mEnteteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mEntete' in table 'tbl_TextesDevis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.mEnteteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property mAdresse() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_TextesDevis.mAdresseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mAdresse' in table 'tbl_TextesDevis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.mAdresseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property mDate() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_TextesDevis.mDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mDate' in table 'tbl_TextesDevis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.mDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property mRef() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_TextesDevis.mRefColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mRef' in table 'tbl_TextesDevis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.mRefColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property mIntrod() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_TextesDevis.mIntrodColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mIntrod' in table 'tbl_TextesDevis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.mIntrodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property mNiv1deb() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_TextesDevis.mNiv1debColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mNiv1deb' in table 'tbl_TextesDevis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.mNiv1debColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property mNiv1Cor() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_TextesDevis.mNiv1CorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mNiv1Cor' in table 'tbl_TextesDevis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.mNiv1CorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property mNiv1Clo() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_TextesDevis.mNiv1CloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mNiv1Clo' in table 'tbl_TextesDevis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.mNiv1CloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property mNiv1Rem() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_TextesDevis.mNiv1RemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mNiv1Rem' in table 'tbl_TextesDevis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.mNiv1RemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property mVar1Deb() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_TextesDevis.mVar1DebColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mVar1Deb' in table 'tbl_TextesDevis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.mVar1DebColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property mVar1Cor() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_TextesDevis.mVar1CorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mVar1Cor' in table 'tbl_TextesDevis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.mVar1CorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property mVar1Clo() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_TextesDevis.mVar1CloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mVar1Clo' in table 'tbl_TextesDevis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.mVar1CloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property mNiv2cor() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_TextesDevis.mNiv2corColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mNiv2cor' in table 'tbl_TextesDevis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.mNiv2corColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property mNiv2Rem() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_TextesDevis.mNiv2RemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mNiv2Rem' in table 'tbl_TextesDevis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.mNiv2RemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property mCloture() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_TextesDevis.mClotureColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mCloture' in table 'tbl_TextesDevis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.mClotureColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property mPolites() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_TextesDevis.mPolitesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mPolites' in table 'tbl_TextesDevis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.mPolitesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property mBasPage() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_TextesDevis.mBasPageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mBasPage' in table 'tbl_TextesDevis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.mBasPageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property mEntet2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_TextesDevis.mEntet2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mEntet2' in table 'tbl_TextesDevis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.mEntet2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property mBasPag2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_TextesDevis.mBasPag2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mBasPag2' in table 'tbl_TextesDevis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.mBasPag2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property mDessins() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_TextesDevis.mDessinsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mDessins' in table 'tbl_TextesDevis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.mDessinsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property mNiv1RemAP() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_TextesDevis.mNiv1RemAPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mNiv1RemAP' in table 'tbl_TextesDevis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.mNiv1RemAPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property mNiv2RemAP() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_TextesDevis.mNiv2RemAPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mNiv2RemAP' in table 'tbl_TextesDevis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.mNiv2RemAPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property mNiv3cor() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_TextesDevis.mNiv3corColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mNiv3cor' in table 'tbl_TextesDevis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.mNiv3corColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property mNiv3Rem() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_TextesDevis.mNiv3RemColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mNiv3Rem' in table 'tbl_TextesDevis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.mNiv3RemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property mNiv3RemAP() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_TextesDevis.mNiv3RemAPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mNiv3RemAP' in table 'tbl_TextesDevis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.mNiv3RemAPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property tLangue() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_TextesDevis.tLangueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tLangue' in table 'tbl_TextesDevis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.tLangueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property oExemplaires() As Byte
            Get
                Try 
                    Return CType(Me(Me.tabletbl_TextesDevis.oExemplairesColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'oExemplaires' in table 'tbl_TextesDevis' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_TextesDevis.oExemplairesColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
