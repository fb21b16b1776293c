' Lets the user choose an error report's message filter, error layout and sort order, then
' previews, prints or exports that report to PDF. Each of the three action buttons first calls
' RunEdits, which will not go on while LAR rows are still incomplete unless a batch edit succeeds.
' The button then fetches the data through ClassReport.getErrorData on the UI thread and hands the
' DataSet to the BackgroundError worker. The worker's prepareData fills an rptErrorReport's labels
' and reports progress per row. RunWorkerCompleted then previews, exports or prints, based on the
' isPreview and isExport fields the button set. The option handlers keep strSortBy, strReportType,
' strMessageType and printLegendFlag in step with the controls, and those fields drive both the
' query and the report headings.
Imports System.ComponentModel
Imports GrapeCity.ActiveReports.Export.Pdf.Section
Imports System.Data.SqlServerCe
Imports System
Imports System.IO

Public Class frmErrReport

#Region "Variable Declaration Section"
    ''' <summary>
    ''' Shared by every instance of the form; it is passed to getErrorData by each action button and
    ''' later printed as the leading number in the report's summary line.
    ''' </summary>
    Private Shared intDsCount As Integer
    Dim printFlag As Boolean
    Dim printLegendFlag As Boolean
    Dim SortEntryDateFlag As Boolean
    Dim SortLoanNumFlag As Boolean
    Dim MessageByAllFlag As Boolean
    Dim MessageByValidityFlag As Boolean
    Dim MessageByQualityFlag As Boolean
    Dim TypeErrorMessageFlag As Boolean
    Dim TypeErrorOnlyFlag As Boolean
    Dim DSRecordCount As Boolean
    ''' <summary>
    ''' strSortBy, strReportType and strMessageType are set only by the option handlers below and
    ''' are read by the action buttons and by prepareData to build the query text and the headings.
    ''' </summary>
    Dim strSortBy As String = ""
    Dim strReportType As String = ""
    Dim strMessageType As String = ""
    Dim CancelFlag As Boolean

    ''' <summary>
    ''' Set by the action button before the worker starts; RunWorkerCompleted previews when
    ''' isPreview is True, exports when isExport is True, and prints when both are False.
    ''' </summary>
    Dim isPreview As Boolean = False
    Dim isExport As Boolean = False
    ''' <summary>
    ''' numberToCompute holds the fetched row count and is the divisor for progress percentages;
    ''' highestPercentageReached is reset to 0 before each run so progress is reported only when the
    ''' percentage rises.
    ''' </summary>
    Dim numberToCompute As Integer = 0
    Dim highestPercentageReached As Integer = 0
    ''' <summary>
    ''' Holds the user's answer to the cancel prompt shown in prepareData; DoWork reads it to decide
    ''' whether a pending cancellation really cancels the run.
    ''' </summary>
    Dim dl As DialogResult
#End Region


    ''' <summary>
    ''' Runs on the worker thread, builds the report from the DataSet passed to RunWorkerAsync and
    ''' returns it through e.Result for RunWorkerCompleted.
    ''' </summary>
    Private Sub BackgroundError_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundError.DoWork
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)
        e.Result = prepareData(CType(e.Argument, DataSet), worker, e)
        ' A cancellation request marks the run cancelled unless the user answered No to the
        ' prompt. With Yes, prepareData has already returned Nothing, and with no prompt dl is
        ' None; both cases cancel here.
        If worker.CancellationPending = True AndAlso dl <> DialogResult.No Then
            e.Cancel = True
        End If
    End Sub

    Private Sub BackgroundError_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundError.ProgressChanged
        ' Receives the percentages prepareData reports; because they are only reported when they
        ' rise, the bar moves forward and never back within a run.
        pgbError.Value = e.ProgressPercentage
    End Sub

    Private Sub BackgroundError_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundError.RunWorkerCompleted
        ' Cleared at the start so the success message below appears only when this run's print
        ' call returned True.
        printFlag = False

        ' One viewer form is created per completion and disposed at the end; in preview it may be
        ' shown twice, first for the legend and then for the report.
        Dim frmView As COMMON.frmReportViewer = New COMMON.frmReportViewer

        ' When cancelled, e.Result is not read; the progress controls are hidden and the
        ' description panel is restored so the user can start again.
        If e.Cancelled Then

            MessageBox.Show("The Report has been cancelled by the user." & Environment.NewLine & _
                            "Press Print or Preview to restart or Cancel to return to the Front Page.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            btnStop.Visible = False
            pgbError.Visible = False
            pgbError.Value = 0
            lblProgress.Visible = False
            pnlDescription.Visible = True
            lblDescText.Visible = True
            lblDescription.Visible = True
            lblWait.Visible = False
            btnPreview.Enabled = True
            btnPrint.Enabled = True
            btnExport.Enabled = True
        ElseIf Not (e.Error Is Nothing) Then
            ' The worker's exception surfaces here through e.Error; it is logged, shown, and the
            ' form returns to its idle layout, with the buttons re-enabled after the If block.
            COMMON.classSubmission.LogError(" An error occurred (Error Report): - " & e.Error.Message)

            Dim msg As String = String.Format("An error occurred: {0}", e.Error.Message)
            MessageBox.Show(msg)
            btnStop.Visible = False
            pgbError.Visible = False
            pgbError.Value = 0
            lblProgress.Visible = False
            pnlDescription.Visible = True
            lblDescText.Visible = True
            lblDescription.Visible = True
            lblWait.Visible = False

        Else
            Dim report As rptErrorReport

            ' The worker returned an rptErrorReport that already has its labels, data source and
            ' member set; it has not been run yet.
            report = CType(e.Result, rptErrorReport)
            If (isPreview = True) Then

                ' In preview, the legend is shown first in a modal viewer, and the main report
                ' follows when that viewer closes. A modal form is only hidden on close, so the
                ' same frmView can be shown again.
                If (printLegendFlag = True) Then
                    Dim reportLegend As rptErrorlegend = New rptErrorlegend()
                    reportLegend = Me.prepareLegend()

                    If reportLegend Is Nothing Then
                        frmView.Dispose()
                        Exit Sub
                    Else

                        reportLegend.Run()

                        Cursor.Current = Cursors.Arrow
                        frmView.Text = report.Document.Name
                        frmView.rpt = reportLegend
                        frmView.ShowDialog()
                    End If

                End If

                frmView.Text = report.Document.Name
                frmView.rpt = report
                frmView.ShowDialog()

            ElseIf (isExport = True) Then
                ' Rendering happens here on the UI thread, after the worker finishes, because the
                ' PDF export needs a rendered document.
                report.Document.Printer.PrinterName = ""
                'Render the report befor exporting it to a PDF file, otherwise the file does not get created
                report.Run()

                ' The file name is "ErrorReport" plus two-digit month and day, the year, and
                ' two-digit 24-hour hour, minute and second, so exports made in different seconds
                ' get different names under the current directory's PDFReports folder.
                Dim pdfPath = Environment.CurrentDirectory & "\PDFReports\" & "ErrorReport" & Now.Month.ToString.PadLeft(2, "0"c) & Now.Day.ToString.PadLeft(2, "0"c) & Now.Year & Now.Hour.ToString.PadLeft(2, "0"c) & Now.Minute.ToString.PadLeft(2, "0"c) & Now.Second.ToString.PadLeft(2, "0"c) & ".pdf"

                ' Creates a PDF exporter only when the report does not already carry one.
                If report.PdfExport1 Is Nothing Then
                    report.PdfExport1 = New PdfExport()
                End If

                ' The folder is created on first export, since exporting to a path whose folder is
                ' missing would fail.
                If Directory.Exists(Environment.CurrentDirectory & "\PDFReports") = False Then
                    Directory.CreateDirectory(Environment.CurrentDirectory & "\PDFReports")
                End If

                report.PdfExport1.Export(report.Document, pdfPath)
                Cursor.Current = Cursors.Arrow
                MessageBox.Show("Error report exported successfully." & Environment.NewLine & _
                                "The PDF file is located at" & Environment.NewLine & _
                                pdfPath, "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else

                ' Printing runs the report and then prints its document; only a True result from
                ' the print call sets printFlag and leads to the success message.
                report.Document.Printer.PrinterName = ""
                report.Run()
                If GrapeCity.ActiveReports.PrintExtension.Print(report.Document, True, True) = True Then
                    printFlag = True
                End If

                ' The legend is printed after the main report when the legend checkbox is ticked.
                ' Its print result is not checked, so the success message reflects only the main
                ' report.
                If (printLegendFlag = True) Then
                    Dim reportLegend As rptErrorlegend = New rptErrorlegend()
                    reportLegend = Me.prepareLegend()
                    If reportLegend Is Nothing Then
                        frmView.Dispose()
                        Exit Sub
                    Else
                        reportLegend.Run()
                        GrapeCity.ActiveReports.PrintExtension.Print(reportLegend.Document, False, False)
                    End If
                End If

            End If

            ' Runs after preview, export and print alike, but printFlag can only be True after the
            ' print branch.
            If printFlag = True Then
                MessageBox.Show("The Error Report has printed successfully.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            btnStop.Visible = False
            pgbError.Visible = False
            pgbError.Value = 0
            lblProgress.Visible = False
            pnlDescription.Visible = True
            lblDescText.Visible = True
            lblDescription.Visible = True
            lblWait.Visible = False
        End If
        ' These run for every outcome that reaches the end, so the three action buttons are usable
        ' again after success, cancel or error.
        btnPreview.Enabled = True
        btnPrint.Enabled = True
        btnExport.Enabled = True
        frmView.Dispose()
    End Sub

#Region "Form Events"
    Private Sub frmErrReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Setting these options fires their CheckedChanged handlers, which are what give
        ' strReportType, strMessageType and strSortBy their starting values of "ErrorMessage",
        ' "All" and "EntryOrder".
        optErrMessages.Checked = True
        chkLegend.Checked = False
        optAll.Checked = True
        optEntry.Checked = True
        lblWait.Visible = False
        pnlDescription.Visible = True
        pgbError.Visible = False
        lblProgress.Visible = False
        btnStop.Visible = False

        lblDescText.Text = "This report provides error numbers and error messages of all edits" & Environment.NewLine & _
                            "associated with a LAR record." & Environment.NewLine & Environment.NewLine & _
                            "The time required to generate this report may vary depending" & Environment.NewLine & _
                            "upon the size of your submission.  If you do not want to generate" & Environment.NewLine & _
                            "this report, click on the Cancel button to return to the Front Page." & Environment.NewLine & Environment.NewLine & _
                            "To view a sample of this report and/or for additional information," & Environment.NewLine & _
                            "click on the Help button."
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

#End Region

#Region "Prepare Reports"


    ''' <summary>
    ''' Builds the legend report from ClassReport.GetErrorLegend, with a header naming the
    ''' submission's activity year, and binds it to the first table of the returned DataSet.
    ''' </summary>
    Private Function prepareLegend() As rptErrorlegend
        Dim ds As New DataSet
        Dim C As ClassReport = New ClassReport
        Dim report As New rptErrorlegend
        report.lblHeader.Text = "HOME MORTGAGE DISCLOSURE ACT" & Environment.NewLine & _
                                       "ERROR REPORT LEGEND" & Environment.NewLine & _
                                       "For " & COMMON.classDESApp.submission.Transmittal.year & " Activity Year"


        ds = ClassReport.GetErrorLegend()

        report.DataSource = ds
        ' The data member is taken from the first table's actual name, so the legend binds to
        ' whatever that table is called.
        report.DataMember = ds.Tables(0).TableName

        Return report
    End Function

    ''' <summary>
    ''' Runs on the worker thread. It fills the report's header, institution and summary labels from
    ''' the transmittal and the option fields, binds it to the "ErrorReport" table, and walks the
    ''' rows to report progress. It does not run the report itself.
    ''' </summary>
    Private Function prepareData(ByVal ds As DataSet, ByVal worker As BackgroundWorker, ByVal e As DoWorkEventArgs) As rptErrorReport

        Dim report As New rptErrorReport
        Dim percentComplete As Integer
        Dim c As ClassReport = New ClassReport()
        Dim index As Integer = 0

        CancelFlag = False
        dl = DialogResult.None
        ' Cancellation is checked once, before any work. Yes returns Nothing with e.Cancel set; No
        ' clears e.Cancel and building continues.
        If (worker.CancellationPending = True) Then
            dl = MessageBox.Show("Are you sure you want to cancel all scheduled reports?", _
                                 "M E S S A G E", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If (dl = DialogResult.Yes) Then
                e.Cancel = True
                Return Nothing
            Else
                e.Cancel = False
            End If
        End If

        If e.Cancel = True Then
            Return report
        End If

        Dim tblErrList As System.Data.DataTable
        Dim tblDisplayErrList As System.Data.DataTable
        Dim tblEditErrList As System.Data.DataTable
        Dim strOrderBy, strMType, strRptType, strErrType, strHeading2, strErrOnly As String
        Dim SortBy As DataRow
        tblErrList = New System.Data.DataTable("ErrorList")
        tblEditErrList = New System.Data.DataTable("EditList")
        tblDisplayErrList = New System.Data.DataTable("DisplayedList")
        strHeading2 = ""
        tblErrList.Columns.Add("LoanNumber")
        tblErrList.Columns.Add("EditCodes")
        tblEditErrList.Columns.Add("LoanNumber")
        tblEditErrList.Columns.Add("EditCodes")
        tblDisplayErrList.Columns.Add("LoanNumber")
        tblDisplayErrList.Columns.Add("EditCodes")
        report.lblDate.Text = Now.ToShortDateString
        report.lblTime.Text = Now.ToShortTimeString
        report.lblRID.Text = COMMON.classDESApp.submission.Transmittal.RID

        ' Maps the transmittal's agency code to an agency abbreviation; a code not listed here
        ' leaves lblAgency with its designed text.
        Select Case COMMON.classDESApp.submission.Transmittal.agencyCode
            Case "1"
                report.lblAgency.Text = "OCC"
            Case "2"
                report.lblAgency.Text = "FRS"
            Case "3"
                report.lblAgency.Text = "FDIC"
            Case "5"
                report.lblAgency.Text = "NCUA"
            Case "7"
                report.lblAgency.Text = "HUD"

            Case "9"
                report.lblAgency.Text = "CFPB"
        End Select

        report.lblYear.Text = COMMON.classDESApp.submission.Transmittal.year
        report.lblInstName.Text = COMMON.classDESApp.submission.Transmittal.institutionName
        report.lblInstAddress.Text = COMMON.classDESApp.submission.Transmittal.streetAddress
        report.lblInstCityStateZip.Text = COMMON.classDESApp.submission.Transmittal.city & ", " & COMMON.classDESApp.submission.Transmittal.state & "  " & COMMON.classDESApp.submission.Transmittal.zipCode
        strOrderBy = ""
        strRptType = ""
        ' strRptType becomes the sort name in the header's third line; with any other strSortBy
        ' value it stays empty.
        Select Case strSortBy
            Case "EntryOrder"
                strOrderBy = "order by Entry Order"
                strRptType = "Entry Order"
            Case "LoanNumber"
                strOrderBy = "Order by LoanNumber"
                strRptType = "Application Loan Order"
        End Select

        Select Case (strReportType)
            Case "ErrorMessage"
                strErrType = "Error Message"
                report.txtErrorHeading.Text = "Error Number(s) and Message"
            Case "ErrorOnly"
                strErrType = "Error Number and Legend"
                report.txtErrorHeading.Text = "Error Number(s)"
            Case Else
                strErrType = "Error Message"
                report.txtErrorHeading.Text = "Error Number(s) and Message"
        End Select
        strErrOnly = ""
        ' strErrOnly becomes the header's fourth line and strHeading2 the middle of the summary.
        ' For "All" or an unknown value the fourth line is empty.
        Select Case strMessageType
            Case "All"
                strMType = ""
                strErrOnly = ""
                strHeading2 = " ERRONEOUS AND/OR  INCOMPLETE RECORD(S) FOUND FOR THIS SUBMISSION."
            Case "Validity"
                strMType = "Validity Message Only"
                strErrOnly = "(" & strMType & ")"
                strHeading2 = " RECORD(S) FOUND WITH VALIDITY MESSAGES."
            Case "Quality"
                strMType = "Quality Message Only"
                strErrOnly = "(" & strMType & ")"
                strHeading2 = " RECORD(S) FOUND WITH QUALITY MESSAGES."
            Case Else
                strMType = ""
                strErrOnly = ""
                strHeading2 = " ERRONEOUS AND/OR  INCOMPLETE RECORD(S) FOUND FOR THIS SUBMISSION."
        End Select

        ' For example, with ErrorOnly, LoanNumber and Validity selected, the header reads "HOME
        ' MORTGAGE DISCLOSURE ACT", "ERROR REPORT", "(Error Number and Legend / Application Loan
        ' Order)", "(Validity Message Only)".
        report.lblHeader.Text = "HOME MORTGAGE DISCLOSURE ACT" & Environment.NewLine & _
                                       "ERROR REPORT" & Environment.NewLine & _
                                       "(" & strErrType & " / " & strRptType & ")" & Environment.NewLine & _
                                       strErrOnly


        ' The report binds to the table named "ErrorReport", the same table whose row count set
        ' numberToCompute.
        report.DataSource = ds
        report.DataMember = "ErrorReport"

        ' For example, intDsCount 12 with Quality selected gives "12 RECORD(S) FOUND WITH QUALITY
        ' MESSAGES. PERFORM A BATCH EDIT AND CORRECT, IF NECESSARY."
        report.txtSummary.Text = intDsCount & strHeading2 & " PERFORM A BATCH EDIT AND CORRECT, IF NECESSARY."
        report.txtEOF.Text = "*** End of Error Report"

        ' The row-count guard keeps the loop, and its division by numberToCompute, from running on
        ' an empty table, where numberToCompute would be 0.
        If ds.Tables("ErrorReport").Rows.Count > 0 Then

            For Each SortBy In ds.Tables("ErrorReport").Rows
                index += 1
                ' Integer division gives whole percentages; with 200 rows, row 3 gives 300 \ 200 =
                ' 1 and row 4 gives 2, so at most 100 progress reports are sent whatever the row
                ' count.
                percentComplete = (index * 100) \ numberToCompute

                If percentComplete > highestPercentageReached Then
                    highestPercentageReached = percentComplete
                    worker.ReportProgress(percentComplete)
                End If
            Next

        End If

        Return report

    End Function

#End Region

#Region "CheckBox Events"
    ''' <summary>
    ''' Choosing error messages hides and unticks the legend checkbox, so a legend is never produced
    ''' with the message layout.
    ''' </summary>
    Private Sub optErrMessages_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optErrMessages.CheckedChanged
        If optErrMessages.Checked = True Then
            optErrNumAndLeg.Checked = False
            chkLegend.Visible = False
            Me.chkLegend.Checked = False
            printLegendFlag = False
            TypeErrorMessageFlag = True
            strReportType = "ErrorMessage"
        Else
            TypeErrorMessageFlag = False
        End If
    End Sub

    ''' <summary>
    ''' Choosing error numbers shows and ticks the legend checkbox; its handler then sets
    ''' printLegendFlag to True, which the user can clear by unticking.
    ''' </summary>
    Private Sub optErrNumAndLeg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optErrNumAndLeg.CheckedChanged
        If Me.optErrNumAndLeg.Checked = True Then
            optErrMessages.Checked = False
            chkLegend.Visible = True
            Me.chkLegend.Checked = True

            TypeErrorOnlyFlag = True
            strReportType = "ErrorOnly"
        Else
            TypeErrorOnlyFlag = False
        End If
    End Sub

    ''' <summary>
    ''' printLegendFlag mirrors the checkbox and is read in RunWorkerCompleted to decide whether a
    ''' legend is shown or printed.
    ''' </summary>
    Private Sub chkLegend_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLegend.CheckedChanged
        If (Me.chkLegend.Checked = True) Then
            Me.printLegendFlag = True
        Else
            Me.printLegendFlag = False
        End If
    End Sub

    ''' <summary>
    ''' The three message options clear each other by hand; each unchecked sibling's handler then
    ''' runs and clears its own flag, while strMessageType keeps the last chosen value.
    ''' </summary>
    Private Sub optAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAll.CheckedChanged
        If Me.optAll.Checked = True Then
            optValidity.Checked = False
            optQuality.Checked = False
            MessageByAllFlag = True
            strMessageType = "All"
        Else
            MessageByAllFlag = False
        End If
    End Sub

    Private Sub optValidity_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optValidity.CheckedChanged
        If Me.optValidity.Checked = True Then
            Me.optAll.Checked = False
            Me.optQuality.Checked = False
            MessageByValidityFlag = True
            strMessageType = "Validity"
        Else
            MessageByValidityFlag = False
        End If
    End Sub

    Private Sub optQuality_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optQuality.CheckedChanged
        If Me.optQuality.Checked = True Then
            Me.optValidity.Checked = False
            Me.optAll.Checked = False
            MessageByQualityFlag = True
            strMessageType = "Quality"
        Else
            MessageByQualityFlag = False
        End If
    End Sub

    ''' <summary>
    ''' The two sort options clear each other in the same way, and strSortBy keeps the value of the
    ''' one left checked.
    ''' </summary>
    Private Sub optEntry_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optEntry.CheckedChanged
        If Me.optEntry.Checked = True Then
            Me.optLoanNum.Checked = False
            SortEntryDateFlag = True
            strSortBy = "EntryOrder"
        Else
            SortEntryDateFlag = False
        End If
    End Sub

    Private Sub optLoanNum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLoanNum.CheckedChanged
        If Me.optLoanNum.Checked = True Then
            Me.optEntry.Checked = False
            SortLoanNumFlag = True
            strSortBy = "LoanNumber"
        Else
            SortLoanNumFlag = False
        End If
    End Sub
#End Region

#Region " Check for ready submisions and Run Edits "

    ''' <summary>
    ''' Returns True when no LAR row has the incomplete status, and False when one or more do.
    ''' </summary>
    Private Function CheckIfSubReady() As Boolean
        Dim cmd As New SqlCeCommand
        Dim sqlStr As String = ""
        Dim res As Integer = 0
        ' The connection string points at the submission's file and raises SQL Server Compact's
        ' size limit through Max Database Size.
        Dim conn As SqlCeConnection = New SqlCeConnection("Data Source=" & COMMON.classDESApp.submission.Filename & " ;" & _
                                      "Max Database Size = 4000;")
        Try
            conn.Open()
            cmd.Connection = conn

            ' The status value is concatenated into the SQL text, and ExecuteScalar's count is
            ' converted to an Integer.
            sqlStr = "select count(status) from LAR where status ='" & COMMON.Utilities.rowStatus.Incomplete & "'"
            Dim sqlCmd As New SqlCeCommand(sqlStr, conn)
            res = Convert.ToInt32(sqlCmd.ExecuteScalar())

        Catch ex As Exception
            ' On any exception the error is shown and logged, and res keeps its value of 0, so the
            ' method then returns True.
            MessageBox.Show("An error occurred: " & ex.Message, "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            COMMON.classSubmission.LogError(" Error processing Submission Error Report - " & ex.Message)
        Finally
            ' The connection is closed in Finally so it is released whether the query succeeded or
            ' threw.
            If conn.State = ConnectionState.Open Then
                conn.Close()
            End If
        End Try

        If res > 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Gatekeeper for all three action buttons: returns True when the submission is ready or after
    ''' a batch edit form returns OK, and False otherwise.
    ''' </summary>
    Private Function RunEdits() As Boolean
        If CheckIfSubReady() = False Then
            Dim DR As DialogResult = MessageBox.Show("The submission contains one or more LARs with an incomplete status." & Environment.NewLine & _
                                                     "Please run a Batch Edit before previewing or printing the error report." & Environment.NewLine & _
                                                     "Click OK to run a Batch Edit or click Cancel to return to the Front Page.", "Warning", MessageBoxButtons.OKCancel)
            ' Cancel closes the whole form, not just the prompt, and the caller stops.
            If DR = DialogResult.Cancel Then
                Me.Close()
                Return False
            End If

            ' After a batch edit that returns OK, the method returns True without counting the
            ' incomplete rows again.
            Dim frmBE As New frmErrRepBE
            frmBE.StartPosition = FormStartPosition.CenterParent
            If frmBE.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then
                MessageBox.Show("There was an error performing the Batch Edit. An Error Report cannot be generated at this time.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
        End If
        Return True
    End Function
#End Region


    ''' <summary>
    ''' Preview, Print and Export differ only in the isPreview and isExport flags. Each disables all
    ''' three during the run.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click

        Dim strOrderBy As String = ""
        Dim strRptType As String = ""
        Dim strMType As String
        Dim strErrType As String
        Dim strErrOnly As String

        ' Stops here when RunEdits returns False, so no data is fetched and the worker is not
        ' started.
        If Not (RunEdits()) Then
            Return
        End If
        Select Case strSortBy
            Case "EntryOrder"
                strOrderBy = "Order by EntryOrder"
                strRptType = "Entry Order"
            Case "LoanNumber"
                strOrderBy = "Order by LoanNumber"
                strRptType = "Application Loan Order"
        End Select

        Select Case strReportType
            Case "ErrorMessage"
                strErrType = "Error Message"
            Case "ErrorOnly"
                strErrType = "Error Number and Legend"
            Case Else
                strErrType = "Error Message"
        End Select
        strErrOnly = ""
        Select Case strMessageType
            Case "All"
                strMType = ""
            Case "Validity"
                strMType = "Validity Message Only"
            Case "Quality"
                strMType = "Quality Message Only"
            Case Else
                strMType = ""
        End Select

        ' The description panel is swapped for the progress controls, and Refresh paints them
        ' before the data fetch below blocks the UI thread.
        pnlDescription.Visible = False
        pgbError.Visible = True
        btnStop.Visible = True
        lblWait.Visible = True
        Refresh()


        Dim ds As New DataSet
        Dim C As ClassReport = New ClassReport

        ' getErrorData receives the ORDER BY text built above together with the raw strMessageType
        ' and strReportType values, and intDsCount.
        ds = C.getErrorData(strOrderBy, strMessageType, strReportType, intDsCount)

        ' numberToCompute must be set before the worker starts, because prepareData divides by it
        ' for each row.
        numberToCompute = ds.Tables("ErrorReport").Rows.Count
        highestPercentageReached = 0

        isPreview = True
        isExport = False
        ' The buttons are disabled right after the worker starts, since RunWorkerAsync throws if
        ' called again while the worker is still busy.
        BackgroundError.RunWorkerAsync(ds)
        btnPreview.Enabled = False
        btnPrint.Enabled = False
        btnExport.Enabled = False

    End Sub

    ''' <summary>
    ''' Same sequence as preview, but with both output flags False so the completed report goes to
    ''' the printer.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        Dim strOrderBy As String = ""
        Dim strRptType As String = ""
        Dim strMType As String
        Dim strErrType As String
        Dim strErrOnly As String

        ' A False result from RunEdits ends the click before any data is fetched.
        If Not (RunEdits()) Then
            Return
        End If

        Select Case strSortBy
            Case "EntryOrder"
                strOrderBy = "order by EntryOrder"
                strRptType = "Entry Order"
            Case "LoanNumber"
                strOrderBy = "Order by LoanNumber"
                strRptType = "Application Loan Order"

        End Select

        Select Case strReportType
            Case "ErrorMessage"
                strErrType = "Error Message"
            Case "ErrorOnly"
                strErrType = "Error Number and Legend"
            Case Else
                strErrType = "Error Message"
        End Select
        strErrOnly = ""
        Select Case strMessageType
            Case "All"
                strMType = ""
            Case "Validity"
                strMType = "Validity Message Only"
            Case "Quality"
                strMType = "Quality Message Only"
            Case Else
                strMType = ""
        End Select

        Me.pnlDescription.Visible = False
        Me.pgbError.Visible = True
        btnStop.Visible = True
        lblWait.Visible = True
        Refresh()

        Dim ds As New DataSet
        Dim C As ClassReport = New ClassReport


        ' The DataSet is fetched on the UI thread and passed to the worker as its argument.
        ds = C.getErrorData(strOrderBy, strMessageType, strReportType, intDsCount)

        numberToCompute = ds.Tables("ErrorReport").Rows.Count
        highestPercentageReached = 0

        ' isPreview False with isExport False selects the print branch in RunWorkerCompleted.
        isPreview = False
        isExport = False
        BackgroundError.RunWorkerAsync(ds)
        btnPreview.Enabled = False
        btnPrint.Enabled = False
        btnExport.Enabled = False
    End Sub

    ''' <summary>
    ''' Same sequence as preview, but isExport is set so the completed report is written to a PDF
    ''' file.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Dim strOrderBy As String = ""
        Dim strRptType As String = ""
        Dim strMType As String
        Dim strErrType As String
        Dim strErrOnly As String

        If Not (RunEdits()) Then
            Return
        End If

        Select Case strSortBy
            Case "EntryOrder"
                strOrderBy = "order by EntryOrder"
                strRptType = "Entry Order"
            Case "LoanNumber"
                strOrderBy = "Order by LoanNumber"
                strRptType = "Application Loan Order"

        End Select

        Select Case strReportType
            Case "ErrorMessage"
                strErrType = "Error Message"
            Case "ErrorOnly"
                strErrType = "Error Number and Legend"
            Case Else
                strErrType = "Error Message"
        End Select
        strErrOnly = ""
        Select Case strMessageType
            Case "All"
                strMType = ""
            Case "Validity"
                strMType = "Validity Message Only"
            Case "Quality"
                strMType = "Quality Message Only"
            Case Else
                strMType = ""
        End Select

        Me.pnlDescription.Visible = False
        Me.pgbError.Visible = True
        btnStop.Visible = True
        lblWait.Visible = True
        Refresh()

        Dim ds As New DataSet
        Dim C As ClassReport = New ClassReport

        ' The same getErrorData call as the other buttons, so an export holds the same rows a
        ' preview would show.
        ds = C.getErrorData(strOrderBy, strMessageType, strReportType, intDsCount)

        numberToCompute = ds.Tables("ErrorReport").Rows.Count
        highestPercentageReached = 0

        ' isExport True selects the PDF branch in RunWorkerCompleted.
        isPreview = False
        isExport = True
        BackgroundError.RunWorkerAsync(ds)
        btnPreview.Enabled = False
        btnPrint.Enabled = False
        btnExport.Enabled = False
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' CancelAsync only sets CancellationPending. prepareData checks it when it starts, and
        ' DoWork checks it again after prepareData returns.
        BackgroundError.CancelAsync()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' Opens the compiled help file in the application's startup folder at the error report
        ' topic.
        Help.ShowHelp(Me, System.Windows.Forms.Application.StartupPath & "\" & "HMDADES.chm", HelpNavigator.Topic, "hmdades\" & "Error_Report.htm")
    End Sub
 End Class
