Imports HMDA

Public Class ReportTests

    ''' <summary>
    ''' The name is made of respondent ID, agency code and year, matching the Transmittal values
    ''' written below. It names both the database file and what Driver.Open opens.
    ''' </summary>
    Private Const Bank As String = "1234567890-7-2016"

    ''' <summary>
    ''' Makes the submission Bank of First Test Bank holding these loans: loan number, received
    ''' date, action date, MSA/MD, loan type, property type, purpose, amount ($000s), status,
    ''' validity codes, quality codes.
    ''' </summary>
    Private Shared Sub MakeSubmission(ByVal folder As TestFolder, ByVal ParamArray loans As String()())
        ' The census database is made from its template and closed at once, since only its file is
        ' needed.
        folder.MakeDatabase("CENSUS", "census").Close()
        Using cn = folder.MakeDatabase(Bank, "template")
            ' Pat Contact is the contact name that the transmittal-sheet print test looks for.
            TestFolder.Execute(cn, "insert into Transmittal (RespID, AgcyCode, actvYear, InstName, ContactName) values (?, ?, ?, ?, ?)",
                               "1234567890", "7", "2016", "First Test Bank", "Pat Contact")
            For Each loan In loans
                ' Each loan's eleven strings bind to the placeholders in the order of the column
                ' list, so every array in Loans must follow that order.
                TestFolder.Execute(cn, "insert into LAR (LoanNumber, AppReceivedDate, ActionDate, MSA_Code, LoanType, PropertyType, LoanPurpose, LoanAmount, Status, ValidityEditCodes, QualityEditCodes) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", loan)
            Next
        End Using
    End Sub

    ''' <summary>Starts the program, opens the submission Bank and takes the steps; returns the texts of the message boxes.</summary>
    Private Shared Function OnBank(ByVal ParamArray steps As Func(Of Boolean)()) As List(Of String)
        ' Opening the submission always comes first, followed by the caller's steps in order.
        Return Driver.Start({Driver.Open(Bank)}.Concat(steps).ToArray())
    End Function

    ''' <summary>A step: prints the report shown in the report viewer (its toolbar's Print) and closes the viewer.</summary>
    Private Shared Function PrintFromViewer() As Func(Of Boolean)
        Return Driver.UseWindow(Of COMMON.frmReportViewer)(
            Sub(viewer)
                ' The viewer control must hold exactly one ToolStrip; Single throws if it holds
                ' none or more than one.
                Dim toolbar = viewer.Viewer1.Controls.OfType(Of ToolStrip)().Single()
                ' The Print button is found by its text rather than by its position on the
                ' toolbar.
                toolbar.Items.Cast(Of ToolStripItem)().Single(Function(item) item.Text = "Print").PerformClick()
                ' The viewer is closed after printing, so a following PrintFromViewer step acts on
                ' the next viewer shown.
                viewer.Close()
            End Sub)
    End Function

    ''' <summary>A step: waits until the report form T, its export button enabled again, has that many files in PDFReports.</summary>
    Private Shared Function Exported(Of T As Form)(ByVal count As Integer, ByVal export As Func(Of T, Button)) As Func(Of Boolean)
        Return Function()
                   Dim form = Driver.Shown(Of T)()
                   ' The step succeeds only when the form is shown, its export button is enabled
                   ' again, and PDFReports holds exactly count files of any kind. The relative
                   ' PDFReports resolves against the current directory.
                   Return form IsNot Nothing AndAlso export(form).Enabled AndAlso Directory.Exists("PDFReports") AndAlso Directory.GetFiles("PDFReports").Length = count
               End Function
    End Function

    ''' <summary>The text of the PDF files written so far into that folder, oldest first (pdftotext -layout).</summary>
    Private Shared Function PdfTexts(ByVal dir As String) As List(Of String)
        Dim texts As New List(Of String)
        ' A missing folder yields an empty list, so the callers' count checks fail instead of
        ' throwing.
        If Not Directory.Exists(dir) Then Return texts
        ' Files are taken oldest first by write time, and the name breaks ties between files with
        ' the same time.
        For Each file In New DirectoryInfo(dir).GetFiles("*.pdf").OrderBy(Function(f) f.LastWriteTimeUtc).ThenBy(Function(f) f.Name)
            ' pdftotext must be on the PATH. The trailing dash sends the text to standard output,
            ' and -layout keeps the column spacing that the tests' \s+ patterns match across.
            Dim p = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & file.FullName & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            ' Standard output is read to the end before WaitForExit, so a long text cannot fill
            ' the pipe and stall the process.
            texts.Add(p.StandardOutput.ReadToEnd())
            p.WaitForExit()
        Next
        Return texts
    End Function

    ''' <summary>The spool PDF files; the test's own are those not in the list taken as it began.</summary>
    Private Shared Function Spooled() As List(Of String)
        ' Printed reports are read back as PDF files from the spool printer's folder.
        Dim spool = GrapeCity.ActiveReports.Extensibility.Printing.SpoolPrinter.SpoolFolder
        If Not Directory.Exists(spool) Then Return New List(Of String)
        ' Full paths are returned, so lists taken at different times can be compared.
        Return Directory.GetFiles(spool, "*.pdf").ToList()
    End Function

    ''' <summary>The reports printed since that list of spool files was taken, oldest first.</summary>
    Private Shared Function PrintedSince(ByVal before As List(Of String)) As List(Of String)
        ' New spool files are copied into a printed folder under the current directory, so
        ' PdfTexts reads only this test's reports. File.Copy keeps each file's last write time, so
        ' the order still follows the print order.
        Dim copy = Path.Combine(Environment.CurrentDirectory, "printed")
        Directory.CreateDirectory(copy)
        ' Except drops every file that was already in the spool when the test began.
        For Each file In Spooled().Except(before)
            IO.File.Copy(file, Path.Combine(copy, Path.GetFileName(file)))
        Next
        Return PdfTexts(copy)
    End Function

    ''' <summary>
    ''' The four loans' dates cross. By received date the order is L-300, L-100, L-200, L-400, but
    ''' by action date it is L-200, L-100, L-300, L-400. L-100 and L-400 carry validity codes,
    ''' L-400's with a trailing comma and space. MSA 41860 holds L-300 and L-100, and MSA 12345
    ''' holds the other two.
    ''' </summary>
    Private Shared ReadOnly Loans As String()() = {
        ({"L-300", "20160110", "20160301", "41860", "1", "1", "1", "00150", "2", "", ""}),
        ({"L-100", "20160220", "20160205", "41860", "2", "1", "3", "00200", "1", "V220", "Q029"}),
        ({"L-200", "20160315", "20160120", "12345", "1", "2", "1", "00075", "2", "", ""}),
        ({"L-400", "20160505", "20160601", "12345", "3", "1", "2", "00010", "1", "V255 V280, ", ""})}

    <Fact>
    Public Sub Data_listing_exports_the_received_date_range_by_action_date_and_the_loan_range_by_loan_number()
        Using folder As New TestFolder()
            MakeSubmission(folder, Loans)
            OnBank(Driver.Choose(Function() Driver.Forms.frmMain.DataListingReportToolStripMenuItem),
                   Driver.UseWindow(Of frmDataListingReport)(Sub(form)
                                                                 ' The first export takes the received-date range
                                                                 ' sorted by action date. L-400, received in May,
                                                                 ' falls outside January to March.
                                                                 form.optLegalListing.Checked = True
                                                                 form.optReceiveDateRange.Checked = True
                                                                 form.optActionDate.Checked = True
                                                                 form.txtBeginValue.Text = "01/01/2016"
                                                                 form.txtEndValue.Text = "03/31/2016"
                                                                 Driver.Click(form.btnExport)
                                                             End Sub),
                   Exported(Of frmDataListingReport)(1, Function(form) form.btnExport),
                   Driver.UseWindow(Of frmDataListingReport)(Sub(form)
                                                                 System.Threading.Thread.Sleep(1100)   ' the file name changes by the second
                                                                 ' The loan-number range L-200 to L-400, sorted by
                                                                 ' loan number, takes L-200, L-300 and L-400 and
                                                                 ' leaves out L-100.
                                                                 form.optLoanRange.Checked = True
                                                                 form.optLoanNumber.Checked = True
                                                                 form.txtBeginValue.Text = "L-200"
                                                                 form.txtEndValue.Text = "L-400"
                                                                 Driver.Click(form.btnExport)
                                                             End Sub),
                   Exported(Of frmDataListingReport)(2, Function(form) form.btnExport))

            Dim texts = PdfTexts(Path.Combine(folder.Root, "PDFReports"))
            Assert.Equal(2, texts.Count)
            ' Received from January to March, by action date: L-200 (01/20), L-100 (02/05), L-300 (03/01).
            Dim order = Function(text As String) {"L-100", "L-200", "L-300", "L-400"}.Where(Function(n) text.Contains(n)).OrderBy(Function(n) text.IndexOf(n)).ToArray()
            Assert.Equal({"L-200", "L-100", "L-300"}, order(texts(0)))
            Assert.Equal({"L-200", "L-300", "L-400"}, order(texts(1)))
            ' The institution name printed on the report comes from the Transmittal row.
            Assert.Contains("First Test Bank", texts(0))
        End Using
    End Sub

    <Fact>
    Public Sub Data_listing_refuses_a_date_typed_wrong()
        Using folder As New TestFolder()
            MakeSubmission(folder, Loans)
            Dim enabled = False
            Dim boxes = OnBank(Driver.Choose(Function() Driver.Forms.frmFrontPage.btnDataListingReport),
                               Driver.UseWindow(Of frmDataListingReport)(Sub(form)
                                                                             form.optTakenDateRange.Checked = True
                                                                             ' The begin date is typed year first instead of
                                                                             ' mm/dd/yyyy, so the preview is refused before it
                                                                             ' runs.
                                                                             form.txtBeginValue.Text = "2016-01-01"
                                                                             form.txtEndValue.Text = "12/31/2016"
                                                                             Driver.Click(form.btnPreview)
                                                                         End Sub),
                               Driver.UseWindow(Of frmDataListingReport)(Sub(form) enabled = form.btnPreview.Enabled))

            Assert.Equal({"Invalid begin date. Please enter a begin date in mm/dd/yyyy format."}, boxes)
            ' The refusal leaves Preview enabled, so the user can try again.
            Assert.True(enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Data_listing_preview_shows_the_transmittal_sheet_then_the_listing_with_the_loans_on_file()
        Using folder As New TestFolder()
            MakeSubmission(folder, Loans)
            ' The spool files already present are recorded so that only this test's prints are
            ' read later.
            Dim before = Spooled()
            ' A fifth loan saved on the loan screen after the submission was opened.
            OnBank(Driver.Choose(Function() Driver.Forms.frmFrontPage.btnAddLAR),
                   Driver.UseWindow(Of frmLoan)(Sub(form)
                                                    ' L-500 is saved and the loan screen closed before
                                                    ' the report, so the listing must include a loan
                                                    ' added after the submission was opened.
                                                    form.txtLoanNumber.Text = "L-500"
                                                    form.tbsiSave.PerformClick()
                                                    form.Close()
                                                End Sub),
                   Driver.Choose(Function() Driver.Forms.frmFrontPage.btnDataListingReport),
                   Driver.UseWindow(Of frmDataListingReport)(Sub(form)
                                                                 ' With the transmittal sheet checked, the preview
                                                                 ' opens two viewers in turn, the sheet and then the
                                                                 ' listing. Each PrintFromViewer step prints and
                                                                 ' closes one of them.
                                                                 form.chkPrintTS.Checked = True
                                                                 form.btnPreview.PerformClick()
                                                                 ' This is checked right after the click, while the
                                                                 ' preview is still running.
                                                                 Assert.False(form.btnPrint.Enabled OrElse form.btnExport.Enabled, "Print or Export offered while the preview runs")
                                                             End Sub),
                   PrintFromViewer(),
                   PrintFromViewer())

            Dim printed = PrintedSince(before)
            Assert.Equal(2, printed.Count)
            ' The first print is the transmittal sheet, carrying the contact name and the
            ' respondent ID.
            Assert.Contains("Pat Contact", printed(0))
            Assert.Contains("1234567890", printed(0))
            ' -layout pads the columns, so the ID, agency code 7 and the 5 that follows are
            ' matched across runs of spaces.
            Assert.Matches("1234567890\s+7\s+5\s", printed(0))
            Assert.Contains("L-500", printed(1))
            ' The listing counts five loans: the four from MakeSubmission plus L-500.
            Assert.Matches("Number of LARs:\s+5\s", printed(1))
        End Using
    End Sub

    <Fact>
    Public Sub Error_report_export_lists_the_codes_with_their_messages_and_counts_the_erroneous_records()
        Using folder As New TestFolder()
            MakeSubmission(folder, Loans)
            OnBank(Driver.Choose(Function() Driver.Forms.frmFrontPage.btnErrorReport),
                   Driver.UseWindow(Of frmErrReport)(Sub(form)
                                                         form.optLoanNum.Checked = True
                                                         Driver.Click(form.btnExport)
                                                     End Sub),
                   Exported(Of frmErrReport)(1, Function(form) form.btnExport))

            Dim text = PdfTexts(Path.Combine(folder.Root, "PDFReports")).Single()
            ' Only L-100 and L-400 carry validity codes, and those two records are counted.
            Assert.Matches("2 ERRONEOUS AND/OR\s+INCOMPLETE RECORD\(S\)", text)
            ' Codes are listed under their loan in loan-number order, each with its message. Only
            ' whitespace may come between Q029 and L-400, so Q029 is expected with no message
            ' text. L-400's "V255 V280, " splits into two codes.
            Assert.Matches("L-100\s+V220\s+Preapproval must be 1 to 3\.\s+Q029\s+L-400\s+V255\s+Reasons for denial must be blank or 1 to 9\.\s+V280\s+MSA/MD must be NA", text)
            ' L-200 has no codes, so it is left out of the report.
            Assert.DoesNotContain("L-200", text)
        End Using
    End Sub

    <Fact>
    Public Sub Error_report_preview_of_numbers_only_shows_the_legend_then_the_validity_codes()
        Using folder As New TestFolder()
            MakeSubmission(folder, Loans)
            Dim before = Spooled()
            OnBank(Driver.Choose(Function() Driver.Forms.frmMain.ErrorReportToolStripMenuItem),
                   Driver.UseWindow(Of frmErrReport)(Sub(form)
                                                         ' This asks for numbers with the legend and validity
                                                         ' codes only. The legend lists codes that no loan
                                                         ' carries, such as V300 and Q020.
                                                         form.optErrNumAndLeg.Checked = True
                                                         form.optValidity.Checked = True
                                                         form.btnPreview.PerformClick()
                                                         Assert.False(form.btnPrint.Enabled OrElse form.btnExport.Enabled, "Print or Export offered while the preview runs")
                                                     End Sub),
                   PrintFromViewer(),
                   PrintFromViewer())

            Dim printed = PrintedSince(before)
            Assert.Equal(2, printed.Count)
            Assert.Matches("V300\s+V\s+Census tract must be a tract on file", printed(0))
            Assert.Matches("Q020\s+Q\s+Loan amount is more than ten times", printed(0))
            ' Only whitespace separates L-100's V220 from L-400, so the quality code Q029 must be
            ' left out of this validity listing.
            Assert.Matches("L-100\s+V220\s+L-400\s+V255\s+V280\s+2 RECORD\(S\) FOUND WITH VALIDITY MESSAGES\.", printed(1))
        End Using
    End Sub

    <Fact>
    Public Sub Error_report_of_quality_messages_lists_the_unusual_values_the_batch_edit_found_and_they_are_no_error()
        Using folder As New TestFolder()
            ' Unlike MakeSubmission, this test builds the census data with MakeCensus and writes a
            ' full Transmittal row.
            folder.MakeCensus()
            Using cn = folder.MakeDatabase(Bank, "template")
                TestFolder.Execute(cn, "insert into Transmittal (RespID, AgcyCode, actvYear, TaxID, InstName, InstAddress, InstCity, InstState, InstZip, ContactName, ContactPhone, ContactEmail) values ('1234567890', '7', '2016', '12-3456789', 'First Test Bank', '1 Main St', 'Oakland', 'CA', '94612', 'Pat Lee', '510-555-0100', 'pat@example.com')")
                ' Saved on the loan screen (incomplete): amount and income in $000s.
                For Each loan In {({"PLAIN", "00200", "0100"}), ({"LARGE", "02500", "0200"})}
                    ' The amounts and incomes are set so only LARGE stands out. PLAIN has 200
                    ' against 100, below ten times. LARGE has 2500 against 200, which is over
                    ' 2000, and in thousands it is over $1,000,000. So only LARGE should draw Q020
                    ' and Q025. Status 3 is what makes the report ask for the batch edit first.
                    TestFolder.Execute(cn, "insert into LAR (LoanNumber, AppReceivedDate, LoanType, PropertyType, LoanPurpose, OwnerOccupancy, LoanAmount, Preapproval, ActionType, ActionDate, MSA_Code, State_Code, County_Code, Tract_Code, AppEthnicity, CoAppEthnicity, AppRace1, CoAppRace1, AppSex, CoAppSex, ApplicantIncome, PurchaserType, RateSpread, HOEPAStatus, lienStatus, Status) values (?, '20160115', '1', '1', '1', '1', ?, '3', '1', '20160301', '41860', '06', '001', '4001.00', '2', '5', '5', '8', '1', '5', ?, '0', 'NA', '2', '1', '3')",
                                       loan(0), loan(1), loan(2))
                Next
            End Using
            ' Asked to run the batch edit first, OK.
            Dim boxes = OnBank(Driver.Choose(Function() Driver.Forms.frmMain.ErrorReportToolStripMenuItem),
                               Driver.UseWindow(Of frmErrReport)(Sub(form)
                                                                     form.optQuality.Checked = True
                                                                     Driver.Click(form.btnExport)
                                                                 End Sub),
                               Exported(Of frmErrReport)(1, Function(form) form.btnExport))

            ' boxes(0) is that question about incomplete loans; any later boxes are not checked.
            Assert.StartsWith("The submission contains one or more LARs with an incomplete status.", boxes(0))
            Dim text = PdfTexts(Path.Combine(folder.Root, "PDFReports")).Single()
            ' The long message wraps in the PDF, so the pattern allows whitespace, including a
            ' line break, inside it.
            Assert.Matches("LARGE\s+Q020\s+Loan amount is more than ten times the applicant's income; verify the loan amount and the\s+income\.\s+Q025\s+Loan amount is more than \$1,000,000 for a one-to-four family dwelling; verify the loan amount\.", text)
            Assert.Matches("1 RECORD\(S\) FOUND WITH QUALITY MESSAGES\.", text)
            Assert.DoesNotContain("PLAIN", text)
            ' The database is reopened directly to see what the batch edit stored.
            Using cn As New SqlCeConnection("Data Source=" & Path.Combine(folder.Root, "data", Bank & ".sdf"))
                cn.Open()
                ' After the batch edit both loans hold status 2 and no validity or syntax codes.
                ' LARGE keeps Q020 Q025 only as quality codes, so quality messages alone leave a
                ' loan free of errors.
                Assert.Equal("PLAIN|2||;LARGE|2|Q020 Q025|", TestFolder.Execute(cn, "select group_concat(LoanNumber || '|' || Status || '|' || QualityEditCodes || '|' || ValidityEditCodes || SyntaxEditCodes, ';') from LAR"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub IRS_export_counts_and_sums_the_loans_of_each_MSA()
        Using folder As New TestFolder()
            MakeSubmission(folder, Loans)
            Using census As New SqlCeConnection("Data Source=" & Path.Combine(folder.Root, "data", "CENSUS.sdf"))
                census.Open()
                ' Only 41860 is given a name, so the 12345 line carries no name.
                TestFolder.Execute(census, "insert into MSA (MSA_Code, MSA_Name, Year) values (?, ?, ?)", "41860", "San Francisco", "2016")
            End Using
            OnBank(Driver.Choose(Function() Driver.Forms.frmMain.InstitutionRegisterSummaryToolStripMenuItem),
                   Driver.UseWindow(Of frmIRSReport)(Sub(form) Driver.Click(form.btnExport)),
                   Exported(Of frmIRSReport)(1, Function(form) form.btnExport))

            ' Lines are split on line feeds and each run of spaces collapsed to one, so column
            ' widths do not matter.
            Dim lines = PdfTexts(Path.Combine(folder.Root, "PDFReports")).Single().Split(ControlChars.Lf).Select(Function(l) String.Join(" ", l.Split({" "c}, StringSplitOptions.RemoveEmptyEntries))).ToList()
            ' Loans, amount, conventional/FHA/VA/FSA, 1-4 family/manufactured/multifamily, purchase/improvement/refinance.
            Assert.Contains("12345 2 85 1 0 1 0 1 1 0 1 1 0", lines)
            ' For 41860, L-300 and L-100 give 150 + 200 = 350: one conventional and one FHA, both
            ' one-to-four family, one purchase and one refinance.
            Assert.Contains("41860 San Francisco 2 350 1 1 0 0 2 0 0 1 0 1", lines)
            ' The totals add both MSAs: 4 loans, and 85 + 350 = 435.
            Assert.Contains("TOTALS: 4 435 2 1 1 0 3 1 0 2 1 1", lines)
        End Using
    End Sub

    <Fact>
    Public Sub Print_screen_prints_the_loan_on_the_screen()
        Using folder As New TestFolder()
            MakeSubmission(folder, Loans)
            Dim before = Spooled()
            OnBank(Driver.Choose(Function() Driver.Forms.frmFrontPage.btnUpdateLAR),
                   Driver.UseWindow(Of frmLoan)(Sub(form) Driver.Click(form.tbsiPrint)),
                   PrintFromViewer())

            ' The first loan in entry order, and the submission's transmittal.
            Dim text = PrintedSince(before).Single()
            Assert.Contains("L-300", text)
            ' 03/01/2016 is L-300's action date, printed as mm/dd/yyyy.
            Assert.Contains("03/01/2016", text)
            Assert.Contains("First Test Bank", text)
        End Using
    End Sub

    <Fact>
    Public Sub Submission_status_print_counts_the_loans_by_status()
        Using folder As New TestFolder()
            MakeSubmission(folder, Loans)
            Using cn As New SqlCeConnection("Data Source=" & Path.Combine(folder.Root, "data", Bank & ".sdf"))
                cn.Open()
                ' With L-300 moved to status 4, the loans hold statuses 4, 1, 2 and 1. The print
                ' is expected to count these as one exported, two with errors and one complete.
                TestFolder.Execute(cn, "update LAR set Status = '4' where LoanNumber = 'L-300'")
            End Using
            Dim before = Spooled()
            OnBank(Driver.Choose(Function() Driver.Forms.frmFrontPage.btnSubStatus),
                   Driver.UseWindow(Of frmSubStatusRpt)(Sub(form) Driver.Click(form.btnPrint)),
                   Function() Spooled().Count > before.Count)

            ' Single requires exactly one new printed report.
            Dim text = PrintedSince(before).Single()
            Assert.Matches("Incomplete:\s+0\s", text)
            Assert.Matches("Error\(s\):\s+2\s", text)
            Assert.Matches("Complete:\s+1\s", text)
            Assert.Matches("Exported:\s+1\s", text)
            Assert.Matches("Total:\s+4\s", text)
        End Using
    End Sub

End Class
