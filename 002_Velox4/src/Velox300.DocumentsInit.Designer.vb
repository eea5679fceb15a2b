Partial Public Class Velox300
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tbl_DocumentsDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_DocumentsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId)
            Me.columntNomDocument = New Global.System.Data.DataColumn("tNomDocument", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntNomDocument)
            Me.columntDescription = New Global.System.Data.DataColumn("tDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntDescription)
            Me.columnoLangue = New Global.System.Data.DataColumn("oLangue", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoLangue)
            Me.columnoNbrExemplaire = New Global.System.Data.DataColumn("oNbrExemplaire", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoNbrExemplaire)
            Me.columntPolice = New Global.System.Data.DataColumn("tPolice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntPolice)
            Me.columnsMargeHaut = New Global.System.Data.DataColumn("sMargeHaut", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsMargeHaut)
            Me.columnsMargeDroit = New Global.System.Data.DataColumn("sMargeDroit", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsMargeDroit)
            Me.columnsMargeBas = New Global.System.Data.DataColumn("sMargeBas", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsMargeBas)
            Me.columnsMargeGauche = New Global.System.Data.DataColumn("sMargeGauche", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsMargeGauche)
            Me.columntNomSociete = New Global.System.Data.DataColumn("tNomSociete", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntNomSociete)
            Me.columntAdresse = New Global.System.Data.DataColumn("tAdresse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntAdresse)
            Me.columntCodePostal = New Global.System.Data.DataColumn("tCodePostal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntCodePostal)
            Me.columntLocalite = New Global.System.Data.DataColumn("tLocalite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntLocalite)
            Me.columntTelephone = New Global.System.Data.DataColumn("tTelephone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntTelephone)
            Me.columntFax = New Global.System.Data.DataColumn("tFax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntFax)
            Me.columntEmail = New Global.System.Data.DataColumn("tEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntEmail)
            Me.columntSiteWeb = New Global.System.Data.DataColumn("tSiteWeb", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntSiteWeb)
            Me.columntLogo = New Global.System.Data.DataColumn("tLogo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntLogo)
            Me.columntNomSignataire = New Global.System.Data.DataColumn("tNomSignataire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntNomSignataire)
            Me.columnbUtiliserRespDossier = New Global.System.Data.DataColumn("bUtiliserRespDossier", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbUtiliserRespDossier)
            Me.columnoTypeEntetePage1 = New Global.System.Data.DataColumn("oTypeEntetePage1", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoTypeEntetePage1)
            Me.columniBordBasEntetePage1 = New Global.System.Data.DataColumn("iBordBasEntetePage1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniBordBasEntetePage1)
            Me.columnoTypeEntetePageSuivante = New Global.System.Data.DataColumn("oTypeEntetePageSuivante", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoTypeEntetePageSuivante)
            Me.columntEntetePageSuivanteRTF = New Global.System.Data.DataColumn("tEntetePageSuivanteRTF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntEntetePageSuivanteRTF)
            Me.columniBordEntetePageSuivante = New Global.System.Data.DataColumn("iBordEntetePageSuivante", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniBordEntetePageSuivante)
            Me.columnoTypeIntro = New Global.System.Data.DataColumn("oTypeIntro", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoTypeIntro)
            Me.columniBordBasIntro = New Global.System.Data.DataColumn("iBordBasIntro", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniBordBasIntro)
            Me.columnbIntroSautPageApres = New Global.System.Data.DataColumn("bIntroSautPageApres", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbIntroSautPageApres)
            Me.columntIntroRTF = New Global.System.Data.DataColumn("tIntroRTF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntIntroRTF)
            Me.columnoIntroResume = New Global.System.Data.DataColumn("oIntroResume", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoIntroResume)
            Me.columniBordBasResume = New Global.System.Data.DataColumn("iBordBasResume", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniBordBasResume)
            Me.columnbResumeSautPageApres = New Global.System.Data.DataColumn("bResumeSautPageApres", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbResumeSautPageApres)
            Me.columnoTypeCorps = New Global.System.Data.DataColumn("oTypeCorps", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoTypeCorps)
            Me.columniBordHautCorps = New Global.System.Data.DataColumn("iBordHautCorps", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniBordHautCorps)
            Me.columniBordDroitCorps = New Global.System.Data.DataColumn("iBordDroitCorps", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniBordDroitCorps)
            Me.columniBordBasCorps = New Global.System.Data.DataColumn("iBordBasCorps", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniBordBasCorps)
            Me.columniBordGaucheCorps = New Global.System.Data.DataColumn("iBordGaucheCorps", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniBordGaucheCorps)
            Me.columnbCorpsSautPageApres = New Global.System.Data.DataColumn("bCorpsSautPageApres", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbCorpsSautPageApres)
            Me.columnoTypeCloture = New Global.System.Data.DataColumn("oTypeCloture", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoTypeCloture)
            Me.columniBordHautCloture = New Global.System.Data.DataColumn("iBordHautCloture", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniBordHautCloture)
            Me.columnbClotureSautPageApres = New Global.System.Data.DataColumn("bClotureSautPageApres", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbClotureSautPageApres)
            Me.columntClotureRTF = New Global.System.Data.DataColumn("tClotureRTF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntClotureRTF)
            Me.columnoTypeDessinAnnexe = New Global.System.Data.DataColumn("oTypeDessinAnnexe", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoTypeDessinAnnexe)
            Me.columnbDessinAnnexeSautPageApres = New Global.System.Data.DataColumn("bDessinAnnexeSautPageApres", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbDessinAnnexeSautPageApres)
            Me.columnoTypeAttestation = New Global.System.Data.DataColumn("oTypeAttestation", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoTypeAttestation)
            Me.columntAttestationRTF = New Global.System.Data.DataColumn("tAttestationRTF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntAttestationRTF)
            Me.columnoTypeBasPage1 = New Global.System.Data.DataColumn("oTypeBasPage1", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoTypeBasPage1)
            Me.columntBasPage1RTF = New Global.System.Data.DataColumn("tBasPage1RTF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntBasPage1RTF)
            Me.columniBordBasPage1 = New Global.System.Data.DataColumn("iBordBasPage1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniBordBasPage1)
            Me.columnoTypeBasPageSuivante = New Global.System.Data.DataColumn("oTypeBasPageSuivante", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoTypeBasPageSuivante)
            Me.columntBasPageSuivanteRTF = New Global.System.Data.DataColumn("tBasPageSuivanteRTF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntBasPageSuivanteRTF)
            Me.columniBordHautPagSuivante = New Global.System.Data.DataColumn("iBordHautPagSuivante", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniBordHautPagSuivante)
            Me.columntCheminFichierMRT = New Global.System.Data.DataColumn("tCheminFichierMRT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntCheminFichierMRT)
            Me.columntTypeMiseEnPage = New Global.System.Data.DataColumn("tTypeMiseEnPage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntTypeMiseEnPage)
            Me.columnoTypeResume = New Global.System.Data.DataColumn("oTypeResume", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoTypeResume)
            Me.columntTitreSignataire = New Global.System.Data.DataColumn("tTitreSignataire", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntTitreSignataire)
            Me.columntResumeDebutRTF = New Global.System.Data.DataColumn("tResumeDebutRTF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntResumeDebutRTF)
            Me.columniEchelleDessin = New Global.System.Data.DataColumn("iEchelleDessin", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniEchelleDessin)
            Me.columnbCoteDessin = New Global.System.Data.DataColumn("bCoteDessin", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbCoteDessin)
            Me.columnsLargeurMax = New Global.System.Data.DataColumn("sLargeurMax", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsLargeurMax)
            Me.columnsHauteurMax = New Global.System.Data.DataColumn("sHauteurMax", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsHauteurMax)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnId}, true))
            Me.columnId.AllowDBNull = false
            Me.columnId.Unique = true
            Me.columntNomDocument.DefaultValue = CType("", String)
            Me.columntNomDocument.MaxLength = 32
            Me.columntDescription.DefaultValue = CType("", String)
            Me.columntDescription.MaxLength = 536870910
            Me.columnoLangue.DefaultValue = CType(0,Byte)
            Me.columnoNbrExemplaire.DefaultValue = CType(0,Byte)
            Me.columntPolice.DefaultValue = CType("", String)
            Me.columntPolice.MaxLength = 255
            Me.columnsMargeHaut.DefaultValue = CType(0,Single)
            Me.columnsMargeDroit.DefaultValue = CType(0,Single)
            Me.columnsMargeBas.DefaultValue = CType(0,Single)
            Me.columnsMargeGauche.DefaultValue = CType(0,Single)
            Me.columntNomSociete.DefaultValue = CType("", String)
            Me.columntNomSociete.MaxLength = 255
            Me.columntAdresse.DefaultValue = CType("", String)
            Me.columntAdresse.MaxLength = 255
            Me.columntCodePostal.DefaultValue = CType("", String)
            Me.columntCodePostal.MaxLength = 255
            Me.columntLocalite.DefaultValue = CType("", String)
            Me.columntLocalite.MaxLength = 255
            Me.columntTelephone.DefaultValue = CType("", String)
            Me.columntTelephone.MaxLength = 255
            Me.columntFax.DefaultValue = CType("", String)
            Me.columntFax.MaxLength = 255
            Me.columntEmail.DefaultValue = CType("", String)
            Me.columntEmail.MaxLength = 255
            Me.columntSiteWeb.DefaultValue = CType("", String)
            Me.columntSiteWeb.MaxLength = 255
            Me.columntLogo.DefaultValue = CType("", String)
            Me.columntLogo.MaxLength = 536870910
            Me.columntNomSignataire.DefaultValue = CType("", String)
            Me.columntNomSignataire.MaxLength = 255
            Me.columnbUtiliserRespDossier.DefaultValue = CType(false,Boolean)
            Me.columnoTypeEntetePage1.DefaultValue = CType(0,Byte)
            Me.columniBordBasEntetePage1.DefaultValue = CType(0,Short)
            Me.columnoTypeEntetePageSuivante.DefaultValue = CType(0,Byte)
            Me.columntEntetePageSuivanteRTF.DefaultValue = CType("", String)
            Me.columntEntetePageSuivanteRTF.MaxLength = 536870910
            Me.columniBordEntetePageSuivante.DefaultValue = CType(0,Short)
            Me.columnoTypeIntro.DefaultValue = CType(0,Byte)
            Me.columniBordBasIntro.DefaultValue = CType(0,Short)
            Me.columnbIntroSautPageApres.DefaultValue = CType(false,Boolean)
            Me.columntIntroRTF.DefaultValue = CType("", String)
            Me.columntIntroRTF.MaxLength = 536870910
            Me.columnoIntroResume.DefaultValue = CType(0,Byte)
            Me.columniBordBasResume.DefaultValue = CType(0,Short)
            Me.columnbResumeSautPageApres.DefaultValue = CType(false,Boolean)
            Me.columnoTypeCorps.DefaultValue = CType(0,Byte)
            Me.columniBordHautCorps.DefaultValue = CType(0,Short)
            Me.columniBordDroitCorps.DefaultValue = CType(0,Short)
            Me.columniBordBasCorps.DefaultValue = CType(0,Short)
            Me.columniBordGaucheCorps.DefaultValue = CType(0,Short)
            Me.columnbCorpsSautPageApres.DefaultValue = CType(false,Boolean)
            Me.columnoTypeCloture.DefaultValue = CType(0,Byte)
            Me.columniBordHautCloture.DefaultValue = CType(0,Short)
            Me.columnbClotureSautPageApres.DefaultValue = CType(false,Boolean)
            Me.columntClotureRTF.DefaultValue = CType("", String)
            Me.columntClotureRTF.MaxLength = 536870910
            Me.columnoTypeDessinAnnexe.DefaultValue = CType(0,Byte)
            Me.columnbDessinAnnexeSautPageApres.DefaultValue = CType(false,Boolean)
            Me.columnoTypeAttestation.DefaultValue = CType(0,Byte)
            Me.columntAttestationRTF.DefaultValue = CType("", String)
            Me.columntAttestationRTF.MaxLength = 536870910
            Me.columnoTypeBasPage1.DefaultValue = CType(0,Byte)
            Me.columntBasPage1RTF.DefaultValue = CType("", String)
            Me.columntBasPage1RTF.MaxLength = 536870910
            Me.columniBordBasPage1.DefaultValue = CType(0,Short)
            Me.columnoTypeBasPageSuivante.DefaultValue = CType(0,Byte)
            Me.columntBasPageSuivanteRTF.DefaultValue = CType("", String)
            Me.columntBasPageSuivanteRTF.MaxLength = 536870910
            Me.columniBordHautPagSuivante.DefaultValue = CType(0,Short)
            Me.columntCheminFichierMRT.DefaultValue = CType("", String)
            Me.columntCheminFichierMRT.MaxLength = 536870910
            Me.columntTypeMiseEnPage.DefaultValue = CType("", String)
            Me.columntTypeMiseEnPage.MaxLength = 255
            Me.columnoTypeResume.DefaultValue = CType(0,Byte)
            Me.columntTitreSignataire.DefaultValue = CType("", String)
            Me.columntTitreSignataire.MaxLength = 255
            Me.columntResumeDebutRTF.DefaultValue = CType("", String)
            Me.columntResumeDebutRTF.MaxLength = 536870910
            Me.columniEchelleDessin.DefaultValue = CType(0,Short)
            Me.columnbCoteDessin.DefaultValue = CType(false,Boolean)
            Me.columnsLargeurMax.DefaultValue = CType(0,Single)
            Me.columnsHauteurMax.DefaultValue = CType(0,Single)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newtbl_DocumentsRow() As tbl_DocumentsRow
            Return CType(Me.NewRow,tbl_DocumentsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_DocumentsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_DocumentsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent tbl_DocumentsRowChanged(Me, New tbl_DocumentsRowChangeEvent(CType(e.Row,tbl_DocumentsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent tbl_DocumentsRowChanging(Me, New tbl_DocumentsRowChangeEvent(CType(e.Row,tbl_DocumentsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent tbl_DocumentsRowDeleted(Me, New tbl_DocumentsRowChangeEvent(CType(e.Row,tbl_DocumentsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent tbl_DocumentsRowDeleting(Me, New tbl_DocumentsRowChangeEvent(CType(e.Row,tbl_DocumentsRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removetbl_DocumentsRow(ByVal row As tbl_DocumentsRow)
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
            attribute2.FixedValue = "tbl_DocumentsDataTable"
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
    Public Class tbl_UtilisateursRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_Utilisateurs As tbl_UtilisateursDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_Utilisateurs = CType(Me.Table,tbl_UtilisateursDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tInitiales() As String
            Get
                Return CType(Me(Me.tabletbl_Utilisateurs.tInitialesColumn),String)
            End Get
            Set
                Me(Me.tabletbl_Utilisateurs.tInitialesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tNom() As String
            Get
                If Me.IstNomNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletbl_Utilisateurs.tNomColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletbl_Utilisateurs.tNomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tPassWord() As String
            Get
                If Me.IstPassWordNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletbl_Utilisateurs.tPassWordColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletbl_Utilisateurs.tPassWordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property iEtat() As Short
            Get
                If Me.IsiEtatNull Then
                    Return 0
                Else
                    Return CType(Me(Me.tabletbl_Utilisateurs.iEtatColumn),Short)
                End If
            End Get
            Set
                Me(Me.tabletbl_Utilisateurs.iEtatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tDivers() As String
            Get
                If Me.IstDiversNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletbl_Utilisateurs.tDiversColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletbl_Utilisateurs.tDiversColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IstNomNull() As Boolean
            Return Me.IsNull(Me.tabletbl_Utilisateurs.tNomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SettNomNull()
            Me(Me.tabletbl_Utilisateurs.tNomColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IstPassWordNull() As Boolean
            Return Me.IsNull(Me.tabletbl_Utilisateurs.tPassWordColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SettPassWordNull()
            Me(Me.tabletbl_Utilisateurs.tPassWordColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsiEtatNull() As Boolean
            Return Me.IsNull(Me.tabletbl_Utilisateurs.iEtatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetiEtatNull()
            Me(Me.tabletbl_Utilisateurs.iEtatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IstDiversNull() As Boolean
            Return Me.IsNull(Me.tabletbl_Utilisateurs.tDiversColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SettDiversNull()
            Me(Me.tabletbl_Utilisateurs.tDiversColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tbl_Articles_AssociationsRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_Articles_Associations As tbl_Articles_AssociationsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_Articles_Associations = CType(Me.Table,tbl_Articles_AssociationsDataTable)
        End Sub
        
    End Class
    
End Class
