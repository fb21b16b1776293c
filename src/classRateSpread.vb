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

    ''' <summary>Loads the fixed-rate and adjustable-rate CSV files into the rate tables; False = failure.</summary>
    Public Shared Function Import(ByVal fixedCsv As String, ByVal adjCsv As String) As Boolean
        Throw New NotImplementedException("issue 10")
    End Function

    ''' <summary>True when the latest week on file covers d (or d is earlier).</summary>
    Public Shared Function CheckDate(ByVal d As Date) As Boolean
        Dim latest As Date = GetLatestDateOnFile()
        If latest = Date.MinValue Then Return False
        Return d.Date < latest.AddDays(7)
    End Function

    ''' <summary>The start of the latest week on file; Date.MinValue when there is none.</summary>
    Public Shared Function GetLatestDateOnFile() As Date
        If Not File.Exists(DatabaseFile) Then Return Date.MinValue
        Dim cn As New SqlCeConnection("Data Source=" & DatabaseFile & ";Max Database Size = 4000;")
        Try
            cn.Open()
            Dim value As Object = New SqlCeCommand("Select Max(WeekStart) from RateTable", cn).ExecuteScalar()
            If value Is Nothing OrElse value Is DBNull.Value Then Return Date.MinValue
            Return Date.ParseExact(CStr(value), "yyyy-MM-dd", CultureInfo.InvariantCulture)
        Finally
            cn.Close()
        End Try
    End Function

    ''' <summary>The rate spread (APR minus the rate for the lock-in week and term) as text; Nothing when no rate applies.</summary>
    Public Shared Function CalculateRateSpread(ByVal lockInDate As Date, ByVal apr As Double, ByVal loanTerm As Integer,
                                               ByVal lienStatus As String, ByVal fixedRate As Boolean) As String
        Throw New NotImplementedException("issue 10")
    End Function

End Class
