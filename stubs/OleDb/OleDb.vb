' Stand-in for the Access database engine (the Microsoft.ACE.OLEDB.12.0 provider behind
' System.Data.OleDb), which exists only on Windows and which Mono does not implement. It holds
' only the members that frm_main calls and hands the work on to SQLite through Mono.Data.Sqlite:
' Open loads the SQL file named like the Data Source (performance_database_v2.sql for
' performance_database_v2.accdb) into an in-memory database.
Namespace System.Data.OleDb
    Public Class OleDbConnection
        Public Property ConnectionString As String
        Friend Database As SqliteConnection

        ''' <summary>
        ''' Resolves |DataDirectory| as ADO.NET does: the application's DataDirectory, else its folder.
        ''' </summary>
        Public Sub Open()
            Dim source = Regex.Match(ConnectionString, "Data Source=([^;]*)").Groups(1).Value
            Dim dataDirectory = CStr(If(AppDomain.CurrentDomain.GetData("DataDirectory"), AppDomain.CurrentDomain.BaseDirectory))
            Dim script = IO.Path.ChangeExtension(IO.Path.Combine(dataDirectory, source.Replace("|DataDirectory|", "")), ".sql")
            Dim loaded = New SqliteConnection("Data Source=:memory:")
            loaded.Open()
            Using load = loaded.CreateCommand()
                load.CommandText = IO.File.ReadAllText(script)
                load.ExecuteNonQuery()
            End Using
            Database = loaded
        End Sub

        ''' <summary>
        ''' Open once the SQL file is loaded; closing a connection that is not open does nothing.
        ''' </summary>
        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Database Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Public Sub Close()
            Database?.Close()
            Database = Nothing
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        Public Sub AddWithValue(parameterName As String, value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property Connection As OleDbConnection
        Public Property CommandText As String
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        ''' <summary>
        ''' Runs the SQL as it is but for its placeholders: as in OLE DB, each @name takes the next
        ''' value in the order they were added, whatever its name.
        ''' </summary>
        Public Function ExecuteReader() As OleDbDataReader
            Dim query = Connection.Database.CreateCommand()
            query.CommandText = Regex.Replace(CommandText, "@\w+", "?")
            For Each value In Parameters.Values
                query.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
            Return New OleDbDataReader(query.ExecuteReader())
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly rows As SqliteDataReader
        Private onRow As Boolean

        Friend Sub New(rows As SqliteDataReader)
            Me.rows = rows
        End Sub

        Public Function Read() As Boolean
            onRow = rows.Read()
            Return onRow
        End Function

        ''' <summary>
        ''' Throws when Read found no row, as OLE DB's reader does; SQLite's gives an empty value.
        ''' </summary>
        Default Public ReadOnly Property Item(name As String) As Object
            Get
                If Not onRow Then Throw New InvalidOperationException("No data exists for the row/column.")
                Return rows(name)
            End Get
        End Property

        Public Sub Close()
            rows.Close()
        End Sub
    End Class
End Namespace

Namespace System.Data
    Public Enum ConnectionState
        Closed
        Open
    End Enum
End Namespace
