Imports System.ComponentModel
Imports System.IO
Imports System.Data.SqlServerCe

''' <summary>
''' Export of the open submission: to the regulator (postal .ENC, e-mail .enc, web), for other
''' purposes and to the home office. Export checks the transmittal and the target and shows the
''' progress form; exportProc writes the file on the progress form's worker.
''' exType: 1 postal, 2 e-mail, 3 other purposes, 4 home office, 5 web.
''' exTo (other purposes): 1 standard, 2 ASCII delimited, 3 public file, 4 action-taken date; -1 otherwise.
''' The standard layout (HmdaFileLayout) is the transmittal record, then one LAR record per loan in
''' entry order; the public file blanks the loan number, application date and action-taken date;
''' the action-taken-date layout is the standard one in the order of the action-taken date; ASCII
''' delimited has the same records as fields (record id first), each between text delimiters,
''' separated by the field separator, the transmittal record only when asked for.
''' </summary>
Public Class classExportHMDA

    ''' <summary>Set by exportProc once the file is written whole.</summary>
    Private Shared completed As Boolean

    ''' <summary>True when the calling dialog may close.</summary>
    Public Shared Function Export(ByVal exTo As Integer, ByVal filePath As String, ByVal exType As Integer,
                                  ByVal fldSep As String, ByVal txtDelim As String, ByVal incTransmittal As Boolean) As Boolean
        Dim ts As classTransmittal = classDESApp.submission.Transmittal
        ' The transmittal record names the institution; the web submission sends these fields.
        If ts.RID.Trim = "" OrElse ts.agencyCode.Trim = "" OrElse ts.year.Trim = "" OrElse ts.taxID.Trim = "" OrElse ts.institutionName.Trim = "" Then
            MessageBox.Show("The transmittal sheet has no respondent ID, agency code, year, tax ID or institution name." & Environment.NewLine &
                            "Please update the transmittal sheet before exporting.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        If Path.GetFileNameWithoutExtension(filePath) = "" Then
            MessageBox.Show("Please enter the name of the file to export to.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        Try
            File.Create(filePath).Close()
        Catch ex As Exception
            MessageBox.Show("Unable to create the file " & filePath & "." & Environment.NewLine & ex.Message, "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

        If exType = 5 Then
            frmExportWebService.bToProceed = True
            Return True
        End If
        completed = False
        Using status As New frmExportStatus
            status.setiExTo = exTo
            status.setsFilePath = filePath
            status.setiExType = exType
            status.setsFldSep = fldSep
            status.setsTxtDelim = txtDelim
            status.setbIncTmtl = incTransmittal
            status.ShowDialog()
        End Using
        Return completed
    End Function

    ''' <summary>Writes the export file, reporting progress 0..100 and honouring cancellation.</summary>
    Public Shared Sub exportProc(ByVal exTo As Integer, ByVal filePath As String, ByVal exType As Integer,
                                 ByVal fldSep As String, ByVal txtDelim As String, ByVal incTransmittal As Boolean,
                                 ByVal worker As BackgroundWorker, ByVal e As DoWorkEventArgs)
        Dim submission As classSubmission = classDESApp.submission
        Dim ts As classTransmittal = submission.Transmittal
        Dim loans As New List(Of classLoan)
        Using cn As SqlCeConnection = submission.Connect()
            Dim strOrderBy As String = "EntryOrder"
            If exTo = 4 Then
                strOrderBy = "ActionDate, EntryOrder"
            End If
            Dim reader As SqlCeDataReader = New SqlCeCommand("Select * from LAR order by " & strOrderBy, cn).ExecuteReader()
            While reader.Read()
                Dim loan As New classLoan
                classSubmission.Fill(loan, classSubmission.LarColumns, reader)
                If exTo = 3 Then
                    loan.loanNumber = ""
                    loan.loanDate = ""
                    loan.actionTakenDate = ""
                End If
                loans.Add(loan)
            End While
            reader.Close()
        End Using

        Using w As New StreamWriter(filePath, False)
            w.NewLine = ControlChars.CrLf
            If exTo <> 2 Then
                w.WriteLine(HmdaFileLayout.TransmittalRecord(ts, loans.Count, Date.Now))
            ElseIf incTransmittal Then
                w.WriteLine(Delimited({"1"}, ts, classSubmission.TransmittalColumns, fldSep, txtDelim))
            End If
            Dim done As Integer = 0
            For Each loan As classLoan In loans
                If worker.CancellationPending Then
                    e.Cancel = True
                    Exit For
                End If
                If exTo <> 2 Then
                    w.WriteLine(HmdaFileLayout.LarRecord(ts, loan))
                Else
                    w.WriteLine(Delimited({"2", ts.RID, ts.agencyCode}, loan, classSubmission.LarColumns, fldSep, txtDelim))
                End If
                done += 1
                If 99 * done \ loans.Count > 99 * (done - 1) \ loans.Count Then
                    worker.ReportProgress(99 * done \ loans.Count)
                End If
            Next
        End Using
        If e.Cancel Then
            File.Delete(filePath)
            Return
        End If
        worker.ReportProgress(100)
        completed = True
    End Sub

    ''' <summary>
    ''' The leading fields, then the fields of the columns up to the edit codes, each between
    ''' txtDelim, separated by fldSep.
    ''' </summary>
    Private Shared Function Delimited(ByVal leading As String(), ByVal record As Object, ByVal columns As String(,), ByVal fldSep As String, ByVal txtDelim As String) As String
        Dim fields As New List(Of String)(leading)
        For i As Integer = 0 To columns.GetUpperBound(0)
            If columns(i, 1) = "syntaxEdits" Then
                Exit For
            End If
            fields.Add(CStr(record.GetType().GetField(columns(i, 1)).GetValue(record)))
        Next
        Dim strFields(fields.Count - 1) As String
        For i As Integer = 0 To fields.Count - 1
            strFields(i) = txtDelim & fields(i).Trim & txtDelim
        Next
        Return String.Join(fldSep, strFields)
    End Function

End Class
