Option Strict Off
Option Explicit On

Partial Public Class VeloxTrfData
    Inherits Global.System.Data.DataSet
    
    Public Delegate Sub tbl_TextesDevisRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_TextesDevisRowChangeEvent)
    
    Public Delegate Sub tbl_CouleursRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_CouleursRowChangeEvent)
    
    Public Delegate Sub tbl_DessinsRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_DessinsRowChangeEvent)
    
    Public Delegate Sub tbl_DiversRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_DiversRowChangeEvent)
    
    Public Delegate Sub tbl_FamillesRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_FamillesRowChangeEvent)
    
    Public Delegate Sub tbl_GammesRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_GammesRowChangeEvent)
    
    Public Delegate Sub tbl_MatieresRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_MatieresRowChangeEvent)
    
    Public Delegate Sub tbl_GrpRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_GrpRowChangeEvent)
    
    Public Delegate Sub tbl_DocumentsRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_DocumentsRowChangeEvent)
    
    Public Delegate Sub tbl_ArticlesRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_ArticlesRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class tbl_CouleursRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_Couleurs As tbl_CouleursDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_Couleurs = CType(Me.Table,tbl_CouleursDataTable)
        End Sub
        
        Public Property iCouleur() As Short
            Get
                Return CType(Me(Me.tabletbl_Couleurs.iCouleurColumn),Short)
            End Get
            Set
                Me(Me.tabletbl_Couleurs.iCouleurColumn) = value
            End Set
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class tbl_DessinsRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_Dessins As tbl_DessinsDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_Dessins = CType(Me.Table,tbl_DessinsDataTable)
        End Sub
        
        Public Property IdDessin() As Integer
            Get
                Return CType(Me(Me.tabletbl_Dessins.IdDessinColumn),Integer)
            End Get
            Set
                Me(Me.tabletbl_Dessins.IdDessinColumn) = value
            End Set
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class tbl_DiversRow
        Inherits Global.System.Data.DataRow
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class tbl_FamillesRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_Familles As tbl_FamillesDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_Familles = CType(Me.Table,tbl_FamillesDataTable)
        End Sub
        
        Public Property iFamille() As Short
            Get
                Return CType(Me(Me.tabletbl_Familles.iFamilleColumn),Short)
            End Get
            Set
                Me(Me.tabletbl_Familles.iFamilleColumn) = value
            End Set
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Partial Public Class tbl_GammesRow
        Inherits Global.System.Data.DataRow
        
        Private tabletbl_Gammes As tbl_GammesDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_Gammes = CType(Me.Table,tbl_GammesDataTable)
        End Sub
        
        Public Property iGamme() As Short
            Get
                Return CType(Me(Me.tabletbl_Gammes.iGammeColumn),Short)
            End Get
            Set
                Me(Me.tabletbl_Gammes.iGammeColumn) = value
            End Set
        End Property
    End Class
    
    Partial Public Class tbl_DocumentsDataTable
        Public ReadOnly Property iBordBasEntetePage1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columniBordBasEntetePage1
            End Get
        End Property
        
        Public ReadOnly Property oTypeEntetePageSuivanteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoTypeEntetePageSuivante
            End Get
        End Property
        
        Public ReadOnly Property tEntetePageSuivanteRTFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntEntetePageSuivanteRTF
            End Get
        End Property
        
        Public ReadOnly Property iBordEntetePageSuivanteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniBordEntetePageSuivante
            End Get
        End Property
        
        Public ReadOnly Property oTypeIntroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoTypeIntro
            End Get
        End Property
        
        Public ReadOnly Property iBordBasIntroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniBordBasIntro
            End Get
        End Property
        
        Public ReadOnly Property bIntroSautPageApresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbIntroSautPageApres
            End Get
        End Property
        
        Public ReadOnly Property tIntroRTFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntIntroRTF
            End Get
        End Property
        
        Public ReadOnly Property oIntroResumeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoIntroResume
            End Get
        End Property
        
        Public ReadOnly Property iBordBasResumeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniBordBasResume
            End Get
        End Property
        
        Public ReadOnly Property bResumeSautPageApresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbResumeSautPageApres
            End Get
        End Property
        
        Public ReadOnly Property oTypeCorpsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoTypeCorps
            End Get
        End Property
        
        Public ReadOnly Property iBordHautCorpsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniBordHautCorps
            End Get
        End Property
        
        Public ReadOnly Property iBordDroitCorpsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniBordDroitCorps
            End Get
        End Property
        
        Public ReadOnly Property iBordBasCorpsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniBordBasCorps
            End Get
        End Property
        
        Public ReadOnly Property iBordGaucheCorpsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniBordGaucheCorps
            End Get
        End Property
        
        Public ReadOnly Property bCorpsSautPageApresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbCorpsSautPageApres
            End Get
        End Property
        
        Public ReadOnly Property oTypeClotureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoTypeCloture
            End Get
        End Property
        
        Public ReadOnly Property iBordHautClotureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniBordHautCloture
            End Get
        End Property
        
        Public ReadOnly Property bClotureSautPageApresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbClotureSautPageApres
            End Get
        End Property
        
        Public ReadOnly Property tClotureRTFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntClotureRTF
            End Get
        End Property
        
        Public ReadOnly Property oTypeDessinAnnexeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoTypeDessinAnnexe
            End Get
        End Property
        
        Public ReadOnly Property bDessinAnnexeSautPageApresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbDessinAnnexeSautPageApres
            End Get
        End Property
        
        Public ReadOnly Property oTypeAttestationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoTypeAttestation
            End Get
        End Property
        
        Public ReadOnly Property tAttestationRTFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntAttestationRTF
            End Get
        End Property
        
        Public ReadOnly Property oTypeBasPage1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnoTypeBasPage1
            End Get
        End Property
        
        Public ReadOnly Property tBasPage1RTFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntBasPage1RTF
            End Get
        End Property
        
        Public ReadOnly Property iBordBasPage1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columniBordBasPage1
            End Get
        End Property
        
        Public ReadOnly Property oTypeBasPageSuivanteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoTypeBasPageSuivante
            End Get
        End Property
        
        Public ReadOnly Property tBasPageSuivanteRTFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntBasPageSuivanteRTF
            End Get
        End Property
        
        Public ReadOnly Property iBordHautPagSuivanteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniBordHautPagSuivante
            End Get
        End Property
        
        Public ReadOnly Property tCheminFichierMRTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntCheminFichierMRT
            End Get
        End Property
        
        Public ReadOnly Property tTypeMiseEnPageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntTypeMiseEnPage
            End Get
        End Property
        
        Public ReadOnly Property oTypeResumeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoTypeResume
            End Get
        End Property
        
        Public ReadOnly Property tTitreSignataireColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntTitreSignataire
            End Get
        End Property
        
        Public ReadOnly Property tResumeDebutRTFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntResumeDebutRTF
            End Get
        End Property
        
        Public ReadOnly Property iEchelleDessinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniEchelleDessin
            End Get
        End Property
        
        Public ReadOnly Property bCoteDessinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbCoteDessin
            End Get
        End Property
        
        Public ReadOnly Property sLargeurMaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsLargeurMax
            End Get
        End Property
        
        Public ReadOnly Property sHauteurMaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsHauteurMax
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_DocumentsRow
            Get
                Return CType(Me.Rows(index),tbl_DocumentsRow)
            End Get
        End Property
        
        Public Event tbl_DocumentsRowChanging As tbl_DocumentsRowChangeEventHandler
        
        Public Event tbl_DocumentsRowChanged As tbl_DocumentsRowChangeEventHandler
        
        Public Event tbl_DocumentsRowDeleting As tbl_DocumentsRowChangeEventHandler
        
        Public Event tbl_DocumentsRowDeleted As tbl_DocumentsRowChangeEventHandler
        
        Public Overloads Sub Addtbl_DocumentsRow(ByVal row As tbl_DocumentsRow)
            Me.Rows.Add(row)
        End Sub
        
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
    
    Partial Public Class tbl_DessinsDataTable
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
        
        Public ReadOnly Property IdDessinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdDessin
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_DessinsRow
            Get
                Return CType(Me.Rows(index),tbl_DessinsRow)
            End Get
        End Property
        
        Public Overloads Sub Addtbl_DessinsRow(ByVal row As tbl_DessinsRow)
            Me.Rows.Add(row)
        End Sub
        
        Friend Sub InitVars()
            Me.columnIdDessin = MyBase.Columns("IdDessin")
            Me.columntNom = MyBase.Columns("tNom")
            Me.columnbinBMP = MyBase.Columns("binBMP")
            Me.columnbinVLX = MyBase.Columns("binVLX")
            Me.columniNbre_Elements = MyBase.Columns("iNbre_Elements")
        End Sub
        
        Private Sub InitClass()
            Me.columnIdDessin = New Global.System.Data.DataColumn("IdDessin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdDessin)
            Me.columntNom = New Global.System.Data.DataColumn("tNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntNom)
            Me.columnbinBMP = New Global.System.Data.DataColumn("binBMP", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbinBMP)
            Me.columnbinVLX = New Global.System.Data.DataColumn("binVLX", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbinVLX)
            Me.columniNbre_Elements = New Global.System.Data.DataColumn("iNbre_Elements", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniNbre_Elements)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIdDessin}, true))
            Me.columnIdDessin.AllowDBNull = false
            Me.columnIdDessin.Unique = true
            Me.columntNom.MaxLength = 32
        End Sub
        
        Public Function Newtbl_DessinsRow() As tbl_DessinsRow
            Return CType(Me.NewRow,tbl_DessinsRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_DessinsRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_DessinsRow)
        End Function
        
        Public Sub Removetbl_DessinsRow(ByVal row As tbl_DessinsRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    Partial Public Class tbl_DiversDataTable
        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_Divers"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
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
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_DiversRow
            Get
                Return CType(Me.Rows(index),tbl_DiversRow)
            End Get
        End Property
        
        Public Event tbl_DiversRowChanging As tbl_DiversRowChangeEventHandler
    End Class
    
    Partial Public Class tbl_MatieresRow
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletbl_Matieres = CType(Me.Table,tbl_MatieresDataTable)
        End Sub
        
        Public Property tMatiere() As String
            Get
                Try 
                    Return CType(Me(Me.tabletbl_Matieres.tMatiereColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tMatiere' in table 'tbl_Matieres' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletbl_Matieres.tMatiereColumn) = value
            End Set
        End Property
        
        Public Property iMatiere() As Short
            Get
                Return CType(Me(Me.tabletbl_Matieres.iMatiereColumn),Short)
            End Get
            Set
                Me(Me.tabletbl_Matieres.iMatiereColumn) = value
            End Set
        End Property
        
        Public Function IstMatiereNull() As Boolean
            Return Me.IsNull(Me.tabletbl_Matieres.tMatiereColumn)
        End Function
    End Class
    

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class tbl_TextesDevisRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tbl_TextesDevisRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As tbl_TextesDevisRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As tbl_TextesDevisRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class tbl_CouleursRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tbl_CouleursRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As tbl_CouleursRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As tbl_CouleursRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class tbl_DessinsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tbl_DessinsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As tbl_DessinsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As tbl_DessinsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class tbl_DiversRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tbl_DiversRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As tbl_DiversRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As tbl_DiversRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class tbl_FamillesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tbl_FamillesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As tbl_FamillesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As tbl_FamillesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class tbl_GammesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tbl_GammesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As tbl_GammesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As tbl_GammesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class tbl_MatieresRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tbl_MatieresRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As tbl_MatieresRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As tbl_MatieresRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class tbl_GrpRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tbl_GrpRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As tbl_GrpRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As tbl_GrpRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class tbl_DocumentsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tbl_DocumentsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As tbl_DocumentsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As tbl_DocumentsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class tbl_ArticlesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tbl_ArticlesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As tbl_ArticlesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As tbl_ArticlesRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
