' A plain stand-in for System.Data.OleDb.OleDbConnection (Jet provider): opens the SQLite file
' named by Data Source through Mono.Data.Sqlite.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ' SQLite's NOCASE (A-Z folded, then the code order) less the trailing spaces.
    <SqliteFunction(Name:="NOCASE", Arguments:=2, FuncType:=FunctionType.Collation)>
    Friend Class JetNoCase
        Inherits SqliteFunction
        Public Overrides Function Compare(a As String, b As String) As Integer
            Return String.CompareOrdinal(Cle(a), Cle(b))
        End Function
        Private Shared Function Cle(s As String) As String
            Return New String(s.TrimEnd(" "c).Select(Function(c) If(c >= "A"c AndAlso c <= "Z"c, ChrW(AscW(c) + 32), c)).ToArray)
        End Function
    End Class

    Public Class OleDbConnection
        Inherits DbConnection

        Private _cs As String = ""
        Friend Sq As SqliteConnection

        ' Jet's "=" and sorts also pass over trailing spaces ('AB  ' = 'ab'): the NOCASE columns
        ' compare so on every connection.
        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(JetNoCase))
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            _cs = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return _cs
            End Get
            Set(value As String)
                _cs = If(value, "")
            End Set
        End Property

        Private Function Part(key As String) As String
            Dim b As New DbConnectionStringBuilder With {.ConnectionString = _cs}
            Dim v As Object = Nothing
            If b.TryGetValue(key, v) Then Return CStr(v)
            Return ""
        End Function

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return Part("Data Source")
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' This is a fixed value, answered even while closed. The real property reports the
                ' provider's version and throws InvalidOperationException on a closed connection.
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(Sq Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        ' Mode 1 opens read-only; 12 (exclusive) takes and keeps SQLite's exclusive lock. As with
        ' Jet, a file locked elsewhere fails within a second instead of waiting.
        Public Overrides Sub Open()
            If Sq IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Dim Mode As String = Part("Mode")
            Dim b As New SqliteConnectionStringBuilder()
            b.DataSource = DataSource.Replace("\"c, "/"c)
            b.FailIfMissing = True
            b("Default Timeout") = 1
            If Mode = "1" Then b("Read Only") = True
            Dim c As New SqliteConnection(b.ConnectionString)
            Try
                c.Open()
                If Mode = "12" Then
                    Using x As New SqliteCommand("PRAGMA locking_mode=EXCLUSIVE; BEGIN EXCLUSIVE; COMMIT;", c)
                        x.ExecuteNonQuery()
                    End Using
                End If
            Catch ex As SqliteException
                c.Dispose()
                Throw New OleDbException(ex)
            End Try
            Sq = c
        End Sub

        Public Overrides Sub Close()
            If Sq IsNot Nothing Then
                Sq.Dispose()
                Sq = Nothing
            End If
        End Sub

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            ' The isolation level is ignored. On a closed connection cn.Sq is Nothing, so a
            ' NullReferenceException comes where the real class throws InvalidOperationException.
            Return New OleDbTransaction(Me)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ' A plain stand-in for System.Data.OleDb.OleDbConnectionStringBuilder.
    Public Class OleDbConnectionStringBuilder
        Inherits DbConnectionStringBuilder
    End Class

    ' A plain stand-in for System.Data.OleDb.OleDbException: carries the SQLite error.
    Public Class OleDbException
        Inherits DbException

        Friend Sub New(inner As Exception)
            MyBase.New(inner.Message, inner)
        End Sub
    End Class

    ' A plain stand-in for System.Data.OleDb.OleDbTransaction on an SQLite transaction.
    Public Class OleDbTransaction
        Inherits DbTransaction

        Private ReadOnly _cn As OleDbConnection
        Private ReadOnly _tx As SqliteTransaction

        Friend Sub New(cn As OleDbConnection)
            _cn = cn
            _tx = cn.Sq.BeginTransaction()
        End Sub

        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return _cn
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return _tx.IsolationLevel
            End Get
        End Property

        Public Overrides Sub Commit()
            _tx.Commit()
        End Sub

        Public Overrides Sub Rollback()
            _tx.Rollback()
        End Sub
    End Class

End Namespace
