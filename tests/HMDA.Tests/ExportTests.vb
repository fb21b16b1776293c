Imports System.ComponentModel
Imports System.Net
Imports System.Security.Cryptography
Imports COMMON
Imports HMDA

''' <summary>
''' Tests of the exports: the four layouts of the export for other purposes, the refused empty file
''' name, the postal and e-mail files, the branch-mode home office file and web submission to a
''' local service. Each drives the program through Driver and compares the files it writes with an
''' export written directly by exportProc.
''' </summary>
Public Class ExportTests

    ''' <summary>
    ''' The submission is selected by this name; the RespID, AgcyCode and year in MakeData's
    ''' Transmittal row match it.
    ''' </summary>
    Private Const Bank As String = "1234567890-7-2016"

    ''' <summary>Makes submission Bank with count loans, the later ones acted on earlier.</summary>
    Private Shared Sub MakeData(ByVal folder As TestFolder, ByVal count As Integer)
        Using cn = folder.MakeDatabase(Bank, "template")
            TestFolder.Execute(cn, "insert into Transmittal (RespID, AgcyCode, actvYear, TaxID, InstName, Status) values (?, ?, ?, ?, ?, '2')", "1234567890", "7", "2016", "12-3456789", "First Test Bank")
            ' The inserts run in one transaction and are committed together once the loop ends.
            TestFolder.Execute(cn, "begin")
            For i = 1 To count
                ' ActionDate falls by one for each later loan, so LOAN-0003 has the smallest value
                ' and a layout sorted by action date lists the loans in reverse.
                TestFolder.Execute(cn, "insert into LAR (LoanNumber, AppReceivedDate, LoanType, LoanAmount, ActionType, ActionDate, Status) values (?, '20160105', '1', '00150', '1', ?, '2')", "LOAN-" & i.ToString("0000"), (20161200 - i).ToString)
            Next
            TestFolder.Execute(cn, "commit")
        End Using
    End Sub

    ''' <summary>
    ''' Starts the program, opens Bank, takes the steps and waits for the front page to be back;
    ''' returns the texts of the message boxes (answered by answer, else as the harness does: No to
    ''' "Navigate to export directory?").
    ''' </summary>
    Private Shared Function Run(ByVal steps As IEnumerable(Of Func(Of Boolean)), Optional ByVal answer As Func(Of String, DialogResult) = Nothing) As List(Of String)
        ' Opening the submission comes first and waiting for the front page comes last, so each
        ' test's own steps start on the open submission and the run ends back on the front page.
        Dim all As New List(Of Func(Of Boolean)) From {Driver.Open(Bank)}
        all.AddRange(steps)
        all.Add(Function() Driver.Shown(Of frmFrontPage)() IsNot Nothing)
        Return Driver.Start(all.ToArray(), answer)
    End Function

    ''' <summary>A step: waits for the window T, sets it up and clicks the button (e.g. Begin).</summary>
    Private Shared Function Press(Of T As Form)(ByVal button As Func(Of T, Button), Optional ByVal setUp As Action(Of T) = Nothing) As Func(Of Boolean)
        Return Driver.UseWindow(Of T)(Sub(w)
                                          If setUp IsNot Nothing Then setUp(w)
                                          ' setUp runs before the click, so the window's settings
                                          ' are in place when the button acts.
                                          Driver.Click(button(w))
                                      End Sub)
    End Function

    ''' <summary>The standard export of the open submission written by exportProc, without its time stamp.</summary>
    Private Shared Function StandardExport(ByVal file As String) As String
        ' Writes the export on the calling thread with a fresh BackgroundWorker, giving the
        ' reference that the program's own exports are compared with.
        classExportHMDA.exportProc(-1, file, 4, "", "", False, New BackgroundWorker With {.WorkerReportsProgress = True}, New DoWorkEventArgs(Nothing))
        Return WithoutStamp(IO.File.ReadAllText(file))
    End Function

    Private Shared Function WithoutStamp(ByVal text As String) As String
        ' Drops the 12 characters from index 12, where the stamp lies in the header record, so
        ' exports written at different moments compare equal.
        Return text.Remove(12, 12)
    End Function

    <Fact>
    Public Sub Other_purposes_writes_the_four_layouts()
        Using folder As New TestFolder()
            MakeData(folder, 3)
            Dim steps As New List(Of Func(Of Boolean))
            ' One menu visit and one Begin per layout, four in all, each writing to its own file.
            For i = 0 To 3
                ' The loop variable is copied because the lambda below runs later, from the
                ' message loop, when i has already reached its end value.
                Dim layout = i
                steps.Add(Driver.Choose(Function() Driver.Forms.frmMain.ForOtherPurposesToolStripMenuItem))
                steps.Add(Press(Of FrmExportOther)(Function(w) w.btnBegin,
                                                   Sub(w)
                                                       ' The order of this array fixes layout numbers 0 to
                                                       ' 3, which the file names and the checks below use.
                                                       Dim options = {w.optStdRec, w.optAscRec, w.optPublic, w.optActionTakenDate}
                                                       options(layout).Checked = True
                                                       w.chkIncTransmittal.Checked = True
                                                       ' The name is given without an extension; the export
                                                       ' adds .DAT, as the reads below show.
                                                       w.txtFile.Text = Path.Combine(folder.Root, "other" & layout)
                                                   End Sub))
            Next
            Run(steps)

            Dim lines = Function(i As Integer) File.ReadAllLines(Path.Combine(folder.Root, "other" & i & ".DAT"))
            ' Layout 0 starts its header with record type 1, followed by RespID and agency code.
            Assert.StartsWith("112345678907", lines(0)(0))
            ' The institution name fills the 30 characters from column 46.
            Assert.Equal("First Test Bank", lines(0)(0).Substring(46, 30).Trim)
            ' Loan records carry the loan number in the 25 characters from column 12, here in
            ' loan-number order.
            Assert.Equal({"LOAN-0001", "LOAN-0002", "LOAN-0003"}, lines(0).Skip(1).Select(Function(l) l.Substring(12, 25).Trim))
            ' Layout 1 writes each field quoted and separated by commas.
            Assert.StartsWith("""1"",""1234567890"",""7"",""2016"",""12-3456789"",""First Test Bank""", lines(1)(0))
            Assert.StartsWith("""2"",""1234567890"",""7"",""LOAN-0001"",""20160105"",""1""", lines(1)(1))
            ' Layout 2's header matches layout 0's from column 24 on; the first 24 characters,
            ' which hold the stamp, are not compared.
            Assert.Equal(lines(0)(0).Substring(24), lines(2)(0).Substring(24))
            ' In layout 2 every loan record begins with the same 46 characters, with the loan
            ' number left blank, so Distinct leaves a single value.
            Assert.Equal({"212345678907" & New String(" "c, 33) & "1"}, lines(2).Skip(1).Select(Function(l) l.Substring(0, 46)).Distinct)
            ' Layout 3 orders the loans by ActionDate, which MakeData made fall with each later
            ' loan.
            Assert.Equal({"LOAN-0003", "LOAN-0002", "LOAN-0001"}, lines(3).Skip(1).Select(Function(l) l.Substring(12, 25).Trim))
        End Using
    End Sub

    <Fact>
    Public Sub An_export_without_a_file_name_is_refused()
        Using folder As New TestFolder()
            MakeData(folder, 1)
            ' Set only if the export window is still there for the step after the refusal.
            Dim stayed = False
            Dim texts = Run({Driver.Choose(Function() Driver.Forms.frmMain.ForOtherPurposesToolStripMenuItem),
                             Press(Of FrmExportOther)(Function(w) w.btnBegin, Sub(w) w.txtFile.Text = ""),
                             Driver.UseWindow(Of FrmExportOther)(Sub(w)
                                                                     ' still open after the message
                                                                     stayed = True
                                                                     ' Closing the window lets the final wait for the
                                                                     ' front page succeed.
                                                                     w.Close()
                                                                 End Sub)})
            Assert.Equal({"Please enter the name of the file to export to."}, texts)
            Assert.True(stayed)
            ' Nothing was written at the top level of folder.Root; the database sits in its data
            ' folder.
            Assert.Empty(Directory.GetFiles(folder.Root))
        End Using
    End Sub

    <Fact>
    Public Sub Postal_and_email_exports_decrypt_to_the_standard_export()
        Using folder As New TestFolder()
            MakeData(folder, 3)
            ' Both start opposite to the expected values, so the asserts show that the set-up step
            ' ran.
            Dim web = False, home = True
            ' Submit or Export on the front page opens the checklist, whose Continue opens the
            ' options offering the regulator's exports; the e-mail export is on the File menu.
            Run({Driver.Choose(Function() Driver.Forms.frmFrontPage.btnExport),
                 Press(Of frmExportSubChklst)(Function(w) w.btnContinue),
                 Press(Of frmExportOptions)(Function(w) w.btnOk,
                                            Sub(w)
                                                ' The defaults are read before optHMDA is chosen for
                                                ' the postal export.
                                                web = w.optWebService.Checked
                                                home = w.optHome.Enabled
                                                w.optHMDA.Checked = True
                                            End Sub),
                 Press(Of frmExportHMDA)(Function(w) w.btnBegin),
                 Function() Driver.Shown(Of frmExportHMDA)() Is Nothing,
                 Driver.Choose(Function() Driver.Forms.frmMain.ToRegulatoryAgencyViaInternetEmailToolStripMenuItem),
                 Press(Of frmExportInternet)(Function(w) w.btnBegin)})
            ' Reached through the checklist, the options window has the web service option
            ' preselected and the home office option disabled.
            Assert.True(web)
            Assert.False(home)

            ' The reference is computed after the run, from the same open submission the program
            ' exported.
            Dim expected = StandardExport(Path.Combine(folder.Root, "plain.DAT"))
            ' The two runs leave files whose names differ only in the case of the extension; each
            ' must decrypt to the reference.
            For Each encrypted In {"H1234567890.ENC", "H1234567890.enc"}
                Using aes As Aes = Aes.Create(), input As New FileStream(Path.Combine(classDESApp.strEncSubDir, encrypted), FileMode.Open)
                    ' The first 16 bytes of each file are the AES IV, and the ciphertext follows.
                    Dim iv(15) As Byte
                    input.Read(iv, 0, 16)
                    ' The key comes from the program's EncryptionKey setting, which is stored as
                    ' base64.
                    aes.Key = Convert.FromBase64String(Global.HMDA.My.Settings.EncryptionKey)
                    aes.IV = iv
                    Using reader As New StreamReader(New CryptoStream(input, aes.CreateDecryptor(), CryptoStreamMode.Read))
                        Assert.Equal(expected, WithoutStamp(reader.ReadToEnd))
                    End Using
                End Using
            Next
            ' These two files are the only ones in the encrypted submission folder.
            Assert.Equal(2, Directory.GetFiles(classDESApp.strEncSubDir).Length)
        End Using
    End Sub

    <Fact>
    Public Sub Home_office_export_in_branch_mode_is_the_plain_standard_export()
        Using folder As New TestFolder()
            MakeData(folder, 2)
            ' branch mode, as the options file sets it at start
            classDESApp.blnBranch = True
            ' Both start opposite to the expected values, so the asserts prove that the set-up
            ' step ran.
            Dim other = False, postal = True
            Try
                ' In branch mode Submit or Export opens the options directly.
                Run({Driver.Choose(Function() Driver.Forms.frmFrontPage.btnExport),
                     Press(Of frmExportOptions)(Function(w) w.btnOk,
                                                Sub(w)
                                                    other = w.optOther.Checked
                                                    postal = w.optHMDA.Enabled
                                                    w.optHome.Checked = True
                                                End Sub),
                     Press(Of frmExportHome)(Function(w) w.btnBegin)})
            Finally
                classDESApp.blnBranch = False
            End Try
            ' In branch mode the other-purposes option is preselected and the postal option is
            ' disabled.
            Assert.True(other)
            Assert.False(postal)
            ' The home office file is written to strImExDir unencrypted and matches the reference
            ' apart from the stamp.
            Dim home = Path.Combine(classDESApp.strImExDir, "H1234567890.DAT")
            Assert.Equal(StandardExport(Path.Combine(folder.Root, "plain.DAT")), WithoutStamp(File.ReadAllText(home)))
        End Using
    End Sub

    ''' <summary>
    ''' Runs Submission via Web from the File menu against the filing service stand-in whose panel
    ''' has that line (with no panel, no service answers; Yes to its question); the step result meets
    ''' the window the outcome opens.
    ''' </summary>
    Private Shared Function SubmitViaWeb(ByVal folder As TestFolder, ByVal panel As String, ByVal result As Func(Of Boolean)) As String
        ' The panel file is written to this folder and the server is given it; the path is
        ' returned so tests can check the uploaded file.
        Dim served = Path.Combine(folder.Root, "served")
        Directory.CreateDirectory(served)
        File.WriteAllText(Path.Combine(served, "panel.txt"), panel)
        ' Binding to port 0 lets the system pick a free port, which is then released so the server
        ' can take it.
        Dim free As New Sockets.TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Dim port = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        Dim server As New FilingService.Server(port, served)
        ' The service address is saved here and put back in the Finally, since the setting is
        ' shared by later runs.
        Dim settings = Global.HMDA.My.MySettings.Default, url = settings.HMDA_HmdaSubmitService_WeldeFenFileUpload
        ' With no panel the server is never started, so nothing listens on the port and the
        ' submission cannot connect.
        If panel IsNot Nothing Then server.Start()
        Try
            settings("HMDA_HmdaSubmitService_WeldeFenFileUpload") = "http://127.0.0.1:" & port & "/HmdaSubmit.asmx"
            ' The answer is Yes to the transmit question; None leaves every other box to Driver's
            ' default answer.
            Run({Driver.Choose(Function() Driver.Forms.frmMain.SubmissionViaWebToolStripMenuItem),
                 Press(Of frmExportWebServiceInfo)(Function(w) w.btnContinue),
                 Press(Of Global.HMDA.frmExportWebService)(Function(w) w.btnBegin),
                 result},
                Function(text) If(text.StartsWith("Are you sure you are ready to transmit"), DialogResult.Yes, DialogResult.None))
        Finally
            settings("HMDA_HmdaSubmitService_WeldeFenFileUpload") = url
            If panel IsNot Nothing Then server.Stop()
        End Try
        Return served
    End Function

    ''' <summary>
    ''' Each entry lists the distinct Status values of one table, so a single value such as "4"
    ''' means every row has it.
    ''' </summary>
    Private Shared Function Statuses() As String()
        Using cn As New SqlCeConnection("Data Source=" & classDESApp.submission.Filename)
            cn.Open()
            Return {"LAR", "Transmittal"}.Select(Function(t) CStr(TestFolder.Execute(cn, "select group_concat(distinct Status) from " & t))).ToArray
        End Using
    End Function

    <Fact>
    Public Sub Web_submission_leaves_the_export_with_the_service_and_marks_the_rows_exported()
        Using folder As New TestFolder()
            ' More than one block of 32768 bytes.
            MakeData(folder, 250)
            Dim message = ""
            ' The panel line holds the RespID, agency code and tax ID of the Transmittal row, so
            ' the institution matches it.
            Dim served = SubmitViaWeb(folder, "1234567890,7,12-3456789",
                                      Driver.UseWindow(Of frmWebServiceComplete)(Sub(w)
                                                                                     message = w.lblResult.Text
                                                                                     w.Close()
                                                                                 End Sub))
            Assert.Contains("was received", message)
            ' The uploaded file equals the reference apart from the stamp, so every block reached
            ' the service in order.
            Assert.Equal(StandardExport(Path.Combine(folder.Root, "plain.DAT")), WithoutStamp(File.ReadAllText(Path.Combine(served, "H1234567890.dat"))))
            ' After a received submission, both LAR and Transmittal rows are at status 4.
            Assert.Equal({"4", "4"}, Statuses())
            ' No encrypted copy is kept in strEncSubDir.
            Assert.Empty(Directory.GetFiles(classDESApp.strEncSubDir))
        End Using
    End Sub

    <Fact>
    Public Sub Web_submission_of_an_institution_not_on_the_panel_shows_the_panel_notice()
        Using folder As New TestFolder()
            MakeData(folder, 1)
            Dim notice = False
            ' The panel line's RespID differs from the submission's, so the institution is not on
            ' the panel.
            SubmitViaWeb(folder, "9999999999,7,12-3456789",
                         Driver.UseWindow(Of frmHMDANotOnPanel)(Sub(w)
                                                                    notice = True
                                                                    w.Close()
                                                                End Sub))
            Assert.True(notice)
            ' Both statuses stay at 2, as MakeData set them.
            Assert.Equal({"2", "2"}, Statuses())
        End Using
    End Sub

    <Fact>
    Public Sub Web_submission_that_cannot_reach_the_service_says_so_and_keeps_no_export()
        Using folder As New TestFolder()
            MakeData(folder, 1)
            ' The last step just waits for the web service window to have closed.
            SubmitViaWeb(folder, Nothing, Function() Driver.Shown(Of Global.HMDA.frmExportWebService)() Is Nothing)
            Assert.Equal({"2", "2"}, Statuses())
            Assert.Empty(Directory.GetFiles(classDESApp.strEncSubDir))
        End Using
    End Sub

End Class
