''' <summary>
''' Shared OleDb helpers for Jet databases: opening a connection, running non-query and scalar
''' commands, a DELETE-only runner, pushing changed rows through a data adapter, and small null
''' checks. Execute, ExecuteScalar and DeleteAll open the given connection if it is not open and, by
''' default, close it afterwards, so a run of several commands passes bCloseCnx False and ends with
''' CloseConnection. They catch their own errors, show them only when GbVisualBasic is set, and
''' report failure as False or Nothing.
''' </summary>
Public Class dsiDATA
    Public Const adModeRead As Byte = 1
    Public Const adModeReadWrite As Byte = 3
    Public Const adModeShareExclusive As Byte = 12

    ''' <summary>
    ''' Builds a Jet 4.0 connection string for the file with the chosen Mode (1 read, 3 read/write,
    ''' 12 exclusive) and opens it; an OleDbException is shown in a message box and End then stops
    ''' the whole program.
    ''' </summary>
    Public Shared Function OpenConnection(DatabaseName As String, Optional ByVal Mode As Byte = adModeReadWrite) As OleDb.OleDbConnection
        Dim Cnx As New OleDb.OleDbConnection
        Dim Builder As New OleDb.OleDbConnectionStringBuilder()
        Try
            Builder.Add("Provider", "Microsoft.Jet.OLEDB.4.0")
            Builder.Add("Data Source", DatabaseName)
            Builder.Add("User Id", "admin")
            Builder.Add("Password", String.Empty)
            Builder.Add("Mode", Mode)

            Cnx.ConnectionString = Builder.ConnectionString
            Cnx.Open()
        Catch Exception As OleDb.OleDbException
            MessageBox.Show(Exception.Message, "OpenConnection", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End
        End Try
        Return Cnx
    End Function

    ''' <summary>
    ''' Leaves the connection open; the Sql must return one numeric value such as a COUNT, and a
    ''' failed query gives Nothing, which CInt turns into 0.
    ''' </summary>
    Public Shared Function RecordCount(ByRef Cnx As OleDb.OleDbConnection, Sql As String) As Integer
        Return CInt(ExecuteScalar(Cnx, Sql, False))
    End Function


    Public Shared Function RecordExist(ByRef Dr As DataRow) As Boolean
        If Dr IsNot Nothing Then
            Return True
        End If
        Return False
    End Function

    Public Shared Function RecordExist(ByRef Rs As Object) As Boolean
        If Rs IsNot Nothing Then
            Return True
        End If
        Return False
    End Function

    Public Shared Function DataTableExists(ByRef Dt As DataTable) As Boolean
        If Dt IsNot Nothing Then
            Return True
        End If
        Return False
    End Function

    Public Shared Sub DatatableDeleteAllRows(ByRef Dt As DataTable)
        If DataTableExists(Dt) Then
            ' Walks backwards so each Delete cannot shift rows still to visit; rows added since
            ' the last AcceptChanges vanish at once, others stay marked Deleted for a later
            ' adapter update.
            For AZ As Integer = Dt.Rows.Count - 1 To 0 Step -1
                Dt.Rows(AZ).Delete()
            Next
        End If
    End Sub

    Public Shared Sub CopieChamps(ByRef DataRowSource As DataRow, ByRef DataRowDestination As DataRow)
        ' Overwrites every column of the destination with the source values, so both rows need
        ' matching column counts and compatible types.
        DataRowDestination.ItemArray = CType(DataRowSource.ItemArray.Clone, Object())
    End Sub

    'ExecuteNonQuery
    Public Shared Function Execute(ByRef Cnx As OleDb.OleDbConnection, Sql As String, Optional bCloseCnx As Boolean = True) As Boolean
        Dim Rows As Integer = 0

        Try
            Dim myCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand(Sql, Cnx)

            If Cnx.State <> ConnectionState.Open Then
                Cnx.Open()
            End If

            Rows = myCommand.ExecuteNonQuery()
        Catch ex As Exception

            If GbVisualBasic Then
                MessageBox.Show(ex.Message, "Execute", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Finally

            If bCloseCnx Then
                CloseConnection(Cnx)
            End If

        End Try

        ' True only when at least one row was affected; a failed command, or a statement reporting
        ' -1 or 0 rows, gives False.
        Return Rows > 0
    End Function


    'Execute
    Public Shared Function ExecuteScalar(ByRef Cnx As OleDb.OleDbConnection, Sql As String, Optional bCloseCnx As Boolean = True) As Object

        Dim Val As Object = Nothing

        Try
            Dim myCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand(Sql, Cnx)

            If Cnx.State <> ConnectionState.Open Then
                Cnx.Open()
            End If

            Val = myCommand.ExecuteScalar

        Catch ex As Exception
            If GbVisualBasic Then
                MessageBox.Show(ex.Message, "ExecuteScalar", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Finally

            If bCloseCnx Then
                CloseConnection(Cnx)
            End If

        End Try

        ' Nothing when the command failed or returned no rows; a NULL in the first column comes
        ' back as DBNull.
        Return Val

    End Function

    Public Shared Function DeleteAll(ByRef Cnx As OleDb.OleDbConnection, CmdText As String, Optional bCloseCnx As Boolean = True) As Boolean
        Dim Rows As Integer = 0
        ' Text that does not begin with DELETE, in any letter case, is skipped and returns False
        ' without opening the connection; leading spaces also make this check fail.
        If CmdText.ToUpper.StartsWith("DELETE") Then

            Dim Oci As New OleDb.OleDbCommand(CmdText, Cnx)

            Try
                If Cnx.State <> ConnectionState.Open Then
                    Cnx.Open()
                End If

                Rows = Oci.ExecuteNonQuery()

            Catch ex As OleDb.OleDbException
                If GbVisualBasic Then
                    MessageBox.Show(ex.Message, "DeleteAll", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Finally

                If bCloseCnx Then
                    CloseConnection(Cnx)
                End If

            End Try
        End If
        Return Rows > 0
    End Function

    Public Shared Function Update(ByRef Dt As DataTable, ByRef Da As OleDb.OleDbDataAdapter, ByVal Drs As DataRowState) As Boolean
        Dim Rows As Integer, DtRows As DataTable

        ' Sends only rows in the requested state, such as Added or Modified, through the adapter;
        ' GetChanges gives Nothing when there are none, and since a copy is updated, Dt keeps its
        ' pending row states.
        DtRows = Dt.GetChanges(Drs)

        If DtRows IsNot Nothing Then
            Rows = Da.Update(DtRows)
        End If

        Return Rows > 0

    End Function

    Public Shared Sub CloseDataReader(ByRef Dt As OleDb.OleDbDataReader)
        If Dt IsNot Nothing Then
            Dt.Close()
        End If
    End Sub

    Public Shared Sub CloseConnection(ByRef Cnx As OleDb.OleDbConnection)
        If Cnx IsNot Nothing Then
            ' Checking State lets this be called repeatedly, or on a connection that never opened,
            ' without error.
            If Cnx.State = ConnectionState.Open Then
                Cnx.Close()
            End If
        End If
    End Sub

End Class
