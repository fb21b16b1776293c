Imports HMDA
Imports COMMON

''' <summary>
''' The utilities of the Edit and Utilities menus, each reached from the program's start through
''' frmMain's menus on a submission made in a test folder.
''' </summary>
Public Class UtilityTests

    ''' <summary>
    ''' Two submissions of one bank and agency a year apart. The 2017 one is the target of the move
    ''' and year-end tests.
    ''' </summary>
    Private Const Sub2016 As String = "1234567890-7-2016"
    Private Const Sub2017 As String = "1234567890-7-2017"

    ''' <summary>
    ''' The frmMain of the running program, used inside steps and menu choices.
    ''' </summary>
    Private Shared ReadOnly Property Main As frmMain
        Get
            Return Driver.Forms.frmMain
        End Get
    End Property

    ''' <summary>
    ''' The census holds tract 4001.00 of county 06 001 in MSA/MD 41860. A1 uses that tract and A2
    ''' uses a tract absent from the census. A1 gets MSA 41860 and status 3, while A2 keeps NA and
    ''' the status 2 given by MakeSubmission. The audit trail records A1's change.
    ''' </summary>
    <Fact>
    Public Sub Batch_MSA_fills_the_MSA_of_a_loan_from_the_census_and_prints_the_audit_trail()
        Using folder As New TestFolder()
            folder.MakeCensus()
            MakeSubmission(folder, Sub2016, "A1|20160301|1|NA|06|001|4001.00", "A2|20160302|1|NA|06|001|9999.99")
            Dim texts = OnSubmission(Sub2016, Driver.Choose(Function() Main.BatchMSAMDToolStripMenuItem),
                                     Driver.UseWindow(Of frmBatchMSA)(Sub(form)
                                                                          form.chkAuditTrail.Checked = True
                                                                          Driver.Click(form.btnBegin)
                                                                      End Sub),
                                     Closed(Of frmBatchMSA)())

            Assert.Equal({"Batch MSA/MD completed successfully"}, texts)
            ' group_concat joins the rows with commas, giving one string for the whole table.
            Assert.Equal("A1 41860 3,A2 NA 2", Query(Sub2016, "select group_concat(LoanNumber || ' ' || MSA_Code || ' ' || Status) from LAR"))
            Assert.Contains("CHANGED LAR RECORD: A1  PREVIOUS MSA/MD VALUE = NA   NEW MSA/MD VALUE = 41860", Spooled("HMDA Batch MSA_MD Audit Trail Report"))
        End Using
    End Sub

    ''' <summary>
    ''' The target 2017 submission is made first and empty. A1 and A2 have action dates in 2016 and
    ''' A3 has one in 2017, so only A1 and A2 move. They arrive with status 3, and A3 stays in the
    ''' source.
    ''' </summary>
    <Fact>
    Public Sub Move_LARs_moves_the_loans_of_the_year_into_the_target()
        Using folder As New TestFolder()
            MakeSubmission(folder, Sub2017)
            MakeSubmission(folder, Sub2016, "A1|20160301|1|NA|06|001|4001.00", "A2|20161201|1|NA|06|001|4001.00", "A3|20170105|1|NA|06|001|4001.00")
            OnSubmission(Sub2016, Driver.Choose(Function() Main.MoveLARsToolStripMenuItem),
                         Driver.UseWindow(Of frmMoveLar)(Sub(form)
                                                             form.cboSubmissionTo.Text = Sub2017
                                                             Driver.Click(form.btnBegin)
                                                         End Sub),
                         Closed(Of frmMoveLar)())

            Assert.Equal("A1 3,A2 3", Query(Sub2017, "select group_concat(LoanNumber || ' ' || Status) from LAR"))
            Assert.Equal("A3", Query(Sub2016, "select group_concat(LoanNumber) from LAR"))
        End Using
    End Sub

    ''' <summary>
    ''' The target already holds an A1 of loan type 4, so the source A1 is a duplicate and stays.
    ''' The first A2 (type 1) moves, then the second A2 (type 3) meets it in the target and also
    ''' stays. The message window is answered Yes. duplog.txt then holds a heading line and a
    ''' comma-separated record for each duplicate, in that order.
    ''' </summary>
    <Fact>
    Public Sub Move_LARs_logs_a_duplicate_loan_number_and_leaves_it_in_the_source()
        Using folder As New TestFolder()
            MakeSubmission(folder, Sub2017, "A1|20160101|4|NA|06|001|4001.00")
            ' The second A2 meets the first one, just moved, in the target.
            MakeSubmission(folder, Sub2016, "A1|20160301|1|NA|06|001|4001.00", "A2|20161201|1|NA|06|001|4001.00", "A2|20161202|3|NA|06|001|4001.00")
            OnSubmission(Sub2016, Driver.Choose(Function() Main.MoveLARsToolStripMenuItem),
                         Driver.UseWindow(Of frmMoveLar)(Sub(form)
                                                             form.cboSubmissionTo.Text = Sub2017
                                                             Driver.Click(form.btnBegin)
                                                         End Sub),
                         Driver.UseWindow(Of frmMoveLarMsg)(Sub(message) Driver.Click(message.btnYes)),
                         Closed(Of frmMoveLar)())

            Assert.Equal("A1 4,A2 1", Query(Sub2017, "select group_concat(LoanNumber || ' ' || LoanType) from LAR"))
            Assert.Equal("A1 1,A2 3", Query(Sub2016, "select group_concat(LoanNumber || ' ' || LoanType) from LAR"))
            ' duplog.txt is read from the program folder, not the test folder.
            Dim log = File.ReadAllText(Path.Combine(Application.StartupPath, "duplog.txt"))
            Assert.Matches("^Duplicate loan number encountered: A1\r\nA1,,1,[^\n]*\r\nDuplicate loan number encountered: A2\r\nA2,,3,[^\n]*\r\n$", log)
        End Using
    End Sub

    ''' <summary>
    ''' The source holds two A1 records (types 1 and 3) and A2. Moving A1 alone under the new number
    ''' C9 moves only the type 1 record, with status 3, and leaves the type 3 A1 behind.
    ''' OnSubmission answers the "move more loans" question with Cancel.
    ''' </summary>
    <Fact>
    Public Sub Move_LARs_of_one_loan_under_a_new_number_leaves_a_second_record_of_that_number_in_the_source()
        Using folder As New TestFolder()
            MakeSubmission(folder, Sub2017)
            MakeSubmission(folder, Sub2016, "A1|20160301|1|NA|06|001|4001.00", "A1|20160302|3|NA|06|001|4001.00", "A2|20160303|1|NA|06|001|4001.00")
            Dim texts = OnSubmission(Sub2016, Driver.Choose(Function() Main.MoveLARsToolStripMenuItem),
                                     Driver.UseWindow(Of frmMoveLar)(Sub(form)
                                                                         form.radiobtnIndividualLoans.Checked = True
                                                                         form.cboSubmissionTo.Text = Sub2017
                                                                         form.txtOldLoanNumber.Text = "A1"
                                                                         form.txtNewLoanNumber.Text = "C9"
                                                                         Driver.Click(form.btnBegin)
                                                                     End Sub),
                                     Closed(Of frmMoveLar)())

            ' The two message boxes appear in this order.
            Assert.Equal("New loan number: C9 already exists.", texts(0))
            Assert.StartsWith("1 loan record was moved successfully.", texts(1))
            Assert.Equal("C9 1 3", Query(Sub2017, "select group_concat(LoanNumber || ' ' || LoanType || ' ' || Status) from LAR"))
            Assert.Equal("A1 3,A2 1", Query(Sub2016, "select group_concat(LoanNumber || ' ' || LoanType) from LAR"))
        End Using
    End Sub

    ''' <summary>
    ''' Only the template and Sub2016 are on file, so the move is refused with a single message. The
    ''' last step passes as soon as no frmMoveLar is shown, including when it never opened.
    ''' </summary>
    <Fact>
    Public Sub Move_LARs_with_one_submission_on_file_says_there_is_only_one_transmittal()
        Using folder As New TestFolder()
            folder.MakeDatabase("template", "template").Close()
            MakeSubmission(folder, Sub2016)
            Dim texts = OnSubmission(Sub2016, Driver.Choose(Function() Main.MoveLARsToolStripMenuItem),
                                     Function() Driver.Shown(Of frmMoveLar)() Is Nothing)

            Assert.Equal({"Cannot move LAR records.  There is only one transmittal."}, texts)
        End Using
    End Sub

    ''' <summary>
    ''' The first run leaves the field as the form opens it, App/Loan Type, and changes 1 to 3 with
    ''' an audit trail. A1 and A3 become type 3 with status 3, while A2 (type 2) keeps its type and
    ''' status 2.
    ''' </summary>
    <Fact>
    Public Sub Global_Modify_changes_the_field_on_the_chosen_loans_only()
        Using folder As New TestFolder()
            MakeSubmission(folder, Sub2016, "A1|20160301|1|NA|06|001|4001.00", "A2|20160302|2|NA|06|001|4001.00", "A3|20160303|1|NA|06|001|4001.00")
            OnSubmission(Sub2016, Driver.Choose(Function() Main.GlobalModifyToolStripMenuItem),
                         Driver.UseWindow(Of frmGlobalModify)(Sub(form)
                                                                  form.chkAuditTrail.Checked = True
                                                                  form.cboToValue.SelectedValue = "3"
                                                                  form.cboFromValue.SelectedValue = "1"
                                                                  Driver.Click(form.btnBegin)
                                                              End Sub),
                         Closed(Of frmGlobalModify)())

            Assert.Equal("A1 3 3 NA,A2 2 2 NA,A3 3 3 NA", Query(Sub2016, "select group_concat(LoanNumber || ' ' || LoanType || ' ' || Status || ' ' || MSA_Code) from LAR"))
            Dim trail = Spooled("HMDA Global Modify Audit Trail Report")
            Assert.Contains("Changing the  'App/Loan Type'  field to '3' where it contains  '1'", trail)
            Assert.Contains("CHANGED LAR RECORD: A3  PREVIOUS VALUE 1", trail)

            ' Blank ticked after a new value was typed stays ticked; blanked loans are marked for editing.
            OnSubmission(Sub2016, Driver.Choose(Function() Main.GlobalModifyToolStripMenuItem),
                         Driver.UseWindow(Of frmGlobalModify)(Sub(form)
                                                                  ' The second run picks State_Code, types 07, then
                                                                  ' ticks Blank and all records. Every loan, A2
                                                                  ' included, ends with an empty State_Code, shown by
                                                                  ' the two spaces in "A1  3", and status 3.
                                                                  form.cboFieldType.SelectedValue = "State_Code"
                                                                  form.txtToValue.Text = "07"
                                                                  form.chkBlank.Checked = True
                                                                  form.chkAllRecord.Checked = True
                                                                  Assert.True(form.chkBlank.Checked)
                                                                  Driver.Click(form.btnBegin)
                                                              End Sub),
                         Closed(Of frmGlobalModify)())

            Assert.Equal("A1  3,A2  3,A3  3", Query(Sub2016, "select group_concat(LoanNumber || ' ' || State_Code || ' ' || Status) from LAR"))
        End Using
    End Sub

    ''' <summary>
    ''' A New Backup of Sub2016 is taken first. Once the backup grid shows a row, A2 is deleted
    ''' straight from the database file and Restore is clicked; OnSubmission answers the restore
    ''' question Yes.
    ''' </summary>
    <Fact>
    Public Sub A_restored_backup_brings_back_a_deleted_loan()
        Using folder As New TestFolder()
            MakeSubmission(folder, Sub2016, "A1|20160301|1|NA|06|001|4001.00", "A2|20160302|1|NA|06|001|4001.00")
            Dim texts = OnSubmission(Sub2016, Driver.Choose(Function() Main.BackupMaintenanceToolStripMenuItem),
                                     NewBackup(), BackUpOf(Sub2016),
                                     Function()
                                         Dim manager = Driver.Shown(Of frmBackupMaintenance)()
                                         If manager Is Nothing OrElse manager.dgBackup.Rows.Count = 0 Then Return False
                                         ' Query opens data/Sub2016.sdf relative to the current
                                         ' directory, which is the test folder.
                                         Query(Sub2016, "delete from LAR where LoanNumber = 'A2'")
                                         Return Driver.Click(manager.btnRestore)
                                     End Function,
                                     Driver.UseWindow(Of frmBackupMaintenance)(Sub(manager) Driver.Click(manager.btnCancel)),
                                     Closed(Of frmBackupMaintenance)())

            Assert.Equal("A1,A2", Query(Sub2016, "select group_concat(LoanNumber) from LAR"))
            Assert.Equal("Backup was successfully restored.", texts.Last())
            ' Exactly one backup file lands in Autobackup under the test folder, named after the
            ' submission with fourteen digits and the .mbk extension.
            Assert.Matches("^" & Sub2016 & "-\d{14}\.mbk$", Path.GetFileName(Directory.GetFiles(Path.Combine(folder.Root, "Autobackup")).Single()))
        End Using
    End Sub

    ''' <summary>
    ''' The backup folder is set to a path under the plain file afile, so it cannot be made as a
    ''' folder, and New Backup refuses it with the one message asserted. options.cfg and
    ''' classDESApp.Folders outlive the test, so Finally cleans them up.
    ''' </summary>
    <Fact>
    Public Sub A_backup_folder_that_cannot_be_made_is_refused_by_New_Backup()
        Dim optionsFile = Path.Combine(Application.StartupPath, "options.cfg")
        Using folder As New TestFolder()
            MakeSubmission(folder, Sub2016)
            File.WriteAllText(Path.Combine(folder.Root, "afile"), "")
            Dim unusable = Path.Combine(folder.Root, "afile", "backups")
            Try
                Dim texts = OnSubmission(Sub2016, Driver.Choose(Function() Main.HMDAConfigurationOptionsToolStripMenuItem),
                                         Driver.UseWindow(Of Global.HMDA.frmConfigOptions)(Sub(options)
                                                                                               options.txtAutobackDir.Text = unusable
                                                                                               Driver.Click(options.btnOK)
                                                                                           End Sub),
                                         Driver.Choose(Function() Main.BackupMaintenanceToolStripMenuItem),
                                         NewBackup(), BackUpOf(Sub2016),
                                         Closed(Of frmBackup)())

                ' The message joins "The export location", the path with a trailing separator, a
                ' newline and " is not valid.", with no space after "location".
                Assert.Equal({"The export location" & unusable & Path.DirectorySeparatorChar & Environment.NewLine & " is not valid."}, texts)
            Finally
                File.Delete(optionsFile)
                classDESApp.Folders.Clear()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' A1's action date is in 2016 and A2's is in 2017. Year-End makes Sub2017 with a copy of the
    ''' sheet for year 2017 and status 3. It moves A2 there with status 3, leaves A1 behind and
    ''' prints an audit trail.
    ''' </summary>
    <Fact>
    Public Sub Year_end_creates_next_years_transmittal_moves_its_loans_and_prints_the_audit_trail()
        Using folder As New TestFolder()
            folder.MakeDatabase("template", "template").Close()
            MakeSubmission(folder, Sub2016, "A1|20161105|1|NA|06|001|4001.00", "A2|20170110|2|NA|06|001|4001.00")
            ' The menu item Edit > Year-End is disabled in frmMain's designer and nothing enables it:
            ' the form is shown as its menu handler shows it, on the submission opened as Open does.
            classDESApp.submission = New classSubmission()
            classDESApp.submission.Load(Sub2016)
            Dim form As New frmYearEnd
            ' Driver.Show runs the steps on this form directly, with no Open step: click Begin,
            ' then wait for the form to close.
            Driver.Show(form, {Function() Driver.Click(form.btnBegin), Closed(Of frmYearEnd)()})

            Assert.Equal("1234567890 7 2017 First Test Bank 3", Query(Sub2017, "select RespID || ' ' || AgcyCode || ' ' || actvYear || ' ' || InstName || ' ' || Status from Transmittal"))
            Assert.Equal("A2 2 3", Query(Sub2017, "select group_concat(LoanNumber || ' ' || LoanType || ' ' || Status) from LAR"))
            Assert.Equal("A1", Query(Sub2016, "select group_concat(LoanNumber) from LAR"))
            Dim trail = Spooled("HMDA Year-End Audit Trail Report")
            Assert.Contains("LAR records moved to " & Sub2017, trail)
            Assert.Contains("LAR records left in " & Sub2016 & ": 1", trail)
        End Using
    End Sub

    ''' <summary>
    ''' Makes data/name.sdf with its transmittal sheet and loans given as "number|action date|loan
    ''' type|MSA|state|county|tract" (status 2).
    ''' </summary>
    Private Shared Sub MakeSubmission(ByVal folder As TestFolder, ByVal name As String, ByVal ParamArray loans As String())
        ' The name gives the sheet's RespID, AgcyCode and year; for example "1234567890-7-2017"
        ' gives 1234567890, 7 and 2017. Only the first three parts are used.
        Dim parts = name.Split("-"c)
        Using cn = folder.MakeDatabase(name, "template")
            TestFolder.Execute(cn, "insert into Transmittal (RespID, AgcyCode, actvYear, InstName) values (?, ?, ?, ?)", parts(0), parts(1), parts(2), "First Test Bank")
            For Each loan In loans
                ' Each loan splits on "|" into seven values, bound in order to the seven ?
                ' markers. Status is always the literal '2', so a utility that touches a loan
                ' shows up as a status change.
                TestFolder.Execute(cn, "insert into LAR (LoanNumber, ActionDate, LoanType, MSA_Code, State_Code, County_Code, Tract_Code, Status) values (?, ?, ?, ?, ?, ?, ?, '2')", loan.Split("|"c).Cast(Of Object)().ToArray())
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Starts the program, opens the submission name and takes the steps; returns the texts of the
    ''' message boxes (a question about restoring is answered Yes, another about moving more loans
    ''' Cancel, the rest OK).
    ''' </summary>
    Private Shared Function OnSubmission(ByVal name As String, ByVal ParamArray steps As Func(Of Boolean)()) As List(Of String)
        ' The Open step comes first, then the caller's steps. Answers are checked in order: the
        ' restore question gets Yes, "move more loans" gets Cancel, and anything else gets OK.
        Return Driver.Start({Driver.Open(name)}.Concat(steps).ToArray(),
                            Function(text) If(text.StartsWith("Are you sure you want to restore"), DialogResult.Yes,
                                              If(text.Contains("Do you want to move more loans?"), DialogResult.Cancel, DialogResult.OK)))
    End Function

    ''' <summary>A step: waits until no window of type T is on screen.</summary>
    Private Shared Function Closed(Of T As Form)() As Func(Of Boolean)
        ' Also passes at once when the window was never shown.
        Return Function() Driver.Shown(Of T)() Is Nothing
    End Function

    ''' <summary>A step: New Backup in Backup and Restore.</summary>
    Private Shared Function NewBackup() As Func(Of Boolean)
        Return Driver.UseWindow(Of frmBackupMaintenance)(Sub(manager) Driver.Click(manager.btnBackup))
    End Function

    ''' <summary>A step: Backup of the submission name in New Backup.</summary>
    Private Shared Function BackUpOf(ByVal name As String) As Func(Of Boolean)
        Return Driver.UseWindow(Of frmBackup)(Sub(backup)
                                                  ' The name must already be an item of the list box
                                                  ' for the selection to take.
                                                  backup.lbSubmissions.SelectedItem = name
                                                  Driver.Click(backup.btnBackup)
                                              End Sub)
    End Function

    Private Shared Function Query(ByVal name As String, ByVal sql As String) As Object
        ' The path is relative to the current directory, which TestFolder sets to its Root, so it
        ' is valid only inside a TestFolder's Using block.
        Using cn As New SqlCeConnection("Data Source=" & Path.Combine("data", name & ".sdf"))
            cn.Open()
            Return TestFolder.Execute(cn, sql)
        End Using
    End Function

    ''' <summary>The text of the newest audit trail "printed" (spooled as a PDF) under that name.</summary>
    Private Shared Function Spooled(ByVal name As String) As String
        Dim spool = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "spool")
        ' The spool folder sits next to the test binaries, not in the test folder, so reports from
        ' earlier tests remain. The newest matching file by last write time is read, and Last
        ' throws if there is none.
        Return File.ReadAllText(Directory.GetFiles(spool, name & "-*.pdf").OrderBy(Function(f) File.GetLastWriteTimeUtc(f)).Last())
    End Function

End Class
