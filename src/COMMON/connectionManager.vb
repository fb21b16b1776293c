Imports System.IO
Imports System.Text
Imports System.Data.SqlServerCe

Namespace Global.COMMON

    ''' <summary>
    ''' The legacy program database HMDA.sdf (working folder) that database maintenance
    ''' (classBackupMaintenance) works on: its shared connection, command and reader, the list of
    ''' its tables, and the queries and record helpers maintenance uses.
    ''' </summary>
    Public Module connectionManager

        Public Const CONN_STRING As String = "Data Source=HMDA.sdf;Max Database Size = 4000;"

        ''' <summary>Every transmittal sheet, its number in the column "Transmittal.Num".</summary>
        Public Const submissionReadyQuery As String =
            "Select Num As """ & tbl_TRANSMITTAL & ".Num"" from " & tbl_TRANSMITTAL

        Public conn As New SqlCeConnection(CONN_STRING)
        Public cmd As SqlCeCommand
        Public reader As SqlCeDataReader

        ''' <summary>Tables a backup writes out, in order.</summary>
        Public arrTableNames As New List(Of String)

        ''' <summary>Opens the shared connection when it is not open.</summary>
        Public Sub FinalizeOpen()
            If conn Is Nothing Then conn = New SqlCeConnection(CONN_STRING)
            If conn.State <> ConnectionState.Open Then conn.Open()
        End Sub

        ''' <summary>
        ''' Every LAR of the year and quarter. The query is run without parameters, so the two
        ''' values go into it as numbers.
        ''' </summary>
        Public Function lartblAllRecordsQuery(ByVal strYear As String, ByVal intQuarter As Integer) As String
            Return "SELECT * FROM " & tbl_LAR & " WHERE LAR.Year = " & CInt(strYear) & " AND LAR.Quarter = " & CInt(intQuarter)
        End Function

        ''' <summary>
        ''' Writes the whole table as comma-separated text to fs: a line of column names, then one
        ''' line per row, each value in double quotes. dynBytes is not needed: lines are written
        ''' whole.
        ''' </summary>
        Public Sub QuerySelectAll(ByVal cn As SqlCeConnection, ByVal tableName As String, ByVal fs As FileStream, ByVal dynBytes As Byte())
            If cn.State <> ConnectionState.Open Then cn.Open()
            Dim r As SqlCeDataReader = New SqlCeCommand("Select * from " & tableName, cn).ExecuteReader()
            Dim fields(r.FieldCount - 1) As String
            For i As Integer = 0 To r.FieldCount - 1
                fields(i) = Quote(r.GetName(i))
            Next
            WriteLine(fs, String.Join(",", fields))
            While r.Read()
                For i As Integer = 0 To r.FieldCount - 1
                    If r.IsDBNull(i) Then
                        fields(i) = Quote("")
                    Else
                        fields(i) = Quote(CStr(r(i)))
                    End If
                Next
                WriteLine(fs, String.Join(",", fields))
            End While
            r.Close()
        End Sub

        ''' <summary>Adds a row (key, value) to a key/value table such as tbl_ERROR_LOG.</summary>
        Public Sub fctAddRecord(ByVal tableName As String, ByVal key As String, ByVal value As String)
            FinalizeOpen()
            Dim c As New SqlCeCommand("Insert into " & tableName & " values (?, ?)", conn)
            c.Parameters.AddWithValue("key", key)
            c.Parameters.AddWithValue("value", value)
            c.ExecuteNonQuery()
        End Sub

        ''' <summary>Deletes the rows of a key/value table whose key (column ID) starts with key.</summary>
        Public Sub fctDelRecord(ByVal tableName As String, ByVal key As String)
            FinalizeOpen()
            Dim c As New SqlCeCommand("Delete from " & tableName & " where ID like ?", conn)
            c.Parameters.AddWithValue("key", key & "%")
            c.ExecuteNonQuery()
        End Sub

        Private Function Quote(ByVal value As String) As String
            Return """" & value.Replace("""", """""") & """"
        End Function

        Private Sub WriteLine(ByVal fs As FileStream, ByVal line As String)
            Dim bytes As Byte() = Encoding.UTF8.GetBytes(line & Environment.NewLine)
            fs.Write(bytes, 0, bytes.Length)
        End Sub

    End Module
End Namespace
