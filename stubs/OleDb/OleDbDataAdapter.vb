' A plain stand-in for System.Data.OleDb.OleDbDataAdapter and OleDbCommandBuilder: Fill,
' FillSchema and Update come from System.Data.Common on the stand-in commands.
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter
        Inherits DbDataAdapter
        Implements IDbDataAdapter

        Private _select, _insert, _update, _delete As OleDbCommand

        ''' <summary>
        ''' This is raised with the base RowUpdatingEventArgs, where the real adapter uses
        ''' OleDbRowUpdatingEventArgs, and no RowUpdated event is declared.
        ''' </summary>
        Public Event RowUpdating As EventHandler(Of RowUpdatingEventArgs)

        Public Sub New()
        End Sub

        Public Sub New(selectCommand As OleDbCommand)
            _select = selectCommand
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            _select = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return _select
            End Get
            Set(value As OleDbCommand)
                _select = value
            End Set
        End Property

        Public Shadows Property InsertCommand As OleDbCommand
            Get
                Return _insert
            End Get
            Set(value As OleDbCommand)
                _insert = value
            End Set
        End Property

        Public Shadows Property UpdateCommand As OleDbCommand
            Get
                Return _update
            End Get
            Set(value As OleDbCommand)
                _update = value
            End Set
        End Property

        Public Shadows Property DeleteCommand As OleDbCommand
            Get
                Return _delete
            End Get
            Set(value As OleDbCommand)
                _delete = value
            End Set
        End Property

        Private Property IDbSelect As IDbCommand Implements IDbDataAdapter.SelectCommand
            Get
                Return _select
            End Get
            Set(value As IDbCommand)
                _select = CType(value, OleDbCommand)
            End Set
        End Property

        Private Property IDbInsert As IDbCommand Implements IDbDataAdapter.InsertCommand
            Get
                Return _insert
            End Get
            Set(value As IDbCommand)
                _insert = CType(value, OleDbCommand)
            End Set
        End Property

        Private Property IDbUpdate As IDbCommand Implements IDbDataAdapter.UpdateCommand
            Get
                Return _update
            End Get
            Set(value As IDbCommand)
                _update = CType(value, OleDbCommand)
            End Set
        End Property

        Private Property IDbDelete As IDbCommand Implements IDbDataAdapter.DeleteCommand
            Get
                Return _delete
            End Get
            Set(value As IDbCommand)
                _delete = CType(value, OleDbCommand)
            End Set
        End Property

        ' The command builder hooks this to supply the commands the adapter lacks.
        Protected Overrides Sub OnRowUpdating(value As RowUpdatingEventArgs)
            RaiseEvent RowUpdating(Me, value)
            MyBase.OnRowUpdating(value)
        End Sub
    End Class

    Public Class OleDbCommandBuilder
        Inherits DbCommandBuilder

        ' Rows are found by their key alone: SQLite's stored REAL and date text need not match
        ' the row's original values exactly.
        Public Sub New(adapter As OleDbDataAdapter)
            ' The real builder keeps DbCommandBuilder's default, CompareAllSearchableValues.
            ConflictOption = ConflictOption.OverwriteChanges
            MyBase.DataAdapter = adapter
        End Sub

        Protected Overrides Sub ApplyParameterInfo(parameter As DbParameter, datarow As DataRow, statementType As StatementType, whereClause As Boolean)
        End Sub

        Protected Overrides Function GetParameterName(parameterOrdinal As Integer) As String
            Return "p" & parameterOrdinal
        End Function

        Protected Overrides Function GetParameterName(parameterName As String) As String
            Return parameterName
        End Function

        Protected Overrides Function GetParameterPlaceholder(parameterOrdinal As Integer) As String
            Return "?"
        End Function

        Protected Overrides Sub SetRowUpdatingHandler(adapter As DbDataAdapter)
            Dim a As OleDbDataAdapter = CType(adapter, OleDbDataAdapter)
            If a Is MyBase.DataAdapter Then
                RemoveHandler a.RowUpdating, AddressOf Updating
            Else
                AddHandler a.RowUpdating, AddressOf Updating
            End If
        End Sub

        Private Sub Updating(sender As Object, e As RowUpdatingEventArgs)
            RowUpdatingHandler(e)
        End Sub
    End Class

End Namespace
