'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("Velox300"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class Velox300
    Inherits Global.System.Data.DataSet
    
    Private tabletbl_Utilisateurs As tbl_UtilisateursDataTable
    
    Private tabletbl_Articles_Associations As tbl_Articles_AssociationsDataTable
    
    Private tabletbl_Couleurs As tbl_CouleursDataTable
    
    Private tabletbl_Dessins As tbl_DessinsDataTable
    
    Private tabletbl_Divers As tbl_DiversDataTable
    
    Private tabletbl_Familles As tbl_FamillesDataTable
    
    Private tabletbl_FormatGrilles As tbl_FormatGrillesDataTable
    
    Private tabletbl_Gammes As tbl_GammesDataTable
    
    Private tabletbl_Lignes As tbl_LignesDataTable
    
    Private tabletbl_Matieres As tbl_MatieresDataTable
    
    Private tabletbl_Regroupements As tbl_RegroupementsDataTable
    
    Private tabletbl_TextesDevis As tbl_TextesDevisDataTable
    
    Private tabletbl_Grp As tbl_GrpDataTable
    
    Private tabletbl_Articles As tbl_ArticlesDataTable
    
    Private tabletbl_Clients As tbl_ClientsDataTable
    
    Private tabletbl_Affaires As tbl_AffairesDataTable
    
    Private tabletbl_Documents As tbl_DocumentsDataTable
    
    Private relationtbl_tbl_Affairestbl_Lignes As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)) With {.DtdProcessing = Global.System.Xml.DtdProcessing.Prohibit})
            If (Not (ds.Tables("tbl_Utilisateurs")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_UtilisateursDataTable(ds.Tables("tbl_Utilisateurs")))
            End If
            If (Not (ds.Tables("tbl_Articles_Associations")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_Articles_AssociationsDataTable(ds.Tables("tbl_Articles_Associations")))
            End If
            If (Not (ds.Tables("tbl_Couleurs")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_CouleursDataTable(ds.Tables("tbl_Couleurs")))
            End If
            If (Not (ds.Tables("tbl_Dessins")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_DessinsDataTable(ds.Tables("tbl_Dessins")))
            End If
            If (Not (ds.Tables("tbl_Divers")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_DiversDataTable(ds.Tables("tbl_Divers")))
            End If
            If (Not (ds.Tables("tbl_Familles")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_FamillesDataTable(ds.Tables("tbl_Familles")))
            End If
            If (Not (ds.Tables("tbl_FormatGrilles")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_FormatGrillesDataTable(ds.Tables("tbl_FormatGrilles")))
            End If
            If (Not (ds.Tables("tbl_Gammes")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_GammesDataTable(ds.Tables("tbl_Gammes")))
            End If
            If (Not (ds.Tables("tbl_Lignes")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_LignesDataTable(ds.Tables("tbl_Lignes")))
            End If
            If (Not (ds.Tables("tbl_Matieres")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_MatieresDataTable(ds.Tables("tbl_Matieres")))
            End If
            If (Not (ds.Tables("tbl_Regroupements")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RegroupementsDataTable(ds.Tables("tbl_Regroupements")))
            End If
            If (Not (ds.Tables("tbl_TextesDevis")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_TextesDevisDataTable(ds.Tables("tbl_TextesDevis")))
            End If
            If (Not (ds.Tables("tbl_Grp")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_GrpDataTable(ds.Tables("tbl_Grp")))
            End If
            If (Not (ds.Tables("tbl_Articles")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_ArticlesDataTable(ds.Tables("tbl_Articles")))
            End If
            If (Not (ds.Tables("tbl_Clients")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_ClientsDataTable(ds.Tables("tbl_Clients")))
            End If
            If (Not (ds.Tables("tbl_Affaires")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_AffairesDataTable(ds.Tables("tbl_Affaires")))
            End If
            If (Not (ds.Tables("tbl_Documents")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_DocumentsDataTable(ds.Tables("tbl_Documents")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)) With {.DtdProcessing = Global.System.Xml.DtdProcessing.Prohibit})
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_Utilisateurs() As tbl_UtilisateursDataTable
        Get
            Return Me.tabletbl_Utilisateurs
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_Articles_Associations() As tbl_Articles_AssociationsDataTable
        Get
            Return Me.tabletbl_Articles_Associations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_Couleurs() As tbl_CouleursDataTable
        Get
            Return Me.tabletbl_Couleurs
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_Dessins() As tbl_DessinsDataTable
        Get
            Return Me.tabletbl_Dessins
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_Divers() As tbl_DiversDataTable
        Get
            Return Me.tabletbl_Divers
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_Familles() As tbl_FamillesDataTable
        Get
            Return Me.tabletbl_Familles
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_FormatGrilles() As tbl_FormatGrillesDataTable
        Get
            Return Me.tabletbl_FormatGrilles
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_Gammes() As tbl_GammesDataTable
        Get
            Return Me.tabletbl_Gammes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_Lignes() As tbl_LignesDataTable
        Get
            Return Me.tabletbl_Lignes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_Matieres() As tbl_MatieresDataTable
        Get
            Return Me.tabletbl_Matieres
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_Regroupements() As tbl_RegroupementsDataTable
        Get
            Return Me.tabletbl_Regroupements
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_TextesDevis() As tbl_TextesDevisDataTable
        Get
            Return Me.tabletbl_TextesDevis
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_Grp() As tbl_GrpDataTable
        Get
            Return Me.tabletbl_Grp
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_Articles() As tbl_ArticlesDataTable
        Get
            Return Me.tabletbl_Articles
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_Clients() As tbl_ClientsDataTable
        Get
            Return Me.tabletbl_Clients
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_Affaires() As tbl_AffairesDataTable
        Get
            Return Me.tabletbl_Affaires
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_Documents() As tbl_DocumentsDataTable
        Get
            Return Me.tabletbl_Documents
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As Velox300 = CType(MyBase.Clone,Velox300)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("tbl_Utilisateurs")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_UtilisateursDataTable(ds.Tables("tbl_Utilisateurs")))
            End If
            If (Not (ds.Tables("tbl_Articles_Associations")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_Articles_AssociationsDataTable(ds.Tables("tbl_Articles_Associations")))
            End If
            If (Not (ds.Tables("tbl_Couleurs")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_CouleursDataTable(ds.Tables("tbl_Couleurs")))
            End If
            If (Not (ds.Tables("tbl_Dessins")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_DessinsDataTable(ds.Tables("tbl_Dessins")))
            End If
            If (Not (ds.Tables("tbl_Divers")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_DiversDataTable(ds.Tables("tbl_Divers")))
            End If
            If (Not (ds.Tables("tbl_Familles")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_FamillesDataTable(ds.Tables("tbl_Familles")))
            End If
            If (Not (ds.Tables("tbl_FormatGrilles")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_FormatGrillesDataTable(ds.Tables("tbl_FormatGrilles")))
            End If
            If (Not (ds.Tables("tbl_Gammes")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_GammesDataTable(ds.Tables("tbl_Gammes")))
            End If
            If (Not (ds.Tables("tbl_Lignes")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_LignesDataTable(ds.Tables("tbl_Lignes")))
            End If
            If (Not (ds.Tables("tbl_Matieres")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_MatieresDataTable(ds.Tables("tbl_Matieres")))
            End If
            If (Not (ds.Tables("tbl_Regroupements")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_RegroupementsDataTable(ds.Tables("tbl_Regroupements")))
            End If
            If (Not (ds.Tables("tbl_TextesDevis")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_TextesDevisDataTable(ds.Tables("tbl_TextesDevis")))
            End If
            If (Not (ds.Tables("tbl_Grp")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_GrpDataTable(ds.Tables("tbl_Grp")))
            End If
            If (Not (ds.Tables("tbl_Articles")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_ArticlesDataTable(ds.Tables("tbl_Articles")))
            End If
            If (Not (ds.Tables("tbl_Clients")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_ClientsDataTable(ds.Tables("tbl_Clients")))
            End If
            If (Not (ds.Tables("tbl_Affaires")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_AffairesDataTable(ds.Tables("tbl_Affaires")))
            End If
            If (Not (ds.Tables("tbl_Documents")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_DocumentsDataTable(ds.Tables("tbl_Documents")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabletbl_Utilisateurs = CType(MyBase.Tables("tbl_Utilisateurs"),tbl_UtilisateursDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_Utilisateurs) Is Nothing) Then
                Me.tabletbl_Utilisateurs.InitVars
            End If
        End If
        Me.tabletbl_Articles_Associations = CType(MyBase.Tables("tbl_Articles_Associations"),tbl_Articles_AssociationsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_Articles_Associations) Is Nothing) Then
                Me.tabletbl_Articles_Associations.InitVars
            End If
        End If
        Me.tabletbl_Couleurs = CType(MyBase.Tables("tbl_Couleurs"),tbl_CouleursDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_Couleurs) Is Nothing) Then
                Me.tabletbl_Couleurs.InitVars
            End If
        End If
        Me.tabletbl_Dessins = CType(MyBase.Tables("tbl_Dessins"),tbl_DessinsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_Dessins) Is Nothing) Then
                Me.tabletbl_Dessins.InitVars
            End If
        End If
        Me.tabletbl_Divers = CType(MyBase.Tables("tbl_Divers"),tbl_DiversDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_Divers) Is Nothing) Then
                Me.tabletbl_Divers.InitVars
            End If
        End If
        Me.tabletbl_Familles = CType(MyBase.Tables("tbl_Familles"),tbl_FamillesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_Familles) Is Nothing) Then
                Me.tabletbl_Familles.InitVars
            End If
        End If
        Me.tabletbl_FormatGrilles = CType(MyBase.Tables("tbl_FormatGrilles"),tbl_FormatGrillesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_FormatGrilles) Is Nothing) Then
                Me.tabletbl_FormatGrilles.InitVars
            End If
        End If
        Me.tabletbl_Gammes = CType(MyBase.Tables("tbl_Gammes"),tbl_GammesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_Gammes) Is Nothing) Then
                Me.tabletbl_Gammes.InitVars
            End If
        End If
        Me.tabletbl_Lignes = CType(MyBase.Tables("tbl_Lignes"),tbl_LignesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_Lignes) Is Nothing) Then
                Me.tabletbl_Lignes.InitVars
            End If
        End If
        Me.tabletbl_Matieres = CType(MyBase.Tables("tbl_Matieres"),tbl_MatieresDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_Matieres) Is Nothing) Then
                Me.tabletbl_Matieres.InitVars
            End If
        End If
        Me.tabletbl_Regroupements = CType(MyBase.Tables("tbl_Regroupements"),tbl_RegroupementsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_Regroupements) Is Nothing) Then
                Me.tabletbl_Regroupements.InitVars
            End If
        End If
        Me.tabletbl_TextesDevis = CType(MyBase.Tables("tbl_TextesDevis"),tbl_TextesDevisDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_TextesDevis) Is Nothing) Then
                Me.tabletbl_TextesDevis.InitVars
            End If
        End If
        Me.tabletbl_Grp = CType(MyBase.Tables("tbl_Grp"),tbl_GrpDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_Grp) Is Nothing) Then
                Me.tabletbl_Grp.InitVars
            End If
        End If
        Me.tabletbl_Articles = CType(MyBase.Tables("tbl_Articles"),tbl_ArticlesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_Articles) Is Nothing) Then
                Me.tabletbl_Articles.InitVars
            End If
        End If
        Me.tabletbl_Clients = CType(MyBase.Tables("tbl_Clients"),tbl_ClientsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_Clients) Is Nothing) Then
                Me.tabletbl_Clients.InitVars
            End If
        End If
        Me.tabletbl_Affaires = CType(MyBase.Tables("tbl_Affaires"),tbl_AffairesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_Affaires) Is Nothing) Then
                Me.tabletbl_Affaires.InitVars
            End If
        End If
        Me.tabletbl_Documents = CType(MyBase.Tables("tbl_Documents"),tbl_DocumentsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_Documents) Is Nothing) Then
                Me.tabletbl_Documents.InitVars
            End If
        End If
        Me.relationtbl_tbl_Affairestbl_Lignes = Me.Relations("tbl_tbl_Affairestbl_Lignes")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "Velox300"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/Velox300.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletbl_Utilisateurs = New tbl_UtilisateursDataTable()
        MyBase.Tables.Add(Me.tabletbl_Utilisateurs)
        Me.tabletbl_Articles_Associations = New tbl_Articles_AssociationsDataTable()
        MyBase.Tables.Add(Me.tabletbl_Articles_Associations)
        Me.tabletbl_Couleurs = New tbl_CouleursDataTable()
        MyBase.Tables.Add(Me.tabletbl_Couleurs)
        Me.tabletbl_Dessins = New tbl_DessinsDataTable()
        MyBase.Tables.Add(Me.tabletbl_Dessins)
        Me.tabletbl_Divers = New tbl_DiversDataTable()
        MyBase.Tables.Add(Me.tabletbl_Divers)
        Me.tabletbl_Familles = New tbl_FamillesDataTable()
        MyBase.Tables.Add(Me.tabletbl_Familles)
        Me.tabletbl_FormatGrilles = New tbl_FormatGrillesDataTable()
        MyBase.Tables.Add(Me.tabletbl_FormatGrilles)
        Me.tabletbl_Gammes = New tbl_GammesDataTable()
        MyBase.Tables.Add(Me.tabletbl_Gammes)
        Me.tabletbl_Lignes = New tbl_LignesDataTable()
        MyBase.Tables.Add(Me.tabletbl_Lignes)
        Me.tabletbl_Matieres = New tbl_MatieresDataTable()
        MyBase.Tables.Add(Me.tabletbl_Matieres)
        Me.tabletbl_Regroupements = New tbl_RegroupementsDataTable()
        MyBase.Tables.Add(Me.tabletbl_Regroupements)
        Me.tabletbl_TextesDevis = New tbl_TextesDevisDataTable()
        MyBase.Tables.Add(Me.tabletbl_TextesDevis)
        Me.tabletbl_Grp = New tbl_GrpDataTable()
        MyBase.Tables.Add(Me.tabletbl_Grp)
        Me.tabletbl_Articles = New tbl_ArticlesDataTable()
        MyBase.Tables.Add(Me.tabletbl_Articles)
        Me.tabletbl_Clients = New tbl_ClientsDataTable()
        MyBase.Tables.Add(Me.tabletbl_Clients)
        Me.tabletbl_Affaires = New tbl_AffairesDataTable()
        MyBase.Tables.Add(Me.tabletbl_Affaires)
        Me.tabletbl_Documents = New tbl_DocumentsDataTable()
        MyBase.Tables.Add(Me.tabletbl_Documents)
        Me.relationtbl_tbl_Affairestbl_Lignes = New Global.System.Data.DataRelation("tbl_tbl_Affairestbl_Lignes", New Global.System.Data.DataColumn() {Me.tabletbl_Affaires.lNumeroColumn}, New Global.System.Data.DataColumn() {Me.tabletbl_Lignes.lAffaireColumn}, false)
        Me.Relations.Add(Me.relationtbl_tbl_Affairestbl_Lignes)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetbl_Utilisateurs() As Boolean
        Return false
    End Function
    
End Class
