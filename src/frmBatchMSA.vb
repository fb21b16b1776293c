' Finds LAR rows whose MSA code is 'NA' while their state, county and tract codes are all set. For
' each one it looks up the MSA in a separate census database, then writes the value back with an
' Incomplete status. btnBegin_Click checks that the LAR table has rows and starts
' BackgroundWorker1, whose DoWork runs BatchMSAMD off the UI thread; progress percentages flow to
' the progress bar, and RunWorkerCompleted reports the outcome. Each updated loan is kept as a
' TempLoanObject, and that list serves both to undo the changes on a confirmed cancel and to fill
' the optional printed audit trail. The worker and the UI share state through the form fields
' CancelFlag, ErrorFlag, RolledBack, UpdateCount and TotalRecords.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.IO
Imports GrapeCity.ActiveReports.Export
Imports GrapeCity.ActiveReports.Extensibility
Imports GrapeCity.ActiveReports.Export.Text
Imports GrapeCity.ActiveReports.Extensibility.Printing
Imports GrapeCity.ActiveReports.PrintExtension
Imports System
Imports System.Text
Imports System.IO
Imports System.Data
Imports System.Data.SQLClient
Imports System.Security.Principal
Imports System.Data.SqlServerCe
Imports COMMON
Public Class frmBatchMSA
    Dim CurrentPercentage As Integer
    ''' <summary>
    ''' Incremented once per LAR row actually updated. It decides whether the progress bar stays
    ''' visible at completion, appears on the report, and is reset to zero at the end of the
    ''' completion handler.
    ''' </summary>
    Dim UpdateCount As Integer
    Dim RecCount As Long
    ''' <summary>
    ''' Count of every LAR row, not only the candidate rows; it is used for labels only, while
    ''' progress is measured against the candidate count.
    ''' </summary>
    Dim TotalRecords As Long
    Dim TotalChanged As Long
    Dim msg As String
    ''' <summary>
    ''' Set by the cancel button; the worker asks for confirmation only while both this and the
    ''' worker's CancellationPending are true.
    ''' </summary>
    Dim CancelFlag As Boolean
    ''' <summary>
    ''' True only when the user confirmed a cancel and the updates made so far were reset; the
    ''' completion handler then shows the cancelled message instead of success.
    ''' </summary>
    Dim RolledBack As Boolean
    'Object to hold temporary values of the MSA_Code from the Lar file for Audit Trail purposes.
    Dim ch1Text As String
    Dim ch2Text As String
    Dim ch3Text As String
    Dim ch4Text As String
    ''' <summary>
    ''' Set when BatchMSAMD catches an exception; the completion handler checks it before anything
    ''' else.
    ''' </summary>
    Dim ErrorFlag As Boolean

    ' Used for printing Audit Trail
    Dim cprs As classPrintAuditTrail

    ''' <summary>
    ''' Nothing stops here directly: the worker loop checks both flags at the start of each row, so
    ''' the prompt appears only when the next row is read.
    ''' </summary>
    Private Sub btnCancelChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelChange.Click
        CancelFlag = True
        Me.BackgroundWorker1.CancelAsync()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens its own connection only to count LAR rows; when there are none it warns and closes the
    ''' form, otherwise it hides the audit checkbox so the choice stays fixed for the run.
    ''' </summary>
    Private Sub btnBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBegin.Click
        Dim sqlCmd As New SqlCeCommand
        Dim LAR_Cnt As Integer
        Dim s As String
        Dim cmd As SqlCeCommand

        Dim dbConnection As New SqlCeConnection("Data Source=" & COMMON.classDESApp.submission.Filename & " ;" & "Max Database Size = 4000;")

        Try
            dbConnection.Open()
            sqlCmd.Connection = dbConnection
            s = "select count(*) from LAR"
            cmd = New SqlCeCommand(s, dbConnection)
            LAR_Cnt = Convert.ToInt32(cmd.ExecuteScalar())
            ' Return still passes through Finally, where the State check finds the connection
            ' already closed.
            If LAR_Cnt < 1 Then
                MessageBox.Show("There are no LAR records to change." & System.Environment.NewLine & " Batch change process has been cancelled.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
                dbConnection.Close()
                Me.Close()
                Return
            End If

            Me.chkAuditTrail.Visible = False
            Me.btnCancelChange.Visible = True
            Me.prgBatchMSA.Visible = True
            Me.prgBatchMSA.Minimum = 0
            ' RunWorkerAsync returns at once, so Finally closes this connection while the worker
            ' opens its own connections to the same file.
            Me.BackgroundWorker1.RunWorkerAsync()
        Catch ex As Exception
            COMMON.classSubmission.LogError(" Batch MSA/MD failed - " & ex.Message)
        Finally
            If dbConnection.State = ConnectionState.Open Then
                dbConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' BatchMSAMD catches its own exceptions, so the outcome reaches RunWorkerCompleted through
    ''' ErrorFlag and RolledBack rather than e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        BatchMSAMD()
    End Sub

    ''' <summary>
    ''' Values come from CurrentCnt * 100 \ RecCount2; the 37th of 150 candidate rows gives 3700 \
    ''' 150 = 24.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Me.prgBatchMSA.Value = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' Checks the error first, then writes the summary and shows either the success or the
    ''' cancelled message; every branch closes the form.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Me.btnCancelChange.Visible = False
        If Me.UpdateCount > 0 Then
            Me.prgBatchMSA.Visible = True
        Else
            Me.prgBatchMSA.Visible = False
        End If

        If ErrorFlag = True Then
            MessageBox.Show("There was an error performing the Batch MSA/MD." & System.Environment.NewLine & _
                            "The change cannot be accomplished at this time.", _
                            "E R R O R", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
            Me.Close()
            Return
        End If

        Me.lblRecordChanged.Text = "Total number of records read: " & Me.TotalRecords & vbLf & vbCr & "Total number of records changed: " & _
                                   CStr(Me.UpdateCount)
        If RolledBack = False Then
            MessageBox.Show("Batch MSA/MD completed successfully", _
                            "M E S S A G E", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Information)
            Me.Close()

        Else
            MessageBox.Show("Batch MSA/MD cancelled by user", _
                            "M E S S A G E", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Information)
            Me.Close()
        End If
        UpdateCount = 0
    End Sub

    ''' <summary>
    ''' True when at least one printer is installed; BatchMSAMD skips the audit trail otherwise.
    ''' </summary>
    Function PrinterDefined() As Boolean
        ' Add reference to System.Drawing
        If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0 Then
            Return True
        End If
        Return False
    End Function

    Private Sub frmBatchMSA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lblRecordChanged.Text = "Description: This process modifies the MSA/MD of any LAR record to a valid MSA/MD value when the MSA/MD is equal to NA and has a valid MSA/MD for the state/county/tract combination.  See Help for more information."
        Me.prgBatchMSA.Visible = False
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. It reads each candidate LAR row, queries the census database for
    ''' its MSA, updates the row when a usable value comes back, and records the change. It then
    ''' optionally prints the audit trail; a confirmed cancel resets every recorded row before
    ''' leaving.
    ''' </summary>
    Sub BatchMSAMD()
        Dim IncompleteStatus As String
        Dim KeyRange As String
        Dim sqlCmd As SqlCeCommand

        Dim LoanNum As String
        Dim CensusMsa As Object
        Dim CurrentCnt As Integer = 0
        Dim PctCompleted As Object = 0 'Integer
        Dim RecordUpdated As Integer
        Dim MsaCode As String
        Dim Cn As SqlCeConnection
        Dim MsaConnection As SqlCeConnection
        Dim r As SqlCeDataReader = Nothing
        'Used to hold a temporary list of records processed
        Dim TempDataObjArray As New ArrayList
        'Used to store temporary Msa codes (if needed)
        Dim MsaString As New Text.StringBuilder

        Dim MsaCmd As SqlCeCommand

        Dim TractCode As String
        ' Both outcome flags are cleared at the start of every run so an earlier result cannot
        ' leak into this one.
        ErrorFlag = False
        RolledBack = False
        ' The enum's integer value as text; it is later placed in the update SQL as the new Status
        ' of each changed row.
        IncompleteStatus = CStr(CInt(Utilities.rowStatus.Incomplete))
        sqlCmd = New SqlCeCommand
        ' Cn reaches the submission file with the LAR and Transmittal tables; MsaConnection
        ' reaches the census file with the Census table.
        Cn = New SqlCeConnection("Data Source=" & COMMON.classDESApp.submission.Filename & " ;" & "Max Database Size = 4000;")
        MsaConnection = New SqlCeConnection("Data Source=" & COMMON.classDESApp.submission.CensusFilename & ";Max Database Size = 4000;")
        Dim cmd As SqlCeCommand
        Dim cmd2 As SqlCeCommand
        Dim strTractCodes As String
        Dim strTractCodes2 As String
        Dim RecCount2 As Integer
        Dim ts_info As String

        Try
            Cn.Open()
            MsaConnection.Open()

            sqlCmd.Connection = Cn
            CancelFlag = False

            sqlCmd.CommandText = "Select Count(*) As LarCount From Lar"
            sqlCmd.CommandType = CommandType.Text
            TotalRecords = Convert.ToInt32(sqlCmd.ExecuteScalar())

            Dim cmd3 As New SqlCeCommand
            cmd3.CommandText = "Select (RespID + ' - ' + AgcyCode + ' - ' + actvYear) As TSInfo From Transmittal"
            cmd3.CommandType = CommandType.Text
            cmd3.Connection = Cn
            ' ExecuteScalar yields the first column of the first Transmittal row, its three fields
            ' joined by " - ", used only as the report's transmittal label.
            ts_info = cmd3.ExecuteScalar

            'This query obtains the key variables to find the MSA code using the census file.
            strTractCodes = "select LoanNumber, MSA_Code, Tract_Code,State_Code, County_Code, Status from Lar Where msa_Code = 'NA' And State_Code <> 'NA' And County_Code <> 'NA' and tract_Code <> 'NA'"
            strTractCodes2 = "select count(*)" & _
                              "from Lar " & _
                              "Where msa_Code = 'NA' " & _
                              "And State_Code <> 'NA' " & _
                              "And County_Code <> 'NA' " & _
                              "and tract_Code <> 'NA'"
            'Obtains the total LARS (logical records)
            cmd = New SqlCeCommand(strTractCodes, Cn)
            cmd2 = New SqlCeCommand(strTractCodes2, Cn)
            r = cmd.ExecuteReader()

            ' Uses the same filter as the reader, so it is the progress denominator; because the
            ' loop runs only when it is above zero, the division in ReportProgress never divides
            ' by zero.
            RecCount2 = Convert.ToInt32(cmd2.ExecuteScalar())
            'MSA Code = NA but contains a valid Tract, State and county code.
            'Since the above conditions apply, MsaCmd needs to run to see if
            'a valid MSA code can be obtained from the census file.
            If RecCount2 > 0 Then
                While r.Read()
                    CurrentCnt = CurrentCnt + 1
                    'If user clicks on the cancel changes button, the user will be asked if they really want to cancel the change.
                    If Me.BackgroundWorker1.CancellationPending = True AndAlso Me.CancelFlag = True Then
                        If MsgBox("Are you sure you want to cancel the batch process?", MsgBoxStyle.YesNo, "Batch MSA/MD") = MsgBoxResult.Yes Then
                            ' Rollback resets msa_Code to 'NA' only for loans stored in
                            ' TempDataObjArray, which holds just the rows updated so far. The
                            ' Status value read before the update is restored with it.
                            If CurrentCnt > 1 Then
                                MsaCmd = Cn.CreateCommand
                                If TempDataObjArray.Count > 0 Then
                                    For Each TempLoan As TempLoanObject In TempDataObjArray
                                        MsaCmd.CommandText = "update Lar set msa_Code = 'NA', Status = ? where LoanNumber = ?"
                                        MsaCmd.Parameters.Clear()
                                        MsaCmd.Parameters.AddWithValue("status", TempLoan.Status)
                                        MsaCmd.Parameters.AddWithValue("loanNum", TempLoan.LoanNumber)
                                        MsaCmd.ExecuteNonQuery()
                                    Next
                                End If
                            End If
                            If Cn.State = ConnectionState.Open Then
                                ' Exit Sub below still runs Finally, which closes the census
                                ' connection.
                                Cn.Dispose()
                            End If
                            RolledBack = True
                            Exit Sub
                        Else
                            ' CancellationPending stays true after CancelAsync, so clearing
                            ' CancelFlag is what stops the prompt from reappearing on the next
                            ' row.
                            CancelFlag = False
                        End If
                    End If
                    MsaCmd = MsaConnection.CreateCommand
                    TractCode = ""
                    ' The placeholders are positional, so the three parameters must be added in
                    ' state, county, tract order.
                    MsaCmd.CommandText = "Select MSA_Code from Census where State_code = ? and County_Code = ? and Tract_Code = ?"
                    MsaCmd.Parameters.AddWithValue("state_code", r("State_Code"))
                    MsaCmd.Parameters.AddWithValue("county_code", r("County_Code"))

                    'tractcode needs to be treated as an integer since the DES evidently treats it that way
                    'if a 1 byte char ascii is passed, it is recognized as an 4 byte int and incorrect data is
                    'inserted into the database.
                    TractCode = Format(CDbl(r("Tract_Code")), "0000.00")
                    MsaCmd.Parameters.AddWithValue("tract_code", TractCode)

                    ' With no matching census row ExecuteScalar returns Nothing, and
                    ' Convert.ToString turns that or a DBNull into an empty string.
                    CensusMsa = Convert.ToString(MsaCmd.ExecuteScalar())

                    ' After Convert.ToString the value is never Nothing, so the empty-string and
                    ' "00000" tests decide it; either one leaves the LAR row untouched.
                    If Not CensusMsa Is Nothing And CensusMsa <> "00000" And CensusMsa <> "" Then
                        cmd = Cn.CreateCommand
                        ' IncompleteStatus is joined into the SQL text as the Status value. The MSA and
                        ' loan number go in as parameters.
                        cmd.CommandText = "Update Lar " & _
                                          "Set Msa_Code = ?, " & _
                                          "Status = '" & IncompleteStatus & _
                                          "' where LoanNumber = ?"
                        cmd.Parameters.AddWithValue("msaCode", CensusMsa)
                        cmd.Parameters.AddWithValue("loanNum", r("LoanNumber"))
                        ' Runs the update; the number of affected rows is not checked.
                        cmd.ExecuteScalar()
                        Dim tmpLoanObject As New TempLoanObject
                        ' These values come from the reader, so MSA and Status are the ones read
                        ' before the update; the rollback writes this Status back.
                        tmpLoanObject.LoanNumber = r("LoanNumber")
                        tmpLoanObject.MSA = r("MSA_Code")
                        tmpLoanObject.Status = r("Status")
                        tmpLoanObject.UpdateFlag = 1
                        tmpLoanObject.NewMSA = CensusMsa
                        UpdateCount += 1
                        TempDataObjArray.Add(tmpLoanObject)
                    End If
                    ' Reported for every candidate row, whether or not it was updated, so the bar
                    ' reaches 100 on the last row.
                    BackgroundWorker1.ReportProgress(CurrentCnt * 100 \ RecCount2)
                End While
            End If


            'Start Audit Trail
            If Me.chkAuditTrail.Checked Then
                If Not PrinterDefined() Then
                    MsgBox("There is no printer defined for this computer." & vbLf & vbCr & "The Audit Trail cannot be printed.", MsgBoxStyle.OkOnly, "Printer Error")
                    ' Leaving here keeps all updates and RolledBack stays false, so the completion
                    ' handler still reports success.
                    Exit Sub
                End If

                ' A single-column table whose DetailRec column is the report's data member; each
                ' updated loan adds one text line.
                Dim dtAudit As New System.Data.DataTable("dtAuditTrail")

                Dim dcInvalidMsa As DataColumn
                dcInvalidMsa = New DataColumn("DetailRec")
                dtAudit.Columns.Add(dcInvalidMsa)

                If TempDataObjArray.Count > 0 Then
                    'Fill in Audit Trail grid with records processed
                    For Each LoanInfo As TempLoanObject In TempDataObjArray
                        ' Every stored object has UpdateFlag 1, so every updated loan produces a
                        ' line; "NA" is written as the old value because the query selected only
                        ' rows with that MSA.
                        If LoanInfo.UpdateFlag = 1 Then
                            dtAudit.Rows.Add(New Object() {"CHANGED LAR RECORD: " & Trim(LoanInfo.LoanNumber) & _
                                                                       Space(2) & _
                                                                       "PREVIOUS MSA/MD VALUE = NA " & _
                                                                       Space(2) & _
                                                                       "NEW MSA/MD VALUE = " & _
                                                                       Trim(LoanInfo.NewMSA).PadRight(2)})

                        End If
                    Next
                End If

                Dim AuditTrailReportViewer As New rptUtilsAuditTrail
                AuditTrailReportViewer.Document.Name = "HMDA Batch MSA/MD Audit Trail Report"
                AuditTrailReportViewer.lblReportName.Text = "HMDA Batch MSA/MD Change Audit Trail Report"
                AuditTrailReportViewer.DataSource = dtAudit
                AuditTrailReportViewer.DataMember = "DetailRec"
                AuditTrailReportViewer.lblDate.Text = Now()
                AuditTrailReportViewer.lblTs.Text = "Modify LAR records for transmittal: ".PadRight(5) & ts_info
                AuditTrailReportViewer.lblRecordFound.Text = "LAR Records found: " & Space(5) & Me.TotalRecords
                AuditTrailReportViewer.lblRecordChange.Text = "LAR Records changed:" & Space(5) & Me.UpdateCount
                AuditTrailReportViewer.lblDetailRecord.Text = AuditTrailReportViewer.DataMember
                AuditTrailReportViewer.lblSuccessNote.Text = "Batch change complete successfully."
                AuditTrailReportViewer.Document.Printer.PrinterName = ""
                ' Run builds the report pages from dtAudit before the document is sent to the
                ' printer.
                AuditTrailReportViewer.Run()
                GrapeCity.ActiveReports.PrintExtension.Print(AuditTrailReportViewer.Document, False, True, False)
            End If
            'End Audit Trail
        Catch ex As Exception
            ' The completion handler sees ErrorFlag, shows the error message and closes the form.
            COMMON.classSubmission.LogError(" Batch MSA/MD failed - " & ex.Message & " Tract Code in LARs may contains bad values")
            ErrorFlag = True
        Finally
            ' Runs on every exit, including both Exit Sub paths and after an exception.
            If Cn.State = ConnectionState.Open Then
                Cn.Close()
                If Not r Is Nothing Then
                    r.Close()
                    r.Dispose()
                End If
            End If
            If MsaConnection.State = ConnectionState.Open Then
                MsaConnection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens the Batch_MSAMD topic of the help file that sits beside the executable.
    ''' </summary>
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        'Display Batch MSA/MD help doc.
        System.Windows.Forms.Help.ShowHelp(Me, Application.StartupPath & "\HMDADES.chm", HelpNavigator.Topic, "hmdades\Batch_MSAMD.htm")
    End Sub

    ''' <summary>
    ''' Holds one updated loan: its loan number, the old and new MSA, the old status and a flag. It is used for
    ''' rollback and for the audit trail lines.
    ''' </summary>
    Public Class TempLoanObject
        Protected _MSA_Code As String
        ''' <summary>
        ''' Set to 1 for every object added by BatchMSAMD; the audit trail lists only entries with
        ''' that value.
        ''' </summary>
        Protected _UpdateFlag As Integer
        Protected _LoanNumber As String
        Protected _NewMSA_Code As String
        ''' <summary>
        ''' Kept as Object because it is copied straight from the reader column, so it may hold
        ''' DBNull; it is passed back unchanged as a parameter during rollback.
        ''' </summary>
        Protected _Status As Object

        Public Property Status() As Object
            Get
                Return _Status
            End Get
            Set(ByVal value As Object)
                _Status = value
            End Set
        End Property

        Public Property MSA() As String
            Get
                Return _MSA_Code
            End Get
            Set(ByVal value As String)
                _MSA_Code = value
            End Set
        End Property

        Public Property LoanNumber() As String
            Get
                Return _LoanNumber
            End Get
            Set(ByVal value As String)
                _LoanNumber = value
            End Set
        End Property

        Public Property UpdateFlag() As Integer
            Get
                Return _UpdateFlag
            End Get
            Set(ByVal value As Integer)
                _UpdateFlag = value
            End Set
        End Property

        Public Property NewMSA() As String
            Get
                Return _NewMSA_Code
            End Get
            Set(ByVal value As String)
                _NewMSA_Code = value
            End Set
        End Property

    End Class

End Class
