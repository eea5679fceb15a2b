Option Strict Off
Option Explicit On

Namespace Velox300TableAdapters
    
    '''<summary>
    '''Core of the Velox300 table adapters: reads one table of Velox400.mdb into its typed DataTable
    '''and writes the changed rows back. The commands are made from the typed table's columns, with
    '''the values as ? parameters; UPDATE and DELETE find the row by the original value of its key.
    '''</summary>
    Public MustInherit Class Velox300TableAdapter(Of TTable As {Global.System.Data.DataTable, New})
        Inherits Global.System.ComponentModel.Component
        
        Private _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _select As String
        
        Private ReadOnly _keys() As String
        
        Protected Sub New(ByVal ParamArray keys() As String)
            MyBase.New
            Me._keys = keys
        End Sub
        
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                Return Me._connection
            End Get
            Set
                Me._connection = value
                Me._adapter = Nothing
            End Set
        End Property
        
        Protected Overridable Sub InitAdapter()
            Dim table As TTable = New TTable()
            Dim columns As New Global.System.Collections.Generic.List(Of String)
            For Each column As Global.System.Data.DataColumn In table.Columns
                columns.Add(column.ColumnName)
            Next
            Dim where As String = " WHERE (" & String.Join(" = ?) AND (", Me._keys) & " = ?)"
            Me._select = "SELECT " & String.Join(", ", columns) & " FROM " & table.TableName
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter(Me._select, Me._connection)
            Me._adapter.InsertCommand = Me.NewCommand("INSERT INTO " & table.TableName & " (" & String.Join(", ", columns) & ") VALUES (" & String.Join(", ", Global.System.Linq.Enumerable.Repeat("?", columns.Count)) & ")", table, columns, Global.System.Data.DataRowVersion.Current)
            Me._adapter.UpdateCommand = Me.NewCommand("UPDATE " & table.TableName & " SET " & String.Join(" = ?, ", columns) & " = ?" & where, table, columns, Global.System.Data.DataRowVersion.Current)
            Me.AddParameters(Me._adapter.UpdateCommand, table, Me._keys, Global.System.Data.DataRowVersion.Original, false)
            Me._adapter.DeleteCommand = Me.NewCommand("DELETE FROM " & table.TableName & where, table, Me._keys, Global.System.Data.DataRowVersion.Original)
        End Sub
        
        Protected Function NewCommand(ByVal commandText As String, ByVal table As Global.System.Data.DataTable, ByVal columns As Global.System.Collections.Generic.IEnumerable(Of String), ByVal version As Global.System.Data.DataRowVersion) As Global.System.Data.OleDb.OleDbCommand
            Dim command As Global.System.Data.OleDb.OleDbCommand = New Global.System.Data.OleDb.OleDbCommand(commandText, Me._connection)
            Me.AddParameters(command, table, columns, version, false)
            Return command
        End Function
        
        '''<summary>
        '''Adds one parameter per column; with nullMapping, the flag parameter that is 1 when the
        '''original value is null, as in the generator's (? = 1 AND c IS NULL) OR (c = ?).
        '''</summary>
        Protected Sub AddParameters(ByVal command As Global.System.Data.OleDb.OleDbCommand, ByVal table As Global.System.Data.DataTable, ByVal columns As Global.System.Collections.Generic.IEnumerable(Of String), ByVal version As Global.System.Data.DataRowVersion, ByVal nullMapping As Boolean)
            For Each name As String In columns
                Dim type As Global.System.Data.OleDb.OleDbType = Global.System.Data.OleDb.OleDbType.Integer
                If Not nullMapping Then
                    Select Case Global.System.Type.GetTypeCode(table.Columns(name).DataType)
                        Case Global.System.TypeCode.String
                            type = If(table.Columns(name).MaxLength > 255, Global.System.Data.OleDb.OleDbType.LongVarWChar, Global.System.Data.OleDb.OleDbType.VarWChar)
                        Case Global.System.TypeCode.Int16
                            type = Global.System.Data.OleDb.OleDbType.SmallInt
                        Case Global.System.TypeCode.Single
                            type = Global.System.Data.OleDb.OleDbType.[Single]
                        Case Global.System.TypeCode.Byte
                            type = Global.System.Data.OleDb.OleDbType.UnsignedTinyInt
                        Case Global.System.TypeCode.Boolean
                            type = Global.System.Data.OleDb.OleDbType.[Boolean]
                        Case Global.System.TypeCode.DateTime
                            type = Global.System.Data.OleDb.OleDbType.[Date]
                        Case Global.System.TypeCode.Decimal
                            type = Global.System.Data.OleDb.OleDbType.Currency
                        Case Global.System.TypeCode.Object
                            type = Global.System.Data.OleDb.OleDbType.LongVarBinary
                    End Select
                End If
                command.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter(If(version = Global.System.Data.DataRowVersion.Original, If(nullMapping, "IsNull_", "Original_"), "") & name, type, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), name, version, nullMapping, Nothing))
            Next
        End Sub
        
        Public Overridable Function GetData() As TTable
            Return Me.GetDataBy("")
        End Function
        
        Protected Function GetDataBy(ByVal filter As String, ByVal ParamArray values() As Object) As TTable
            Dim dataTable As TTable = New TTable()
            Me.FillBy(dataTable, filter, values)
            Return dataTable
        End Function
        
        '''<summary>
        '''Empties dataTable and fills it with the rows that filter (appended to the SELECT, with ?
        '''for each of values) returns.
        '''</summary>
        Protected Function FillBy(ByVal dataTable As TTable, ByVal filter As String, ByVal ParamArray values() As Object) As Integer
            Me.Adapter.SelectCommand = New Global.System.Data.OleDb.OleDbCommand(Me._select & filter, Me._connection)
            For i As Integer = 0 To values.Length - 1
                Me.Adapter.SelectCommand.Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("p" & i, values(i)))
            Next
            dataTable.Clear
            Return Me.Adapter.Fill(dataTable)
        End Function
        
        Public Overloads Function Update(ByVal dataTable As Global.System.Data.DataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        Public Overloads Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        Public Overloads Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class
    
    Partial Public Class tbl_AffairesTableAdapter
        Inherits Velox300TableAdapter(Of Velox300.tbl_AffairesDataTable)
        
        Public Sub New()
            MyBase.New("lNumero")
        End Sub
        
        Public Overridable Function GetDataBylNumero(ByVal lNumero As Integer) As Velox300.tbl_AffairesDataTable
            Return Me.GetDataBy(" WHERE (lNumero = ?)", lNumero)
        End Function
    End Class
    
    Partial Public Class tbl_ArticlesTableAdapter
        Inherits Velox300TableAdapter(Of Velox300.tbl_ArticlesDataTable)
        
        Public Sub New()
            MyBase.New("tReference")
        End Sub
    End Class
    
    Partial Public Class tbl_Articles_AssociationsTableAdapter
        Inherits Velox300TableAdapter(Of Velox300.tbl_Articles_AssociationsDataTable)
        
        Public Sub New()
            MyBase.New("iGamme", "tReference")
        End Sub
    End Class
    
    Partial Public Class tbl_ClientsTableAdapter
        Inherits Velox300TableAdapter(Of Velox300.tbl_ClientsDataTable)
        
        Public Sub New()
            MyBase.New("tAbrege")
        End Sub
        
        Public Overridable Function GetDataBytAbrege(ByVal tAbrege As String) As Velox300.tbl_ClientsDataTable
            Return Me.GetDataBy(" WHERE (tAbrege = ? COLLATE NOCASE)", tAbrege)
        End Function
        
        Public Overridable Function FillBytAbrege(ByVal dataTable As Velox300.tbl_ClientsDataTable, ByVal tAbrege As String) As Integer
            Return Me.FillBy(dataTable, " WHERE (tAbrege = ? COLLATE NOCASE)", tAbrege)
        End Function
    End Class
    
    Partial Public Class tbl_CouleursTableAdapter
        Inherits Velox300TableAdapter(Of Velox300.tbl_CouleursDataTable)
        
        Public Sub New()
            MyBase.New("iCouleur")
        End Sub
    End Class
    
    Partial Public Class tbl_DessinsTableAdapter
        Inherits Velox300TableAdapter(Of Velox300.tbl_DessinsDataTable)
        
        Public Sub New()
            MyBase.New("IdDessin")
        End Sub
    End Class
    
    Partial Public Class tbl_DiversTableAdapter
        Inherits Velox300TableAdapter(Of Velox300.tbl_DiversDataTable)
        
        Public Sub New()
            MyBase.New("tOrigine", "tLibelle")
        End Sub
    End Class
    
    Partial Public Class tbl_FamillesTableAdapter
        Inherits Velox300TableAdapter(Of Velox300.tbl_FamillesDataTable)
        
        Public Sub New()
            MyBase.New("iFamille")
        End Sub
    End Class
    
    Partial Public Class tbl_FormatGrillesTableAdapter
        Inherits Velox300TableAdapter(Of Velox300.tbl_FormatGrillesDataTable)
        
        Public Sub New()
            MyBase.New("tNom")
        End Sub
    End Class
    
    Partial Public Class tbl_GammesTableAdapter
        Inherits Velox300TableAdapter(Of Velox300.tbl_GammesDataTable)
        
        Public Sub New()
            MyBase.New("iGamme")
        End Sub
    End Class
    
    Partial Public Class tbl_GrpTableAdapter
        Inherits Velox300TableAdapter(Of Velox300.tbl_GrpDataTable)
        
        Public Sub New()
            MyBase.New("IdGrp")
        End Sub
    End Class
    
    Partial Public Class tbl_LignesTableAdapter
        Inherits Velox300TableAdapter(Of Velox300.tbl_LignesDataTable)
        
        Public Sub New()
            MyBase.New("lAffaire", "lOrdreSaisie", "iNumero1", "iNumeroVar", "iNumero2")
        End Sub
        
        Public Overridable Function GetDataBylAffaire(ByVal lAffaire As Integer) As Velox300.tbl_LignesDataTable
            Return Me.GetDataBy(" WHERE (lAffaire = ?) ORDER BY lOrdreSaisie, iNumero1, iNumeroVar, iNumero2", lAffaire)
        End Function
    End Class
    
    Partial Public Class tbl_MatieresTableAdapter
        Inherits Velox300TableAdapter(Of Velox300.tbl_MatieresDataTable)
        
        Public Sub New()
            MyBase.New("iMatiere")
        End Sub
    End Class
    
    Partial Public Class tbl_RegroupementsTableAdapter
        Inherits Velox300TableAdapter(Of Velox300.tbl_RegroupementsDataTable)
        
        Public Sub New()
            MyBase.New("oCode")
        End Sub
    End Class
    
    Partial Public Class tbl_TextesDevisTableAdapter
        Inherits Velox300TableAdapter(Of Velox300.tbl_TextesDevisDataTable)
        
        Public Sub New()
            MyBase.New("tNomTexte")
        End Sub
    End Class
    
    Partial Public Class tbl_UtilisateursTableAdapter
        Inherits Velox300TableAdapter(Of Velox300.tbl_UtilisateursDataTable)
        
        Public Sub New()
            MyBase.New("tInitiales")
        End Sub
    End Class
    
    Partial Public Class tbl_DocumentsTableAdapter
        
        Public Sub New()
            MyBase.New("Id")
        End Sub
        
        '''<summary>
        '''The UPDATE in the generator's form that the Update overloads fill by position: the new
        '''values, Original_Id, then for each column but the memos its null flag and original value.
        '''</summary>
        Protected Overrides Sub InitAdapter()
            MyBase.InitAdapter
            Dim table As Velox300.tbl_DocumentsDataTable = New Velox300.tbl_DocumentsDataTable()
            For Each column As Global.System.Data.DataColumn In table.Columns
                If ((column.ColumnName <> "Id") AndAlso (column.MaxLength <= 255)) Then
                    Me.Adapter.UpdateCommand.CommandText &= " AND ((? = 1 AND " & column.ColumnName & " IS NULL) OR (" & column.ColumnName & " = ?))"
                    Me.AddParameters(Me.Adapter.UpdateCommand, table, New String() {column.ColumnName}, Global.System.Data.DataRowVersion.Original, true)
                    Me.AddParameters(Me.Adapter.UpdateCommand, table, New String() {column.ColumnName}, Global.System.Data.DataRowVersion.Original, false)
                End If
            Next
        End Sub
    End Class
    
End Namespace
