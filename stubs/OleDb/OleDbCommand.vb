' A plain stand-in for System.Data.OleDb.OleDbCommand, OleDbParameter, OleDbParameterCollection
' and OleDbType: runs the Jet SQL on SQLite, `?` parameters bound by position.
Imports System.Collections
Imports System.Collections.Generic
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Inherits DbCommand

        Private _cn As OleDbConnection
        ''' <summary>
        ''' The transaction is kept only for the property. Commands run on the SQLite connection
        ''' whether or not it is set, whereas the real class throws InvalidOperationException when
        ''' the connection has a pending transaction that the command does not carry.
        ''' </summary>
        Private _tx As OleDbTransaction
        Private ReadOnly _params As New OleDbParameterCollection()

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            _cn = connection
        End Sub

        Public Overrides Property CommandText As String = ""
        ''' <summary>
        ''' CommandTimeout and CommandType are stored but never read, so no command times out and no
        ''' text runs as a stored procedure or table name, unlike in the real class.
        ''' </summary>
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean = True
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both

        Public Shadows Property Connection As OleDbConnection
            Get
                Return _cn
            End Get
            Set(value As OleDbConnection)
                _cn = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return _cn
            End Get
            Set(value As DbConnection)
                _cn = CType(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _params
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _params
            End Get
        End Property

        Public Shadows Property Transaction As OleDbTransaction
            Get
                Return _tx
            End Get
            Set(value As OleDbTransaction)
                _tx = value
            End Set
        End Property

        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return _tx
            End Get
            Set(value As DbTransaction)
                _tx = CType(value, OleDbTransaction)
            End Set
        End Property

        ''' <summary>
        ''' This does nothing here, unlike the real class, which asks the provider to cancel the
        ''' running command.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        ' The SQLite command for this text: Jet's "DELETE * FROM" becomes "DELETE FROM", and
        ' each parameter binds, unnamed, to the next `?`.
        Private Function Sqlite() As SqliteCommand
            If _cn Is Nothing OrElse _cn.Sq Is Nothing Then Throw New InvalidOperationException("The connection is not open.")
            Dim Sql As String = Regex.Replace(CommandText, "^\s*DELETE\s+\*\s+FROM\b", "DELETE FROM", RegexOptions.IgnoreCase)
            Dim c As New SqliteCommand(Sql, _cn.Sq)
            For Each p As OleDbParameter In _params
                ' Only Value is bound, and OleDbType, Size and Direction are ignored. A Nothing
                ' value becomes NULL, where the real class reports that no value was given for the
                ' parameter.
                c.Parameters.Add(New SqliteParameter() With {.Value = If(p.Value, DBNull.Value)})
            Next
            Return c
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Try
                Using c As SqliteCommand = Sqlite()
                    Return c.ExecuteNonQuery()
                End Using
            Catch ex As SqliteException
                Throw New OleDbException(ex)
            End Try
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Try
                Using c As SqliteCommand = Sqlite()
                    Return OleDbDataReader.Jet(c.ExecuteScalar())
                End Using
            Catch ex As SqliteException
                Throw New OleDbException(ex)
            End Try
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Shadows Function ExecuteReader(behavior As CommandBehavior) As OleDbDataReader
            Try
                Dim c As SqliteCommand = Sqlite()
                Return New OleDbDataReader(c.ExecuteReader(behavior), If((behavior And CommandBehavior.CloseConnection) <> 0, _cn, Nothing), c)
            Catch ex As SqliteException
                Throw New OleDbException(ex)
            End Try
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Return ExecuteReader(behavior)
        End Function
    End Class

    Public Enum OleDbType
        SmallInt = 2
        [Integer] = 3
        [Single] = 4
        Currency = 6
        [Date] = 7
        [Boolean] = 11
        UnsignedTinyInt = 17
        WChar = 130
        VarWChar = 202
        LongVarWChar = 203
        LongVarBinary = 205
    End Enum

    Public Class OleDbParameter
        Inherits DbParameter

        Public Sub New()
        End Sub

        Public Sub New(name As String, value As Object)
            ParameterName = name
            Me.Value = value
        End Sub

        Public Sub New(name As String, dataType As OleDbType, size As Integer, srcColumn As String)
            ParameterName = name
            OleDbType = dataType
            Me.Size = size
            SourceColumn = srcColumn
        End Sub

        Public Sub New(parameterName As String, dbType As OleDbType, size As Integer, direction As ParameterDirection, precision As Byte, scale As Byte, sourceColumn As String, sourceVersion As DataRowVersion, sourceColumnNullMapping As Boolean, value As Object)
            Me.New(parameterName, dbType, size, sourceColumn)
            Me.Direction = direction
            Me.Precision = precision
            Me.Scale = scale
            Me.SourceVersion = sourceVersion
            Me.SourceColumnNullMapping = sourceColumnNullMapping
            Me.Value = value
        End Sub

        ''' <summary>
        ''' OleDbType and DbType stay independent and neither is inferred from Value, unlike the
        ''' real parameter, which keeps them in step.
        ''' </summary>
        Public Property OleDbType As OleDbType = OleDbType.VarWChar
        Public Overrides Property DbType As DbType = DbType.String
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object
        Public Shadows Property Precision As Byte
        Public Shadows Property Scale As Byte

        Public Overrides Sub ResetDbType()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly _list As New List(Of OleDbParameter)

        Public Overloads Function Add(value As OleDbParameter) As OleDbParameter
            ' There is no check for Nothing or for a parameter already held by another collection;
            ' the real collection refuses both with an exception.
            _list.Add(value)
            Return value
        End Function

        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, value))
        End Function

        Public Overrides Function Add(value As Object) As Integer
            _list.Add(CType(value, OleDbParameter))
            Return _list.Count - 1
        End Function

        Public Overrides Sub AddRange(values As Array)
            For Each v As Object In values
                Add(v)
            Next
        End Sub

        Default Public Shadows Property Item(index As Integer) As OleDbParameter
            Get
                Return _list(index)
            End Get
            Set(value As OleDbParameter)
                _list(index) = value
            End Set
        End Property

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return _list
            End Get
        End Property

        Public Overrides Sub Clear()
            _list.Clear()
        End Sub

        Public Overrides Sub CopyTo(array As Array, index As Integer)
            CType(_list, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Sub Insert(index As Integer, value As Object)
            _list.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(value As Object)
            _list.Remove(CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(index As Integer)
            _list.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(parameterName As String)
            _list.RemoveAt(IndexOf(parameterName))
        End Sub

        Public Overrides Function Contains(value As Object) As Boolean
            Return _list.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function Contains(value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Function IndexOf(value As Object) As Integer
            Return _list.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(parameterName As String) As Integer
            Return _list.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return _list.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(index As Integer) As DbParameter
            Return _list(index)
        End Function

        Protected Overrides Function GetParameter(parameterName As String) As DbParameter
            Return _list(IndexOf(parameterName))
        End Function

        Protected Overrides Sub SetParameter(index As Integer, value As DbParameter)
            _list(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(parameterName As String, value As DbParameter)
            _list(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub
    End Class

End Namespace
