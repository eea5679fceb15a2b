Option Strict Off
Option Explicit On

Partial Public Class Velox300
    Inherits Global.System.Data.DataSet
    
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
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_DocumentsRowChanged As tbl_DocumentsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_DocumentsRowDeleting As tbl_DocumentsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_DocumentsRowDeleted As tbl_DocumentsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addtbl_DocumentsRow(ByVal row As tbl_DocumentsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addtbl_DocumentsRow( _
                    ByVal Id As Integer,  _
                    ByVal tNomDocument As String,  _
                    ByVal tDescription As String,  _
                    ByVal oLangue As Byte,  _
                    ByVal oNbrExemplaire As Byte,  _
                    ByVal tPolice As String,  _
                    ByVal sMargeHaut As Single,  _
                    ByVal sMargeDroit As Single,  _
                    ByVal sMargeBas As Single,  _
                    ByVal sMargeGauche As Single,  _
                    ByVal tNomSociete As String,  _
                    ByVal tAdresse As String,  _
                    ByVal tCodePostal As String,  _
                    ByVal tLocalite As String,  _
                    ByVal tTelephone As String,  _
                    ByVal tFax As String,  _
                    ByVal tEmail As String,  _
                    ByVal tSiteWeb As String,  _
                    ByVal tLogo As String,  _
                    ByVal tNomSignataire As String,  _
                    ByVal bUtiliserRespDossier As Boolean,  _
                    ByVal oTypeEntetePage1 As Byte,  _
                    ByVal iBordBasEntetePage1 As Short,  _
                    ByVal oTypeEntetePageSuivante As Byte,  _
                    ByVal tEntetePageSuivanteRTF As String,  _
                    ByVal iBordEntetePageSuivante As Short,  _
                    ByVal oTypeIntro As Byte,  _
                    ByVal iBordBasIntro As Short,  _
                    ByVal bIntroSautPageApres As Boolean,  _
                    ByVal tIntroRTF As String,  _
                    ByVal oIntroResume As Byte,  _
                    ByVal iBordBasResume As Short,  _
                    ByVal bResumeSautPageApres As Boolean,  _
                    ByVal oTypeCorps As Byte,  _
                    ByVal iBordHautCorps As Short,  _
                    ByVal iBordDroitCorps As Short,  _
                    ByVal iBordBasCorps As Short,  _
                    ByVal iBordGaucheCorps As Short,  _
                    ByVal bCorpsSautPageApres As Boolean,  _
                    ByVal oTypeCloture As Byte,  _
                    ByVal iBordHautCloture As Short,  _
                    ByVal bClotureSautPageApres As Boolean,  _
                    ByVal tClotureRTF As String,  _
                    ByVal oTypeDessinAnnexe As Byte,  _
                    ByVal bDessinAnnexeSautPageApres As Boolean,  _
                    ByVal oTypeAttestation As Byte,  _
                    ByVal tAttestationRTF As String,  _
                    ByVal oTypeBasPage1 As Byte,  _
                    ByVal tBasPage1RTF As String,  _
                    ByVal iBordBasPage1 As Short,  _
                    ByVal oTypeBasPageSuivante As Byte,  _
                    ByVal tBasPageSuivanteRTF As String,  _
                    ByVal iBordHautPagSuivante As Short,  _
                    ByVal tCheminFichierMRT As String,  _
                    ByVal tTypeMiseEnPage As String,  _
                    ByVal oTypeResume As Byte,  _
                    ByVal tTitreSignataire As String,  _
                    ByVal tResumeDebutRTF As String,  _
                    ByVal iEchelleDessin As Short,  _
                    ByVal bCoteDessin As Boolean,  _
                    ByVal sLargeurMax As Single,  _
                    ByVal sHauteurMax As Single) As tbl_DocumentsRow
            Dim rowtbl_DocumentsRow As tbl_DocumentsRow = CType(Me.NewRow,tbl_DocumentsRow)
            Dim columnValuesArray() As Object = New Object() {Id, tNomDocument, tDescription, oLangue, oNbrExemplaire, tPolice, sMargeHaut, sMargeDroit, sMargeBas, sMargeGauche, tNomSociete, tAdresse, tCodePostal, tLocalite, tTelephone, tFax, tEmail, tSiteWeb, tLogo, tNomSignataire, bUtiliserRespDossier, oTypeEntetePage1, iBordBasEntetePage1, oTypeEntetePageSuivante, tEntetePageSuivanteRTF, iBordEntetePageSuivante, oTypeIntro, iBordBasIntro, bIntroSautPageApres, tIntroRTF, oIntroResume, iBordBasResume, bResumeSautPageApres, oTypeCorps, iBordHautCorps, iBordDroitCorps, iBordBasCorps, iBordGaucheCorps, bCorpsSautPageApres, oTypeCloture, iBordHautCloture, bClotureSautPageApres, tClotureRTF, oTypeDessinAnnexe, bDessinAnnexeSautPageApres, oTypeAttestation, tAttestationRTF, oTypeBasPage1, tBasPage1RTF, iBordBasPage1, oTypeBasPageSuivante, tBasPageSuivanteRTF, iBordHautPagSuivante, tCheminFichierMRT, tTypeMiseEnPage, oTypeResume, tTitreSignataire, tResumeDebutRTF, iEchelleDessin, bCoteDessin, sLargeurMax, sHauteurMax}
            rowtbl_DocumentsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtbl_DocumentsRow)
            Return rowtbl_DocumentsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindById(ByVal Id As Integer) As tbl_DocumentsRow
            Return CType(Me.Rows.Find(New Object() {Id}),tbl_DocumentsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_DocumentsDataTable = CType(MyBase.Clone,tbl_DocumentsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_DocumentsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnId = MyBase.Columns("Id")
            Me.columntNomDocument = MyBase.Columns("tNomDocument")
            Me.columntDescription = MyBase.Columns("tDescription")
            Me.columnoLangue = MyBase.Columns("oLangue")
            Me.columnoNbrExemplaire = MyBase.Columns("oNbrExemplaire")
            Me.columntPolice = MyBase.Columns("tPolice")
            Me.columnsMargeHaut = MyBase.Columns("sMargeHaut")
            Me.columnsMargeDroit = MyBase.Columns("sMargeDroit")
            Me.columnsMargeBas = MyBase.Columns("sMargeBas")
            Me.columnsMargeGauche = MyBase.Columns("sMargeGauche")
            Me.columntNomSociete = MyBase.Columns("tNomSociete")
            Me.columntAdresse = MyBase.Columns("tAdresse")
            Me.columntCodePostal = MyBase.Columns("tCodePostal")
            Me.columntLocalite = MyBase.Columns("tLocalite")
            Me.columntTelephone = MyBase.Columns("tTelephone")
            Me.columntFax = MyBase.Columns("tFax")
            Me.columntEmail = MyBase.Columns("tEmail")
            Me.columntSiteWeb = MyBase.Columns("tSiteWeb")
            Me.columntLogo = MyBase.Columns("tLogo")
            Me.columntNomSignataire = MyBase.Columns("tNomSignataire")
            Me.columnbUtiliserRespDossier = MyBase.Columns("bUtiliserRespDossier")
            Me.columnoTypeEntetePage1 = MyBase.Columns("oTypeEntetePage1")
            Me.columniBordBasEntetePage1 = MyBase.Columns("iBordBasEntetePage1")
            Me.columnoTypeEntetePageSuivante = MyBase.Columns("oTypeEntetePageSuivante")
            Me.columntEntetePageSuivanteRTF = MyBase.Columns("tEntetePageSuivanteRTF")
            Me.columniBordEntetePageSuivante = MyBase.Columns("iBordEntetePageSuivante")
            Me.columnoTypeIntro = MyBase.Columns("oTypeIntro")
            Me.columniBordBasIntro = MyBase.Columns("iBordBasIntro")
            Me.columnbIntroSautPageApres = MyBase.Columns("bIntroSautPageApres")
            Me.columntIntroRTF = MyBase.Columns("tIntroRTF")
            Me.columnoIntroResume = MyBase.Columns("oIntroResume")
            Me.columniBordBasResume = MyBase.Columns("iBordBasResume")
            Me.columnbResumeSautPageApres = MyBase.Columns("bResumeSautPageApres")
            Me.columnoTypeCorps = MyBase.Columns("oTypeCorps")
            Me.columniBordHautCorps = MyBase.Columns("iBordHautCorps")
            Me.columniBordDroitCorps = MyBase.Columns("iBordDroitCorps")
            Me.columniBordBasCorps = MyBase.Columns("iBordBasCorps")
            Me.columniBordGaucheCorps = MyBase.Columns("iBordGaucheCorps")
            Me.columnbCorpsSautPageApres = MyBase.Columns("bCorpsSautPageApres")
            Me.columnoTypeCloture = MyBase.Columns("oTypeCloture")
            Me.columniBordHautCloture = MyBase.Columns("iBordHautCloture")
            Me.columnbClotureSautPageApres = MyBase.Columns("bClotureSautPageApres")
            Me.columntClotureRTF = MyBase.Columns("tClotureRTF")
            Me.columnoTypeDessinAnnexe = MyBase.Columns("oTypeDessinAnnexe")
            Me.columnbDessinAnnexeSautPageApres = MyBase.Columns("bDessinAnnexeSautPageApres")
            Me.columnoTypeAttestation = MyBase.Columns("oTypeAttestation")
            Me.columntAttestationRTF = MyBase.Columns("tAttestationRTF")
            Me.columnoTypeBasPage1 = MyBase.Columns("oTypeBasPage1")
            Me.columntBasPage1RTF = MyBase.Columns("tBasPage1RTF")
            Me.columniBordBasPage1 = MyBase.Columns("iBordBasPage1")
            Me.columnoTypeBasPageSuivante = MyBase.Columns("oTypeBasPageSuivante")
            Me.columntBasPageSuivanteRTF = MyBase.Columns("tBasPageSuivanteRTF")
            Me.columniBordHautPagSuivante = MyBase.Columns("iBordHautPagSuivante")
            Me.columntCheminFichierMRT = MyBase.Columns("tCheminFichierMRT")
            Me.columntTypeMiseEnPage = MyBase.Columns("tTypeMiseEnPage")
            Me.columnoTypeResume = MyBase.Columns("oTypeResume")
            Me.columntTitreSignataire = MyBase.Columns("tTitreSignataire")
            Me.columntResumeDebutRTF = MyBase.Columns("tResumeDebutRTF")
            Me.columniEchelleDessin = MyBase.Columns("iEchelleDessin")
            Me.columnbCoteDessin = MyBase.Columns("bCoteDessin")
            Me.columnsLargeurMax = MyBase.Columns("sLargeurMax")
            Me.columnsHauteurMax = MyBase.Columns("sHauteurMax")
        End Sub
        
    End Class
    
End Class
