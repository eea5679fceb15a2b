' A plain stand-in for the JRO.JetEngine COM object (Jet Replication Objects): CompactDatabase
' writes a compacted copy of the SQLite file to the target file.
Imports System.Data.Common
Imports System.Runtime.InteropServices

Namespace Global.JRO

    <ProgId("JRO.JetEngine")>
    Public Class JetEngine

        ' Both arguments are Jet connection strings; like Jet, it refuses an existing target.
        Public Sub CompactDatabase(SourceConnection As String, Destconnection As String)
            Dim b As New DbConnectionStringBuilder With {.ConnectionString = Destconnection}
            Dim Dest As String = CStr(b("Data Source")).Replace("\"c, "/"c)
            If Global.System.IO.File.Exists(Dest) Then Throw New Global.System.IO.IOException("Database already exists: " & Dest)
            Using cn As New Global.System.Data.OleDb.OleDbConnection(SourceConnection)
                cn.Open()
                Dim cmd As New Global.System.Data.OleDb.OleDbCommand("VACUUM INTO ?", cn)
                cmd.Parameters.AddWithValue("Dest", Dest)
                cmd.ExecuteNonQuery()
            End Using
        End Sub

    End Class

End Namespace
