' Stand-in for SQL Server Compact's System.Data.SqlServerCe, handing on to SQLite through Mono.Data.Sqlite.
Namespace System.Data.SqlServerCe

    ''' <summary>
    ''' One SQL statement run on a SqlCeConnection. The text is rewritten for SQLite (see SqlText)
    ''' and the parameters are bound when it runs: each "?" takes the next parameter in the order
    ''' they were added, each "@name" the parameter of that name.
    ''' </summary>
    Public Class SqlCeCommand
        Implements IDisposable

        Private _commandText As String = ""

        Public Sub New()
        End Sub

        Public Sub New(commandText As String, connection As SqlCeConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Public Property Connection As SqlCeConnection

        Public Property CommandText As String
            Get
                Return _commandText
            End Get
            Set(value As String)
                _commandText = If(value, "")
            End Set
        End Property

        ''' <summary>Only CommandType.Text is supported.</summary>
        Public Property CommandType As CommandType = CommandType.Text

        Public ReadOnly Property Parameters As New SqlCeParameterCollection()

        ''' <summary>Runs the statement; returns the first column of the first row, or Nothing when there is no row.</summary>
        Public Function ExecuteScalar() As Object
            Using c = MakeSqliteCommand()
                Using r = c.ExecuteReader()
                    If r.FieldCount > 0 AndAlso r.Read() Then Return SqlCeDataReader.ValueOf(r, 0)
                    Return Nothing
                End Using
            End Using
        End Function

        ''' <summary>Runs the statement; returns the number of rows changed.</summary>
        Public Function ExecuteNonQuery() As Integer
            Using c = MakeSqliteCommand()
                Return c.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>
        ''' Runs the query and reads all its rows at once, so the connection is free for other
        ''' commands (and may even be closed) while the reader is in use.
        ''' </summary>
        Public Function ExecuteReader() As SqlCeDataReader
            Using c = MakeSqliteCommand()
                Using r = c.ExecuteReader()
                    Return New SqlCeDataReader(r)
                End Using
            End Using
        End Function

        ''' <summary>The SQLite command for the current text and parameter values.</summary>
        Private Function MakeSqliteCommand() As SqliteCommand
            If Connection Is Nothing Then Throw New InvalidOperationException("The command has no Connection.")
            If CommandType <> CommandType.Text Then Throw New NotSupportedException("Only CommandType.Text is supported.")
            If CommandText.Trim() = "" Then Throw New InvalidOperationException("The CommandText property has not been set.")
            Dim lite = Connection.Lite
            Dim names As New List(Of String)
            Dim sql = SqlText.ForSqlite(CommandText, names)

            Dim c = lite.CreateCommand()
            c.CommandText = sql
            Dim position = 0
            For Each name In names
                Dim p As SqlCeParameter
                If name.StartsWith("@__p") Then
                    If position >= Parameters.Count Then
                        c.Dispose()
                        Throw New InvalidOperationException("The SQL has more ? markers than the command has parameters.")
                    End If
                    p = Parameters(position)
                    position += 1
                Else
                    Dim i = Parameters.IndexOf(name)
                    If i < 0 Then
                        c.Dispose()
                        Throw New InvalidOperationException("The parameter " & name & " was not supplied.")
                    End If
                    p = Parameters(i)
                End If
                c.Parameters.Add(New SqliteParameter(name, p.BoundValue()))
            Next
            Return c
        End Function

        ''' <summary>Holds nothing to release: each run makes and disposes its own SQLite command.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

End Namespace
