Imports HMDA
Imports COMMON

''' <summary>The import of an HMDA file, from File > Import or the Submission Manager's Import, as a user runs it.</summary>
Public Class ImportTests

    ''' <summary>
    ''' The parts of this name match the Transmittal row that MakeSubmission inserts: RespID
    ''' 1234567890, agency code 7 and year 2016, joined by hyphens. Loans reads the same name as
    ''' data\1234567890-7-2016.sdf.
    ''' </summary>
    Private Const Bank As String = "1234567890-7-2016"

    ''' <summary>Writes an HMDA file with the program's own layout: the transmittal of rid, then one LAR per loan number.</summary>
    Private Shared Function WriteFile(ByVal folder As TestFolder, ByVal rid As String, ParamArray loanNumbers() As String) As String
        ' These transmittal fields match the submission's Transmittal row. The respondent id comes
        ' in as rid, so each test states the one it writes.
        Dim ts As New classTransmittal With {.RID = rid, .agencyCode = "7", .year = "2016", .institutionName = "First Test Bank"}
        ' The transmittal line comes first and carries the count of LARs, loanNumbers.Length, and
        ' the current time. Both record lines are built by HmdaFileLayout rather than typed out,
        ' so the file follows the layout the program itself writes.
        Dim lines As New List(Of String) From {HmdaFileLayout.TransmittalRecord(ts, loanNumbers.Length, Now)}
        For Each number In loanNumbers
            ' Every LAR differs only in its number. Amount 150 and action date 20160301 are what
            ' Loans later reads back, as in "0001 150 20160301 3".
            lines.Add(HmdaFileLayout.LarRecord(ts, New classLoan With {.loanNumber = number, .loanDate = "20160105", .loanType = "1",
                                                                      .loanAmount = "150", .actionTakenType = "1", .actionTakenDate = "20160301"}))
        Next
        ' The file sits in the test folder's root, and the returned path is what the import steps
        ' type into txtFile.
        Dim file = Path.Combine(folder.Root, "HMDA.DAT")
        IO.File.WriteAllLines(file, lines)
        Return file
    End Function

    ''' <summary>The program's template and the submission Bank (with these loans already on file).</summary>
    Private Shared Sub MakeSubmission(ByVal folder As TestFolder, ByVal ParamArray loanNumbers() As String)
        ' The template database is made and closed before the submission database, whose
        ' MakeDatabase call names "template" as its second argument.
        folder.MakeDatabase("template", "template").Close()
        Using cn = folder.MakeDatabase(Bank, "template")
            ' These values are the parts of Bank, so the open submission and the file's
            ' transmittal agree.
            TestFolder.Execute(cn, "insert into Transmittal (RespID, AgcyCode, actvYear, InstName) values (?, ?, ?, ?)", "1234567890", "7", "2016", "First Test Bank")
            For Each number In loanNumbers
                ' Loans already on file get amount 00100, date 20160101 and status 2, values that
                ' differ from the fields written by WriteFile.
                TestFolder.Execute(cn, "insert into LAR (LoanNumber, LoanAmount, ActionDate, Status) values (?, '00100', '20160101', '2')", number)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Returns every LAR of Bank as "number amount date status", for example "0001 150 20160301 3",
    ''' so a test can compare whole rows at once.
    ''' </summary>
    Private Shared Function Loans(ByVal folder As TestFolder) As String()
        Using cn As New SqlCeConnection("Data Source=" & Path.Combine(folder.Root, "data", Bank & ".sdf"))
            cn.Open()
            Dim list As New List(Of String)
            ' Rows are sorted by EntryOrder so the array follows the order in which the loans were
            ' stored.
            Dim reader = New SqlCeCommand("select LoanNumber, LoanAmount, ActionDate, Status from LAR order by EntryOrder", cn).ExecuteReader()
            While reader.Read()
                list.Add(String.Join(" ", reader(0), reader(1), reader(2), reader(3)))
            End While
            reader.Close()
            Return list.ToArray()
        End Using
    End Function

    ''' <summary>Steps: File > Import > External File on the front page, then Begin on file with the duplicate handling chosen (Nothing: as the form has it).</summary>
    Private Shared Function ImportExternal(ByVal file As String, ByVal duplicates As Func(Of frmImportExternal, RadioButton)) As Func(Of Boolean)()
        ' The step's result comes from Driver.Click only while no import window is open and the
        ' front page is. This means a second import in the same run starts only after the previous
        ' import window has closed.
        Return {Function() Driver.Shown(Of frmImportExternal)() Is Nothing AndAlso Driver.Shown(Of frmFrontPage)() IsNot Nothing AndAlso Driver.Click(Driver.Forms.frmMain.miImportExternalFile),
                Driver.UseWindow(Of frmImportExternal)(Sub(form)
                                                           form.txtFile.Text = file
                                                           ' Nothing leaves the duplicate option the form
                                                           ' starts with.
                                                           If duplicates IsNot Nothing Then duplicates(form).Checked = True
                                                           ' Begin is clicked only after the file and the
                                                           ' option are set, because it starts the import with
                                                           ' what the form holds.
                                                           Driver.Click(form.btnBegin)
                                                       End Sub)}
    End Function

    ''' <summary>Steps: the Submission Manager's Import, the source chosen, then Begin on file.</summary>
    Private Shared Function ImportFromManager(Of T As frmImport)(ByVal source As Func(Of frmImportOptions, RadioButton), ByVal file As String, ByVal auditTrail As Boolean) As Func(Of Boolean)()
        ' The three steps follow the windows in the order they open: the manager, then the options
        ' dialog, then the import form T.
        Return {Driver.UseWindow(Of frmSubmissionManager)(Sub(manager) Driver.Click(manager.btnImport)),
                Driver.UseWindow(Of frmImportOptions)(Sub(options)
                                                          ' Callers pair each source with its form: optBranch
                                                          ' with frmImportBranch, and optExternal with
                                                          ' frmImportExternal.
                                                          source(options).Checked = True
                                                          Driver.Click(options.btnOk)
                                                      End Sub),
                Driver.UseWindow(Of T)(Sub(form)
                                           form.txtFile.Text = file
                                           ' The branch test passes True and afterwards looks for
                                           ' the audit trail PDF in the spool folder.
                                           form.chkPrtAuditTrail.Checked = auditTrail
                                           Driver.Click(form.btnBegin)
                                       End Sub)}
    End Function

    <Fact>
    Public Sub External_import_adds_the_file_loans_to_the_open_submission()
        Using folder As New TestFolder()
            MakeSubmission(folder)
            Dim file = WriteFile(folder, "1234567890", "0001", "0002", "0003")

            Dim steps As New List(Of Func(Of Boolean)) From {Driver.Open(Bank)}
            steps.AddRange(ImportExternal(file, Nothing))
            ' The last step holds until the import window has closed, so Start returns only after
            ' the import is done.
            steps.Add(Function() Driver.Shown(Of frmImportExternal)() Is Nothing)
            Dim texts = Driver.Start(steps.ToArray())

            ' Single requires that the import showed exactly one message box.
            Assert.Contains("3 LARs were added.", texts.Single())
            ' Amount and date come from the file's LARs, and every loan reads back with status 3.
            Assert.Equal({"0001 150 20160301 3", "0002 150 20160301 3", "0003 150 20160301 3"}, Loans(folder))
        End Using
    End Sub

    <Fact>
    Public Sub Importing_again_replaces_or_ignores_the_duplicates_as_chosen()
        Using folder As New TestFolder()
            ' The file carries the same three numbers as the loans on file, so every LAR is a
            ' duplicate.
            MakeSubmission(folder, "0001", "0002", "0003")
            Dim file = WriteFile(folder, "1234567890", "0001", "0002", "0003")
            ' Decide on line: Yes (replace) for 0001, No for "do the same for every other", then No (keep) for 0002 and Yes for all.
            Dim answers As New Queue(Of DialogResult)({DialogResult.Yes, DialogResult.No, DialogResult.No, DialogResult.Yes})

            Dim steps As New List(Of Func(Of Boolean)) From {Driver.Open(Bank)}
            steps.AddRange(ImportExternal(file, Function(form) form.optReplaceAll))
            steps.AddRange(ImportExternal(file, Function(form) form.optIgnoreAll))
            steps.AddRange(ImportExternal(file, Function(form) form.optDecideOnLine))
            steps.Add(Function() Driver.Shown(Of frmImportExternal)() Is Nothing)
            ' Boxes that begin "Import completed" are answered OK. Every other box takes the next
            ' queued answer, so the answers are used strictly in the order the questions are
            ' asked.
            Dim texts = Driver.Start(steps.ToArray(), Function(text) If(text.StartsWith("Import completed"), DialogResult.OK, answers.Dequeue()))

            ' Result texts have CRLF turned into LF so the expected lines can be joined with vbLf.
            Dim results = texts.Where(Function(text) text.StartsWith("Import completed")).Select(Function(text) text.Replace(vbCrLf, vbLf)).ToArray()
            Assert.Equal(3, results.Length)
            Assert.Contains("0 LARs were added." & vbLf & "3 LARs were replaced." & vbLf & "0 LARs were ignored.", results(0))
            Assert.Contains("0 LARs were replaced." & vbLf & "3 LARs were ignored.", results(1))
            ' Trace: Yes replaces 0001. No declines doing the same for the rest, then No keeps
            ' 0002, and Yes applies that to every remaining loan, so 0003 is kept too. That gives
            ' 1 replaced and 2 ignored.
            Assert.Contains("1 LARs were replaced." & vbLf & "2 LARs were ignored.", results(2))
            ' An empty queue shows that exactly four questions were asked.
            Assert.Empty(answers)
            ' Replacing or ignoring never adds rows, so the submission still holds three loans.
            Assert.Equal(3, Loans(folder).Length)
        End Using
    End Sub

    <Fact>
    Public Sub Branch_import_keeps_the_loan_numbers_with_their_branch_prefix()
        Using folder As New TestFolder()
            ' Only the template exists, with no submission. The import creates it from the file's
            ' transmittal, which is why the front page later shows RID 1234567890.
            folder.MakeDatabase("template", "template").Close()
            Dim file = WriteFile(folder, "1234567890", "BR01-0001", "BR01-0002", "BR01-0003")

            Dim rid As String = Nothing
            Dim steps As New List(Of Func(Of Boolean))(ImportFromManager(Of frmImportBranch)(Function(options) options.optBranch, file, True))
            ' The RID label is read once the front page is shown after the import.
            steps.Add(Driver.UseWindow(Of frmFrontPage)(Sub(page) rid = Driver.Forms.frmMain.lblRIDTxt.Text))
            Dim texts = Driver.Start(steps.ToArray())

            Assert.Contains("3 LARs were added.", texts.Single())
            Assert.Equal({"BR01-0001 150 20160301 3", "BR01-0002 150 20160301 3", "BR01-0003 150 20160301 3"}, Loans(folder))
            Assert.Equal("1234567890", rid)
            ' The audit trail is looked for in the spool folder under the test's base directory,
            ' because auditTrail was True.
            Assert.NotEmpty(Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "spool"), "HMDA Import Audit Trail Report-*.pdf"))
        End Using
    End Sub

    <Fact>
    Public Sub A_file_without_a_transmittal_record_is_refused()
        Using folder As New TestFolder()
            folder.MakeDatabase("template", "template").Close()
            Dim file = WriteFile(folder, "1234567890", "0001")
            ' Skip(1) drops the transmittal line and leaves only the LAR.
            IO.File.WriteAllLines(file, IO.File.ReadAllLines(file).Skip(1))

            Dim steps As New List(Of Func(Of Boolean))(ImportFromManager(Of frmImportExternal)(Function(options) options.optExternal, file, False))
            ' This step waits until the options dialog has closed.
            steps.Add(Function() Driver.Shown(Of frmImportOptions)() Is Nothing)
            Dim texts = Driver.Start(steps.ToArray())

            Assert.Equal("Import canceled.", texts.Last())
            ' No submission was created from the refused file.
            Assert.Empty(classDESApp.GetSubmissionList())
        End Using
    End Sub

    <Fact>
    Public Sub Lines_that_are_not_LAR_records_are_left_out_and_named()
        Using folder As New TestFolder()
            MakeSubmission(folder)
            Dim file = WriteFile(folder, "1234567890", "0001", "0002")
            IO.File.AppendAllLines(file, {"2GARBAGE LINE", "xyz"})

            Dim steps As New List(Of Func(Of Boolean)) From {Driver.Open(Bank)}
            steps.AddRange(ImportExternal(file, Nothing))
            steps.Add(Function() Driver.Shown(Of frmImportExternal)() Is Nothing)
            Dim texts = Driver.Start(steps.ToArray())

            ' Two boxes appear: the refused lines first, then the result.
            Assert.Equal(2, texts.Count)
            Assert.Contains("not imported: 4, 5.", texts(0))
            Assert.Contains("2 LARs were added.", texts(1))
            Assert.Equal({"0001 150 20160301 3", "0002 150 20160301 3"}, Loans(folder))
        End Using
    End Sub

End Class
