Option Strict Off
Option Explicit On

Partial Public Class Velox300
    Inherits Global.System.Data.DataSet

    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub

    Public Delegate Sub tbl_ArticlesRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_ArticlesRowChangeEvent)

    Public Delegate Sub tbl_ClientsRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_ClientsRowChangeEvent)

    Public Delegate Sub tbl_AffairesRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_AffairesRowChangeEvent)

    Public Delegate Sub tbl_DocumentsRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_DocumentsRowChangeEvent)

    Public Delegate Sub tbl_Articles_AssociationsRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_Articles_AssociationsRowChangeEvent)

    Public Delegate Sub tbl_CouleursRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_CouleursRowChangeEvent)

    Public Delegate Sub tbl_DessinsRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_DessinsRowChangeEvent)

    Public Delegate Sub tbl_DiversRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_DiversRowChangeEvent)

    Public Delegate Sub tbl_FormatGrillesRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_FormatGrillesRowChangeEvent)

    Public Delegate Sub tbl_GammesRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_GammesRowChangeEvent)

    Public Delegate Sub tbl_LignesRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_LignesRowChangeEvent)

    Public Delegate Sub tbl_MatieresRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_MatieresRowChangeEvent)

    Public Delegate Sub tbl_RegroupementsRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_RegroupementsRowChangeEvent)

    Public Delegate Sub tbl_TextesDevisRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_TextesDevisRowChangeEvent)

    Public Delegate Sub tbl_GrpRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_GrpRowChangeEvent)

    Public Class tbl_FamillesDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_FamillesRow)

        Private columntFamille As Global.System.Data.DataColumn

        Private columniFamille As Global.System.Data.DataColumn

        Private columniGammeValeur As Global.System.Data.DataColumn

        Private columniMatiereValeur As Global.System.Data.DataColumn

        Private columnsRemiseFournisseur As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_Familles"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_FamillesRow
            Get
                Return CType(Me.Rows(index),tbl_FamillesRow)
            End Get
        End Property

        Public Overloads Sub Addtbl_FamillesRow(ByVal row As tbl_FamillesRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByiFamille(ByVal iFamille As Short) As tbl_FamillesRow
            Return CType(Me.Rows.Find(New Object() {iFamille}),tbl_FamillesRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_FamillesDataTable = CType(MyBase.Clone,tbl_FamillesDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_FamillesDataTable()
        End Function

        Friend Sub InitVars()
            Me.columntFamille = MyBase.Columns("tFamille")
            Me.columniFamille = MyBase.Columns("iFamille")
            Me.columniGammeValeur = MyBase.Columns("iGammeValeur")
            Me.columniMatiereValeur = MyBase.Columns("iMatiereValeur")
            Me.columnsRemiseFournisseur = MyBase.Columns("sRemiseFournisseur")
        End Sub

        Private Sub InitClass()
            Me.columntFamille = New Global.System.Data.DataColumn("tFamille", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntFamille)
            Me.columniFamille = New Global.System.Data.DataColumn("iFamille", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniFamille)
            Me.columniGammeValeur = New Global.System.Data.DataColumn("iGammeValeur", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniGammeValeur)
            Me.columniMatiereValeur = New Global.System.Data.DataColumn("iMatiereValeur", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniMatiereValeur)
            Me.columnsRemiseFournisseur = New Global.System.Data.DataColumn("sRemiseFournisseur", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsRemiseFournisseur)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columniFamille}, true))
            Me.columntFamille.DefaultValue = CType("",String)
            Me.columntFamille.MaxLength = 32
            Me.columniFamille.AllowDBNull = false
            Me.columniFamille.Unique = true
            Me.columniGammeValeur.DefaultValue = CType(0,Short)
            Me.columniMatiereValeur.DefaultValue = CType(0,Short)
            Me.columnsRemiseFournisseur.DefaultValue = CType(0!,Single)
        End Sub

        Public Function Newtbl_FamillesRow() As tbl_FamillesRow
            Return CType(Me.NewRow,tbl_FamillesRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_FamillesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_FamillesRow)
        End Function

        Public Sub Removetbl_FamillesRow(ByVal row As tbl_FamillesRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Public Class tbl_UtilisateursDataTable
        Inherits Global.System.Data.TypedTableBase(Of tbl_UtilisateursRow)

        Private columntInitiales As Global.System.Data.DataColumn

        Private columntNom As Global.System.Data.DataColumn

        Private columntPassWord As Global.System.Data.DataColumn

        Private columniEtat As Global.System.Data.DataColumn

        Private columntDivers As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_Utilisateurs"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property tInitialesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntInitiales
            End Get
        End Property

        Public ReadOnly Property tNomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntNom
            End Get
        End Property

        Public ReadOnly Property tPassWordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntPassWord
            End Get
        End Property

        Public ReadOnly Property iEtatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columniEtat
            End Get
        End Property

        Public ReadOnly Property tDiversColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntDivers
            End Get
        End Property

        Public Overloads Sub Addtbl_UtilisateursRow(ByVal row As tbl_UtilisateursRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_UtilisateursDataTable = CType(MyBase.Clone,tbl_UtilisateursDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_UtilisateursDataTable()
        End Function

        Friend Sub InitVars()
            Me.columntInitiales = MyBase.Columns("tInitiales")
            Me.columntNom = MyBase.Columns("tNom")
            Me.columntPassWord = MyBase.Columns("tPassWord")
            Me.columniEtat = MyBase.Columns("iEtat")
            Me.columntDivers = MyBase.Columns("tDivers")
        End Sub

        Private Sub InitClass()
            Me.columntInitiales = New Global.System.Data.DataColumn("tInitiales", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntInitiales)
            Me.columntNom = New Global.System.Data.DataColumn("tNom", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntNom)
            Me.columntPassWord = New Global.System.Data.DataColumn("tPassWord", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntPassWord)
            Me.columniEtat = New Global.System.Data.DataColumn("iEtat", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniEtat)
            Me.columntDivers = New Global.System.Data.DataColumn("tDivers", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntDivers)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columntInitiales}, true))
            Me.columntInitiales.AllowDBNull = false
            Me.columntInitiales.Unique = true
            Me.columntInitiales.MaxLength = 8
            Me.columntNom.DefaultValue = CType("",String)
            Me.columntPassWord.DefaultValue = CType("",String)
            Me.columniEtat.DefaultValue = CType(0,Short)
            Me.columntDivers.DefaultValue = CType("",String)
        End Sub

        Public Function Newtbl_UtilisateursRow() As tbl_UtilisateursRow
            Return CType(Me.NewRow,tbl_UtilisateursRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_UtilisateursRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_UtilisateursRow)
        End Function

    End Class

    Partial Public Class tbl_DocumentsDataTable

        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_Documents"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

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

    End Class

    Partial Public Class tbl_FormatGrillesDataTable

        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_FormatGrilles"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

    End Class

    Partial Public Class tbl_GammesDataTable

        Public Overloads Sub Addtbl_GammesRow(ByVal row As tbl_GammesRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByiGamme(ByVal iGamme As Short) As tbl_GammesRow
            Return CType(Me.Rows.Find(New Object() {iGamme}),tbl_GammesRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_GammesDataTable = CType(MyBase.Clone,tbl_GammesDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_GammesDataTable()
        End Function

        Friend Sub InitVars()
            Me.columntGamme = MyBase.Columns("tGamme")
            Me.columniGamme = MyBase.Columns("iGamme")
            Me.columniMatiereValeur = MyBase.Columns("iMatiereValeur")
            Me.columnsPlusValue = MyBase.Columns("sPlusValue")
            Me.columnsRemiseFournisseur = MyBase.Columns("sRemiseFournisseur")
            Me.columnsCoursDevise = MyBase.Columns("sCoursDevise")
        End Sub

        Private Sub InitClass()
            Me.columntGamme = New Global.System.Data.DataColumn("tGamme", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntGamme)
            Me.columniGamme = New Global.System.Data.DataColumn("iGamme", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniGamme)
            Me.columniMatiereValeur = New Global.System.Data.DataColumn("iMatiereValeur", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniMatiereValeur)
            Me.columnsPlusValue = New Global.System.Data.DataColumn("sPlusValue", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsPlusValue)
            Me.columnsRemiseFournisseur = New Global.System.Data.DataColumn("sRemiseFournisseur", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsRemiseFournisseur)
            Me.columnsCoursDevise = New Global.System.Data.DataColumn("sCoursDevise", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsCoursDevise)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columniGamme}, true))
            Me.columntGamme.DefaultValue = CType("",String)
            Me.columntGamme.MaxLength = 32
            Me.columniGamme.AllowDBNull = false
            Me.columniGamme.Unique = true
            Me.columniMatiereValeur.DefaultValue = CType(0,Short)
            Me.columnsPlusValue.DefaultValue = CType(0!,Single)
            Me.columnsRemiseFournisseur.DefaultValue = CType(0!,Single)
            Me.columnsCoursDevise.DefaultValue = CType(0!,Single)
        End Sub

        Public Function Newtbl_GammesRow() As tbl_GammesRow
            Return CType(Me.NewRow,tbl_GammesRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_GammesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_GammesRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tbl_GammesRowChangedEvent) Is Nothing) Then
                RaiseEvent tbl_GammesRowChanged(Me, New tbl_GammesRowChangeEvent(CType(e.Row,tbl_GammesRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tbl_GammesRowChangingEvent) Is Nothing) Then
                RaiseEvent tbl_GammesRowChanging(Me, New tbl_GammesRowChangeEvent(CType(e.Row,tbl_GammesRow), e.Action))
            End If
        End Sub

        Public Sub Removetbl_GammesRow(ByVal row As tbl_GammesRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class tbl_LignesDataTable

        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_Lignes"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property lAffaireColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlAffaire
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_LignesRow
            Get
                Return CType(Me.Rows(index),tbl_LignesRow)
            End Get
        End Property

    End Class

    Partial Public Class tbl_RegroupementsDataTable

        Public Overloads Sub Addtbl_RegroupementsRow(ByVal row As tbl_RegroupementsRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_RegroupementsDataTable = CType(MyBase.Clone,tbl_RegroupementsDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_RegroupementsDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnoCode = MyBase.Columns("oCode")
            Me.columntRegroupement = MyBase.Columns("tRegroupement")
            Me.columntTexte = MyBase.Columns("tTexte")
        End Sub

        Private Sub InitClass()
            Me.columnoCode = New Global.System.Data.DataColumn("oCode", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoCode)
            Me.columntRegroupement = New Global.System.Data.DataColumn("tRegroupement", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntRegroupement)
            Me.columntTexte = New Global.System.Data.DataColumn("tTexte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntTexte)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnoCode}, true))
            Me.columnoCode.AllowDBNull = false
            Me.columnoCode.Unique = true
            Me.columntRegroupement.DefaultValue = CType("",String)
            Me.columntTexte.DefaultValue = CType("",String)
        End Sub

        Public Function Newtbl_RegroupementsRow() As tbl_RegroupementsRow
            Return CType(Me.NewRow,tbl_RegroupementsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_RegroupementsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_RegroupementsRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tbl_RegroupementsRowChangedEvent) Is Nothing) Then
                RaiseEvent tbl_RegroupementsRowChanged(Me, New tbl_RegroupementsRowChangeEvent(CType(e.Row,tbl_RegroupementsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tbl_RegroupementsRowChangingEvent) Is Nothing) Then
                RaiseEvent tbl_RegroupementsRowChanging(Me, New tbl_RegroupementsRowChangeEvent(CType(e.Row,tbl_RegroupementsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tbl_RegroupementsRowDeletedEvent) Is Nothing) Then
                RaiseEvent tbl_RegroupementsRowDeleted(Me, New tbl_RegroupementsRowChangeEvent(CType(e.Row,tbl_RegroupementsRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tbl_RegroupementsRowDeletingEvent) Is Nothing) Then
                RaiseEvent tbl_RegroupementsRowDeleting(Me, New tbl_RegroupementsRowChangeEvent(CType(e.Row,tbl_RegroupementsRow), e.Action))
            End If
        End Sub

    End Class

    Partial Public Class tbl_TextesDevisDataTable

        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_TextesDevis"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As tbl_TextesDevisRow
            Get
                Return CType(Me.Rows(index),tbl_TextesDevisRow)
            End Get
        End Property

        Public Event tbl_TextesDevisRowChanging As tbl_TextesDevisRowChangeEventHandler

        Public Event tbl_TextesDevisRowChanged As tbl_TextesDevisRowChangeEventHandler

        Public Event tbl_TextesDevisRowDeleting As tbl_TextesDevisRowChangeEventHandler

    End Class

    Partial Public Class tbl_GrpDataTable

        Public Overloads Sub Addtbl_GrpRow(ByVal row As tbl_GrpRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByIdGrp(ByVal IdGrp As Integer) As tbl_GrpRow
            Return CType(Me.Rows.Find(New Object() {IdGrp}),tbl_GrpRow)
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tbl_GrpDataTable = CType(MyBase.Clone,tbl_GrpDataTable)
            cln.InitVars
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tbl_GrpDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnIdGrp = MyBase.Columns("IdGrp")
            Me.columntNomGrp = MyBase.Columns("tNomGrp")
            Me.columnIdGrpParent = MyBase.Columns("IdGrpParent")
            Me.columnoOrdre = MyBase.Columns("oOrdre")
        End Sub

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
            Me.columntNomGrp.DefaultValue = CType("",String)
            Me.columntNomGrp.MaxLength = 255
            Me.columnIdGrpParent.DefaultValue = CType(0,Integer)
            Me.columnoOrdre.DefaultValue = CType(0,Byte)
        End Sub

        Public Function Newtbl_GrpRow() As tbl_GrpRow
            Return CType(Me.NewRow,tbl_GrpRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tbl_GrpRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tbl_GrpRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tbl_GrpRowChangedEvent) Is Nothing) Then
                RaiseEvent tbl_GrpRowChanged(Me, New tbl_GrpRowChangeEvent(CType(e.Row,tbl_GrpRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tbl_GrpRowChangingEvent) Is Nothing) Then
                RaiseEvent tbl_GrpRowChanging(Me, New tbl_GrpRowChangeEvent(CType(e.Row,tbl_GrpRow), e.Action))
            End If
        End Sub

        Public Sub Removetbl_GrpRow(ByVal row As tbl_GrpRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class tbl_ArticlesDataTable

        Public Sub New()
            MyBase.New
            Me.TableName = "tbl_Articles"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

    End Class

End Class
