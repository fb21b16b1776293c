' Lets the user preview, export to PDF, or print the Institution Register Summary report for the
' open submission, with the heavy work run on the BackgroundIRSRpt worker. Each of the Preview,
' Export and Print buttons does the same checks in turn: it counts the LAR rows, runs RunEdits
' (which can launch a Batch Edit), loads the DataSet through ClassReport.getIRSData, sets the mode
' flags and progress counters, and then starts the worker. On the worker thread, getReport fills
' the report header from the submission's transmittal, binds the data and reports progress.
' RunWorkerCompleted then picks preview, PDF export or print from isPreview and isExport, and puts
' the form's controls back to their idle state.
Imports System.IO
Imports System.ComponentModel
Imports GrapeCity.ActiveReports.Export.Word
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Export.Pdf
Imports COMMON
Public Class frmIRSReport
    Private printFlag As Boolean
    Private CancelFlag As Boolean
    ''' <summary>
    ''' Mode flags set by the button handlers before the worker starts and read in
    ''' RunWorkerCompleted. Both False means print.
    ''' </summary>
    Private isPreview As Boolean = False
    Private isExport As Boolean = False
    ''' <summary>
    ''' Row count of the LoanData table, used as the divisor for progress percentages in getReport.
    ''' </summary>
    Private numberToCompute As Integer = 0
    ''' <summary>
    ''' Last percentage sent to the progress bar, so each percentage step is reported once. Each
    ''' button handler resets it to 0 before a run.
    ''' </summary>
    Private highestPercentageReached As Integer = 0
    ''' <summary>
    ''' Answer to the cancel prompt in getReport. DoWork reads it to decide whether a pending
    ''' cancellation becomes a cancelled result.
    ''' </summary>
    Private dl As DialogResult
    ''' <summary>
    ''' Count of LAR rows read by the button handlers. A run is refused when it is below 1.
    ''' </summary>
    Private TotalRecords As Long
    Private Sub BackgroundIRSRpt_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundIRSRpt.DoWork

        Dim MyWorker As BackgroundWorker = CType(sender, BackgroundWorker)
        ' The DataSet built on the UI thread arrives as the worker argument. The built report
        ' becomes e.Result for RunWorkerCompleted.
        e.Result = getReport(CType(e.Argument, DataSet), MyWorker, e)

        ' A stop request that arrived while getReport ran ends as Cancelled, unless the user
        ' answered No to the cancel prompt. In that case the report is still delivered.
        If MyWorker.CancellationPending AndAlso dl <> Windows.Forms.DialogResult.No Then
            e.Cancel = True
        End If
    End Sub

    Private Sub BackgroundIRSRpt_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BackgroundIRSRpt.ProgressChanged
        'handle background worker progress
        pgbIRS.Value = e.ProgressPercentage
    End Sub

    Private Sub BackgroundIRSRpt_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundIRSRpt.RunWorkerCompleted
        'handle background worker completion event
        printFlag = False
        ' The Cancelled branch is checked before Error. Only when both fail is e.Result used,
        ' because reading Result after a cancellation or error raises an exception.
        If e.Cancelled Then
            MessageBox.Show("The Report has been cancelled by the user." + Environment.NewLine + "Press Print or Preview to restart or Cancel to return to the Front Page.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            btnStop.Visible = False
            pgbIRS.Visible = False
            pgbIRS.Value = 0
            lblProgress.Visible = False
            lblDesc.Visible = True
            lblDesc.Text = "This report provides the total number of loans and loan" + Environment.NewLine + "amounts for the loans required to be reported to the" + Environment.NewLine + "Federal Reserve Board." + Environment.NewLine + Environment.NewLine + Environment.NewLine +
          "The time required to generate this report may vary" + Environment.NewLine + "depending upon the size of your submission.  If you do" + Environment.NewLine +
          "not want to generate this report, click on the Cancel" + Environment.NewLine + "button to return to the Front Page." + Environment.NewLine + Environment.NewLine + Environment.NewLine +
          "To view a sample of this report and/or for additional" + Environment.NewLine + "information, click on the Help button."
        ElseIf Not e.Error Is Nothing Then
            ' The failure is written to the submission error log before the user sees it.
            classSubmission.LogError(" An error occurred (IRS Report): - " & e.Error.Message)
            Dim msg As String = String.Format("An error occurred: {0}", e.Error.Message)
            MessageBox.Show(msg)
            btnStop.Visible = False
            pgbIRS.Visible = False
            pgbIRS.Value = 0
            lblProgress.Visible = False
            lblDesc.Visible = True
            lblDesc.Text = "This report provides the total number of loans and loan" + Environment.NewLine + "amounts for the loans required to be reported to the" + Environment.NewLine + "Federal Reserve Board." + Environment.NewLine + Environment.NewLine + Environment.NewLine +
          "The time required to generate this report may vary" + Environment.NewLine + "depending upon the size of your submission.  If you do" + Environment.NewLine +
          "not want to generate this report, click on the Cancel" + Environment.NewLine + "button to return to the Front Page." + Environment.NewLine + Environment.NewLine + Environment.NewLine +
          "To view a sample of this report and/or for additional" + Environment.NewLine + "information, click on the Help button."
        Else
            ' Only the Result object is used afterwards. It is the rptIRS that getReport returned.
            Dim report As New rptIRS
            report = CType(e.Result, rptIRS)

            Dim prv As New COMMON.frmReportViewer
            ' Preview hands the bound report to the shared viewer form, which is shown modally.
            If isPreview Then
                prv.Text = report.Document.Name
                prv.rpt = report
                prv.ShowDialog()
            ElseIf isExport Then
                report.Document.Printer.PrinterName = ""
                ' Run() renders the document on the UI thread, so the pages exist before they are
                ' exported.
                report.Run()
                Dim fileName As String
                ' The name is "IRSreport", then two-digit month and day, a four-digit year,
                ' two-digit hour and minute, and ".pdf". Exports made in different minutes
                ' therefore get different file names.
                fileName = "IRSreport" + Now.Month.ToString.PadLeft(2, "0"c) +
                        Now.Day.ToString.PadLeft(2, "0"c) & Now.Year & Now.Hour.ToString.PadLeft(2, "0"c) + Now.Minute.ToString.PadLeft(2, "0"c) + ".pdf"
                Dim PDFfile As String
                ' The path is built from the process's current working directory, not the
                ' program's folder.
                PDFfile = Environment.CurrentDirectory + "\PDFReports\" + fileName
                ' The exporter is created here if the report does not already supply one.
                If report.PdfExport1 Is Nothing Then
                    report.PdfExport1 = New GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport()
                End If
                ' The PDFReports folder is created on first use, because the export needs the
                ' folder to exist.
                If Not IO.Directory.Exists(Environment.CurrentDirectory + "\PDFReports") Then
                    IO.Directory.CreateDirectory(Environment.CurrentDirectory + "\PDFReports")
                End If

                report.PdfExport1.Export(report.Document, PDFfile)
                Cursor.Current = Cursors.Arrow
                MessageBox.Show("Institution Register Summary report exported successfully." + Environment.NewLine + "The PDF file is located at" + Environment.NewLine + PDFfile, "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                report.Document.Printer.PrinterName = ""
                report.Run()
                ' printFlag is set only when the print call returns True, so the success message
                ' below appears only for a print that completed.
                Dim PrintStatus As Boolean = PrintExtension.Print(report.Document, True, True)
                If PrintStatus = True Then
                    printFlag = True
                End If
            End If
            If printFlag Then
                MessageBox.Show("The Institution Register Summary Report has printed successfully.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' The idle layout is restored after every successful run, whichever mode was chosen.
            btnStop.Visible = False
            pgbIRS.Visible = False
            pgbIRS.Value = 0
            lblProgress.Visible = False
            lblProgress.ResetText()
            lblDesc.Visible = True
            lblDesc.Text = "This report provides the total number of loans and loan" + Environment.NewLine + "amounts for the loans required to be reported to the" + Environment.NewLine + "Federal Reserve Board." + Environment.NewLine + Environment.NewLine + Environment.NewLine +
          "The time required to generate this report may vary" + Environment.NewLine + "depending upon the size of your submission.  If you do" + Environment.NewLine +
          "not want to generate this report, click on the Cancel" + Environment.NewLine + "button to return to the Front Page." + Environment.NewLine + Environment.NewLine + Environment.NewLine +
          "To view a sample of this report and/or for additional" + Environment.NewLine + "information, click on the Help button."
        End If
    End Sub

    ''' <summary>
    ''' Opens the submission database and counts the LAR rows whose status equals the integer value
    ''' of rowStatus.Incomplete. It returns True only when that count is zero.
    ''' </summary>
    Private Function CheckIfSubReady() As Boolean
        Dim sqlcmd As New SqlServerCe.SqlCeCommand
        Dim connectionString As String = "Data Source=" + classDESApp.submission.Filename + " ;" +
                "Max Database Size = 4000;"
        Dim sqlConn As New SqlServerCe.SqlCeConnection(connectionString)
        Dim sqlTempCmd As SqlServerCe.SqlCeCommand
        Dim inclCount As Integer

        sqlConn.Open()
        sqlcmd.Connection = sqlConn
        ' The enum value is turned into an integer and placed between quotes, so the comparison is
        ' against that number written as text.
        Dim sql As String = "select count(status) from LAR where status ='" & CInt(Utilities.rowStatus.Incomplete) & "'"
        sqlTempCmd = New SqlServerCe.SqlCeCommand(sql, sqlConn)
        inclCount = Convert.ToInt32(sqlTempCmd.ExecuteScalar())
        sqlConn.Close()

        If inclCount > 0 Then
            'Errors exist
            Return False
        Else
            Return True
        End If
    End Function


    ''' <summary>
    ''' Returns True when the submission has no incomplete LARs, or when the Batch Edit dialog
    ''' closes with OK. Choosing Cancel at the warning closes this form and returns False, and any
    ''' other result from the Batch Edit shows an error and returns False.
    ''' </summary>
    Private Function RunEdits() As Boolean
        If Not CheckIfSubReady() Then
            Dim dr As DialogResult = MessageBox.Show("The submission contains one or more LARs with an incomplete status." &
                    Environment.NewLine & "Please run a Batch Edit before previewing or printing the IRS." &
                    Environment.NewLine & "Click Cancel to return to the Front Page or click OK to run a Batch Edit.", "Warning", MessageBoxButtons.OKCancel)
            If dr = Windows.Forms.DialogResult.Cancel Then
                Me.Close()
                Return False
            End If
            Dim batchEdit As frmErrRepBE = New frmErrRepBE
            batchEdit.StartPosition = FormStartPosition.CenterParent
            If batchEdit.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then
                MessageBox.Show("There was an error performing the Batch Edit. An IRS cannot be generated at this time.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
        End If
        Return True
    End Function

    Private Sub frmIRSReport_Load(sender As Object, e As EventArgs) Handles Me.Load
        btnStop.Visible = False
        pgbIRS.Visible = False
        lblDesc.Text = "This report provides the total number of loans and loan" + Environment.NewLine + "amounts for the loans required to be reported to the" + Environment.NewLine + "Federal Reserve Board." + Environment.NewLine + Environment.NewLine + Environment.NewLine +
          "The time required to generate this report may vary" + Environment.NewLine + "depending upon the size of your submission.  If you do" + Environment.NewLine +
          "not want to generate this report, click on the Cancel" + Environment.NewLine + "button to return to the Front Page." + Environment.NewLine + Environment.NewLine + Environment.NewLine +
          "To view a sample of this report and/or for additional" + Environment.NewLine + "information, click on the Help button."
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Runs on the worker thread. It fills the report's header labels from the transmittal, binds
    ''' the DataSet, and walks the LoanData rows only to report progress. The detail rendering
    ''' happens later, when the report is run on the UI thread.
    ''' </summary>
    Private Function getReport(ByVal ds As DataSet, ByVal worker As BackgroundWorker, ByVal e As DoWorkEventArgs) As rptIRS
        Dim loanCount As Integer = 0
        Dim report As New rptIRS
        Dim reportClass As New ClassReport
        CancelFlag = False
        dl = Windows.Forms.DialogResult.None
        ' The stop request is checked here once, before any work starts. Answering Yes returns
        ' Nothing with e.Cancel set, and answering No clears e.Cancel and goes on.
        If worker.CancellationPending Then
            dl = MessageBox.Show("Are you sure you want to cancel all scheduled reports?", "M E S S A G E", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If dl = Windows.Forms.DialogResult.Yes Then
                e.Cancel = True
                Return Nothing
            Else
                e.Cancel = False
            End If
        End If

        If Not e.Cancel Then
            report.Document.Name = "HMDA IRS Report"
            report.lblAddress.Text = COMMON.classDESApp.submission.Transmittal.streetAddress
            ' Turns the transmittal's agency code into an abbreviation. A code not listed leaves
            ' the label with its designed text.
            Select Case COMMON.classDESApp.submission.Transmittal.agencyCode
                Case "1"
                    report.lblAgency.Text = "OCC"
                Case "2"
                    report.lblAgency.Text = "FRS"
                Case "3"
                    report.lblAgency.Text = "FDIC"
                Case "9"
                    report.lblAgency.Text = "CFPB"
                Case "5"
                    report.lblAgency.Text = "NCUA"
                Case "7"
                    report.lblAgency.Text = "HUD"
            End Select
            report.lblCityStateZip.Text = COMMON.classDESApp.submission.Transmittal.city + ", " + COMMON.classDESApp.submission.Transmittal.state + "  " + COMMON.classDESApp.submission.Transmittal.zipCode

            report.lblContactFax.Text = COMMON.classDESApp.submission.Transmittal.contactFax
            report.lblContactName.Text = COMMON.classDESApp.submission.Transmittal.contactName
            report.lblContactPhone.Text = COMMON.classDESApp.submission.Transmittal.contactPhone
            ' The run date and time are taken when the report is built, not when it is printed.
            report.lblDate.Text = Now.ToShortDateString
            report.lblHeader.Text = "HOME MORTGAGE DISCLOSURE ACT" + Environment.NewLine + "INSTITUTION REGISTER SUMMARY REPORT"
            report.lblName.Text = COMMON.classDESApp.submission.Transmittal.institutionName
            report.lblRID.Text = COMMON.classDESApp.submission.Transmittal.RID
            report.lblTime.Text = Now.ToShortTimeString
            report.lblYear.Text = COMMON.classDESApp.submission.Transmittal.year

            Dim sqlMsaConn As New SqlServerCe.SqlCeConnection("Data Source=" + COMMON.classDESApp.submission.CensusFilename + ";Max Database Size = 4000;")
            Dim MsaCmd As New SqlServerCe.SqlCeCommand
            MsaCmd.Connection = sqlMsaConn
            Dim msaReader As SqlServerCe.SqlCeDataReader
            sqlMsaConn.Open()
            MsaCmd.CommandType = CommandType.Text
            MsaCmd.CommandText = ("select * from Msa")
            msaReader = MsaCmd.ExecuteReader
            msaReader.Dispose()
            MsaCmd.Dispose()
            sqlMsaConn.Dispose()


            ' The report reads its detail rows from the LoanData table of the DataSet passed in.
            report.DataSource = ds
            report.DataMember = "LoanData"
            Dim row As DataRow
            ' With zero rows the loop is skipped, which also avoids dividing by a numberToCompute
            ' of zero.
            If ds.Tables("LoanData").Rows.Count > 0 Then
                For Each row In ds.Tables("LoanData").Rows
                    loanCount += 1
                    ' Integer division gives the whole percentage done. For example, with 250
                    ' rows, row 3 gives 300 \ 250 = 1 and row 5 gives 2, and rows that do not
                    ' raise the percentage send no report.
                    Dim currentProgress As Integer = (loanCount * 100) \ numberToCompute
                    If currentProgress > highestPercentageReached Then
                        highestPercentageReached = currentProgress
                        worker.ReportProgress(currentProgress)
                    End If
                Next
            End If
        End If
        Return report
    End Function

    Private Sub btnPreview_Click(sender As Object, e As EventArgs) Handles btnPreview.Click
        ' Ignores the click while a run is in progress, because starting the busy worker again
        ' would throw an exception.
        If BackgroundIRSRpt.IsBusy Then Exit Sub
        Dim sqlCmd As New SqlServerCe.SqlCeCommand
        Dim sqlConn As New SqlServerCe.SqlCeConnection("Data Source=" + classDESApp.submission.Filename + " ;" +
                                                        "Max Database Size = 4000;")

        sqlConn.Open()
        sqlCmd.Connection = sqlConn
        sqlCmd.CommandText = "Select Count(*) As LarCount From Lar"
        sqlCmd.CommandType = CommandType.Text
        ' Counts every LAR row, whatever its status, to decide whether there is anything to
        ' report.
        TotalRecords = Convert.ToInt32(sqlCmd.ExecuteScalar())
        sqlConn.Close()
        If TotalRecords < 1 Then
            MessageBox.Show("This submission does not contain any LAR records.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            CancelFlag = True
            Exit Sub
        End If

        ' Stops here if incomplete LARs remain and the user either cancels or the Batch Edit
        ' fails.
        If Not RunEdits() Then Exit Sub

        lblDesc.Text = "Please wait ..."
        pgbIRS.Visible = True
        btnStop.Visible = True
        ' Repaints now so "Please wait" and the progress bar appear before getIRSData blocks the
        ' UI thread.
        Me.Refresh()


        Dim ds As New DataSet
        Dim reportClass As New ClassReport
        ds = reportClass.getIRSData

        ' Set before the worker starts, because getReport divides by it.
        numberToCompute = ds.Tables("LoanData").Rows.Count
        ' Without this reset, a second run would report no progress until it passed the peak of
        ' the previous run.
        highestPercentageReached = 0
        isPreview = True
        isExport = False
        ' The IsBusy check on entry keeps a second click from starting the busy worker again.
        BackgroundIRSRpt.RunWorkerAsync(ds)
    End Sub

    ''' <summary>
    ''' Same checks and setup as Preview. Only the mode flags differ, which send the completed
    ''' report to the PDF export.
    ''' </summary>
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        If BackgroundIRSRpt.IsBusy Then Exit Sub
        Dim sqlCmd As New SqlServerCe.SqlCeCommand
        Dim sqlConn As New SqlServerCe.SqlCeConnection("Data Source=" + classDESApp.submission.Filename + " ;" +
                                                        "Max Database Size = 4000;")

        sqlConn.Open()
        sqlCmd.Connection = sqlConn
        sqlCmd.CommandText = "Select Count(*) As LarCount From Lar"
        sqlCmd.CommandType = CommandType.Text
        TotalRecords = Convert.ToInt32(sqlCmd.ExecuteScalar())
        sqlConn.Close()
        If TotalRecords < 1 Then
            MessageBox.Show("This submission does not contain any LAR records.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            CancelFlag = True
            Exit Sub
        End If
        If Not RunEdits() Then Exit Sub

        lblDesc.Text = "Please wait ..."
        pgbIRS.Visible = True
        btnStop.Visible = True
        Me.Refresh()

        Dim ds As New DataSet
        Dim reportClass As New ClassReport
        ds = reportClass.getIRSData

        numberToCompute = ds.Tables("LoanData").Rows.Count
        highestPercentageReached = 0
        isPreview = False
        isExport = True
        BackgroundIRSRpt.RunWorkerAsync(ds)
    End Sub


    ''' <summary>
    ''' Same checks and setup as Preview, with both mode flags False, so the completed report is
    ''' sent to the printer.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If BackgroundIRSRpt.IsBusy Then Exit Sub
        Dim sqlCmd As New SqlServerCe.SqlCeCommand
        Dim sqlConn As New SqlServerCe.SqlCeConnection("Data Source=" + classDESApp.submission.Filename + " ;" +
                                                        "Max Database Size = 4000;")

        sqlConn.Open()
        sqlCmd.Connection = sqlConn
        sqlCmd.CommandText = "Select Count(*) As LarCount From Lar"
        sqlCmd.CommandType = CommandType.Text
        TotalRecords = Convert.ToInt32(sqlCmd.ExecuteScalar())
        sqlConn.Close()
        If TotalRecords < 1 Then
            MessageBox.Show("This submission does not contain any LAR records.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            CancelFlag = True
            Exit Sub
        End If

        If Not RunEdits() Then Exit Sub
        lblDesc.Text = "Please wait ..."
        pgbIRS.Visible = True
        btnStop.Visible = True
        Me.Refresh()

        Dim ds As New DataSet
        Dim reportClass As New ClassReport
        ds = reportClass.getIRSData

        numberToCompute = ds.Tables("LoanData").Rows.Count
        highestPercentageReached = 0
        isPreview = False
        isExport = False
        BackgroundIRSRpt.RunWorkerAsync(ds)
    End Sub

    Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        ' This only sets CancellationPending. getReport sees it only if it is set before getReport
        ' starts, and otherwise DoWork sees it after getReport returns.
        BackgroundIRSRpt.CancelAsync()
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        ' Opens the IRS topic of the help file found in the program's startup folder.
        Help.ShowHelp(Me, Application.StartupPath + "\HMDADES.chm", HelpNavigator.Topic, "hmdades\Institution_Register_Summary.htm")
    End Sub
End Class
