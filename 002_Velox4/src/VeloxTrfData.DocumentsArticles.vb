' Defines two typed tables nested in the VeloxTrfData DataSet. tbl_DocumentsDataTable builds its
' String, Byte, Short, Single and Boolean columns in InitClass and makes the integer Id column its
' primary key. It creates and removes rows of its own typed row class and re-raises each base row
' event as a typed event once the base handler has run. Its shared GetTypedTableSchema describes
' the table for XML serialization and adds the DataSet schema to the caller's set unless an
' identical copy is already there. tbl_ArticlesDataTable keeps one private DataColumn field per
' column and exposes each through a read-only property, with constructors that either name a new
' table or copy settings from an existing one.
Partial Public Class VeloxTrfData
    Inherits DataSet

    Partial Public Class tbl_DocumentsDataTable
        Inherits TypedTableBase(Of tbl_DocumentsRow)

        ''' <summary>
        ''' Creates every column with an explicit type and adds it to Columns in this order, so each
        ''' column's ordinal is its position here: Id is 0, tNomDocument 1, tDescription 2, and
        ''' moving a line shifts every later ordinal. In this method the name prefix matches the
        ''' type: t is String, o is Byte, i is Short, s is Single and b is Boolean. Constraints and
        ''' length caps come only after all columns exist, because a constraint can only refer to a
        ''' column already in the table.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            ' Id is the only column made non-nullable and unique below; every other column accepts
            ' DBNull.
            Me.columnId = New DataColumn("Id", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId)
            Me.columntNomDocument = New DataColumn("tNomDocument", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntNomDocument)
            Me.columntDescription = New DataColumn("tDescription", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntDescription)
            ' Byte columns such as oLangue hold only 0 to 255, so storing a value such as 256
            ' fails and codes kept here must stay in that range.
            Me.columnoLangue = New DataColumn("oLangue", GetType(Byte), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoLangue)
            Me.columnoNbrExemplaire = New DataColumn("oNbrExemplaire", GetType(Byte), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoNbrExemplaire)
            Me.columntPolice = New DataColumn("tPolice", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntPolice)
            ' The margin columns are Single and keep fractional values such as 1.5, whereas the
            ' Short columns further down hold whole numbers from -32768 to 32767.
            Me.columnsMargeHaut = New DataColumn("sMargeHaut", GetType(Single), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsMargeHaut)
            Me.columnsMargeDroit = New DataColumn("sMargeDroit", GetType(Single), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsMargeDroit)
            Me.columnsMargeBas = New DataColumn("sMargeBas", GetType(Single), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsMargeBas)
            Me.columnsMargeGauche = New DataColumn("sMargeGauche", GetType(Single), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsMargeGauche)
            Me.columntNomSociete = New DataColumn("tNomSociete", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntNomSociete)
            Me.columntAdresse = New DataColumn("tAdresse", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntAdresse)
            Me.columntCodePostal = New DataColumn("tCodePostal", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntCodePostal)
            Me.columntLocalite = New DataColumn("tLocalite", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntLocalite)
            Me.columntTelephone = New DataColumn("tTelephone", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntTelephone)
            Me.columntFax = New DataColumn("tFax", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntFax)
            Me.columntEmail = New DataColumn("tEmail", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntEmail)
            Me.columntSiteWeb = New DataColumn("tSiteWeb", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntSiteWeb)
            Me.columntLogo = New DataColumn("tLogo", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntLogo)
            Me.columntNomSignataire = New DataColumn("tNomSignataire", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntNomSignataire)
            ' No DefaultValue is set on any column here, so a Boolean flag that is never assigned
            ' reads as DBNull rather than False.
            Me.columnbUtiliserRespDossier = New DataColumn("bUtiliserRespDossier", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbUtiliserRespDossier)
            Me.columnoTypeEntetePage1 = New DataColumn("oTypeEntetePage1", GetType(Byte), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoTypeEntetePage1)
            Me.columniBordBasEntetePage1 = New DataColumn("iBordBasEntetePage1", GetType(Short), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniBordBasEntetePage1)
            Me.columnoTypeEntetePageSuivante = New DataColumn("oTypeEntetePageSuivante", GetType(Byte), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoTypeEntetePageSuivante)
            Me.columntEntetePageSuivanteRTF = New DataColumn("tEntetePageSuivanteRTF", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntEntetePageSuivanteRTF)
            Me.columniBordEntetePageSuivante = New DataColumn("iBordEntetePageSuivante", GetType(Short), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniBordEntetePageSuivante)
            Me.columnoTypeIntro = New DataColumn("oTypeIntro", GetType(Byte), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoTypeIntro)
            Me.columniBordBasIntro = New DataColumn("iBordBasIntro", GetType(Short), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniBordBasIntro)
            Me.columnbIntroSautPageApres = New DataColumn("bIntroSautPageApres", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbIntroSautPageApres)
            Me.columntIntroRTF = New DataColumn("tIntroRTF", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntIntroRTF)
            Me.columnoIntroResume = New DataColumn("oIntroResume", GetType(Byte), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoIntroResume)
            Me.columniBordBasResume = New DataColumn("iBordBasResume", GetType(Short), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniBordBasResume)
            Me.columnbResumeSautPageApres = New DataColumn("bResumeSautPageApres", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbResumeSautPageApres)
            Me.columnoTypeCorps = New DataColumn("oTypeCorps", GetType(Byte), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoTypeCorps)
            Me.columniBordHautCorps = New DataColumn("iBordHautCorps", GetType(Short), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniBordHautCorps)
            Me.columniBordDroitCorps = New DataColumn("iBordDroitCorps", GetType(Short), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniBordDroitCorps)
            Me.columniBordBasCorps = New DataColumn("iBordBasCorps", GetType(Short), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniBordBasCorps)
            Me.columniBordGaucheCorps = New DataColumn("iBordGaucheCorps", GetType(Short), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniBordGaucheCorps)
            Me.columnbCorpsSautPageApres = New DataColumn("bCorpsSautPageApres", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbCorpsSautPageApres)
            Me.columnoTypeCloture = New DataColumn("oTypeCloture", GetType(Byte), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoTypeCloture)
            Me.columniBordHautCloture = New DataColumn("iBordHautCloture", GetType(Short), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniBordHautCloture)
            Me.columnbClotureSautPageApres = New DataColumn("bClotureSautPageApres", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbClotureSautPageApres)
            Me.columntClotureRTF = New DataColumn("tClotureRTF", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntClotureRTF)
            Me.columnoTypeDessinAnnexe = New DataColumn("oTypeDessinAnnexe", GetType(Byte), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoTypeDessinAnnexe)
            Me.columnbDessinAnnexeSautPageApres = New DataColumn("bDessinAnnexeSautPageApres", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbDessinAnnexeSautPageApres)
            Me.columnoTypeAttestation = New DataColumn("oTypeAttestation", GetType(Byte), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoTypeAttestation)
            Me.columntAttestationRTF = New DataColumn("tAttestationRTF", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntAttestationRTF)
            Me.columnoTypeBasPage1 = New DataColumn("oTypeBasPage1", GetType(Byte), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoTypeBasPage1)
            Me.columntBasPage1RTF = New DataColumn("tBasPage1RTF", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntBasPage1RTF)
            Me.columniBordBasPage1 = New DataColumn("iBordBasPage1", GetType(Short), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniBordBasPage1)
            Me.columnoTypeBasPageSuivante = New DataColumn("oTypeBasPageSuivante", GetType(Byte), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoTypeBasPageSuivante)
            Me.columntBasPageSuivanteRTF = New DataColumn("tBasPageSuivanteRTF", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntBasPageSuivanteRTF)
            Me.columniBordHautPagSuivante = New DataColumn("iBordHautPagSuivante", GetType(Short), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniBordHautPagSuivante)
            Me.columntCheminFichierMRT = New DataColumn("tCheminFichierMRT", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntCheminFichierMRT)
            Me.columntTypeMiseEnPage = New DataColumn("tTypeMiseEnPage", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntTypeMiseEnPage)
            Me.columnoTypeResume = New DataColumn("oTypeResume", GetType(Byte), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoTypeResume)
            Me.columntTitreSignataire = New DataColumn("tTitreSignataire", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntTitreSignataire)
            Me.columntResumeDebutRTF = New DataColumn("tResumeDebutRTF", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntResumeDebutRTF)
            Me.columniEchelleDessin = New DataColumn("iEchelleDessin", GetType(Short), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniEchelleDessin)
            Me.columnbCoteDessin = New DataColumn("bCoteDessin", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbCoteDessin)
            Me.columnsLargeurMax = New DataColumn("sLargeurMax", GetType(Single), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsLargeurMax)
            Me.columnsHauteurMax = New DataColumn("sHauteurMax", GetType(Single), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsHauteurMax)
            ' Passing True makes this constraint the table's primary key on Id. Rows.Find can then
            ' look rows up by Id, and adding a second row with the same Id raises a
            ' ConstraintException.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnId}, True))
            ' These two settings restate what the primary-key constraint already enforces: a row
            ' with a null Id or a repeated Id is rejected.
            Me.columnId.AllowDBNull = False
            Me.columnId.Unique = True
            ' MaxLength caps the string length, and assigning a longer value throws. A
            ' 33-character tNomDocument is refused, while one of 32 characters is accepted.
            Me.columntNomDocument.MaxLength = 32
            ' tDescription and the RTF, logo and path columns get a far larger cap than the
            ' 255-character text columns. Only String columns receive a cap; the numeric and
            ' Boolean columns keep the default of no limit.
            Me.columntDescription.MaxLength = 536870910
            Me.columntPolice.MaxLength = 255
            Me.columntNomSociete.MaxLength = 255
            Me.columntAdresse.MaxLength = 255
            Me.columntCodePostal.MaxLength = 255
            Me.columntLocalite.MaxLength = 255
            Me.columntTelephone.MaxLength = 255
            Me.columntFax.MaxLength = 255
            Me.columntEmail.MaxLength = 255
            Me.columntSiteWeb.MaxLength = 255
            Me.columntLogo.MaxLength = 536870910
            Me.columntNomSignataire.MaxLength = 255
            Me.columntEntetePageSuivanteRTF.MaxLength = 536870910
            Me.columntIntroRTF.MaxLength = 536870910
            Me.columntClotureRTF.MaxLength = 536870910
            Me.columntAttestationRTF.MaxLength = 536870910
            Me.columntBasPage1RTF.MaxLength = 536870910
            Me.columntBasPageSuivanteRTF.MaxLength = 536870910
            Me.columntCheminFichierMRT.MaxLength = 536870910
            Me.columntTypeMiseEnPage.MaxLength = 255
            Me.columntTitreSignataire.MaxLength = 255
            Me.columntResumeDebutRTF.MaxLength = 536870910
        End Sub

        ''' <summary>
        ''' NewRow goes through the NewRowFromBuilder override below, so the cast succeeds. The row
        ''' that comes back follows this table's schema but stays detached until it is added to
        ''' Rows, and the Id constraint is checked only at that point.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function Newtbl_DocumentsRow() As tbl_DocumentsRow
            Return CType(Me.NewRow, tbl_DocumentsRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Makes the base DataTable build a tbl_DocumentsRow for each row it creates, including
            ' rows loaded by Fill, Load or ReadXml. This is what lets Newtbl_DocumentsRow and the
            ' event overrides cast rows without checking.
            Return New tbl_DocumentsRow(builder)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As System.Type
            ' Tells the base DataTable which type to use when it builds typed row arrays, such as
            ' the arrays that Select returns.
            Return GetType(tbl_DocumentsRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            ' The base call runs first, so plain RowChanged handlers see the change before typed
            ' handlers do. The typed event argument is built only when the backing delegate has a
            ' subscriber.
            MyBase.OnRowChanged(e)
            If (Not (Me.tbl_DocumentsRowChangedEvent) Is Nothing) Then
                RaiseEvent tbl_DocumentsRowChanged(Me, New tbl_DocumentsRowChangeEvent(CType(e.Row, tbl_DocumentsRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            ' Raised before the change is committed. An exception thrown by a handler propagates
            ' out of the add or edit that caused it, and that operation does not complete.
            MyBase.OnRowChanging(e)
            If (Not (Me.tbl_DocumentsRowChangingEvent) Is Nothing) Then
                RaiseEvent tbl_DocumentsRowChanging(Me, New tbl_DocumentsRowChangeEvent(CType(e.Row, tbl_DocumentsRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            ' Raised once the row is marked deleted. e.Row is still the typed row, but reading its
            ' current values throws, because a deleted row has no current version.
            MyBase.OnRowDeleted(e)
            If (Not (Me.tbl_DocumentsRowDeletedEvent) Is Nothing) Then
                RaiseEvent tbl_DocumentsRowDeleted(Me, New tbl_DocumentsRowChangeEvent(CType(e.Row, tbl_DocumentsRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            ' Raised before the delete is applied, so handlers can still read the row's values
            ' here, unlike in the Deleted event.
            MyBase.OnRowDeleting(e)
            If (Not (Me.tbl_DocumentsRowDeletingEvent) Is Nothing) Then
                RaiseEvent tbl_DocumentsRowDeleting(Me, New tbl_DocumentsRowChangeEvent(CType(e.Row, tbl_DocumentsRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub Removetbl_DocumentsRow(ByVal row As tbl_DocumentsRow)
            ' Rows.Remove takes the row out of the collection outright instead of marking it
            ' Deleted, so no delete is left pending for a later update against a data source. Call
            ' the row's Delete method when the removal must be saved.
            Me.Rows.Remove(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            ' Builds a complex type in which elements from the XML Schema namespace may appear
            ' zero or more times, followed by one required element from the diffgram namespace.
            ' Fixed namespace and tableTypeName attributes identify which DataSet and which table
            ' the type stands for.
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            ' A fresh VeloxTrfData is created only to read its Namespace and its serializable
            ' schema; it holds none of the caller's rows.
            Dim ds As VeloxTrfData = New VeloxTrfData()
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue is the value XmlSchemaParticle uses for an unbounded maxOccurs.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1, together with the default MaxOccurs of 1, requires exactly one diffgram
            ' element.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tbl_DocumentsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The DataSet schema is added to xs only when no schema already there under the same
            ' target namespace serializes to the same bytes. Adding a duplicate could clash when
            ' the set is compiled.
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    ' Each schema in xs under that target namespace is a candidate, and the method
                    ' returns at the first one whose serialized bytes match dsSchema's.
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, System.Xml.Schema.XmlSchema)
                        ' s2 is reused for each candidate, so it is truncated first. Otherwise
                        ' bytes from an earlier, longer candidate would remain after the new
                        ' write.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Streams of different lengths cannot match, so the byte walk is skipped
                        ' for them. Both positions are rewound because Write leaves them at the
                        ' end.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            ' Reads one byte from each stream per step and stops at the end of s1
                            ' or at the first unequal pair. With 3-byte streams that differ at
                            ' index 1, bytes 0 and 1 are read, the loop ends at position 2, and
                            ' the candidate is rejected.
                            Do While ((s1.Position <> s1.Length) AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            ' Reaching the end of s1 counts as a match. Two empty streams match at
                            ' once, because the loop never runs and both positions are 0.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    ' The Finally block also runs on the early Return above, so both memory
                    ' streams are closed on every path out of the Try.
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' Reached when xs has no schema for that target namespace or no candidate matched, so
            ' the schema is added before the type is returned.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <System.Serializable(), _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class tbl_ArticlesDataTable
        Inherits TypedTableBase(Of tbl_ArticlesRow)

        ''' <summary>
        ''' Each private field holds one DataColumn of tbl_Articles and is exposed through the
        ''' read-only property named after it with Column appended. A field is Nothing until it is
        ''' assigned, and its property then returns Nothing too.
        ''' </summary>
        Private columntReference As DataColumn

        Private columnmDescription As DataColumn

        Private columniMatiere As DataColumn

        Private columniImprDev As DataColumn

        Private columniGamme As DataColumn

        Private columniFamille As DataColumn

        Private columniCouleur As DataColumn

        Private columniUtilisation As DataColumn

        Private columniDimensions As DataColumn

        Private columnlLMin As DataColumn

        Private columnlLMax As DataColumn

        Private columniLPas As DataColumn

        Private columnlHMin As DataColumn

        Private columnlHMax As DataColumn

        Private columniHPas As DataColumn

        Private columntDessin As DataColumn

        Private columnsLargeur As DataColumn

        Private columnsForfait As DataColumn

        Private columnsHauteur As DataColumn

        Private columnsLongueur As DataColumn

        Private columnsPerimetre As DataColumn

        Private columnsSurface As DataColumn

        Private columnmGrille As DataColumn

        Private columntFichGrille As DataColumn

        Private columntFichGrilleComplet As DataColumn

        Private columntFormatFichGrille As DataColumn

        Private columnbNonRemise As DataColumn

        Private columnoFournisseur As DataColumn

        Private columniComplementLargeur As DataColumn

        Private columniComplementHauteur As DataColumn

        Private columnmArticlesLIES As DataColumn

        Private columniGammeCompatible As DataColumn

        Private columniMatiereCompatible As DataColumn

        Private columniFamilleCompatible As DataColumn

        Private columniLargeurMinimum As DataColumn

        Private columniLargeurMaximum As DataColumn

        Private columniHauteurMinimum As DataColumn

        Private columniHauteurMaximum As DataColumn

        Private columnoCodeRegroupement As DataColumn

        Private columnbPasExact As DataColumn

        Private columnPtrIdGrp As DataColumn

        Private columntImage As DataColumn

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            ' TableName is set before InitClass, so the table carries its name while its columns
            ' are built. BeginInit and EndInit bracket InitClass so the base DataTable can finish
            ' its setup, such as constraints added during initialization, at EndInit.
            MyBase.New()
            Me.TableName = "tbl_Articles"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal table As DataTable)
            ' Copies table-level settings from an existing table, but not its columns or rows.
            ' table.DataSet must not be Nothing, because each comparison reads it.
            MyBase.New()
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only where the source table differs
            ' from its own DataSet, so matching values keep following whichever DataSet this table
            ' later joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by culture name, so a source table in en-US inside an fr-FR
            ' DataSet has its Locale copied.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Used on deserialization. The base constructor restores the table from info, and this
            ' path calls InitVars instead of InitClass and without BeginInit or EndInit.
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property tReferenceColumn() As DataColumn
            Get
                ' Returns the field as it stands, without checking. Indexing a row with this
                ' property fails while the field is still Nothing.
                Return Me.columntReference
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property mDescriptionColumn() As DataColumn
            Get
                ' Each Column property returns the DataColumn object itself, so callers that index
                ' rows with it keep working if the column's name string changes, unlike lookups by
                ' name.
                Return Me.columnmDescription
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property iMatiereColumn() As DataColumn
            Get
                ' Callers receive the live column object, so changing settings on it, such as
                ' MaxLength or AllowDBNull, changes them for the whole table.
                Return Me.columniMatiere
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property iImprDevColumn() As DataColumn
            Get
                Return Me.columniImprDev
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property iGammeColumn() As DataColumn
            Get
                Return Me.columniGamme
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property iFamilleColumn() As DataColumn
            Get
                Return Me.columniFamille
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property iCouleurColumn() As DataColumn
            Get
                Return Me.columniCouleur
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property iUtilisationColumn() As DataColumn
            Get
                Return Me.columniUtilisation
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property iDimensionsColumn() As DataColumn
            Get
                Return Me.columniDimensions
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property lLMinColumn() As DataColumn
            Get
                ' The property has no setter, so callers can read the column but never replace
                ' which DataColumn the field holds.
                Return Me.columnlLMin
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property lLMaxColumn() As DataColumn
            Get
                Return Me.columnlLMax
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property iLPasColumn() As DataColumn
            Get
                Return Me.columniLPas
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property lHMinColumn() As DataColumn
            Get
                Return Me.columnlHMin
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property lHMaxColumn() As DataColumn
            Get
                Return Me.columnlHMax
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property iHPasColumn() As DataColumn
            Get
                Return Me.columniHPas
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property tDessinColumn() As DataColumn
            Get
                Return Me.columntDessin
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property sLargeurColumn() As DataColumn
            Get
                ' Like the other accessors, this one adds no validation of its own, so any rule on
                ' sLargeur comes only from the settings on its DataColumn.
                Return Me.columnsLargeur
            End Get
        End Property

    End Class

End Class
