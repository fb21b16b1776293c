Imports System.Globalization
Imports System.Data.SqlServerCe
Imports COMMON

''' <summary>
''' The data of the reports: the data listing (table "LoanData", the LAR columns), the error
''' report (table "ErrorReport"), the institution register summary (table "LoanData" by MSA/MD)
''' and the error legend.
''' </summary>
Public Class ClassReport

    ''' <summary>
    ''' Holds no state of its own; each instance method reads the open submission through
    ''' classDESApp.submission at the time it is called.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>True when s is a date written mm/dd/yyyy.</summary>
    Public Shared Function isValidDate(ByVal s As String) As Boolean
        Dim d As Date
        ' The pattern accepts a one- or two-digit month and day and a four-digit year; any other
        ' shape, trailing text or Nothing gives False instead of throwing.
        Return Date.TryParseExact(s, "M/d/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, d)
    End Function

    ''' <summary>Tables(0): ErrorNumber (primary key), ErrorType, ErrorMessage.</summary>
    Public Shared Function GetErrorLegend() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add(Edits.Legend())
        ' The key is what lets legend.Rows.Find(code) in getErrorData look codes up; a repeated
        ' ErrorNumber in the legend would make this assignment throw.
        ds.Tables(0).PrimaryKey = {ds.Tables(0).Columns("ErrorNumber")}
        Return ds
    End Function

    ''' <summary>
    ''' Table "LoanData" with the LAR columns, selected by recordBy ("All", "TakenDate": takenBegin..takenEnd,
    ''' "ReceivedDate": receivedBegin..receivedEnd, "Loan": loanBegin..loanEnd) and sorted by sortBy ("EntryDate", "LoanNum", "Property", "ActionDate").
    ''' </summary>
    Public Function getDataListingData(ByVal sortBy As String, ByVal recordBy As String, ByVal takenBegin As String, ByVal takenEnd As String,
                                       ByVal receivedBegin As String, ByVal receivedEnd As String, ByVal loanBegin As String, ByVal loanEnd As String) As DataSet
        Dim sql As String = "Select * from LAR"
        Dim values As New List(Of String)
        ' Any other recordBy, "All" included, adds no where clause, so every LAR row is returned.
        Select Case recordBy
            Case "TakenDate"
                sql &= " where ActionDate >= ? and ActionDate <= ?"
                ' StoredDate throws on text that isValidDate rejects, so the bounds must be
                ' checked first; because yyyyMMdd text sorts in calendar order, the string
                ' comparisons select the inclusive range.
                values.AddRange({StoredDate(takenBegin), StoredDate(takenEnd)})
            Case "ReceivedDate"
                sql &= " where AppReceivedDate >= ? and AppReceivedDate <= ?"
                values.AddRange({StoredDate(receivedBegin), StoredDate(receivedEnd)})
            Case "Loan"
                sql &= " where LoanNumber >= ? and LoanNumber <= ?"
                ' Loan numbers are compared as text, so "10" sorts between "1" and "2".
                values.AddRange({loanBegin, loanEnd})
        End Select
        ' EntryOrder closes every ordering so equal keys keep entry sequence; an unmatched sortBy,
        ' "EntryDate" included, falls back to entry order alone.
        Select Case sortBy
            Case "LoanNum"
                sql &= " order by LoanNumber, EntryOrder"
            Case "Property"
                sql &= " order by MSA_Code, State_Code, County_Code, Tract_Code, EntryOrder"
            Case "ActionDate"
                sql &= " order by ActionDate, EntryOrder"
            Case Else
                sql &= " order by EntryOrder"
        End Select
        Return Query(classDESApp.submission.Filename, "LoanData", sql, values.ToArray())
    End Function

    ''' <summary>Table "ErrorReport" (LoanNumber, ErrorDesc); count receives the number of loans listed.</summary>
    Public Function getErrorData(ByVal orderBy As String, ByVal messageType As String, ByVal reportType As String, ByRef count As Integer) As DataSet
        ' Any messageType other than "Validity" or "Quality" lists all four code columns.
        Dim columns As String = "SyntaxEditCodes, ValidityEditCodes, QualityEditCodes, LocalEditCodes"
        If messageType = "Validity" Then
            columns = "ValidityEditCodes"
        End If
        If messageType = "Quality" Then
            columns = "QualityEditCodes"
        End If
        ' orderBy is appended as written, so it must be a complete clause or empty; EntryOrder and
        ' LoanNumber come first so the loop below can start at column 2.
        Dim lars As DataTable = Query(classDESApp.submission.Filename, "LAR", "Select EntryOrder, LoanNumber, " & columns & " from LAR " & orderBy).Tables(0)
        Dim legend As DataTable = Nothing
        ' Without the legend each row shows the bare code.
        If reportType = "ErrorMessage" Then
            legend = GetErrorLegend().Tables(0)
        End If

        Dim ds As New DataSet
        Dim table As DataTable = ds.Tables.Add("ErrorReport")
        table.Columns.Add("EntryOrder", GetType(Integer))
        table.Columns.Add("LoanNumber")
        table.Columns.Add("ErrorDesc")
        ' count is per loan, not per row: a loan with three codes adds three rows but one to
        ' count, and a loan with none adds neither.
        count = 0
        For Each lar As DataRow In lars.Rows
            Dim listed As Boolean = False
            ' Convert.ToString turns a DBNull column into "", which splits into no codes.
            For c As Integer = 2 To lars.Columns.Count - 1
                ' The census check appends its codes as "V280, "; the edit checks separate theirs by spaces.
                For Each code As String In Convert.ToString(lar(c)).Split({" "c, ","c}, StringSplitOptions.RemoveEmptyEntries)
                    ' A code missing from the legend keeps its bare text.
                    Dim desc As String = code
                    If legend IsNot Nothing Then
                        Dim entry As DataRow = legend.Rows.Find(code)
                        If entry IsNot Nothing Then
                            desc = code & "  " & Convert.ToString(entry("ErrorMessage"))
                        End If
                    End If
                    table.Rows.Add(lar("EntryOrder"), lar("LoanNumber"), desc)
                    listed = True
                Next
            Next
            If listed Then
                count += 1
            End If
        Next
        Return ds
    End Function

    ''' <summary>Table "LoanData" with the counts and amounts per MSA/MD.</summary>
    Public Function getIRSData() As DataSet
        ' MSA_Name starts empty and is filled below from the census database; 'NA' amounts add 0
        ' to SumAmount, and each case sum counts the rows holding that one code.
        Dim ds As DataSet = Query(classDESApp.submission.Filename, "LoanData",
            "Select MSA_Code, '' as MSA_Name, count(*) as TotalLars, " &
            "sum(case when LoanAmount = 'NA' then 0 else cast(LoanAmount as int) end) as SumAmount, " &
            "sum(case when LoanType = '1' then 1 else 0 end) as Conv, sum(case when LoanType = '2' then 1 else 0 end) as Fha, " &
            "sum(case when LoanType = '3' then 1 else 0 end) as VA, sum(case when LoanType = '4' then 1 else 0 end) as FSA, " &
            "sum(case when PropertyType = '1' then 1 else 0 end) as Fam, sum(case when PropertyType = '2' then 1 else 0 end) as Manufactured, " &
            "sum(case when PropertyType = '3' then 1 else 0 end) as MultiFam, sum(case when LoanPurpose = '1' then 1 else 0 end) as Purchase, " &
            "sum(case when LoanPurpose = '2' then 1 else 0 end) as Improvement, sum(case when LoanPurpose = '3' then 1 else 0 end) as Refinance " &
            "from LAR group by MSA_Code order by MSA_Code")
        ' Names come from the census file, only those of the transmittal's year, bound to the
        ' single placeholder.
        Dim names As DataTable = Query(classDESApp.submission.CensusFilename, "MSA", "Select MSA_Code, MSA_Name from MSA where Year = ?",
                                       classDESApp.submission.Transmittal.year).Tables(0)
        For Each row As DataRow In ds.Tables(0).Rows
            ' Quotes are doubled so a code containing ' still forms a valid filter expression; a
            ' code with no match keeps the empty name.
            Dim name As DataRow() = names.Select("MSA_Code = '" & Convert.ToString(row("MSA_Code")).Replace("'", "''") & "'")
            If name.Length > 0 Then
                row("MSA_Name") = name(0)("MSA_Name")
            End If
        Next
        Return ds
    End Function

    ''' <summary>A date typed mm/dd/yyyy as the LAR table stores it, yyyymmdd.</summary>
    Private Shared Function StoredDate(ByVal s As String) As String
        ' Throws FormatException on text not in M/d/yyyy; month and day come out padded to two
        ' digits.
        Return Date.ParseExact(s, "M/d/yyyy", CultureInfo.InvariantCulture).ToString("yyyyMMdd", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>The rows of the query, in a DataSet holding one table of that name.</summary>
    Private Shared Function Query(ByVal database As String, ByVal tableName As String, ByVal sql As String, ParamArray values() As String) As DataSet
        Dim ds As New DataSet
        ' Every call opens its own connection and closes it when the Using block ends, so the
        ' reports do not share a connection.
        Using cn As New SqlCeConnection("Data Source=" & database & ";Max Database Size = 4000;")
            cn.Open()
            Dim cmd As New SqlCeCommand(sql, cn)
            For i As Integer = 0 To values.Length - 1
                ' The values are bound to the ? placeholders in the order they are added, so
                ' values must follow the order of the placeholders in sql.
                cmd.Parameters.AddWithValue("p" & i, values(i))
            Next
            ds.Tables.Add(tableName).Load(cmd.ExecuteReader())
        End Using
        Return ds
    End Function

End Class
