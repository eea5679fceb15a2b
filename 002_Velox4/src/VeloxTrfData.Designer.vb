Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("VeloxTrfData"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class VeloxTrfData
    Inherits Global.System.Data.DataSet
    
    Private tabletbl_TextesDevis As tbl_TextesDevisDataTable
    
    Private tabletbl_Couleurs As tbl_CouleursDataTable
    
    Private tabletbl_Dessins As tbl_DessinsDataTable
    
    Private tabletbl_Divers As tbl_DiversDataTable
    
    Private tabletbl_Familles As tbl_FamillesDataTable
    
    Private tabletbl_Gammes As tbl_GammesDataTable
    
    Private tabletbl_Matieres As tbl_MatieresDataTable
    
    Private tabletbl_Grp As tbl_GrpDataTable
    
    Private tabletbl_Documents As tbl_DocumentsDataTable
    
    Private tabletbl_Articles As tbl_ArticlesDataTable
    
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
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("tbl_TextesDevis")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_TextesDevisDataTable(ds.Tables("tbl_TextesDevis")))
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
            If (Not (ds.Tables("tbl_Gammes")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_GammesDataTable(ds.Tables("tbl_Gammes")))
            End If
            If (Not (ds.Tables("tbl_Matieres")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_MatieresDataTable(ds.Tables("tbl_Matieres")))
            End If
            If (Not (ds.Tables("tbl_Grp")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_GrpDataTable(ds.Tables("tbl_Grp")))
            End If
            If (Not (ds.Tables("tbl_Documents")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_DocumentsDataTable(ds.Tables("tbl_Documents")))
            End If
            If (Not (ds.Tables("tbl_Articles")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_ArticlesDataTable(ds.Tables("tbl_Articles")))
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
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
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
    Public ReadOnly Property tbl_TextesDevis() As tbl_TextesDevisDataTable
        Get
            Return Me.tabletbl_TextesDevis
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
    Public ReadOnly Property tbl_Gammes() As tbl_GammesDataTable
        Get
            Return Me.tabletbl_Gammes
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
    Public ReadOnly Property tbl_Grp() As tbl_GrpDataTable
        Get
            Return Me.tabletbl_Grp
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
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property tbl_Articles() As tbl_ArticlesDataTable
        Get
            Return Me.tabletbl_Articles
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
        Dim cln As VeloxTrfData = CType(MyBase.Clone,VeloxTrfData)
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
            If (Not (ds.Tables("tbl_TextesDevis")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_TextesDevisDataTable(ds.Tables("tbl_TextesDevis")))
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
            If (Not (ds.Tables("tbl_Gammes")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_GammesDataTable(ds.Tables("tbl_Gammes")))
            End If
            If (Not (ds.Tables("tbl_Matieres")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_MatieresDataTable(ds.Tables("tbl_Matieres")))
            End If
            If (Not (ds.Tables("tbl_Grp")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_GrpDataTable(ds.Tables("tbl_Grp")))
            End If
            If (Not (ds.Tables("tbl_Documents")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_DocumentsDataTable(ds.Tables("tbl_Documents")))
            End If
            If (Not (ds.Tables("tbl_Articles")) Is Nothing) Then
                MyBase.Tables.Add(New tbl_ArticlesDataTable(ds.Tables("tbl_Articles")))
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
        Me.tabletbl_TextesDevis = CType(MyBase.Tables("tbl_TextesDevis"),tbl_TextesDevisDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_TextesDevis) Is Nothing) Then
                Me.tabletbl_TextesDevis.InitVars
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
        Me.tabletbl_Gammes = CType(MyBase.Tables("tbl_Gammes"),tbl_GammesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_Gammes) Is Nothing) Then
                Me.tabletbl_Gammes.InitVars
            End If
        End If
        Me.tabletbl_Matieres = CType(MyBase.Tables("tbl_Matieres"),tbl_MatieresDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_Matieres) Is Nothing) Then
                Me.tabletbl_Matieres.InitVars
            End If
        End If
        Me.tabletbl_Grp = CType(MyBase.Tables("tbl_Grp"),tbl_GrpDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_Grp) Is Nothing) Then
                Me.tabletbl_Grp.InitVars
            End If
        End If
        Me.tabletbl_Documents = CType(MyBase.Tables("tbl_Documents"),tbl_DocumentsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_Documents) Is Nothing) Then
                Me.tabletbl_Documents.InitVars
            End If
        End If
        Me.tabletbl_Articles = CType(MyBase.Tables("tbl_Articles"),tbl_ArticlesDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletbl_Articles) Is Nothing) Then
                Me.tabletbl_Articles.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "VeloxTrfData"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/VeloxTrfData.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletbl_TextesDevis = New tbl_TextesDevisDataTable()
        MyBase.Tables.Add(Me.tabletbl_TextesDevis)
        Me.tabletbl_Couleurs = New tbl_CouleursDataTable()
        MyBase.Tables.Add(Me.tabletbl_Couleurs)
        Me.tabletbl_Dessins = New tbl_DessinsDataTable()
        MyBase.Tables.Add(Me.tabletbl_Dessins)
        Me.tabletbl_Divers = New tbl_DiversDataTable()
        MyBase.Tables.Add(Me.tabletbl_Divers)
        Me.tabletbl_Familles = New tbl_FamillesDataTable()
        MyBase.Tables.Add(Me.tabletbl_Familles)
        Me.tabletbl_Gammes = New tbl_GammesDataTable()
        MyBase.Tables.Add(Me.tabletbl_Gammes)
        Me.tabletbl_Matieres = New tbl_MatieresDataTable()
        MyBase.Tables.Add(Me.tabletbl_Matieres)
        Me.tabletbl_Grp = New tbl_GrpDataTable()
        MyBase.Tables.Add(Me.tabletbl_Grp)
        Me.tabletbl_Documents = New tbl_DocumentsDataTable()
        MyBase.Tables.Add(Me.tabletbl_Documents)
        Me.tabletbl_Articles = New tbl_ArticlesDataTable()
        MyBase.Tables.Add(Me.tabletbl_Articles)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetbl_TextesDevis() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetbl_Couleurs() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetbl_Dessins() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetbl_Divers() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetbl_Familles() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetbl_Gammes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetbl_Matieres() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetbl_Grp() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetbl_Documents() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetbl_Articles() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As VeloxTrfData = New VeloxTrfData()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_TextesDevis"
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
        Public ReadOnly Property tNomTexteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntNomTexte
            End Get
        End Property
        
        '''<summary>
        '''Occurs when the specified column value has been changing.
        '''</summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_TextesDevisRowChanging As tbl_TextesDevisRowChangeEventHandler
        
        '''<summary>
        '''Occurs when the specified column value has been changed.
        '''</summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_TextesDevisRowChanged As tbl_TextesDevisRowChangeEventHandler
        
        '''<summary>
        '''Occurs when a row is being deleted.
        '''</summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_TextesDevisRowDeleting As tbl_TextesDevisRowChangeEventHandler
        
        '''<summary>
        '''Occurs when a row has been deleted.
        '''</summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tbl_TextesDevisRowDeleted As tbl_TextesDevisRowChangeEventHandler
        
    End Class
    
End Class
