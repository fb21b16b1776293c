Imports HMDA
Imports COMMON

''' <summary>
''' The utilities of the Edit and Utilities menus, each run through its form as the menu opens it,
''' on submissions made in a test folder.
''' </summary>
Public Class UtilityTests

    Private Const Sub2016 As String = "1234567890-7-2016"
    Private Const Sub2017 As String = "1234567890-7-2017"

    <Fact>
    Public Sub Batch_MSA_fills_the_MSA_of_a_loan_from_the_census_and_prints_the_audit_trail()
        Using folder As New TestFolder()
            Using census = folder.MakeDatabase("CENSUS", "census")
                TestFolder.Execute(census, "insert into Census (Year, State_Code, County_Code, MSA_Code, Tract_Code) values (?, ?, ?, ?, ?)", "2016", "06", "001", "41860", "4001.00")
            End Using
            MakeSubmission(folder, Sub2016, "A1|20160301|1|NA|06|001|4001.00", "A2|20160302|1|NA|06|001|9999.99")
            Dim form As New frmBatchMSA
            form.chkAuditTrail.Checked = True
            Drive(form, Function() Clicked(form.btnBegin))

            Assert.Equal("A1 41860 3,A2 NA 2", Query(Sub2016, "select group_concat(LoanNumber || ' ' || MSA_Code || ' ' || Status) from LAR"))
            Assert.Contains("CHANGED LAR RECORD: A1  PREVIOUS MSA/MD VALUE = NA   NEW MSA/MD VALUE = 41860", Spooled("HMDA Batch MSA_MD Audit Trail Report"))
        End Using
    End Sub

    <Fact>
    Public Sub Move_LARs_moves_the_loans_of_the_year_into_the_target()
        Using folder As New TestFolder()
            MakeSubmission(folder, Sub2017)
            MakeSubmission(folder, Sub2016, "A1|20160301|1|NA|06|001|4001.00", "A2|20161201|1|NA|06|001|4001.00", "A3|20170105|1|NA|06|001|4001.00")
            Dim form As New frmMoveLar
            Drive(form, Function()
                            form.cboSubmissionTo.Text = Sub2017
                            Return Clicked(form.btnBegin)
                        End Function)

            Assert.Equal("A1 3,A2 3", Query(Sub2017, "select group_concat(LoanNumber || ' ' || Status) from LAR"))
            Assert.Equal("A3", Query(Sub2016, "select group_concat(LoanNumber) from LAR"))
        End Using
    End Sub

    <Fact>
    Public Sub Move_LARs_logs_a_duplicate_loan_number_and_leaves_it_in_the_source()
        Using folder As New TestFolder()
            MakeSubmission(folder, Sub2017, "A1|20160101|4|NA|06|001|4001.00")
            MakeSubmission(folder, Sub2016, "A1|20160301|1|NA|06|001|4001.00", "A2|20161201|1|NA|06|001|4001.00")
            Dim form As New frmMoveLar
            Drive(form, Function()
                            form.cboSubmissionTo.Text = Sub2017
                            Return Clicked(form.btnBegin)
                        End Function,
                        Function() Application.OpenForms.OfType(Of frmMoveLarMsg)().Any() AndAlso Clicked(Global.HMDA.My.MyProject.Forms.frmMoveLarMsg.btnYes))

            Assert.Equal("A1 4,A2 1", Query(Sub2017, "select group_concat(LoanNumber || ' ' || LoanType) from LAR"))
            Assert.Equal("A1", Query(Sub2016, "select group_concat(LoanNumber) from LAR"))
            Dim log = File.ReadAllText(Path.Combine(Application.StartupPath, "duplog.txt"))
            Assert.Matches("^Duplicate loan number encountered: A1\r\nA1,,1,[^\n]*\r\n$", log)
        End Using
    End Sub

    <Fact>
    Public Sub Global_Modify_changes_the_field_on_the_chosen_loans_only()
        Using folder As New TestFolder()
            MakeSubmission(folder, Sub2016, "A1|20160301|1|NA|06|001|4001.00", "A2|20160302|2|NA|06|001|4001.00", "A3|20160303|1|NA|06|001|4001.00")
            Dim form As New frmGlobalModify
            Drive(form, Function()
                            form.chkAuditTrail.Checked = True
                            form.cboToValue.SelectedValue = "3"
                            form.cboFromValue.SelectedValue = "1"
                            Return Clicked(form.btnBegin)
                        End Function)

            Assert.Equal("A1 3 3 NA,A2 2 2 NA,A3 3 3 NA", Query(Sub2016, "select group_concat(LoanNumber || ' ' || LoanType || ' ' || Status || ' ' || MSA_Code) from LAR"))
            Dim trail = Spooled("HMDA Global Modify Audit Trail Report")
            Assert.Contains("Changing the  'App/Loan Type'  field to '3' where it contains  '1'", trail)
            Assert.Contains("CHANGED LAR RECORD: A3  PREVIOUS VALUE 1", trail)
        End Using
    End Sub

    <Fact>
    Public Sub A_restored_backup_brings_back_a_deleted_loan()
        Using folder As New TestFolder()
            MakeSubmission(folder, Sub2016, "A1|20160301|1|NA|06|001|4001.00", "A2|20160302|1|NA|06|001|4001.00")
            Dim form As New frmBackupMaintenance
            Drive(form,
                  Function() Clicked(form.btnBackup),
                  Function()
                      Dim backup = Global.HMDA.My.MyProject.Forms.frmBackup
                      If Not backup.Visible OrElse backup.lbSubmissions.Items.Count = 0 Then Return False
                      backup.lbSubmissions.SelectedItem = Sub2016
                      Return Clicked(backup.btnBackup)
                  End Function,
                  Function()
                      If form.dgBackup.Rows.Count = 0 Then Return False
                      Query(Sub2016, "delete from LAR where LoanNumber = 'A2'")
                      form.dgBackup.CurrentCell = form.dgBackup.Rows(0).Cells(0)
                      Return Clicked(form.btnRestore)
                  End Function,
                  Function() Clicked(form.btnCancel))

            Assert.Equal("A1,A2", Query(Sub2016, "select group_concat(LoanNumber) from LAR"))
            Assert.Matches("^" & Sub2016 & "-\d{14}\.mbk$", Path.GetFileName(Directory.GetFiles(classDESApp.strAutobackDir).Single()))
        End Using
    End Sub

    <Fact>
    Public Sub Year_end_creates_next_years_transmittal_moves_its_loans_and_prints_the_audit_trail()
        Using folder As New TestFolder()
            folder.MakeDatabase("template", "template").Close()
            MakeSubmission(folder, Sub2016, "A1|20161105|1|NA|06|001|4001.00", "A2|20170110|2|NA|06|001|4001.00")
            Dim form As New frmYearEnd
            Drive(form, Function() Clicked(form.btnBegin))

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
    ''' type|MSA|state|county|tract" (status 2), and opens it as the submission manager does.
    ''' </summary>
    Private Shared Sub MakeSubmission(ByVal folder As TestFolder, ByVal name As String, ByVal ParamArray loans As String())
        Dim parts = name.Split("-"c)
        Using cn = folder.MakeDatabase(name, "template")
            TestFolder.Execute(cn, "insert into Transmittal (RespID, AgcyCode, actvYear, InstName) values (?, ?, ?, ?)", parts(0), parts(1), parts(2), "First Test Bank")
            For Each loan In loans
                TestFolder.Execute(cn, "insert into LAR (LoanNumber, ActionDate, LoanType, MSA_Code, State_Code, County_Code, Tract_Code, Status) values (?, ?, ?, ?, ?, ?, ?, '2')", loan.Split("|"c).Cast(Of Object)().ToArray())
            Next
        End Using
        classDESApp.submission = New classSubmission()
        classDESApp.submission.Load(name)
    End Sub

    ''' <summary>Clicks the button from the message loop, not inside the tick: Mono's timer doesn't tick again while its handler runs.</summary>
    Private Shared Function Clicked(ByVal button As Button) As Boolean
        button.BeginInvoke(New MethodInvoker(AddressOf button.PerformClick))
        Return True
    End Function

    Private Shared Function Query(ByVal name As String, ByVal sql As String) As Object
        Using cn As New SqlCeConnection("Data Source=" & Path.Combine("data", name & ".sdf"))
            cn.Open()
            Return TestFolder.Execute(cn, sql)
        End Using
    End Function

    ''' <summary>The text of the newest audit trail "printed" (spooled as a PDF) under that name.</summary>
    Private Shared Function Spooled(ByVal name As String) As String
        Dim spool = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "spool")
        Return File.ReadAllText(Directory.GetFiles(spool, name & "-*.pdf").OrderBy(Function(f) File.GetLastWriteTimeUtc(f)).Last())
    End Function

    ''' <summary>
    ''' Runs form as the menu shows it. Each tick of a timer answers the message box that is up
    ''' (Yes when it asks, else it closes it) or else tries the next step, which returns False
    ''' while its window is not ready yet. The forms close themselves when their run ends; after
    ''' 30 seconds whatever is still open is closed, so nothing is left waiting.
    ''' </summary>
    Private Shared Sub Drive(ByVal form As Form, ByVal ParamArray steps As Func(Of Boolean)())
        Dim nextStep = 0, ticks = 0
        Dim watch As New Timer With {.Interval = 100}
        AddHandler watch.Tick,
            Sub()
                ticks += 1
                Dim open = Application.OpenForms.Cast(Of Form)().ToArray()
                Dim box = open.FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                If ticks > 300 Then
                    watch.Stop()
                    For Each f In open.Reverse()
                        f.Close()
                    Next
                ElseIf box IsNot Nothing Then
                    Dim yes = box.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Yes")
                    If yes IsNot Nothing Then yes.PerformClick() Else box.Close()
                ElseIf nextStep < steps.Length Then
                    Dim current = nextStep
                    nextStep += 1
                    If Not steps(current)() Then nextStep = current
                End If
            End Sub
        watch.Start()
        Application.Run(form)
        watch.Stop()
        Assert.True(ticks <= 300, "the form was still open after 30 seconds")
    End Sub

End Class
