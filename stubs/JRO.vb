' Stands in for JRO (Jet and Replication Objects) JetEngine, the COM object that compacts an .mdb:
' here the database is a SQLite file, opened through the OleDb stand-in (stubs/OleDb.vb).
Imports System.Data.OleDb
Imports System.IO

Namespace Global.JRO

    Public Class JetEngine

        ''' <summary>
        ''' Writes a compacted copy of the database named by SourceConnection to the file named by
        ''' DestConnection (both Jet connection strings). Throws if the destination already exists,
        ''' as JRO does; the source is left as it is.
        ''' </summary>
        Public Sub CompactDatabase(SourceConnection As String, DestConnection As String)
            Dim dest As String = OleDbConnection.DataSourcePath(DestConnection)
            If File.Exists(dest) Then Throw New IOException("Database already exists: " & dest)
            Dim cn As New OleDbConnection(SourceConnection)
            Try
                cn.Open()
                Dim cmd As OleDbCommand = cn.CreateCommand()
                cmd.CommandText = "VACUUM INTO ?"
                cmd.Parameters.AddWithValue("?", dest)
                cmd.ExecuteNonQuery()
            Finally
                cn.Dispose()
            End Try
        End Sub

    End Class

End Namespace
