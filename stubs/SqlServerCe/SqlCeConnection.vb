' Stand-in for SQL Server Compact's System.Data.SqlServerCe, handing on to SQLite through Mono.Data.Sqlite.
Namespace System.Data.SqlServerCe

    ''' <summary>
    ''' A connection to one .sdf file, which is an SQLite database. Only "Data Source" is read from
    ''' the connection string; other keys (Max Database Size) are ignored. Close disposes the SQLite
    ''' connection (no pooling, journal_mode=DELETE), so the file can be copied or deleted at once.
    ''' </summary>
    Public Class SqlCeConnection
        Implements IDisposable

        Private _connectionString As String = ""
        Private _lite As SqliteConnection

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                If _lite IsNot Nothing Then Throw New InvalidOperationException("The connection string cannot be changed while the connection is open.")
                _connectionString = If(value, "")
            End Set
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(_lite Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Public Sub Open()
            If _lite IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Dim path = FullPathOf(_connectionString)
            If Not File.Exists(path) Then Throw New IOException("The database file cannot be found: " & path)
            Dim lite As New SqliteConnection(SqliteConnectionStringFor(path, True))
            Try
                lite.Open()
                Using c = lite.CreateCommand()
                    c.CommandText = "PRAGMA journal_mode=DELETE"
                    c.ExecuteNonQuery()
                End Using
            Catch
                lite.Dispose()
                Throw
            End Try
            _lite = lite
        End Sub

        ''' <summary>Closes and releases the file; a no-op when already closed.</summary>
        Public Sub Close()
            If _lite Is Nothing Then Return
            Dim lite = _lite
            _lite = Nothing
            lite.Close()
            lite.Dispose()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        Public Function CreateCommand() As SqlCeCommand
            Return New SqlCeCommand("", Me)
        End Function

        ''' <summary>The open SQLite connection, for the commands.</summary>
        Friend ReadOnly Property Lite As SqliteConnection
            Get
                If _lite Is Nothing Then Throw New InvalidOperationException("The command needs an open connection; the connection's current state is Closed.")
                Return _lite
            End Get
        End Property

        ' ---- connection strings ----

        Friend Shared Function DataSourceOf(connectionString As String) As String
            For Each part In If(connectionString, "").Split(";"c)
                Dim eq = part.IndexOf("="c)
                If eq < 0 Then Continue For
                Dim key = String.Join(" ", part.Substring(0, eq).Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries))
                If String.Equals(key, "Data Source", StringComparison.OrdinalIgnoreCase) OrElse
                   String.Equals(key, "DataSource", StringComparison.OrdinalIgnoreCase) Then
                    Dim value = part.Substring(eq + 1).Trim()
                    If value.Length >= 2 AndAlso (value.StartsWith("""") AndAlso value.EndsWith("""") OrElse value.StartsWith("'") AndAlso value.EndsWith("'")) Then
                        value = value.Substring(1, value.Length - 2).Trim()
                    End If
                    Return value.Replace("\"c, "/"c)
                End If
            Next
            Return ""
        End Function

        ''' <summary>The Data Source as a full path, relative to the current directory.</summary>
        Friend Shared Function FullPathOf(connectionString As String) As String
            Dim source = DataSourceOf(connectionString)
            If source = "" Then Throw New ArgumentException("The connection string has no Data Source.")
            Return Path.GetFullPath(source)
        End Function

        Friend Shared Function SqliteConnectionStringFor(fullPath As String, failIfMissing As Boolean) As String
            Dim b As New SqliteConnectionStringBuilder()
            b.DataSource = fullPath
            b.Version = 3
            b.Pooling = False
            b.FailIfMissing = failIfMissing
            b.JournalMode = SQLiteJournalModeEnum.Delete
            b.DefaultTimeout = 30
            Return b.ToString()
        End Function

    End Class

    ''' <summary>Makes new, empty database files.</summary>
    Public Class SqlCeEngine
        Implements IDisposable

        Public Sub New(connectionString As String)
            Me.LocalConnectionString = connectionString
        End Sub

        Public Property LocalConnectionString As String = ""

        ''' <summary>Creates an empty SQLite file at the Data Source; fails if the file exists.</summary>
        Public Sub CreateDatabase()
            Dim path = SqlCeConnection.FullPathOf(LocalConnectionString)
            If File.Exists(path) Then Throw New IOException("The database file already exists: " & path)
            Using lite As New SqliteConnection(SqlCeConnection.SqliteConnectionStringFor(path, False))
                lite.Open()
                Using c = lite.CreateCommand()
                    ' Writing the user version makes SQLite write a proper database header.
                    c.CommandText = "PRAGMA user_version = 0"
                    c.ExecuteNonQuery()
                End Using
                lite.Close()
            End Using
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

End Namespace
