Imports HMDA

Public Class ReportTests

    ''' <summary>
    ''' Opens the submission 1234567890-7-2016 of First Test Bank holding these loans: loan number,
    ''' received date, action date, MSA/MD, loan type, property type, purpose, amount ($000s),
    ''' status, validity codes, quality codes.
    ''' </summary>
    Private Shared Sub OpenSubmission(ByVal folder As TestFolder, ByVal ParamArray loans As String()())
        folder.MakeDatabase("CENSUS", "census").Close()
        Using cn = folder.MakeDatabase("1234567890-7-2016", "template")
            TestFolder.Execute(cn, "insert into Transmittal (RespID, AgcyCode, actvYear, InstName, ContactName) values (?, ?, ?, ?, ?)",
                               "1234567890", "7", "2016", "First Test Bank", "Pat Contact")
            For Each loan In loans
                TestFolder.Execute(cn, "insert into LAR (LoanNumber, AppReceivedDate, ActionDate, MSA_Code, LoanType, PropertyType, LoanPurpose, LoanAmount, Status, ValidityEditCodes, QualityEditCodes) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", loan)
            Next
        End Using
        COMMON.classDESApp.submission = New COMMON.classSubmission
        COMMON.classDESApp.submission.Load("1234567890-7-2016")
    End Sub

    ''' <summary>
    ''' Shows form and runs start on the first tick; then every other window that opens (message
    ''' boxes, report viewers) is handed to seen and closed, until done says the form may close.
    ''' </summary>
    Private Shared Sub Drive(ByVal form As Form, ByVal start As Action, ByVal done As Func(Of Boolean), Optional ByVal seen As Action(Of Form) = Nothing)
        Dim started = False
        Dim watch As New Timer With {.Interval = 200}
        AddHandler watch.Tick,
            Sub()
                If Not started Then
                    started = True
                    form.BeginInvoke(start)     ' not inside Tick: the timer doesn't tick again until Tick returns
                    Return
                End If
                Dim others = Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form AndAlso f.Visible).ToArray()
                For Each open In others
                    If seen IsNot Nothing Then seen(open)
                    open.Close()
                Next
                If others.Length = 0 AndAlso done() Then
                    watch.Stop()
                    form.Close()
                End If
            End Sub
        watch.Start()
        Try
            Application.Run(form)
        Finally
            watch.Dispose()
        End Try
    End Sub

    ''' <summary>The text of the PDF files written so far into that folder, oldest first (pdftotext -layout).</summary>
    Private Shared Function PdfTexts(ByVal dir As String) As List(Of String)
        Dim texts As New List(Of String)
        If Not Directory.Exists(dir) Then Return texts
        For Each file In New DirectoryInfo(dir).GetFiles("*.pdf").OrderBy(Function(f) f.LastWriteTimeUtc).ThenBy(Function(f) f.Name)
            Dim p = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & file.FullName & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            texts.Add(p.StandardOutput.ReadToEnd())
            p.WaitForExit()
        Next
        Return texts
    End Function

    ''' <summary>The report printed, by the spool PDF files written since the test began.</summary>
    Private Shared Function SpooledSince(ByVal began As Date) As List(Of String)
        Dim spool = GrapeCity.ActiveReports.Extensibility.Printing.SpoolPrinter.SpoolFolder
        Dim texts As New List(Of String)
        If Not Directory.Exists(spool) Then Return texts
        Dim copy = Path.Combine(Environment.CurrentDirectory, "printed")
        Directory.CreateDirectory(copy)
        For Each file In New DirectoryInfo(spool).GetFiles("*.pdf").Where(Function(f) f.LastWriteTimeUtc >= began)
            file.CopyTo(Path.Combine(copy, file.Name))
        Next
        Return PdfTexts(copy)
    End Function

    Private Shared ReadOnly Loans As String()() = {
        ({"L-300", "20160110", "20160301", "41860", "1", "1", "1", "00150", "2", "", ""}),
        ({"L-100", "20160220", "20160205", "41860", "2", "1", "3", "00200", "1", "V220", "Q029"}),
        ({"L-200", "20160315", "20160120", "12345", "1", "2", "1", "00075", "2", "", ""}),
        ({"L-400", "20160505", "20160601", "12345", "3", "1", "2", "00010", "1", "V255 V280, ", ""})}

    <Fact>
    Public Sub Data_listing_exports_the_received_date_range_by_action_date_and_the_loan_range_by_loan_number()
        Using folder As New TestFolder()
            OpenSubmission(folder, Loans)
            Dim form As New frmDataListingReport
            Dim exports = 0
            Drive(form,
                  Sub()
                      form.optLegalListing.Checked = True
                      form.optReceiveDateRange.Checked = True
                      form.optActionDate.Checked = True
                      form.txtBeginValue.Text = "01/01/2016"
                      form.txtEndValue.Text = "03/31/2016"
                      form.btnExport.PerformClick()
                  End Sub,
                  Function()
                      If exports = 1 AndAlso form.btnExport.Enabled Then
                          exports = 2
                          System.Threading.Thread.Sleep(1100)   ' the file name changes by the second
                          form.optLoanRange.Checked = True
                          form.optLoanNumber.Checked = True
                          form.txtBeginValue.Text = "L-200"
                          form.txtEndValue.Text = "L-400"
                          form.btnExport.PerformClick()
                      End If
                      Return exports = 2 AndAlso form.btnExport.Enabled
                  End Function,
                  Sub(box) If box.Text = "M E S S A G E" AndAlso exports = 0 Then exports = 1)

            Dim texts = PdfTexts(Path.Combine(folder.Root, "PDFReports"))
            Assert.Equal(2, texts.Count)
            ' Received from January to March, by action date: L-200 (01/20), L-100 (02/05), L-300 (03/01).
            Dim order = Function(text As String) {"L-100", "L-200", "L-300", "L-400"}.Where(Function(n) text.Contains(n)).OrderBy(Function(n) text.IndexOf(n)).ToArray()
            Assert.Equal({"L-200", "L-100", "L-300"}, order(texts(0)))
            Assert.Equal({"L-200", "L-300", "L-400"}, order(texts(1)))
            Assert.Contains("First Test Bank", texts(0))
        End Using
    End Sub

    <Fact>
    Public Sub Data_listing_refuses_a_date_typed_wrong()
        Using folder As New TestFolder()
            OpenSubmission(folder, Loans)
            Dim form As New frmDataListingReport
            Dim boxes As New List(Of String)
            Drive(form,
                  Sub()
                      form.optTakenDateRange.Checked = True
                      form.txtBeginValue.Text = "2016-01-01"
                      form.txtEndValue.Text = "12/31/2016"
                      form.btnPreview.PerformClick()
                  End Sub,
                  Function() boxes.Count > 0,
                  Sub(box) boxes.Add(box.Text))

            Assert.Equal({"W A R N I N G"}, boxes)
            Assert.True(form.btnPreview.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Data_listing_preview_shows_the_transmittal_sheet_then_the_listing()
        Using folder As New TestFolder()
            OpenSubmission(folder, Loans)
            Dim form As New frmDataListingReport
            Dim shown As New List(Of String)
            Drive(form,
                  Sub()
                      form.chkPrintTS.Checked = True
                      form.btnPreview.PerformClick()
                  End Sub,
                  Function() shown.Count = 2,
                  Sub(box)
                      Dim viewer = TryCast(box, COMMON.frmReportViewer)
                      If viewer IsNot Nothing Then shown.Add(String.Concat(viewer.Viewer1.Document.Pages.Select(Function(p) p.GetText())))
                  End Sub)

            Assert.Contains("Pat Contact", shown(0))
            Assert.Contains("1234567890", shown(0))
            Assert.Contains("L-400", shown(1))
        End Using
    End Sub

    <Fact>
    Public Sub Error_report_export_lists_the_codes_with_their_messages_and_counts_the_erroneous_records()
        Using folder As New TestFolder()
            OpenSubmission(folder, Loans)
            Dim form As New frmErrReport
            Dim exported = False
            Drive(form,
                  Sub()
                      form.optLoanNum.Checked = True
                      form.btnExport.PerformClick()
                  End Sub,
                  Function() exported,
                  Sub(box) exported = exported OrElse box.Text = "M E S S A G E")

            Dim text = PdfTexts(Path.Combine(folder.Root, "PDFReports")).Single()
            Assert.Matches("2 ERRONEOUS AND/OR\s+INCOMPLETE RECORD\(S\)", text)
            Assert.Matches("L-100\s+V220\s+Preapproval must be 1 to 3\.\s+Q029\s+L-400\s+V255\s+Reasons for denial must be blank or 1 to 9\.\s+V280\s+MSA/MD must be NA", text)
            Assert.DoesNotContain("L-200", text)
        End Using
    End Sub

    <Fact>
    Public Sub Error_report_preview_of_numbers_only_shows_the_legend_then_the_validity_codes()
        Using folder As New TestFolder()
            OpenSubmission(folder, Loans)
            Dim form As New frmErrReport
            Dim shown As New List(Of String)
            Drive(form,
                  Sub()
                      form.optErrNumAndLeg.Checked = True
                      form.optValidity.Checked = True
                      form.btnPreview.PerformClick()
                  End Sub,
                  Function() shown.Count = 2,
                  Sub(box)
                      Dim viewer = TryCast(box, COMMON.frmReportViewer)
                      If viewer IsNot Nothing Then shown.Add(String.Join(" ", viewer.Viewer1.Document.Pages.Select(Function(p) p.GetText().Replace(vbCrLf, " ").Replace(vbLf, " "))))
                  End Sub)

            Assert.Contains("V300 Validity Census tract must be a tract on file", shown(0))
            Assert.Contains("L-100 V220 L-400 V255 V280 2 RECORD(S) FOUND WITH VALIDITY MESSAGES.", shown(1))
        End Using
    End Sub

    <Fact>
    Public Sub IRS_export_counts_and_sums_the_loans_of_each_MSA()
        Using folder As New TestFolder()
            OpenSubmission(folder, Loans)
            Using census As New SqlCeConnection("Data Source=" & Path.Combine(folder.Root, "data", "CENSUS.sdf"))
                census.Open()
                TestFolder.Execute(census, "insert into MSA (MSA_Code, MSA_Name, Year) values (?, ?, ?)", "41860", "San Francisco", "2016")
            End Using
            Dim form As New frmIRSReport
            Dim exported = False
            Drive(form, Sub() form.btnExport.PerformClick(), Function() exported,
                  Sub(box) exported = exported OrElse box.Text = "M E S S A G E")

            Dim lines = PdfTexts(Path.Combine(folder.Root, "PDFReports")).Single().Split(ControlChars.Lf).Select(Function(l) String.Join(" ", l.Split({" "c}, StringSplitOptions.RemoveEmptyEntries))).ToList()
            ' Loans, amount, conventional/FHA/VA/FSA, 1-4 family/manufactured/multifamily, purchase/improvement/refinance.
            Assert.Contains("12345 2 85 1 0 1 0 1 1 0 1 1 0", lines)
            Assert.Contains("41860 San Francisco 2 350 1 1 0 0 2 0 0 1 0 1", lines)
            Assert.Contains("TOTALS: 4 435 2 1 1 0 3 1 0 2 1 1", lines)
        End Using
    End Sub

    <Fact>
    Public Sub Print_screen_shows_the_loan_on_the_screen()
        Using folder As New TestFolder()
            OpenSubmission(folder, Loans)
            Dim shown As String = Nothing
            Driver.Start({Driver.Open("1234567890-7-2016"),
                          Driver.Choose(Function() Driver.Forms.frmFrontPage.btnUpdateLAR),
                          Driver.UseWindow(Of frmLoan)(Sub(form) Driver.Click(form.tbsiPrint)),
                          Driver.UseWindow(Of COMMON.frmReportViewer)(Sub(viewer)
                                                                          shown = String.Concat(viewer.Viewer1.Document.Pages.Select(Function(p) p.GetText()))
                                                                          viewer.Close()
                                                                      End Sub)})

            ' The first loan in entry order, and the submission's transmittal.
            Assert.Contains("L-300", shown)
            Assert.Contains("03/01/2016", shown)
            Assert.Contains("First Test Bank", shown)
        End Using
    End Sub

    <Fact>
    Public Sub Submission_status_print_counts_the_loans_by_status()
        Using folder As New TestFolder()
            OpenSubmission(folder, Loans)
            Using cn As New SqlCeConnection("Data Source=" & COMMON.classDESApp.submission.Filename)
                cn.Open()
                TestFolder.Execute(cn, "update LAR set Status = '4' where LoanNumber = 'L-300'")
            End Using
            Dim began = Date.UtcNow.AddSeconds(-1)
            Dim form As New frmSubStatusRpt
            Dim printed = False
            Drive(form, Sub() form.btnPrint.PerformClick(), Function() printed,
                  Sub(box) printed = printed OrElse box.Text = "M E S S A G E")

            Dim text = SpooledSince(began).Single()
            Assert.Matches("Incomplete:\s+0\s", text)
            Assert.Matches("Error\(s\):\s+2\s", text)
            Assert.Matches("Complete:\s+1\s", text)
            Assert.Matches("Exported:\s+1\s", text)
            Assert.Matches("Total:\s+4\s", text)
        End Using
    End Sub

End Class
