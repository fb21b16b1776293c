Imports System.Globalization

''' <summary>
''' The data of the reports: the data listing (table "LoanData", the LAR columns), the error
''' report (table "ErrorReport"), the institution register summary (table "LoanData" by MSA/MD)
''' and the error legend.
''' </summary>
Public Class ClassReport

    Public Sub New()
    End Sub

    ''' <summary>True when s is a date written mm/dd/yyyy.</summary>
    Public Shared Function isValidDate(ByVal s As String) As Boolean
        Dim d As Date
        Return Date.TryParseExact(s, "M/d/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, d)
    End Function

    ''' <summary>Tables(0): ErrorNumber (primary key), ErrorType, ErrorMessage.</summary>
    Public Shared Function GetErrorLegend() As DataSet
        Dim ds As New DataSet : ds.Tables.Add(Edits.Legend()) : ds.Tables(0).PrimaryKey = {ds.Tables(0).Columns("ErrorNumber")} : Return ds
    End Function

    ''' <summary>
    ''' Table "LoanData" with the LAR columns, selected by recordBy ("All", "TakenDate": takenBegin..takenEnd,
    ''' "ReceivedDate": p5..p6, "Loan": p7..p8) and sorted by sortBy ("EntryDate", "LoanNum", "Property", "ActionDate").
    ''' </summary>
    Public Function getDataListingData(ByVal sortBy As String, ByVal recordBy As String, ByVal takenBegin As String, ByVal takenEnd As String,
                                       ByVal p5 As String, ByVal p6 As String, ByVal p7 As String, ByVal p8 As String) As DataSet
        Throw New NotImplementedException("issue 6")
    End Function

    ''' <summary>Table "ErrorReport" (LoanNumber, ErrorDesc); count receives the number of loans listed.</summary>
    Public Function getErrorData(ByVal orderBy As String, ByVal messageType As String, ByVal reportType As String, ByRef count As Integer) As DataSet
        Throw New NotImplementedException("issue 6")
    End Function

    ''' <summary>Table "LoanData" with the counts and amounts per MSA/MD.</summary>
    Public Function getIRSData() As DataSet
        Throw New NotImplementedException("issue 6")
    End Function

End Class
