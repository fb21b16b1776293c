' Builds the data listing report for the current submission and delivers it as an on-screen
' preview, a printout, or an exported file. The radio button handlers record the chosen sort
' order, record range and report type in form fields. The Preview, Print and Export clicks each
' check the submission database, validate the range entries, fetch the loan data through
' ClassReport and hand the DataSet to the BackgroundDatalisting worker. The worker's getReport
' fills the report header from the submission's transmittal, binds the data and sends progress.
' The completion handler then uses isPreview and isExport to preview, export or print the result.
' The three buttons stay disabled while a run is in progress, and btnStop asks the worker to
' cancel.
Imports System.ComponentModel
Imports COMMON

Public Class frmDataListingReport

    ''' <summary>
    ''' Mirrors chkPrintTS. When set, the transmittal sheet is printed before the viewer opens for a
    ''' preview, or after the report for a print run.
    ''' </summary>
    Private printTSFlag As Boolean
    ''' <summary>
    ''' Set only when the print call reports success. It is cleared at the start of each completion,
    ''' so the success message always belongs to the current run.
    ''' </summary>
    Private printFlag As Boolean
    ''' <summary>
    ''' Each sort flag is True only while its radio button is checked. The value actually passed to
    ''' the query is strSortBy.
    ''' </summary>
    Private SortEntryDateFlag As Boolean
    Private SortLoanNumFlag As Boolean
    Private SortPropertyFlag As Boolean
    Private SortTakenDateFlag As Boolean

    ''' <summary>
    ''' The date and loan range flags drive the begin/end validation in the three click handlers.
    ''' strRecordBy decides which argument pair is filled.
    ''' </summary>
    Private RecordByAllFlag As Boolean
    Private RecordByTakenDateFlag As Boolean
    Private RecordByReceivedDateFlag As Boolean
    Private RecordByLoanNumFlag As Boolean
    Private LegalListingFlag As Boolean
    Private PublicListingFlag As Boolean
    Private DSRecordCount As Boolean

    ''' <summary>
    ''' Set by the radio handlers and mapped in the click handlers. An empty or unrecognized value
    ''' falls back to EntryDate, All and Public respectively.
    ''' </summary>
    Private strSortBy As String = ""
    Private strRecordBy As String = ""
    Private strReportType As String = ""

    Private CancelFlag As Boolean
    ''' <summary>
    ''' Together these choose the completion branch: preview, export, or print when both are False.
    ''' Every click handler sets both before starting the worker.
    ''' </summary>
    Private isPreview As Boolean = False
    Private isExport As Boolean = False
    ''' <summary>
    ''' The fetched row count and the last percentage sent. Both are reset by the click handler
    ''' before RunWorkerAsync, then read and updated by getReport on the worker thread.
    ''' </summary>
    Private numberToCompute As Integer = 0
    Private highestPercentageReached As Integer = 0
    Private dl As DialogResult
    ''' <summary>
    ''' Count of rows in the Lar table, read directly from the submission file so that an empty
    ''' submission is rejected before any query or validation.
    ''' </summary>
    Private TotalRecords As Long
    ''' <summary>
    ''' Rows returned for the chosen range. The export branch writes a PDF below 25000 rows and an
    ''' RTF file otherwise.
    ''' </summary>
    Private TotalDSRecords As Long
    Private cprs As classPrintAuditTrail

    ''' <summary>
    ''' Runs on the worker thread. The DataSet passed to RunWorkerAsync arrives as e.Argument, and
    ''' the built report goes back through e.Result. If a cancel request is still pending after
    ''' getReport returns, the run is marked cancelled, so RunWorkerCompleted takes its cancelled
    ''' branch and never reads the result.
    ''' </summary>
    Private Sub BackgroundDatalisting_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundDatalisting.DoWork
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)
        e.Result = getReport(e.Argument, worker, e)

        If worker.CancellationPending Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Raised on the UI thread for each ReportProgress call in getReport. Values run from 1 to 100
    ''' because getReport divides by the full row count and sends only rising values.
    ''' </summary>
    Private Sub BackgroundDatalisting_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundDatalisting.ProgressChanged

        pgbDataListing.Value = e.ProgressPercentage

    End Sub

    ''' <summary>
    ''' Runs on the UI thread once the worker finishes and handles exactly one outcome: cancelled,
    ''' failed, or finished with a report. Each outcome hides the progress controls and brings back
    ''' the options panel and description.
    ''' </summary>
    Private Sub BackgroundDatalisting_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundDatalisting.RunWorkerCompleted
        ' Cleared first so the success message further down appears only when this run printed.
        printFlag = False

        ' Cancelled is tested before Error and Result, because reading e.Result for a cancelled or
        ' failed run raises an exception.
        If e.Cancelled Then
            MessageBox.Show("The Report has been cancelled by the user." & Environment.NewLine & "Press Print or Preview to restart or Cancel to return to the Front Page.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            btnStop.Visible = False
            pgbDataListing.Visible = False
            pgbDataListing.Value = 0
            lblProgress.Visible = False
            Panel2.Visible = True
            lblDescText.Visible = True
            lblDescTitle.Visible = True
            lblWait.Visible = False

            btnPreview.Enabled = True
            btnPrint.Enabled = True
            btnExport.Enabled = True

        ElseIf e.Error IsNot Nothing Then
            ' An exception thrown in getReport surfaces here as e.Error. It is logged through
            ' classSubmission before the user sees it.
            COMMON.classSubmission.LogError(" An error occurred (Data Listing Report): - " & e.Error.Message)
            Dim msg As String = String.Format("An error occurred: {0}", e.Error.Message)
            MessageBox.Show(msg)
            btnStop.Visible = False
            pgbDataListing.Visible = False
            pgbDataListing.Value = 0
            lblProgress.Visible = False
            Panel2.Visible = True
            lblDescText.Visible = True
            lblDescTitle.Visible = True
            lblWait.Visible = False

        Else

            ' Reached only when the worker neither failed nor was cancelled, so this is the report
            ' built by getReport.
            Dim rpt As rptDataListing = e.Result

            ' Preview prints the transmittal first when requested, then shows the report in a
            ' modal viewer that blocks until the user closes it.
            If isPreview Then
                If printTSFlag Then
                    classSubmission.printTransmittal(classDESApp.submission.Transmittal, True)
                End If


                Dim rpv As New frmReportViewer
                rpv.Text = rpt.Document.Name
                rpv.rpt = rpt
                rpv.ShowDialog()
            ElseIf isExport Then
                ' Export path. Run generates the report pages from the bound DataSet before they
                ' are written to a file.
                rpt.Document.Printer.PrinterName = ""
                rpt.Run()
                ' Result sets under 25000 rows become a PDF, and 25000 or more become an RTF file
                ' in the same folder. For example, 24999 rows give a .pdf and 25000 give a .rtf.
                If TotalDSRecords < 25000 Then
                    ' The name carries the current time as month, day, year, hour, minute and
                    ' second, with each two-digit part zero-padded. Exports made in different
                    ' seconds therefore get different names.
                    Dim strFilename As String = "DataListingReport" & _
                            Now.Month.ToString.PadLeft(2, "0"c) & _
                            Now.Day.ToString.PadLeft(2, "0"c) & _
                            Now.Year & _
                            Now.Hour.ToString.PadLeft(2, "0"c) & _
                            Now.Minute.ToString.PadLeft(2, "0"c) & _
                            Now.Second.ToString.PadLeft(2, "0"c) & ".pdf"

                    ' Files go to a PDFReports folder under the process's current working
                    ' directory, which is not necessarily the application's install folder.
                    Dim strSavedFilePath As String = System.Environment.CurrentDirectory & "\PDFReports\" & _
                            strFilename

                    ' The exporter is created on demand when the report does not already hold one.
                    If rpt.PdfExport1 Is Nothing Then rpt.PdfExport1 = New GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport()

                    ' The folder is created only when it is missing, so the export always has a
                    ' folder to write into.
                    If Not System.IO.Directory.Exists(System.Environment.CurrentDirectory & "\PDFReports") Then
                        System.IO.Directory.CreateDirectory(System.Environment.CurrentDirectory & "\PDFReports")
                    End If

                    rpt.PdfExport1.Export(rpt.Document, strSavedFilePath)

                    ' Puts the cursor back to the arrow before the confirmation appears.
                    Cursor.Current = Cursors.Arrow

                    MessageBox.Show("Data Listing report exported successfully." & Environment.NewLine & _
                                    "The PDF file is located at" & Environment.NewLine & _
                                    strSavedFilePath, "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    lblWait.Visible = False

                Else

                    ' Same naming and folder as the PDF branch, but with an .rtf extension. The
                    ' folder keeps its PDFReports name for both formats.
                    Dim strFilename As String = "DataListingReport" & _
                            Now.Month.ToString.PadLeft(2, "0"c) & _
                            Now.Day.ToString.PadLeft(2, "0"c) & _
                            Now.Year & _
                            Now.Hour.ToString.PadLeft(2, "0"c) & _
                            Now.Minute.ToString.PadLeft(2, "0"c) & _
                            Now.Second.ToString.PadLeft(2, "0"c) & ".rtf"

                    Dim strSavedFilePath As String = System.Environment.CurrentDirectory & "\PDFReports\" & _
                            strFilename

                    ' Same on-demand creation as the PDF exporter, using the RTF exporter instead.
                    If rpt.RtfExport1 Is Nothing Then rpt.RtfExport1 = New GrapeCity.ActiveReports.Export.Word.Section.RtfExport()

                    If Not System.IO.Directory.Exists(System.Environment.CurrentDirectory & "\PDFReports") Then
                        System.IO.Directory.CreateDirectory(System.Environment.CurrentDirectory & "\PDFReports")
                    End If

                    rpt.RtfExport1.Export(rpt.Document, strSavedFilePath)

                    Cursor.Current = Cursors.Arrow

                    MessageBox.Show("Data Listing report exported successfully." & Environment.NewLine & _
                                    "The file is located at" & Environment.NewLine & _
                                    strSavedFilePath, "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    lblWait.Visible = False


                End If

            Else
                ' Print path. After Run builds the pages, PrintExtension.Print is called, and its
                ' Boolean result alone decides whether printFlag is set.
                rpt.Document.Printer.PrinterName = ""
                rpt.Run()
                Dim prSuccess As Boolean = GrapeCity.ActiveReports.PrintExtension.Print(rpt.Document, True, True)

                If prSuccess = True Then
                    printFlag = True
                End If

                ' The transmittal prints after the report whether or not the report print
                ' succeeded.
                If printTSFlag = True Then
                    classSubmission.printTransmittal(classDESApp.submission.Transmittal, False)
                End If
            End If

            ' True only on the print path after a successful print, so preview and export never
            ' show this message.
            If printFlag Then
                MessageBox.Show("The Data Listing Report has printed successfully.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

            ' Restores the options panel and hides the run controls, matching the cancelled and
            ' error branches.
            btnStop.Visible = False
            pgbDataListing.Visible = False
            pgbDataListing.Value = 0
            lblProgress.Visible = False
            Panel2.Visible = True
            lblDescText.Visible = True
            lblDescTitle.Visible = True
            lblWait.Visible = False
        End If
        ' All three buttons are re-enabled on every outcome. Each click handler disabled all three.
        btnPreview.Enabled = True
        btnPrint.Enabled = True
        btnExport.Enabled = True

    End Sub

    ''' <summary>
    ''' Keeps printTSFlag equal to the checkbox state. Only the completion handler reads it.
    ''' </summary>
    Private Sub chkPrintTS_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPrintTS.CheckedChanged
        If chkPrintTS.Checked = True Then
            printTSFlag = True
        Else
            printTSFlag = False
        End If
    End Sub

    ''' <summary>
    ''' Prepares and starts a preview run. The steps run in a fixed order: reject an empty
    ''' submission, validate the range inputs, translate the option strings into query arguments,
    ''' fetch the data, check its size, and only then start the worker. Any failed check exits
    ''' before the buttons are disabled, so they stay usable for another attempt.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click

        ' Counts Lar rows directly in the submission's database file. The connection is opened and
        ' closed around this single scalar query.
        Dim myCommand As New SqlServerCe.SqlCeCommand()
        Dim myConnection As New SqlServerCe.SqlCeConnection("Data Source=" + classDESApp.submission.Filename + " ;" + _
                                                        "Max Database Size = 4000;")
        myConnection.Open()
        myCommand.Connection = myConnection
        myCommand.CommandText = "Select Count(*) As LarCount From Lar"
        myCommand.CommandType = CommandType.Text
        TotalRecords = Convert.ToInt32(myCommand.ExecuteScalar)

        myConnection.Close()

        ' An empty Lar table stops here, before any option is validated or data is fetched.
        If TotalRecords < 1 Then
            MessageBox.Show("This submission does not contain any LAR records.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            CancelFlag = True
            Exit Sub
        End If

        Dim rptDataListing As New rptDataListing

        ' ClassReport supplies both the shared date check and the data query used below.
        Dim clsr As New ClassReport

        ' Empty checks come before format checks, so a blank field gets the "please enter" message
        ' rather than the "invalid" one. Both date range modes require both fields and then a
        ' valid date in each.
        If RecordByTakenDateFlag = True And txtBeginValue.Text = "" Then
            MessageBox.Show("Please enter a begin date in mm/dd/yyyy format.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If RecordByTakenDateFlag = True And txtEndValue.Text = "" Then
            MessageBox.Show("Please enter an end date in mm/dd/yyyy format.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If RecordByReceivedDateFlag = True And txtBeginValue.Text = "" Then
            MessageBox.Show("Please enter a begin date in mm/dd/yyyy format.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If RecordByReceivedDateFlag = True And txtEndValue.Text = "" Then
            MessageBox.Show("Please enter a end date in mm/dd/yyyy format.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' ClassReport.isValidDate decides what counts as a valid date. The messages ask for the
        ' mm/dd/yyyy form.
        If RecordByTakenDateFlag = True And ClassReport.isValidDate(txtBeginValue.Text) = False Then
            MessageBox.Show("Invalid begin date. Please enter a begin date in mm/dd/yyyy format.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If RecordByTakenDateFlag = True And ClassReport.isValidDate(txtEndValue.Text) = False Then
            MessageBox.Show("Invalid end date. Please enter an end date in mm/dd/yyyy format.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If RecordByReceivedDateFlag = True And ClassReport.isValidDate(txtBeginValue.Text) = False Then
            MessageBox.Show("Invalid begin date. Please enter an begin date in mm/dd/yyyy format.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If RecordByReceivedDateFlag = True And ClassReport.isValidDate(txtEndValue.Text) = False Then
            MessageBox.Show("Invalid end date. Please enter an end date in mm/dd/yyyy format.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Loan range values are only checked for being non-empty. Any non-empty text is passed to
        ' the query as typed.
        If RecordByLoanNumFlag = True And txtBeginValue.Text = "" Then
            MessageBox.Show("Please enter a begin value.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If RecordByLoanNumFlag = True And txtEndValue.Text = "" Then
            MessageBox.Show("Please enter an end value.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim dtBegin As String = ""
        Dim dtEnd As String = ""
        Dim receivedBegin As String = ""
        Dim receivedEnd As String = ""
        Dim loanBegin As String = ""
        Dim loanEnd As String = ""

        Dim rtype As String = ""
        Dim rby As String = ""
        Dim rsortby As String = ""

        ' Translates the sort choice. An empty strSortBy, as before any sort option has been set,
        ' falls back to EntryDate.
        Select Case strSortBy
            Case "EntryDate"
                rsortby = "EntryDate"
            Case "LoanNum"
                rsortby = "LoanNum"
            Case "Property"
                rsortby = "Property"
            Case "ActionDate"
                rsortby = "ActionDate"
            Case Else
                rsortby = "EntryDate"
        End Select

        ' Only the argument pair for the chosen range is filled and the rest stay empty.
        Select Case strRecordBy
            Case "All"
                rby = "All"
                dtBegin = ""
                dtEnd = ""
                receivedBegin = ""
                receivedEnd = ""
                loanBegin = ""
                loanEnd = ""

            Case "TakenDate"
                rby = "TakenDate"
                dtBegin = txtBeginValue.Text
                dtEnd = txtEndValue.Text
                receivedBegin = ""
                receivedEnd = ""
                loanBegin = ""
                loanEnd = ""

            Case "ReceivedDate"
                rby = "ReceivedDate"
                dtBegin = ""
                dtEnd = ""
                receivedBegin = txtBeginValue.Text
                receivedEnd = txtEndValue.Text
                loanBegin = ""
                loanEnd = ""

            Case "Loan"
                rby = "Loan"
                dtBegin = ""
                dtEnd = ""
                receivedBegin = ""
                receivedEnd = ""
                loanBegin = txtBeginValue.Text
                loanEnd = txtEndValue.Text

            Case Else
                rby = "All"
                dtBegin = ""
                dtEnd = ""
                receivedBegin = ""
                receivedEnd = ""
                loanBegin = ""
                loanEnd = ""
        End Select

        Select Case strReportType
            Case "Legal"
                rtype = "Legal"
            Case "Public"
                rtype = "Public"
                CType(rptDataListing.txtLoanNum, GrapeCity.ActiveReports.SectionReportModel.ARControl).Visible = False
                CType(rptDataListing.txtActionDate, GrapeCity.ActiveReports.SectionReportModel.ARControl).Visible = False
                CType(rptDataListing.txtDateReceived, GrapeCity.ActiveReports.SectionReportModel.ARControl).Visible = False

            Case Else
                rtype = "Public"
        End Select

        ' Shows the wait label and repaints at once. The data query below runs on the UI thread
        ' and would otherwise hold back painting until it returns.
        lblWait.Visible = True
        Me.Refresh()

        Dim ds As New DataSet
        ' The query runs synchronously here. Its result must contain a table named LoanData, which
        ' every check below and getReport read.
        ds = clsr.getDataListingData(rsortby, rby, dtBegin, dtEnd, receivedBegin, receivedEnd, loanBegin, loanEnd)
        TotalDSRecords = ds.Tables("LoanData").Rows.Count
        ' Three outcomes end the click without starting the worker: no rows for All, no rows for a
        ' range, or more than 50000 rows. Exactly 50000 rows is still accepted. The empty checks
        ' also keep numberToCompute above zero for the percentage division in getReport.
        If strRecordBy = "All" And ds.Tables("LoanData").Rows.Count < 1 Then
            MsgBox("This submission does not contain any application/loan records.")
            lblWait.Visible = False
            Exit Sub

        ElseIf strRecordBy <> "All" And ds.Tables("LoanData").Rows.Count < 1 Then
            MsgBox("This submission does not contain any application/loan records which fall in the range selected.")
            lblWait.Visible = False
            Exit Sub
        ElseIf ds.Tables("LoanData").Rows.Count > 50000 Then
            MsgBox("Your LAR count exceeds 50000 rocords. To avoid a long delay in previewing the report, enter a range that select less than 50000 loan records.")
            lblWait.Visible = False
            Exit Sub
        Else
            ' The options panel is hidden and the progress controls shown for the whole run.
            ' RunWorkerCompleted restores them.
            Panel2.Visible = False
            pgbDataListing.Visible = True
            btnStop.Visible = True
            ' The row count and the progress high-water mark are set before RunWorkerAsync,
            ' because getReport reads them on the worker thread.
            numberToCompute = ds.Tables("LoanData").Rows.Count
            highestPercentageReached = 0
            ' Both mode flags are set every time, so a previous export or print choice does not
            ' carry over into this run.
            isPreview = True
            isExport = False
            BackgroundDatalisting.RunWorkerAsync(ds)
        End If

        ' Reached only after the worker has started. Disabling all three buttons keeps
        ' RunWorkerAsync from being called again while the worker is busy, which BackgroundWorker
        ' would reject with an exception.
        btnPreview.Enabled = False
        btnPrint.Enabled = False
        btnExport.Enabled = False
    End Sub


    ''' <summary>
    ''' Runs on the worker thread and returns a report bound to the fetched DataSet, or Nothing if a
    ''' cancel was already requested. It fills the header labels from the submission's transmittal,
    ''' hides the loan-specific fields for a Public report, and then walks the LoanData rows to send
    ''' progress. Run is called only later, in the completion handler's print and export branches; a
    ''' preview hands the report to the viewer as it is.
    ''' </summary>
    Private Function getReport(ByVal ds As DataSet, _
                                ByVal worker As System.ComponentModel.BackgroundWorker, _
                                ByVal e As System.ComponentModel.DoWorkEventArgs) As rptDataListing

        Dim rpt As New rptDataListing
        Dim percentComplete As Integer
        Dim numberComputed As Integer = 0
        ' Resets the flag that the click handlers set when the submission has no Lar rows.
        CancelFlag = False

        ' A cancel requested before work starts returns Nothing. DoWork then marks the run
        ' cancelled, so the Nothing result is never read.
        If worker.CancellationPending Then
            e.Cancel = True
            Return Nothing
        End If

        If Not e.Cancel Then

            rpt.Document.Name = "HMDA Data Listing Report"

            ' Header values come from classDESApp.submission.Transmittal, shared application state
            ' that is read here on the worker thread.
            rpt.lblAddress.Text = classDESApp.submission.Transmittal.streetAddress

            ' City, state and ZIP are joined as "city, state  zip", with two spaces before the
            ' ZIP.
            rpt.lblCityStateZip.Text = _
                classDESApp.submission.Transmittal.city & ", " & _
                classDESApp.submission.Transmittal.state & "  " & _
                classDESApp.submission.Transmittal.zipCode

            ' Date and time are taken when the report is built, not when it is later printed or
            ' exported.
            rpt.lblDate.Text = Now.ToShortDateString

            rpt.lblHeader.Text = "HOME MORTGAGE DISCLOSURE ACT" & Environment.NewLine & "DATA LISTING REPORT"

            rpt.lblName.Text = classDESApp.submission.Transmittal.institutionName

            ' Maps the transmittal's agency code to the label text. Any code other than 1 to 5 or
            ' 7, including 6, leaves the label unchanged.
            Select Case classDESApp.submission.Transmittal.agencyCode
                Case "1"
                    rpt.lblAgency.Text = "OCC"
                Case "2"
                    rpt.lblAgency.Text = "FRS"
                Case "3"
                    rpt.lblAgency.Text = "FDIC"
                Case "4"
                    rpt.lblAgency.Text = "OTS"
                Case "5"
                    rpt.lblAgency.Text = "NCUA"
                Case "7"
                    rpt.lblAgency.Text = "HUD"
            End Select

            rpt.lblRID.Text = classDESApp.submission.Transmittal.RID

            rpt.lblTime.Text = Now.ToShortTimeString

            rpt.lblYear.Text = classDESApp.submission.Transmittal.year

            rpt.lblNumLoans.Text = classDESApp.submission.Transmittal.numLARs.ToString

            ' For a Public report, the loan number, action date and date received text boxes of
            ' the returned report are hidden. A Legal report shows them.
            Select Case strReportType
                Case "Legal"
                    Dim rtype As String = "Legal"
                Case "Public"
                    Dim rtype As String = "Public"
                    CType(rpt.txtLoanNum, GrapeCity.ActiveReports.SectionReportModel.ARControl).Visible = False
                    CType(rpt.txtActionDate, GrapeCity.ActiveReports.SectionReportModel.ARControl).Visible = False
                    CType(rpt.txtDateReceived, GrapeCity.ActiveReports.SectionReportModel.ARControl).Visible = False

                Case Else
                    Dim rtype As String = "Public"
            End Select

            ' Binds the report to the LoanData table of the DataSet passed in from the click
            ' handler.
            rpt.DataSource = ds
            rpt.DataMember = "LoanData"

            ' This loop only counts rows to drive the progress bar. Integer division gives the
            ' percentage, and ReportProgress is called only when it rises. With 250 rows, rows 1
            ' and 2 give 0 and send nothing, row 3 gives 300 \ 250 = 1 and sends 1, and row 250
            ' sends 100.
            If ds.Tables("LoanData").Rows.Count > 0 Then
                For Each Row As DataRow In ds.Tables("LoanData").Rows

                    numberComputed += 1
                    percentComplete = ((numberComputed * 100) \ numberToCompute)
                    If percentComplete > highestPercentageReached Then

                        highestPercentageReached = percentComplete

                        worker.ReportProgress(percentComplete)

                    End If
                Next
            End If

        End If
        ' Returned as the DoWork result. For a cancelled run DoWork still stores it, but the
        ' completion handler does not read it.
        Return rpt
    End Function

    ''' <summary>
    ''' Each sort option unchecks the other three and records its key in strSortBy. Unchecking a
    ''' button raises that button's own CheckedChanged, which clears its flag, so only the checked
    ''' option's flag stays True.
    ''' </summary>
    Private Sub optAsEntered_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAsEntered.CheckedChanged
        If optAsEntered.Checked = True Then
            optLoanNumber.Checked = False
            optPropLocation.Checked = False
            optActionDate.Checked = False
            SortEntryDateFlag = True
            strSortBy = "EntryDate"
        Else
            SortEntryDateFlag = False
        End If
    End Sub

    Private Sub optLoanNumber_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLoanNumber.CheckedChanged
        If optLoanNumber.Checked = True Then
            optAsEntered.Checked = False
            optPropLocation.Checked = False
            optActionDate.Checked = False
            SortLoanNumFlag = True
            strSortBy = "LoanNum"
        Else
            SortLoanNumFlag = False
        End If
    End Sub

    Private Sub optPropLocation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optPropLocation.CheckedChanged
        If optPropLocation.Checked = True Then
            optAsEntered.Checked = False
            optLoanNumber.Checked = False
            optActionDate.Checked = False
            SortPropertyFlag = True
            strSortBy = "Property"
        Else
            SortPropertyFlag = False
        End If
    End Sub

    Private Sub optActionDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optActionDate.CheckedChanged
        If optActionDate.Checked = True Then
            optAsEntered.Checked = False
            optLoanNumber.Checked = False
            optPropLocation.Checked = False
            SortTakenDateFlag = True
            strSortBy = "ActionDate"
        Else
            SortTakenDateFlag = False
        End If
    End Sub

    ''' <summary>
    ''' Selecting All hides the begin/end group and clears both boxes, so old range values are not
    ''' carried into a later range choice. Each width scales a base of 123 from 96 DPI to the form's
    ''' DPI: at 120 DPI, 123 * 1.25 = 153.75 becomes 154, and at 144 DPI, 184.5 rounds to even,
    ''' giving 184.
    ''' </summary>
    Private Sub optAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optAll.CheckedChanged
        If optAll.Checked = True Then
            optTakenDateRange.Checked = False
            optReceiveDateRange.Checked = False
            optLoanRange.Checked = False
            grpValues.Visible = False
            RecordByAllFlag = True
            strRecordBy = "All"
            txtBeginValue.Text = ""
            ' The Graphics object from CreateGraphics is disposed by the Using block once its DPI
            ' has been read.
            Using g As System.Drawing.Graphics = CreateGraphics()
                txtBeginValue.Width = (123 * (g.DpiX / 96))
                txtEndValue.Text = ""
                txtEndValue.Width = (123 * (g.DpiX / 96))
            End Using
        Else
            RecordByAllFlag = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the range group with its date labels and clears both boxes. It resets them to the same
    ''' DPI-scaled width as optAll and hides the branch prefix boxes that the loan range may have
    ''' shown.
    ''' </summary>
    Private Sub optTakenDateRange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optTakenDateRange.CheckedChanged
        If optTakenDateRange.Checked = True Then
            optAll.Checked = False
            optReceiveDateRange.Checked = False
            optLoanRange.Checked = False
            RecordByTakenDateFlag = True
            grpValues.Visible = True
            lblBeginDate.Visible = True
            lblEndDate.Visible = True
            txtBeginValue.Text = ""
            Using g As System.Drawing.Graphics = CreateGraphics()
                txtBeginValue.Width = (123 * (g.DpiX / 96))
                txtEndValue.Text = ""
                txtEndValue.Width = (123 * (g.DpiX / 96))
            End Using
            strRecordBy = "TakenDate"
            txtNewBranch.Visible = False
            txtOldBranch.Visible = False
        Else
            RecordByTakenDateFlag = False
        End If
    End Sub

    ''' <summary>
    ''' Works like the taken-date handler, with its own flag and the ReceivedDate key.
    ''' </summary>
    Private Sub optReceiveDateRange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optReceiveDateRange.CheckedChanged
        If optReceiveDateRange.Checked = True Then
            optAll.Checked = False
            optTakenDateRange.Checked = False
            optLoanRange.Checked = False
            RecordByReceivedDateFlag = True
            lblBeginDate.Visible = True
            lblEndDate.Visible = True
            grpValues.Visible = True
            txtBeginValue.Text = ""
            Using g As System.Drawing.Graphics = CreateGraphics()
                txtBeginValue.Width = (123 * (g.DpiX / 96))
                txtEndValue.Text = ""
                txtEndValue.Width = (123 * (g.DpiX / 96))
            End Using
            strRecordBy = "ReceivedDate"
            txtNewBranch.Visible = False
            txtOldBranch.Visible = False
        Else
            RecordByReceivedDateFlag = False
        End If
    End Sub

    ''' <summary>
    ''' The loan range hides the date labels and stretches both boxes instead of using the DPI
    ''' width. Since grpValues.Right minus grpValues.Left is the group's width, each width is the
    ''' group width minus the box's Left minus 4. For example, a group width of 300 and a Left of 80
    ''' give 216.
    ''' </summary>
    Private Sub optLoanRange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLoanRange.CheckedChanged
        If optLoanRange.Checked = True Then
            optAll.Checked = False
            optTakenDateRange.Checked = False
            optReceiveDateRange.Checked = False
            lblBeginDate.Visible = False
            lblEndDate.Visible = False
            grpValues.Visible = True
            txtBeginValue.Text = ""
            txtEndValue.Text = ""
            RecordByLoanNumFlag = True
            strRecordBy = "Loan"

            txtBeginValue.Width = grpValues.Right - (txtBeginValue.Left + grpValues.Left) - 4
            txtEndValue.Width = grpValues.Right - (txtEndValue.Left + grpValues.Left) - 4

            ' When classDESApp.blnBranch is set, the prefix from classDESApp.strBranchPrefix is
            ' shown in a box beside each value and entry is limited to 30 characters. The widths
            ' stay as computed above.
            Dim strPrefix As String = classDESApp.strBranchPrefix
            If classDESApp.blnBranch Then
                txtBeginValue.Width = grpValues.Right - (txtBeginValue.Left + grpValues.Left) - 4
                txtBeginValue.MaxLength = 30
                txtOldBranch.Text = strPrefix
                txtOldBranch.Visible = True

                txtEndValue.Width = grpValues.Right - (txtEndValue.Left + grpValues.Left) - 4
                txtEndValue.MaxLength = 30
                txtNewBranch.Text = strPrefix
                txtNewBranch.Visible = True

            End If

        Else
            RecordByLoanNumFlag = False
        End If
    End Sub

    ''' <summary>
    ''' Legal and Public uncheck each other. strReportType keeps the last value chosen, and
    ''' getReport reads it to decide whether the loan-specific fields are hidden.
    ''' </summary>
    Private Sub optLegalListing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLegalListing.CheckedChanged
        If optLegalListing.Checked = True Then
            optPublicRelease.Checked = False
            LegalListingFlag = True
            strReportType = "Legal"
        Else
            LegalListingFlag = False
        End If
    End Sub

    Private Sub optPublicRelease_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optPublicRelease.CheckedChanged
        If optPublicRelease.Checked = True Then
            optLegalListing.Checked = False
            PublicListingFlag = True
            strReportType = "Public"
        Else
            PublicListingFlag = False
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()
    End Sub

    ''' <summary>
    ''' When the buttons start unchecked, checking the defaults runs their CheckedChanged handlers.
    ''' The handlers set strReportType, strRecordBy and strSortBy to Legal, All and EntryDate before
    ''' any click.
    ''' </summary>
    Private Sub frmDataListingReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        optLegalListing.Checked = True
        optAll.Checked = True
        optAsEntered.Checked = True
        ' The progress controls stay hidden until a run starts.
        btnStop.Visible = False
        pgbDataListing.Visible = False
        lblWait.Visible = False

        lblDescText.Text = "This report replicates the hard copy transmittal sheet and LAR. In keeping with the public disclosure " & _
                            Environment.NewLine & _
                            "requirement of Regulation C, a loan/application register can be modified to make it available" & _
                            Environment.NewLine & _
                           " for public inspection." & _
                           Environment.NewLine & Environment.NewLine & _
                           "The time required to generate this report may vary depending upon the size of your submission." & _
                           Environment.NewLine & _
                           "If you do not want to generate this report, click on the Cancel button to return to the Front Page." & _
                           Environment.NewLine & Environment.NewLine & _
                           "To view a sample of this report and/or for additional information, click on the Help button."

    End Sub

    ''' <summary>
    ''' Same flow as Preview. It differs only in clearing both mode flags so the worker's result is
    ''' printed.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim myCommand As New SqlServerCe.SqlCeCommand()
        Dim myConnection As New SqlServerCe.SqlCeConnection("Data Source=" + classDESApp.submission.Filename + " ;" + _
                                                        "Max Database Size = 4000;")
        myConnection.Open()
        myCommand.Connection = myConnection
        myCommand.CommandText = "Select Count(*) As LarCount From Lar"
        myCommand.CommandType = CommandType.Text
        TotalRecords = Convert.ToInt32(myCommand.ExecuteScalar)

        myConnection.Close()

        If TotalRecords < 1 Then
            MessageBox.Show("This submission does not contain any LAR records.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            CancelFlag = True
            Exit Sub
        End If

        Dim rptDataListing As New rptDataListing

        Dim clsr As New ClassReport

        If RecordByTakenDateFlag = True And txtBeginValue.Text = "" Then
            MessageBox.Show("Please enter a begin date in mm/dd/yyyy format.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If RecordByTakenDateFlag = True And txtEndValue.Text = "" Then
            MessageBox.Show("Please enter an end date in mm/dd/yyyy format.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If RecordByReceivedDateFlag = True And txtBeginValue.Text = "" Then
            MessageBox.Show("Please enter a begin date in mm/dd/yyyy format.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If RecordByReceivedDateFlag = True And txtEndValue.Text = "" Then
            MessageBox.Show("Please enter a end date in mm/dd/yyyy format.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If RecordByTakenDateFlag = True And ClassReport.isValidDate(txtBeginValue.Text) = False Then
            MessageBox.Show("Invalid begin date. Please enter a begin date in mm/dd/yyyy format.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If RecordByTakenDateFlag = True And ClassReport.isValidDate(txtEndValue.Text) = False Then
            MessageBox.Show("Invalid end date. Please enter an end date in mm/dd/yyyy format.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If RecordByReceivedDateFlag = True And ClassReport.isValidDate(txtBeginValue.Text) = False Then
            MessageBox.Show("Invalid begin date. Please enter an begin date in mm/dd/yyyy format.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If RecordByReceivedDateFlag = True And ClassReport.isValidDate(txtEndValue.Text) = False Then
            MessageBox.Show("Invalid end date. Please enter an end date in mm/dd/yyyy format.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If RecordByLoanNumFlag = True And txtBeginValue.Text = "" Then
            MessageBox.Show("Please enter a begin value.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If RecordByLoanNumFlag = True And txtEndValue.Text = "" Then
            MessageBox.Show("Please enter an end value.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim dtBegin As String = ""
        Dim dtEnd As String = ""
        Dim receivedBegin As String = ""
        Dim receivedEnd As String = ""
        Dim loanBegin As String = ""
        Dim loanEnd As String = ""

        Dim rtype As String = ""
        Dim rby As String = ""
        Dim rsortby As String = ""

        Select Case strSortBy
            Case "EntryDate"
                rsortby = "EntryDate"
            Case "LoanNum"
                rsortby = "LoanNum"
            Case "Property"
                rsortby = "Property"
            Case "ActionDate"
                rsortby = "ActionDate"
            Case Else
                rsortby = "EntryDate"
        End Select

        Select Case strRecordBy
            Case "All"
                rby = "All"
                dtBegin = ""
                dtEnd = ""
                receivedBegin = ""
                receivedEnd = ""
                loanBegin = ""
                loanEnd = ""

            Case "TakenDate"
                rby = "TakenDate"
                dtBegin = txtBeginValue.Text
                dtEnd = txtEndValue.Text
                receivedBegin = ""
                receivedEnd = ""
                loanBegin = ""
                loanEnd = ""

            Case "ReceivedDate"
                rby = "ReceivedDate"
                dtBegin = ""
                dtEnd = ""
                receivedBegin = txtBeginValue.Text
                receivedEnd = txtEndValue.Text
                loanBegin = ""
                loanEnd = ""

            Case "Loan"
                rby = "Loan"
                dtBegin = ""
                dtEnd = ""
                receivedBegin = ""
                receivedEnd = ""
                loanBegin = txtBeginValue.Text
                loanEnd = txtEndValue.Text

            Case Else
                rby = "All"
                dtBegin = ""
                dtEnd = ""
                receivedBegin = ""
                receivedEnd = ""
                loanBegin = ""
                loanEnd = ""
        End Select

        Select Case strReportType
            Case "Legal"
                rtype = "Legal"
            Case "Public"
                rtype = "Public"
                CType(rptDataListing.txtLoanNum, GrapeCity.ActiveReports.SectionReportModel.ARControl).Visible = False
                CType(rptDataListing.txtActionDate, GrapeCity.ActiveReports.SectionReportModel.ARControl).Visible = False
                CType(rptDataListing.txtDateReceived, GrapeCity.ActiveReports.SectionReportModel.ARControl).Visible = False

            Case Else
                rtype = "Public"
        End Select

        lblWait.Visible = True
        Me.Refresh()

        Dim ds As New DataSet
        ds = clsr.getDataListingData(rsortby, rby, dtBegin, dtEnd, receivedBegin, receivedEnd, loanBegin, loanEnd)
        ' TotalDSRecords is stored on every path, though only the export branch of the completion
        ' handler reads it.
        TotalDSRecords = ds.Tables("LoanData").Rows.Count
        If strRecordBy = "All" And ds.Tables("LoanData").Rows.Count < 1 Then
            MsgBox("This submission does not contain any application/loan records.")
            lblWait.Visible = False
            Exit Sub

        ElseIf strRecordBy <> "All" And ds.Tables("LoanData").Rows.Count < 1 Then
            MsgBox("This submission does not contain any application/loan records which fall in the range selected.")
            lblWait.Visible = False
            Exit Sub
        ElseIf ds.Tables("LoanData").Rows.Count > 50000 Then
            MsgBox("Your LAR count exceeds 50000 rocords. To avoid a long delay in printing the report, enter a range that select less than 50000 loan records.")
            lblWait.Visible = False
            Exit Sub
        Else
            Panel2.Visible = False
            pgbDataListing.Visible = True
            btnStop.Visible = True
            numberToCompute = ds.Tables("LoanData").Rows.Count
            highestPercentageReached = 0
            isPreview = False
            isExport = False
            BackgroundDatalisting.RunWorkerAsync(ds)
        End If
        btnPreview.Enabled = False
        btnPrint.Enabled = False
        btnExport.Enabled = False
    End Sub

    ''' <summary>
    ''' Same flow as Preview. It differs only in setting isExport and the wording of the size message.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Dim myCommand As New SqlServerCe.SqlCeCommand()
        Dim myConnection As New SqlServerCe.SqlCeConnection("Data Source=" + classDESApp.submission.Filename + " ;" + _
                                                        "Max Database Size = 4000;")
        myConnection.Open()
        myCommand.Connection = myConnection
        myCommand.CommandText = "Select Count(*) As LarCount From Lar"
        myCommand.CommandType = CommandType.Text
        TotalRecords = Convert.ToInt32(myCommand.ExecuteScalar)

        myConnection.Close()

        If TotalRecords < 1 Then
            MessageBox.Show("This submission does not contain any LAR records.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            CancelFlag = True
            Exit Sub
        End If

        Dim rptDataListing As New rptDataListing

        Dim clsr As New ClassReport

        If RecordByTakenDateFlag = True And txtBeginValue.Text = "" Then
            MessageBox.Show("Please enter a begin date in mm/dd/yyyy format.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If RecordByTakenDateFlag = True And txtEndValue.Text = "" Then
            MessageBox.Show("Please enter an end date in mm/dd/yyyy format.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If RecordByReceivedDateFlag = True And txtBeginValue.Text = "" Then
            MessageBox.Show("Please enter a begin date in mm/dd/yyyy format.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If RecordByReceivedDateFlag = True And txtEndValue.Text = "" Then
            MessageBox.Show("Please enter a end date in mm/dd/yyyy format.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If RecordByTakenDateFlag = True And ClassReport.isValidDate(txtBeginValue.Text) = False Then
            MessageBox.Show("Invalid begin date. Please enter a begin date in mm/dd/yyyy format.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If RecordByTakenDateFlag = True And ClassReport.isValidDate(txtEndValue.Text) = False Then
            MessageBox.Show("Invalid end date. Please enter an end date in mm/dd/yyyy format.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If RecordByReceivedDateFlag = True And ClassReport.isValidDate(txtBeginValue.Text) = False Then
            MessageBox.Show("Invalid begin date. Please enter an begin date in mm/dd/yyyy format.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If RecordByReceivedDateFlag = True And ClassReport.isValidDate(txtEndValue.Text) = False Then
            MessageBox.Show("Invalid end date. Please enter an end date in mm/dd/yyyy format.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If RecordByLoanNumFlag = True And txtBeginValue.Text = "" Then
            MessageBox.Show("Please enter a begin value.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If RecordByLoanNumFlag = True And txtEndValue.Text = "" Then
            MessageBox.Show("Please enter an end value.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim dtBegin As String = ""
        Dim dtEnd As String = ""
        Dim receivedBegin As String = ""
        Dim receivedEnd As String = ""
        Dim loanBegin As String = ""
        Dim loanEnd As String = ""

        Dim rtype As String = ""
        Dim rby As String = ""
        Dim rsortby As String = ""

        Select Case strSortBy
            Case "EntryDate"
                rsortby = "EntryDate"
            Case "LoanNum"
                rsortby = "LoanNum"
            Case "Property"
                rsortby = "Property"
            Case "ActionDate"
                rsortby = "ActionDate"
            Case Else
                rsortby = "EntryDate"
        End Select

        Select Case strRecordBy
            Case "All"
                rby = "All"
                dtBegin = ""
                dtEnd = ""
                receivedBegin = ""
                receivedEnd = ""
                loanBegin = ""
                loanEnd = ""

            Case "TakenDate"
                rby = "TakenDate"
                dtBegin = txtBeginValue.Text
                dtEnd = txtEndValue.Text
                receivedBegin = ""
                receivedEnd = ""
                loanBegin = ""
                loanEnd = ""

            Case "ReceivedDate"
                rby = "ReceivedDate"
                dtBegin = ""
                dtEnd = ""
                receivedBegin = txtBeginValue.Text
                receivedEnd = txtEndValue.Text
                loanBegin = ""
                loanEnd = ""

            Case "Loan"
                rby = "Loan"
                dtBegin = ""
                dtEnd = ""
                receivedBegin = ""
                receivedEnd = ""
                loanBegin = txtBeginValue.Text
                loanEnd = txtEndValue.Text

            Case Else
                rby = "All"
                dtBegin = ""
                dtEnd = ""
                receivedBegin = ""
                receivedEnd = ""
                loanBegin = ""
                loanEnd = ""
        End Select

        Select Case strReportType
            Case "Legal"
                rtype = "Legal"
            Case "Public"
                rtype = "Public"
                CType(rptDataListing.txtLoanNum, GrapeCity.ActiveReports.SectionReportModel.ARControl).Visible = False
                CType(rptDataListing.txtActionDate, GrapeCity.ActiveReports.SectionReportModel.ARControl).Visible = False
                CType(rptDataListing.txtDateReceived, GrapeCity.ActiveReports.SectionReportModel.ARControl).Visible = False

            Case Else
                rtype = "Public"
        End Select

        lblWait.Visible = True
        Me.Refresh()

        Dim ds As New DataSet
        ds = clsr.getDataListingData(rsortby, rby, dtBegin, dtEnd, receivedBegin, receivedEnd, loanBegin, loanEnd)
        TotalDSRecords = ds.Tables("LoanData").Rows.Count
        If strRecordBy = "All" And ds.Tables("LoanData").Rows.Count < 1 Then
            MsgBox("This submission does not contain any application/loan records.")
            lblWait.Visible = False
            Exit Sub

        ElseIf strRecordBy <> "All" And ds.Tables("LoanData").Rows.Count < 1 Then
            MsgBox("This submission does not contain any application/loan records which fall in the range selected.")
            lblWait.Visible = False
            Exit Sub
        ElseIf ds.Tables("LoanData").Rows.Count > 50000 Then
            MsgBox("Your LAR count exceeds 50000 rocords. To avoid a long delay in exporting the report, enter a range that select less than 50000 loan records.")
            lblWait.Visible = False
            Exit Sub
        Else
            Panel2.Visible = False
            pgbDataListing.Visible = True
            btnStop.Visible = True
            numberToCompute = ds.Tables("LoanData").Rows.Count
            highestPercentageReached = 0
            isPreview = False
            ' isExport alone selects the export branch. The file format is chosen later from
            ' TotalDSRecords.
            isExport = True
            BackgroundDatalisting.RunWorkerAsync(ds)

        End If
        btnPreview.Enabled = False
        btnPrint.Enabled = False
        btnExport.Enabled = False
    End Sub

    ''' <summary>
    ''' Only requests cancellation. The worker sees the request when getReport checks at its start
    ''' or when DoWork checks after getReport returns, and the completion handler then resets the
    ''' form.
    ''' </summary>
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click

        BackgroundDatalisting.CancelAsync()

    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' Opens the compiled help file from the application's startup folder at the data listing
        ' topic.
        Help.ShowHelp(Me, System.Windows.Forms.Application.StartupPath & "\HMDADES.chm", HelpNavigator.Topic, "hmdades\Data_Listing_Report.htm")
    End Sub

End Class
