' Stand-in for SQL Server Compact's System.Data.SqlServerCe, handing on to SQLite through Mono.Data.Sqlite.
Namespace System.Data.SqlServerCe

    ''' <summary>
    ''' The rows of a query, read into memory when the command ran. Columns are found by name in
    ''' any case; a name such as "Transmittal.Num" also finds the column "Num".
    ''' </summary>
    Public Class SqlCeDataReader
        Inherits DbDataReader

        Private ReadOnly _names As String()
        Private ReadOnly _types As Type()
        Private ReadOnly _rows As New List(Of Object())
        Private ReadOnly _recordsAffected As Integer
        Private _row As Integer = -1
        Private _closed As Boolean

        Friend Sub New(r As SqliteDataReader)
            Dim count = r.FieldCount
            ReDim _names(count - 1)
            ReDim _types(count - 1)
            For i = 0 To count - 1
                _names(i) = r.GetName(i)
                Try
                    _types(i) = r.GetFieldType(i)
                Catch
                    _types(i) = GetType(Object)
                End Try
            Next
            While r.Read()
                Dim values(count - 1) As Object
                For i = 0 To count - 1
                    values(i) = ValueOf(r, i)
                    ' When a stored value's type differs from the type first given for its column,
                    ' as with text in an integer column, GetFieldType reports Object; SQL Server
                    ' Compact's reader reports the column's declared type.
                    If Not TypeOf values(i) Is DBNull AndAlso _types(i) IsNot values(i).GetType() Then _types(i) = GetType(Object)
                Next
                _rows.Add(values)
            End While
            _recordsAffected = r.RecordsAffected
        End Sub

        ''' <summary>A column value, DBNull for NULL; falls back to the raw text if SQLite's typed read fails.</summary>
        Friend Shared Function ValueOf(r As SqliteDataReader, i As Integer) As Object
            If r.IsDBNull(i) Then Return DBNull.Value
            Try
                Return r.GetValue(i)
            Catch ex As FormatException
                Return r.GetString(i)
            End Try
        End Function

        Public Overrides Function Read() As Boolean
            If _closed Then Throw New InvalidOperationException("The reader is closed.")
            If _row < _rows.Count Then _row += 1
            Return _row < _rows.Count
        End Function

        Public Overrides Function NextResult() As Boolean
            Return False
        End Function

        Public Overrides Sub Close()
            _closed = True
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            _closed = True
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return _closed
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return _rows.Count > 0
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return _names.Length
            End Get
        End Property

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return _recordsAffected
            End Get
        End Property

        Public Overrides Function GetName(ordinal As Integer) As String
            Return _names(ordinal)
        End Function

        Public Overrides Function GetOrdinal(name As String) As Integer
            Dim i = Array.IndexOf(_names, name)
            If i < 0 Then i = Array.FindIndex(_names, Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase))
            If i < 0 AndAlso name IsNot Nothing AndAlso name.Contains(".") Then
                Dim shortName = name.Substring(name.LastIndexOf("."c) + 1)
                i = Array.FindIndex(_names, Function(n) String.Equals(n, shortName, StringComparison.OrdinalIgnoreCase))
            End If
            If i < 0 Then Throw New IndexOutOfRangeException(name)
            Return i
        End Function

        Public Overrides Function GetFieldType(ordinal As Integer) As Type
            Return _types(ordinal)
        End Function

        Public Overrides Function GetDataTypeName(ordinal As Integer) As String
            ' Gives the .NET type name, such as String, where SQL Server Compact's reader gives
            ' the database type name, such as nvarchar.
            Return _types(ordinal).Name
        End Function

        Public Overrides Function GetValue(ordinal As Integer) As Object
            If _closed Then Throw New InvalidOperationException("The reader is closed.")
            If _row < 0 OrElse _row >= _rows.Count Then Throw New InvalidOperationException("No current row; call Read first.")
            Return _rows(_row)(ordinal)
        End Function

        Default Public Overrides ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Function GetValues(values As Object()) As Integer
            Dim n = Math.Min(values.Length, FieldCount)
            For i = 0 To n - 1
                values(i) = GetValue(i)
            Next
            Return n
        End Function

        Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
            Return TypeOf GetValue(ordinal) Is DBNull
        End Function

        Public Overrides Function GetString(ordinal As Integer) As String
            Return Convert.ToString(GetValue(ordinal), Globalization.CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
            Return Convert.ToBoolean(GetValue(ordinal))
        End Function

        Public Overrides Function GetByte(ordinal As Integer) As Byte
            Return Convert.ToByte(GetValue(ordinal))
        End Function

        Public Overrides Function GetChar(ordinal As Integer) As Char
            Return Convert.ToChar(GetValue(ordinal))
        End Function

        Public Overrides Function GetDateTime(ordinal As Integer) As Date
            Return Convert.ToDateTime(GetValue(ordinal))
        End Function

        Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
            Return Convert.ToDecimal(GetValue(ordinal))
        End Function

        Public Overrides Function GetDouble(ordinal As Integer) As Double
            Return Convert.ToDouble(GetValue(ordinal))
        End Function

        Public Overrides Function GetFloat(ordinal As Integer) As Single
            Return Convert.ToSingle(GetValue(ordinal))
        End Function

        Public Overrides Function GetGuid(ordinal As Integer) As Guid
            Dim v = GetValue(ordinal)
            Return If(TypeOf v Is Guid, DirectCast(v, Guid), New Guid(Convert.ToString(v)))
        End Function

        Public Overrides Function GetInt16(ordinal As Integer) As Short
            Return Convert.ToInt16(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt32(ordinal As Integer) As Integer
            Return Convert.ToInt32(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt64(ordinal As Integer) As Long
            Return Convert.ToInt64(GetValue(ordinal))
        End Function

        Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer As Byte(), bufferOffset As Integer, length As Integer) As Long
            Dim data = DirectCast(GetValue(ordinal), Byte())
            If buffer Is Nothing Then Return data.Length
            Dim n = CInt(Math.Max(0, Math.Min(length, data.Length - dataOffset)))
            Array.Copy(data, dataOffset, buffer, bufferOffset, n)
            Return n
        End Function

        Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer As Char(), bufferOffset As Integer, length As Integer) As Long
            Dim data = GetString(ordinal)
            If buffer Is Nothing Then Return data.Length
            Dim n = CInt(Math.Max(0, Math.Min(length, data.Length - dataOffset)))
            data.CopyTo(CInt(dataOffset), buffer, bufferOffset, n)
            Return n
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function

        ''' <summary>Column names and types, enough for DataTable.Load.</summary>
        Public Overrides Function GetSchemaTable() As DataTable
            Dim t As New DataTable("SchemaTable")
            t.Columns.Add("ColumnName", GetType(String))
            t.Columns.Add("ColumnOrdinal", GetType(Integer))
            t.Columns.Add("ColumnSize", GetType(Integer))
            t.Columns.Add("DataType", GetType(Type))
            t.Columns.Add("AllowDBNull", GetType(Boolean))
            t.Columns.Add("IsKey", GetType(Boolean))
            t.Columns.Add("IsUnique", GetType(Boolean))
            t.Columns.Add("IsReadOnly", GetType(Boolean))
            t.Columns.Add("IsAutoIncrement", GetType(Boolean))
            t.Columns.Add("IsLong", GetType(Boolean))
            t.Columns.Add("BaseColumnName", GetType(String))
            For i = 0 To FieldCount - 1
                ' Every column gets size -1 and is marked nullable and not key, unique, read-only,
                ' auto-increment or long, whatever the table defines; SQL Server Compact's reader
                ' takes these from the schema.
                t.Rows.Add(_names(i), i, -1, _types(i), True, False, False, False, False, False, _names(i))
            Next
            Return t
        End Function

    End Class

End Namespace
