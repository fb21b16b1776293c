' Stand-in for SQL Server Compact's System.Data.SqlServerCe, handing on to SQLite through Mono.Data.Sqlite.
Namespace System.Data.SqlServerCe

    ''' <summary>
    ''' A named value. The value is read when the command runs, so it may be set after Add.
    ''' Nothing and DBNull are bound as NULL; with a character SqlDbType other values go in as text.
    ''' </summary>
    Public Class SqlCeParameter

        Public Sub New(parameterName As String, value As Object)
            Me.ParameterName = parameterName
            Me.Value = value
        End Sub

        Public Sub New(parameterName As String, dbType As SqlDbType)
            Me.ParameterName = parameterName
            Me.SqlDbType = dbType
            _typed = True
        End Sub

        Public Sub New(parameterName As String, dbType As SqlDbType, size As Integer)
            Me.New(parameterName, dbType)
        End Sub

        Private _typed As Boolean
        Private _sqlDbType As SqlDbType = SqlDbType.NVarChar

        Public Property ParameterName As String = ""
        Public Property Value As Object

        Public Property SqlDbType As SqlDbType
            Get
                Return _sqlDbType
            End Get
            Set(value As SqlDbType)
                _sqlDbType = value
                _typed = True
            End Set
        End Property

        ''' <summary>The value to hand to SQLite at execution time.</summary>
        Friend Function BoundValue() As Object
            Dim v = Value
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            If _typed Then
                Select Case _sqlDbType
                    Case SqlDbType.NVarChar, SqlDbType.VarChar, SqlDbType.NChar, SqlDbType.Char, SqlDbType.NText, SqlDbType.Text
                        If Not TypeOf v Is String Then Return Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
                End Select
            End If
            Return v
        End Function

        ''' <summary>True when this parameter answers to the name, with or without "@", any case.</summary>
        Friend Function HasName(name As String) As Boolean
            Return String.Equals(Bare(ParameterName), Bare(name), StringComparison.OrdinalIgnoreCase)
        End Function

        Friend Shared Function Bare(name As String) As String
            If name Is Nothing Then Return ""
            Return name.TrimStart("@"c, ":"c, "$"c)
        End Function

    End Class

    ''' <summary>The parameters of a command, in the order they were added.</summary>
    Public Class SqlCeParameterCollection
        Private ReadOnly _items As New List(Of SqlCeParameter)

        Public Function Add(parameter As SqlCeParameter) As SqlCeParameter
            If parameter Is Nothing Then Throw New ArgumentNullException(NameOf(parameter))
            _items.Add(parameter)
            Return parameter
        End Function

        Public Function AddWithValue(parameterName As String, value As Object) As SqlCeParameter
            Return Add(New SqlCeParameter(parameterName, value))
        End Function

        Public Sub Clear()
            _items.Clear()
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Public Function IndexOf(parameterName As String) As Integer
            Return _items.FindIndex(Function(p) p.HasName(parameterName))
        End Function

        ''' <summary>Looks a parameter up by name, with or without "@", in any case.</summary>
        Default Public ReadOnly Property Item(parameterName As String) As SqlCeParameter
            Get
                Dim i = IndexOf(parameterName)
                If i < 0 Then Throw New IndexOutOfRangeException("No parameter named " & parameterName & ".")
                Return _items(i)
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As SqlCeParameter
            Get
                Return _items(index)
            End Get
        End Property
    End Class

End Namespace
