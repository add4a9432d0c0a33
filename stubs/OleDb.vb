' Stands in for System.Data.OleDb (the Jet 4.0 provider), which Mono does not implement: the
' connection, command and data adapter that the program uses, over the SQLite file that
' Data\販売管理.mdb is here (tables in src\Schema.sql). The work is handed to Mono.Data.Sqlite,
' loaded at run time, through the System.Data.Common base classes.
' Declared in the program's own source so that these classes win over System.Data.dll's.
Imports System.Data.Common
Imports System.Globalization
Imports System.IO

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Private Const SqliteConnectionType As String =
            "Mono.Data.Sqlite.SqliteConnection, Mono.Data.Sqlite, Version=4.0.0.0, Culture=neutral, PublicKeyToken=0738eb9f132ed756"

        Private ReadOnly JetConnectionString As String
        Friend Inner As DbConnection

        Public Sub New(connectionString As String)
            JetConnectionString = connectionString
        End Sub

        ''' <summary>The file named by Data Source in a Jet connection string, with \ as /.</summary>
        Friend Shared Function DataSourcePath(jetConnectionString As String) As String
            Dim b As New DbConnectionStringBuilder()
            b.ConnectionString = jetConnectionString
            Return CStr(b("Data Source")).Replace("\"c, "/"c)
        End Function

        Friend ReadOnly Property IsOpen As Boolean
            Get
                Return Inner IsNot Nothing AndAlso Inner.State = ConnectionState.Open
            End Get
        End Property

        ''' <summary>Opens the database file; it must exist, as with Jet.</summary>
        Public Sub Open()
            If IsOpen Then Throw New InvalidOperationException("The connection is already open.")
            Dim path As String = DataSourcePath(JetConnectionString)
            If Not File.Exists(path) Then Throw New FileNotFoundException("Database file not found: " & path, path)
            If Inner Is Nothing Then
                Inner = CType(Activator.CreateInstance(Type.GetType(SqliteConnectionType, True)), DbConnection)
                Dim b As New DbConnectionStringBuilder()
                b("Data Source") = path
                b("Version") = "3"
                Inner.ConnectionString = b.ConnectionString
            End If
            Inner.Open()
            Using c As DbCommand = Inner.CreateCommand()
                c.CommandText = "PRAGMA foreign_keys=ON"
                c.ExecuteNonQuery()
            End Using
        End Sub

        Public Sub Close()
            If Inner IsNot Nothing Then Inner.Close()
        End Sub

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand(Me)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            If Inner IsNot Nothing Then Inner.Dispose()
            Inner = Nothing
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Friend ReadOnly Connection As OleDbConnection
        Public Property CommandText As String
        Public ReadOnly Property Parameters As New OleDbParameterCollection()

        Friend Sub New(connection As OleDbConnection)
            Me.Connection = connection
        End Sub

        ''' <summary>A Mono.Data.Sqlite command with the text and the values bound by position.</summary>
        Friend Function CreateInner() As DbCommand
            If Not Connection.IsOpen Then Throw New InvalidOperationException("The connection is not open.")
            Dim c As DbCommand = Connection.Inner.CreateCommand()
            c.CommandText = CommandText
            For Each v As Object In Parameters.Values
                Dim p As DbParameter = c.CreateParameter()
                If v Is Nothing Then
                    v = DBNull.Value
                ElseIf TypeOf v Is Date Then
                    ' Stored the way the program writes dates in its SQL text.
                    Dim d As Date = CDate(v)
                    v = d.ToString(If(d.TimeOfDay = TimeSpan.Zero, "yyyy/MM/dd", "yyyy/MM/dd HH:mm:ss"), CultureInfo.InvariantCulture)
                End If
                p.Value = v
                c.Parameters.Add(p)
            Next
            Return c
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using c As DbCommand = CreateInner()
                Return c.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using c As DbCommand = CreateInner(), r As DbDataReader = c.ExecuteReader()
                If r.FieldCount = 0 OrElse Not r.Read() Then Return Nothing
                Return ReadValue(r, 0, IsDateColumn(r, 0))
            End Using
        End Function

        ''' <summary>Whether a result column is declared DATE/DATETIME: read as DateTime, as Jet gives it.</summary>
        Friend Shared Function IsDateColumn(r As DbDataReader, i As Integer) As Boolean
            Dim declared As String = If(r.GetDataTypeName(i), "").ToUpperInvariant()
            Return declared.Contains("DATE") OrElse declared.Contains("TIME")
        End Function

        ''' <summary>
        ''' One value of the current row. Dates are parsed here from the text the program stores
        ''' (2024/01/05, or 2024-01-05 00:00:00), which Mono.Data.Sqlite's own conversion refuses.
        ''' </summary>
        Friend Shared Function ReadValue(r As DbDataReader, i As Integer, isDate As Boolean) As Object
            If r.IsDBNull(i) Then Return DBNull.Value
            If Not isDate Then Return r.GetValue(i)
            Dim d As Date
            If Date.TryParse(r.GetString(i), CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
            Return DBNull.Value
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>Values for the ? markers, in order; the names given ("?", "@ID") are not used.</summary>
    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        Public Sub AddWithValue(parameterName As String, value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        Private ReadOnly SelectCommand As OleDbCommand

        Public Sub New(selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        ''' <summary>
        ''' Adds the rows of the query to the table (rows Unchanged), opening and closing the
        ''' connection if it was closed. Columns declared DATE/DATETIME come back as DateTime (text
        ''' such as 2024/01/05 or 2024-01-05 00:00:00), as Jet gives them; other columns keep the
        ''' types Mono.Data.Sqlite gives (INTEGER as Int64, DOUBLE as Double, TEXT as String).
        ''' </summary>
        Public Function Fill(dataTable As DataTable) As Integer
            Dim conn As OleDbConnection = SelectCommand.Connection
            Dim wasClosed As Boolean = Not conn.IsOpen
            If wasClosed Then conn.Open()
            Try
                Dim names As New List(Of String)
                Dim isDate As New List(Of Boolean)
                Dim firstTypes As New List(Of Type)
                Dim rows As New List(Of Object())
                Using c As DbCommand = SelectCommand.CreateInner(), r As DbDataReader = c.ExecuteReader()
                    For i As Integer = 0 To r.FieldCount - 1
                        Dim name As String = r.GetName(i)
                        Dim n As Integer = 0
                        While names.Contains(name)
                            n += 1
                            name = r.GetName(i) & n
                        End While
                        names.Add(name)
                        isDate.Add(OleDbCommand.IsDateColumn(r, i))
                        firstTypes.Add(r.GetFieldType(i))
                    Next
                    While r.Read()
                        Dim values(names.Count - 1) As Object
                        For i As Integer = 0 To names.Count - 1
                            values(i) = OleDbCommand.ReadValue(r, i, isDate(i))
                        Next
                        rows.Add(values)
                    End While
                End Using

                Dim ordinals(names.Count - 1) As Integer
                For i As Integer = 0 To names.Count - 1
                    If Not dataTable.Columns.Contains(names(i)) Then
                        dataTable.Columns.Add(names(i), If(isDate(i), GetType(Date), ColumnType(rows, i, firstTypes(i))))
                    End If
                    ordinals(i) = dataTable.Columns(names(i)).Ordinal
                Next
                dataTable.BeginLoadData()
                For Each values As Object() In rows
                    Dim row As DataRow = dataTable.NewRow()
                    For i As Integer = 0 To names.Count - 1
                        row(ordinals(i)) = values(i)
                    Next
                    dataTable.Rows.Add(row)
                    row.AcceptChanges()
                Next
                dataTable.EndLoadData()
                Return rows.Count
            Finally
                If wasClosed Then conn.Close()
            End Try
        End Function

        ''' <summary>
        ''' The type of the values in a column. A computed column may hold Int64 in one row and
        ''' Double in another: then Double.
        ''' </summary>
        Private Shared Function ColumnType(rows As List(Of Object()), i As Integer, firstType As Type) As Type
            Dim found As Type = Nothing
            For Each values As Object() In rows
                Dim v As Object = values(i)
                If v Is DBNull.Value Then Continue For
                Dim t As Type = v.GetType()
                If found Is Nothing OrElse found Is t Then
                    found = t
                ElseIf IsNumber(found) AndAlso IsNumber(t) Then
                    found = GetType(Double)
                Else
                    Return GetType(Object)
                End If
            Next
            If found IsNot Nothing Then Return found
            If firstType Is Nothing OrElse firstType Is GetType(DBNull) Then Return GetType(Object)
            Return firstType
        End Function

        Private Shared Function IsNumber(t As Type) As Boolean
            Return t Is GetType(Long) OrElse t Is GetType(Integer) OrElse t Is GetType(Double)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
