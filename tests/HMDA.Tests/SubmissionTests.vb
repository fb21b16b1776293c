Imports System.Reflection
Imports HMDA
Imports COMMON

''' <summary>
''' Tests of opening, creating, updating, closing and deleting a submission and of the configuration
''' options. Each one runs from the program's start through Driver, on data made in a fresh
''' TestFolder. A step passed to Driver.Start returns False while the window it needs is not yet
''' shown, and is then taken again.
''' </summary>
Public Class SubmissionTests

    ''' <summary>
    ''' The one submission MakeData creates. Its name joins RespID, agency code and year with
    ''' dashes, matching the Transmittal row inserted for it.
    ''' </summary>
    Private Const Bank As String = "1234567890-7-2016"

    ''' <summary>The template and the submission Bank with its sheet, in the test folder's data/.</summary>
    Private Shared Sub MakeData(ByVal folder As TestFolder)
        ' Closed at once because only the file data/template.sdf is needed, and no test connection
        ' should stay open on it while the program runs.
        folder.MakeDatabase("template", "template").Close()
        Using cn = folder.MakeDatabase(Bank, "template")
            ' Only the four sheet fields are set and no LAR rows are added, so the front page
            ' shows a loan count of 0.
            TestFolder.Execute(cn, "insert into Transmittal (RespID, AgcyCode, actvYear, InstName) values (?, ?, ?, ?)", "1234567890", "7", "2016", "First Test Bank")
        End Using
    End Sub

    ''' <summary>Fills the sheet on the transmittal screen.</summary>
    Private Shared Sub FillSheet(ByVal ts As frmTransmittal, ByVal rid As String, ByVal agency As String)
        ts.txtRID.Text = rid
        ' FindString gives the index of the first item starting with the text, or -1 when none
        ' does, which leaves no agency selected. The added space makes "3" match an item beginning
        ' "3 " and not one beginning "30".
        ts.cboAgency.SelectedIndex = ts.cboAgency.FindString(agency & " ")
        ts.txtYear.Text = "2016"
        ' Each institution and contact box gets "X", so none is left blank when the sheet is
        ' saved.
        For Each box In {ts.txtTaxID, ts.txtInstName, ts.txtInstAddress, ts.txtInstCity, ts.txtInstState, ts.txtInstZip,
                         ts.txtContactName, ts.txtContactPhone, ts.txtContactFax, ts.txtContactEmail}
            box.Text = "X"
        Next
        ' Set after the loop, which has just written "X" into this box too; the Sheet checks
        ' expect "Second Test Bank".
        ts.txtInstName.Text = "Second Test Bank"
    End Sub

    ''' <summary>
    ''' Reads the Transmittal row of data/name.sdf as one space-joined string "RespID AgcyCode
    ''' actvYear InstName Status", for example "1234567890 7 2016 First Test Bank 3". ExecuteScalar
    ''' returns only the first column of the first row.
    ''' </summary>
    Private Shared Function Sheet(ByVal folder As TestFolder, ByVal name As String) As String
        ' The path is built from folder.Root, so this works whatever the current directory is. The
        ' connection is opened and closed here, after the program has finished.
        Using cn As New SqlCeConnection("Data Source=" & Path.Combine(folder.Root, "data", name & ".sdf"))
            cn.Open()
            Return CStr(TestFolder.Execute(cn, "select RespID || ' ' || AgcyCode || ' ' || actvYear || ' ' || InstName || ' ' || Status from Transmittal"))
        End Using
    End Function

    ''' <summary>
    ''' The Open step opens Bank. The next step waits for the front page, then reads the five header
    ''' labels of frmMain and the size of its MDI client area before Start returns.
    ''' </summary>
    <Fact>
    Public Sub Open_in_the_manager_shows_the_front_page_under_the_submission_header()
        Using folder As New TestFolder()
            MakeData(folder)
            Dim header As String = Nothing, room As Integer() = Nothing
            Driver.Start({Driver.Open(Bank),
                        Function()
                            If Driver.Shown(Of frmFrontPage)() Is Nothing Then Return False
                            Dim main = Driver.Forms.frmMain
                            header = String.Join(" ", main.lblRIDTxt.Text, main.lblAgencyTxt.Text, main.lblYearTxt.Text, main.lblNameTxt.Text, main.lblLARCountTxt.Text)
                            ' Single throws unless frmMain has exactly one MdiClient control.
                            Dim area = main.Controls.OfType(Of MdiClient)().Single()
                            room = {area.Width, area.Height}
                            Return True
                        End Function})
            ' The last field is the loan count label, 0 because MakeData adds no loans.
            Assert.Equal("1234567890 7 2016 First Test Bank 0", header)
            ' the MDI area the front page fills
            Assert.True(room(0) > 700 AndAlso room(1) > 400, String.Join("x", room))
        End Using
    End Sub

    ''' <summary>
    ''' Four steps run in order: New in the manager, OK in frmNewTS, fill and save the sheet, then
    ''' wait for the front page. The new sheet's RID, agency and year name the database made for it.
    ''' </summary>
    <Fact>
    Public Sub New_submission_from_the_manager_creates_its_database_with_the_sheet_and_opens_it()
        Using folder As New TestFolder()
            MakeData(folder)
            Dim header As String = Nothing
            Driver.Start({Function()
                            Dim manager = Driver.Shown(Of Global.HMDA.frmSubmissionManager)()
                            If manager IsNot Nothing Then Driver.Click(manager.btnNew)
                            Return manager IsNot Nothing
                        End Function,
                        Function()
                            Dim newTS = Driver.Shown(Of frmNewTS)()
                            If newTS IsNot Nothing Then Driver.Click(newTS.OK)
                            Return newTS IsNot Nothing
                        End Function,
                        Function()
                            Dim ts = Driver.Shown(Of frmTransmittal)()
                            If ts Is Nothing Then Return False
                            ' RID "0000054321" has 10 characters and agency 3, so the sheet is
                            ' saved to data/0000054321-3-2016.sdf, the file the first assertion
                            ' reads.
                            FillSheet(ts, "0000054321", "3")
                            Driver.Click(ts.tbsiSave)
                            Return True
                        End Function,
                        Function()
                            If Driver.Shown(Of frmFrontPage)() Is Nothing Then Return False
                            header = Driver.Forms.frmMain.lblRIDTxt.Text & " " & Driver.Forms.frmMain.lblNameTxt.Text
                            Return True
                        End Function})
            ' The new database holds the filled sheet with status 3.
            Assert.Equal("0000054321 3 2016 Second Test Bank 3", Sheet(folder, "0000054321-3-2016"))
            Assert.Equal("0000054321 Second Test Bank", header)
        End Using
    End Sub

    ''' <summary>
    ''' One transmittal form takes three actions in turn. First comes a save with the 5-character
    ''' RID "12345". Next is a save naming 1234567890, agency 7 and year 2016, which is Bank. Last
    ''' is a close. Each action gives one message box, in the order asserted. Afterwards the Bank
    ''' sheet still names First Test Bank and the list holds only Bank.
    ''' </summary>
    <Fact>
    Public Sub Sheet_with_a_short_RID_or_of_a_submission_that_exists_is_refused()
        Using folder As New TestFolder()
            MakeData(folder)
            Dim texts = Driver.Start({Driver.Open(Bank),
                                    Function()
                                        If Driver.Shown(Of frmFrontPage)() Is Nothing Then Return False
                                        Driver.Click(Driver.Forms.frmFrontPage.btnAddTS)
                                        Return True
                                    End Function,
                                    Function()
                                        Dim newTS = Driver.Shown(Of frmNewTS)()
                                        If newTS IsNot Nothing Then Driver.Click(newTS.OK)
                                        Return newTS IsNot Nothing
                                    End Function,
                                    Function()
                                        Dim ts = Driver.Shown(Of frmTransmittal)()
                                        If ts Is Nothing Then Return False
                                        FillSheet(ts, "12345", "3")
                                        Driver.Click(ts.tbsiSave)
                                        Return True
                                    End Function,
                                    Function()
                                        ' No wait here: the refused save leaves the same
                                        ' transmittal form open, so it is reached directly through
                                        ' Driver.Forms.
                                        FillSheet(Driver.Forms.frmTransmittal, "1234567890", "7")
                                        Driver.Click(Driver.Forms.frmTransmittal.tbsiSave)
                                        Return True
                                    End Function,
                                    Function()
                                        ' Close on a sheet with unsaved edits raises the save
                                        ' question, the third expected text. The last step then
                                        ' waits for the front page.
                                        Driver.Click(Driver.Forms.frmTransmittal.tbsiClose)
                                        Return True
                                    End Function,
                                    Function() Driver.Shown(Of frmFrontPage)() IsNot Nothing})
            Assert.Equal({"The Respondent ID must be 10 characters.", "The submission 1234567890-7-2016 already exists.",
                          "Do you want to save the changes to this record?"}, texts)
            Assert.Equal("1234567890 7 2016 First Test Bank 3", Sheet(folder, Bank))
            ' No database was made for either refused sheet.
            Assert.Equal({"1234567890-7-2016"}, classDESApp.GetSubmissionList())
        End Using
    End Sub

    ''' <summary>
    ''' Update opens the sheet of the open submission; saving a changed name must set
    ''' classDESApp.subChanged.
    ''' </summary>
    <Fact>
    Public Sub Update_saves_the_changed_sheet_and_marks_the_submission_changed()
        Using folder As New TestFolder()
            MakeData(folder)
            Dim changed As Boolean
            Driver.Start({Driver.Open(Bank),
                        Function()
                            If Driver.Shown(Of frmFrontPage)() Is Nothing Then Return False
                            Driver.Click(Driver.Forms.frmFrontPage.btnUpdateTS)
                            Return True
                        End Function,
                        Function()
                            Dim ts = Driver.Shown(Of frmTransmittal)()
                            If ts Is Nothing Then Return False
                            FillSheet(ts, "1234567890", "7")
                            ts.txtInstName.Text = "First Federal Bank"
                            ts.tbsiSave.PerformClick()
                            ' Read inside the step, before the program closes. It is then reset
                            ' because classDESApp.subChanged is shared state that would stay set
                            ' for later steps and tests in this process.
                            changed = classDESApp.subChanged
                            classDESApp.subChanged = False
                            Return True
                        End Function})
            Assert.True(changed)
            ' The new name is stored with status 3.
            Assert.Equal("1234567890 7 2016 First Federal Bank 3", Sheet(folder, Bank))
        End Using
    End Sub

    ''' <summary>
    ''' The answerer returns Yes for every message box, so the save question raised by Close is
    ''' answered Yes. The final step waits until the transmittal form is gone.
    ''' </summary>
    <Fact>
    Public Sub Closing_a_changed_sheet_asks_to_save_it_and_Yes_saves_it()
        Using folder As New TestFolder()
            MakeData(folder)
            Dim texts = Driver.Start({Driver.Open(Bank),
                                      Driver.Choose(Function() Driver.Forms.frmMain.UpdateTSToolStripMenuItem),
                                      Driver.UseWindow(Of frmTransmittal)(Sub(ts)
                                                                              FillSheet(ts, "1234567890", "7")
                                                                              Driver.Click(ts.tbsiClose)
                                                                          End Sub),
                                      Function() Driver.Shown(Of frmTransmittal)() Is Nothing},
                                     Function(text) DialogResult.Yes)
            Assert.Equal({"Do you want to save the changes to this record?"}, texts)
            ' FillSheet set the name to Second Test Bank, and the Yes answer saved that edit.
            Assert.Equal("1234567890 7 2016 Second Test Bank 3", Sheet(folder, Bank))
        End Using
    End Sub

    ''' <summary>
    ''' Each call of look appends the seven Enabled flags in a fixed order. The first call runs with
    ''' Bank open; the second runs after Bank is deleted and the manager that follows is closed. The
    ''' result is seven True, then seven False.
    ''' </summary>
    <Fact>
    Public Sub Submission_commands_are_offered_only_while_a_submission_is_open()
        Using folder As New TestFolder()
            MakeData(folder)
            Dim offered As New List(Of Boolean)
            ' opens File, Edit > Transmittal and Reports as a user does, and notes whether each command on the
            ' open submission is offered
            Dim look As Func(Of Boolean) =
                Function()
                    Dim main = Driver.Forms.frmMain
                    main.FileToolStripMenuItem.ShowDropDown()
                    offered.Add(main.DeleteSubmissionTransmittalSheetToolStripMenuItem.Enabled)
                    offered.Add(main.ExToolStripMenuItem.Enabled)
                    main.FileToolStripMenuItem.HideDropDown()
                    main.EditToolStripMenuItem.ShowDropDown()
                    main.TransmittalToolStripMenuItem.ShowDropDown()
                    offered.Add(main.UpdateTSToolStripMenuItem.Enabled)
                    offered.Add(main.LARToolStripMenuItem.Enabled)
                    offered.Add(main.BatchEditToolStripMenuItem.Enabled)
                    offered.Add(main.MoveLARsToolStripMenuItem.Enabled)
                    main.EditToolStripMenuItem.HideDropDown()
                    main.ReportToolStripMenuItem.ShowDropDown()
                    offered.Add(main.SubmissionStatusToolStripMenuItem.Enabled)
                    main.ReportToolStripMenuItem.HideDropDown()
                    Return True
                End Function
            ' AndAlso makes look run only once the front page is shown. The answerer says Yes to
            ' the delete confirmation and OK to any other message.
            Driver.Start({Driver.Open(Bank),
                          Function() Driver.Shown(Of frmFrontPage)() IsNot Nothing AndAlso look(),
                          Driver.Choose(Function() Driver.Forms.frmMain.DeleteSubmissionTransmittalSheetToolStripMenuItem),
                          Driver.UseWindow(Of Global.HMDA.frmSubmissionManager)(Sub(manager) manager.Close()),
                          look,
                          Function() Driver.Click(Driver.Forms.frmMain.UpdateTSToolStripMenuItem)},
                         Function(text) If(text.StartsWith("Are you sure"), DialogResult.Yes, DialogResult.OK))
            ' Fourteen flags in all, because look ran exactly twice.
            Assert.Equal(Enumerable.Repeat(True, 7).Concat(Enumerable.Repeat(False, 7)), offered)
            ' Deleting through the menu removes the database file.
            Assert.False(File.Exists(Path.Combine(folder.Root, "data", Bank & ".sdf")))
        End Using
    End Sub

    ''' <summary>
    ''' The answerer confirms the delete with Yes and dismisses other messages with OK; three
    ''' message boxes appear in all. The manager shown afterwards lists nothing, since Bank was the
    ''' only submission.
    ''' </summary>
    <Fact>
    Public Sub Delete_on_the_front_page_removes_the_database_and_goes_back_to_the_manager()
        Using folder As New TestFolder()
            MakeData(folder)
            Dim listed As String() = Nothing
            Dim texts = Driver.Start({Driver.Open(Bank),
                                    Function()
                                        If Driver.Shown(Of frmFrontPage)() Is Nothing Then Return False
                                        Driver.Click(Driver.Forms.frmFrontPage.btnDeleteTS)
                                        Return True
                                    End Function,
                                    Function()
                                        Dim manager = Driver.Shown(Of Global.HMDA.frmSubmissionManager)()
                                        If manager Is Nothing Then Return False
                                        listed = manager.lbSubmissions.Items.Cast(Of String)().ToArray()
                                        manager.Close()
                                        Return True
                                    End Function},
                                   Function(text) If(text.StartsWith("Are you sure"), DialogResult.Yes, DialogResult.OK))
            Assert.Equal(3, texts.Count)
            Assert.Empty(listed)
            Assert.False(File.Exists(Path.Combine(folder.Root, "data", Bank & ".sdf")))
        End Using
    End Sub

    ''' <summary>
    ''' subChanged is set by hand to mark the submission changed without editing it. Leaving the
    ''' front page for the manager and closing the manager writes one backup file into
    ''' classDESApp.strAutobackDir.
    ''' </summary>
    <Fact>
    Public Sub Closing_the_front_page_of_a_changed_submission_saves_a_backup()
        Using folder As New TestFolder()
            MakeData(folder)
            Driver.Start({Driver.Open(Bank),
                        Function()
                            If Driver.Shown(Of frmFrontPage)() Is Nothing Then Return False
                            classDESApp.subChanged = True
                            Driver.Click(Driver.Forms.frmFrontPage.btnGoToSubWindow)
                            Return True
                        End Function,
                        Function()
                            Dim manager = Driver.Shown(Of Global.HMDA.frmSubmissionManager)()
                            If manager IsNot Nothing Then manager.Close()
                            Return manager IsNot Nothing
                        End Function})
            Dim backups = Directory.GetFiles(classDESApp.strAutobackDir).Select(Function(f) Path.GetFileName(f)).ToArray()
            Assert.Single(backups)
            ' The backup name is the submission name, a dash, fourteen digits and the .abk
            ' extension.
            Assert.Matches("^1234567890-7-2016-\d{14}\.abk$", backups(0))
        End Using
    End Sub

    ''' <summary>
    ''' options.cfg is written next to the program, outside the test folder. The Finally block
    ''' therefore deletes it and clears the shared branch fields and Folders; otherwise later tests
    ''' would start with these options.
    ''' </summary>
    <Fact>
    Public Sub Options_are_saved_and_read_back_and_branch_mode_switches_the_menus()
        Dim optionsFile = Path.Combine(Application.StartupPath, "options.cfg")
        Using folder As New TestFolder()
            MakeData(folder)
            Dim title As String = Nothing, homeOffice As Boolean, postal As Boolean = True
            Try
                Dim texts = Driver.Start({Function()
                                            Dim manager = Driver.Shown(Of Global.HMDA.frmSubmissionManager)()
                                            If manager IsNot Nothing Then manager.Close()
                                            Return manager IsNot Nothing
                                        End Function,
                                        Function()
                                            Driver.Click(Driver.Forms.frmMain.HMDAConfigurationOptionsToolStripMenuItem)
                                            Return True
                                        End Function,
                                        Function()
                                            Dim options = Driver.Shown(Of Global.HMDA.frmConfigOptions)()
                                            If options Is Nothing Then Return False
                                            ' The 2-character prefix "BR" is refused with the one
                                            ' expected message. The options form stays open, so
                                            ' the next step uses it without waiting.
                                            options.chkBranch.Checked = True
                                            options.txtBranchPrefix.Text = "BR"
                                            Driver.Click(options.btnOK)
                                            Return True
                                        End Function,
                                        Function()
                                            Dim options = Driver.Shown(Of Global.HMDA.frmConfigOptions)()
                                            ' A 4-character prefix is accepted. The import/export
                                            ' folder is set too, so its read-back can be checked.
                                            options.txtBranchPrefix.Text = "BR01"
                                            options.txtImExDir.Text = Path.Combine(folder.Root, "files")
                                            Driver.Click(options.btnOK)
                                            Return True
                                        End Function,
                                        Function()
                                            ' Waits until the accepted options have closed the
                                            ' form before reading frmMain.
                                            If Driver.Shown(Of Global.HMDA.frmConfigOptions)() IsNot Nothing Then Return False
                                            title = Driver.Forms.frmMain.Text
                                            homeOffice = Driver.Forms.frmMain.ToHomeOfficeToolStripMenuItem.Enabled
                                            postal = Driver.Forms.frmMain.ToRegulatoryAgencyViaPostalServiceToolStripMenuItem.Enabled
                                            Return True
                                        End Function})
                Assert.Equal({"The branch prefix must be 4 characters."}, texts)
                ' Branch mode adds this title suffix, enables To Home Office and disables the
                ' postal-service command.
                Assert.Equal("HMDA Data Entry Software [Branch Mode]", title)
                Assert.True(homeOffice)
                Assert.False(postal)

                ' The in-memory values are cleared before LoadOptions, so the checks below pass
                ' only if the values were read back from options.cfg.
                classDESApp.blnBranch = False
                classDESApp.strBranchPrefix = ""
                classDESApp.Folders.Clear()
                classDESApp.LoadOptions()
                Assert.True(classDESApp.blnBranch)
                Assert.Equal("BR01", classDESApp.strBranchPrefix)
                ' The folder is read back with a trailing directory separator.
                Assert.Equal(Path.Combine(folder.Root, "files") & Path.DirectorySeparatorChar, classDESApp.strImExDir)
            Finally
                File.Delete(optionsFile)
                classDESApp.blnBranch = False
                classDESApp.strBranchPrefix = ""
                classDESApp.Folders.Clear()
            End Try
        End Using
    End Sub

End Class
