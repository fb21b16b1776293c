Imports System.Data.SqlServerCe
Imports System.Globalization
Imports System.IO

''' <summary>
''' The rate spread tables (average prime offer rates by week and loan term, fixed and adjustable)
''' kept in data/SecuritiesTable.sdf, table RateTable (schema data/rates.sql), and the rate spread
''' calculation from them.
''' </summary>
Public Class classRateSpread

    ''' <summary>The program's rate table database.</summary>
    Private Shared ReadOnly Property DatabaseFile As String
        Get
            Return Path.Combine(COMMON.classDESApp.DataDir, "SecuritiesTable.sdf")
        End Get
    End Property

    ''' <summary>Loads the fixed-rate and adjustable-rate CSV files into the rate tables; True when loaded.</summary>
    ''' <remarks>
    ''' Each file: a header line, then one line per week "week start date, rate for term 1, ...,
    ''' rate for term 50". Both files are read before anything is stored: a line of another shape,
    ''' or a file with no week, leaves the tables as they were and throws. The weeks loaded
    ''' replace the tables on file.
    ''' </remarks>
    Public Shared Function Import(ByVal fixedCsv As String, ByVal adjCsv As String) As Boolean
        Dim fixedWeeks = ReadTable(fixedCsv)
        Dim adjWeeks = ReadTable(adjCsv)
        If fixedWeeks Is Nothing OrElse adjWeeks Is Nothing Then
            Throw New InvalidDataException("A rate table file is not a header line and weeks of 51 comma-delimited fields.")
        End If

        Dim cn As New SqlCeConnection("Data Source=" & DatabaseFile & ";Max Database Size = 4000;")
        Try
            cn.Open()
            Dim deleteCmd As New SqlCeCommand("Delete from RateTable", cn)
            deleteCmd.ExecuteNonQuery()
            ' One statement per week stores its 50 terms (the term numbers are the statement's own).
            Dim strSql As String = "Insert into RateTable (FixedRate, WeekStart, Term, Rate) "
            For term = 1 To 50
                If term > 1 Then
                    strSql &= " Union All "
                End If
                strSql &= "Select @FixedRate, @WeekStart, " & term & ", @Rate" & term
            Next
            Dim cmd As New SqlCeCommand(strSql, cn)
            Dim strFlags As String() = {"Y", "N"}
            Dim tables As List(Of KeyValuePair(Of String, Double()))() = {fixedWeeks, adjWeeks}
            For i As Integer = 0 To 1
                For Each week In tables(i)
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@FixedRate", strFlags(i))
                    cmd.Parameters.AddWithValue("@WeekStart", week.Key)
                    For term = 1 To 50
                        cmd.Parameters.AddWithValue("@Rate" & term, week.Value(term - 1))
                    Next
                    cmd.ExecuteNonQuery()
                Next
            Next
        Finally
            cn.Close()
        End Try
        Return True
    End Function

    ''' <summary>The weeks of one rate file (start date as yyyy-MM-dd, the rates of terms 1-50); Nothing when the file is malformed.</summary>
    Private Shared Function ReadTable(ByVal csvFile As String) As List(Of KeyValuePair(Of String, Double()))
        Dim weeks As New List(Of KeyValuePair(Of String, Double()))
        Dim lines As String() = File.ReadAllLines(csvFile)
        For i As Integer = 1 To lines.Length - 1
            Dim line As String = lines(i)
            If line.Trim = "" Then
                Continue For
            End If
            Dim fields = line.Split(","c)
            Dim weekStart As Date
            If fields.Length <> 51 OrElse Not Date.TryParse(fields(0).Trim, CultureInfo.InvariantCulture, DateTimeStyles.None, weekStart) Then
                Return Nothing
            End If
            Dim rates(49) As Double
            For term = 1 To 50
                If Not Double.TryParse(fields(term).Trim, NumberStyles.Float, CultureInfo.InvariantCulture, rates(term - 1)) Then
                    Return Nothing
                End If
            Next
            weeks.Add(New KeyValuePair(Of String, Double())(weekStart.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture), rates))
        Next
        If weeks.Count = 0 Then
            Return Nothing
        End If
        Return weeks
    End Function

    ''' <summary>True when the latest week on file covers d (or d is earlier).</summary>
    Public Shared Function CheckDate(ByVal d As Date) As Boolean
        Dim latest As Date = GetLatestDateOnFile()
        If latest = Date.MinValue Then
            Return False
        End If
        Return d.Date < latest.AddDays(7)
    End Function

    ''' <summary>The start of the latest week on file; Date.MinValue when there is none.</summary>
    Public Shared Function GetLatestDateOnFile() As Date
        If Not File.Exists(DatabaseFile) Then
            Return Date.MinValue
        End If
        Dim cn As New SqlCeConnection("Data Source=" & DatabaseFile & ";Max Database Size = 4000;")
        Try
            cn.Open()
            Dim value As Object = New SqlCeCommand("Select Max(WeekStart) from RateTable", cn).ExecuteScalar()
            If value Is Nothing OrElse value Is DBNull.Value Then
                Return Date.MinValue
            End If
            Return Date.ParseExact(CStr(value), "yyyy-MM-dd", CultureInfo.InvariantCulture)
        Finally
            cn.Close()
        End Try
    End Function

    ''' <summary>The rate spread (APR minus the rate for the lock-in week and term) as text; Nothing when no rate applies.</summary>
    ''' <remarks>
    ''' The rate is the one of the latest week starting on or before the lock-in date, when that week
    ''' covers it. The spread, rounded to hundredths, is given as "00.00" when it reaches 1.5
    ''' points for a first lien (lien status 1) or 3.5 points for a subordinate lien (2); below
    ''' that, and for lien status 3 or 4, "NA".
    ''' </remarks>
    Public Shared Function CalculateRateSpread(ByVal lockInDate As Date, ByVal apr As Double, ByVal loanTerm As Integer,
                                               ByVal lienStatus As String, ByVal fixedRate As Boolean) As String
        If Not File.Exists(DatabaseFile) Then
            Return Nothing
        End If
        Dim weekStart As Date
        Dim rate As Double
        Dim cn As New SqlCeConnection("Data Source=" & DatabaseFile & ";Max Database Size = 4000;")
        Try
            cn.Open()
            Dim cmd As New SqlCeCommand("Select WeekStart, Rate from RateTable where FixedRate = ? and Term = ? and WeekStart <= ? order by WeekStart desc", cn)
            If fixedRate Then
                cmd.Parameters.AddWithValue("FixedRate", "Y")
            Else
                cmd.Parameters.AddWithValue("FixedRate", "N")
            End If
            cmd.Parameters.AddWithValue("Term", loanTerm)
            cmd.Parameters.AddWithValue("WeekStart", lockInDate.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture))
            Dim reader As SqlCeDataReader = cmd.ExecuteReader()
            If Not reader.Read() Then
                Return Nothing
            End If
            weekStart = Date.ParseExact(CStr(reader("WeekStart")), "yyyy-MM-dd", CultureInfo.InvariantCulture)
            rate = CDbl(reader("Rate"))
            reader.Close()
        Finally
            cn.Close()
        End Try
        If lockInDate.Date >= weekStart.AddDays(7) Then
            Return Nothing
        End If

        Dim spread As Decimal = Math.Round(CDec(apr) - CDec(rate), 2, MidpointRounding.AwayFromZero)
        Dim threshold As Decimal
        Select Case lienStatus
            Case "1"
                threshold = 1.5D
            Case "2"
                threshold = 3.5D
            Case Else
                Return "NA"
        End Select
        If spread < threshold Then
            Return "NA"
        End If
        Return spread.ToString("00.00", CultureInfo.InvariantCulture)
    End Function

End Class
