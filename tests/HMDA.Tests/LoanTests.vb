Imports System.Reflection
Imports HMDA
Imports COMMON

Public Class LoanTests

    ''' <summary>
    ''' This is the same submission name as in ImportTests, built from the Transmittal row inserted
    ''' below.
    ''' </summary>
    Private Const Bank As String = "1234567890-7-2016"

    ''' <summary>
    ''' Makes the submission Bank holding these loans (in this entry order), with the tests' census
    ''' (TestFolder.MakeCensus).
    ''' </summary>
    Private Shared Sub MakeData(ByVal folder As TestFolder, ByVal ParamArray loans() As String)
        ' The census is made first. The county picker test reads its names for state 06, county
        ' 001 and MSA 41860.
        folder.MakeCensus()
        Using submission = folder.MakeDatabase(Bank, "template")
            TestFolder.Execute(submission, "insert into Transmittal (RespID, AgcyCode, actvYear, InstName) values ('1234567890', '7', '2016', 'First Test Bank')")
            For Each loan In loans
                ' Every loan gets the same complete record and only the number varies. The codes
                ' and geography match what Enter types, and entry order follows the order of the
                ' loans argument.
                TestFolder.Execute(submission, "insert into LAR (LoanNumber, AppReceivedDate, LoanType, PropertyType, LoanPurpose, OwnerOccupancy, LoanAmount, Preapproval, ActionType, ActionDate, MSA_Code, State_Code, County_Code, Tract_Code, AppEthnicity, CoAppEthnicity, AppRace1, CoAppRace1, AppSex, CoAppSex, ApplicantIncome, PurchaserType, RateSpread, HOEPAStatus, lienStatus) values (?, '20160115', '1', '1', '1', '1', '00200', '3', '1', '20160301', '41860', '06', '001', '4001.00', '2', '5', '5', '8', '1', '5', '0100', '0', 'NA', '2', '1')", loan)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Starts the program on the submission Bank (with these loans), opens the loan screen with
    ''' that front page button and takes the steps; returns the texts of the message boxes
    ''' (answered by answer, else OK).
    ''' </summary>
    Private Shared Function OnScreen(ByVal button As Func(Of frmFrontPage, Button), ByVal steps As Func(Of Boolean)(), Optional ByVal answer As Func(Of String, DialogResult) = Nothing) As List(Of String)
        ' The submission is opened first, then Driver.Choose presses the front page button that
        ' opens the loan screen. The caller's steps run after that.
        Dim all As New List(Of Func(Of Boolean)) From {Driver.Open(Bank), Driver.Choose(Function() button(Driver.Forms.frmFrontPage))}
        all.AddRange(steps)
        Return Driver.Start(all.ToArray(), answer)
    End Function

    ''' <summary>A step on the loan screen.</summary>
    Private Shared Function Use(ByVal action As Action(Of frmLoan)) As Func(Of Boolean)
        ' The window type of the step is inferred from the action as frmLoan.
        Return Driver.UseWindow(action)
    End Function

    ''' <summary>A step: clicks an item of the loan screen (a dialog it opens is met by the next step).</summary>
    Private Shared Function Press(ByVal item As Func(Of frmLoan, Object)) As Func(Of Boolean)
        ' The loan screen is looked up again when the step runs, so the item clicked belongs to
        ' the screen shown at that moment. The step's result is false until that screen exists.
        Return Function() Driver.Shown(Of frmLoan)() IsNot Nothing AndAlso Driver.Click(item(Driver.Shown(Of frmLoan)()))
    End Function

    Private Shared Function Stored(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        ' The path is relative, so it resolves against the current directory, unlike
        ' ImportTests.Loans, which roots it at folder.Root.
        Using cn As New SqlCeConnection("Data Source=" & Path.Combine("data", Bank & ".sdf"))
            cn.Open()
            ' Each query here yields one value: a string, or a Long for count(*), as the tests
            ' compare it.
            Return TestFolder.Execute(cn, sql, values)
        End Using
    End Function

    ''' <summary>Types a loan that passes every edit check.</summary>
    Private Shared Sub Enter(ByVal form As frmLoan, ByVal number As String)
        With form
            .txtLoanNumber.Text = number
            ' Dates are typed as month, day, year. The Add test shows 01152016 stored as 20160115.
            .txtLoanDate.Text = "01152016"
            ' All ten of these lists take code 1.
            For Each cbo In { .cboLoanType, .cboPropertyType, .cboPurpose, .cboOccupancy, .cboActionType, .cboAppEth, .cboAppRace1, .cboAppSex, .cboHoepa, .cboLien}
                cbo.SelectedValue = "1"
            Next
            ' Preapproval 3 and the co-applicant codes 5, 8 and 5, with purchaser 0, are the same
            ' codes MakeData stores.
            .cboPreapproval.SelectedValue = "3"
            .cboCoAppEth.SelectedValue = "5"
            .cboCoAppRace1.SelectedValue = "8"
            .cboCoAppSex.SelectedValue = "5"
            .cboPurchaserType.SelectedValue = "0"
            .txtLoanAmount.Text = "250"
            .txtActionDate.Text = "03012016"
            ' The geography matches the census and the MakeData row: MSA 41860, state 06, county
            ' 001, tract 4001.00.
            .txtMSA.Text = "41860"
            .txtState.Text = "06"
            .txtCounty.Text = "001"
            .txtTract.Text = "4001.00"
            .txtIncome.Text = "85"
            .txtRateSpread.Text = "NA"
        End With
    End Sub

    <Fact>
    Public Sub Add_stores_each_new_loan_and_clears_the_screen_for_the_next()
        Using folder As New TestFolder()
            MakeData(folder)
            Dim count As String = Nothing
            OnScreen(Function(page) page.btnAddLAR,
                     {Use(Sub(form)
                              Enter(form, "NEW-1")
                              form.tbsiSave.PerformClick()
                              ' After a save the screen is emptied: a blank number and no action
                              ' type selected, which is index -1.
                              Assert.Equal("", form.txtLoanNumber.Text)
                              Assert.Equal(-1, form.cboActionType.SelectedIndex)
                              Enter(form, "NEW-2")
                              ' The second loan differs only in action type 3, which shows up in
                              ' its stored row.
                              form.cboActionType.SelectedValue = "3"
                              form.tbsiSave.PerformClick()
                              ' The count label is read inside the step, while the program is
                              ' still running.
                              count = Driver.Forms.frmMain.lblLARCountTxt.Text
                          End Sub)})
            Assert.Equal("2", count)
            ' Values are stored padded: amount 250 becomes 00250, income 85 becomes 0085, and the
            ' date 01152016 becomes 20160115. Both loans are saved with status 3.
            Assert.Equal("NEW-1|20160115|00250|1|20160301|0085|NA|3;NEW-2|20160115|00250|3|20160301|0085|NA|3",
                         Stored("select group_concat(LoanNumber || '|' || AppReceivedDate || '|' || LoanAmount || '|' || ActionType || '|' || ActionDate || '|' || ApplicantIncome || '|' || RateSpread || '|' || Status, ';') from LAR"))
        End Using
    End Sub

    <Fact>
    Public Sub A_new_loan_with_a_number_on_file_is_refused_even_the_blank_number()
        Using folder As New TestFolder()
            MakeData(folder)
            ' Save on the empty screen, twice.
            Dim texts = OnScreen(Function(page) page.btnAddLAR, {Press(Function(form) form.tbsiSave), Press(Function(form) form.tbsiSave)})
            Assert.Equal({"Loan number  is already in this submission."}, texts)
            ' Only the first, blank-numbered loan was stored.
            Assert.Equal(1L, Stored("select count(*) from LAR"))
        End Using
    End Sub

    <Fact>
    Public Sub Update_stores_the_changed_field_and_refuses_a_number_already_on_file()
        Using folder As New TestFolder()
            MakeData(folder, "A", "B")
            Dim changed As Boolean
            Dim texts = OnScreen(Function(page) page.btnUpdateLAR,
                                 {Use(Sub(form)
                                          Assert.Equal("A", form.txtLoanNumber.Text)
                                          form.txtLoanAmount.Text = "300"
                                          ' FormChanged turns true on the edit and false again
                                          ' once the save has stored it.
                                          Assert.True(form.FormChanged)
                                          form.tbsiSave.PerformClick()
                                          Assert.False(form.FormChanged)
                                          ' B is already on file, so the next save is refused.
                                          form.txtLoanNumber.Text = "B"
                                      End Sub),
                                  Press(Function(form) form.tbsiSave),
                                  Use(Sub(form) changed = form.FormChanged)})
            ' texts(0) is the refusal message shown for the duplicate number B.
            Assert.Equal("Loan number B is already in this submission.", texts(0))
            ' The refused save leaves the changes on the screen still marked as unsaved.
            Assert.True(changed)
            ' The new amount 300 is stored padded as 00300.
            Assert.Equal("00300", Stored("select LoanAmount from LAR where LoanNumber = 'A'"))
            Assert.Equal(2L, Stored("select count(*) from LAR"))
        End Using
    End Sub

    <Fact>
    Public Sub Delete_removes_the_loan_after_confirmation_and_shows_the_next()
        Using folder As New TestFolder()
            MakeData(folder, "A", "B", "C")
            Dim shown As String = Nothing
            ' The screen opens on A, and Next moves it to B. Only the question "Delete loan B?" is
            ' answered Yes.
            OnScreen(Function(page) page.btnDeleteLAR,
                     {Use(Sub(form) form.tbsiNext.PerformClick()),
                      Press(Function(form) form.tbsiDelete),
                      Use(Sub(form) shown = form.txtLoanNumber.Text & " " & Driver.Forms.frmMain.lblRecNumber.Text)},
                     Function(text) If(text = "Delete loan B?", DialogResult.Yes, DialogResult.No))
            ' With B gone, the screen shows C as the second of the two loans left.
            Assert.Equal("C 2 of 2", shown)
            Assert.Equal("A;C", Stored("select group_concat(LoanNumber, ';') from LAR"))
        End Using
    End Sub

    <Fact>
    Public Sub Next_and_previous_step_through_the_loans()
        Using folder As New TestFolder()
            MakeData(folder, "A", "B", "C")
            OnScreen(Function(page) page.btnUpdateLAR,
                     {Use(Sub(form)
                              ' Prev is disabled on the first loan, and Next is disabled on the
                              ' last.
                              Assert.False(form.tbsiPrev.Enabled)
                              form.tbsiNext.PerformClick()
                              form.tbsiNext.PerformClick()
                              Assert.Equal("C", form.txtLoanNumber.Text)
                              Assert.False(form.tbsiNext.Enabled)
                              form.tbsiPrev.PerformClick()
                              Assert.Equal("B", form.txtLoanNumber.Text)
                              ' The record label counts from 1: B is the second of three.
                              Assert.Equal("2 of 3", Driver.Forms.frmMain.lblRecNumber.Text)
                          End Sub)})
        End Using
    End Sub

    <Fact>
    Public Sub Find_moves_to_the_loan_of_that_number_and_reports_a_number_not_on_file()
        Using folder As New TestFolder()
            MakeData(folder, "A-1", "B-2", "C-3")
            Dim found As String = Nothing, last As String = Nothing
            Dim texts = OnScreen(Function(page) page.btnUpdateLAR,
                                 {Press(Function(form) form.tbsiFind),
                                  Driver.UseWindow(Of frmFindLoan)(Sub(find)
                                                                       ' The lower-case "b-2" finds B-2, so the search
                                                                       ' ignores case.
                                                                       find.txtLoanNumber.Text = "b-2"
                                                                       find.btnFind.PerformClick()
                                                                       found = Driver.Forms.frmLoan.txtLoanNumber.Text
                                                                       find.txtLoanNumber.Text = "Z-9"
                                                                       ' The failing search goes through Driver.Click, and
                                                                       ' its "Loan not found." box is the only text
                                                                       ' collected.
                                                                       Driver.Click(find.btnFind)
                                                                   End Sub),
                                  Driver.UseWindow(Of frmFindLoan)(Sub(find) Driver.Click(find.btnOk)),
                                  Function() Driver.Shown(Of frmFindLoan)() Is Nothing,
                                  Use(Sub(form) last = form.txtLoanNumber.Text)})
            Assert.Equal("B-2", found)
            Assert.Equal({"Loan not found."}, texts)
            ' After the failed search the screen stays on B-2.
            Assert.Equal("B-2", last)
        End Using
    End Sub

    <Fact>
    Public Sub Sort_by_loan_number_lists_the_loans_in_that_order()
        Using folder As New TestFolder()
            ' Loans are entered in the order C, A, B, so the screen opens on C.
            MakeData(folder, "C", "A", "B")
            Dim shown As String() = Nothing
            OnScreen(Function(page) page.btnUpdateLAR,
                     {Press(Function(form) form.tbsiSort),
                      Driver.UseWindow(Of frmSort)(Sub(sort)
                                                       sort.rbtnlLoanNumber.Checked = True
                                                       Driver.Click(sort.btnOK)
                                                   End Sub),
                      Function() Driver.Shown(Of frmSort)() Is Nothing,
                      Use(Sub(form) shown = form.LoanNums.Concat({form.txtLoanNumber.Text, Driver.Forms.frmMain.lblRecNumber.Text, Driver.Forms.frmMain.lblSortBy.Text}).ToArray())})
            ' After sorting, LoanNums reads A, B, C. The screen stays on C, which is now 3 of 3.
            Assert.Equal({"A", "B", "C", "C", "3 of 3", "Loan Number Order"}, shown)
        End Using
    End Sub

    <Fact>
    Public Sub Edit_check_lists_the_codes_of_the_loan_on_the_screen()
        Using folder As New TestFolder()
            MakeData(folder)
            Dim listed As New List(Of String)
            ' This step joins the first cell of each error row with spaces, then closes the
            ' window. It is reused for both checks.
            Dim read = Driver.UseWindow(Of frmEditError)(Sub(errors)
                                                             listed.Add(String.Join(" ", From row In errors.dgvErrorMessage.Rows.Cast(Of DataGridViewRow)() Select CStr(row.Cells(0).Value)))
                                                             Driver.Click(errors.btnOK)
                                                         End Sub)
            OnScreen(Function(page) page.btnAddLAR,
                     {Use(Sub(form) Enter(form, "NEW-1")),
                      Press(Function(form) form.tbsiEdit),
                      read,
                      Function() Driver.Shown(Of frmEditError)() Is Nothing,
                      Use(Sub(form)
                              form.txtCounty.Text = "999"
                              form.txtLoanAmount.Text = "NA"
                              form.txtTract.Text = "12"
                          End Sub),
                      Press(Function(form) form.tbsiEdit),
                      read})
            ' The complete loan lists no codes. After county 999, amount NA and tract 12, the
            ' check lists S135 and V295.
            Assert.Equal({"", "S135 V295"}, listed)
        End Using
    End Sub

    <Fact>
    Public Sub A_loan_saved_unchanged_after_its_edit_check_keeps_the_codes_and_status_found()
        Using folder As New TestFolder()
            MakeData(folder, "A")
            Dim shown As New List(Of String)
            OnScreen(Function(page) page.btnUpdateLAR,
                     {Use(Sub(form) form.txtCounty.Text = "999"),
                      Press(Function(form) form.tbsiEdit),
                      Driver.UseWindow(Of frmEditError)(Sub(errors) Driver.Click(errors.btnOK)),
                      Function() Driver.Shown(Of frmEditError)() Is Nothing,
                      Use(Sub(form)
                              form.tbsiSave.PerformClick()
                              ' The screen status and the stored Status and ValidityEditCodes are
                              ' recorded together.
                              shown.Add(form.lblStatus.Text & "|" & CStr(Stored("select Status || '|' || ValidityEditCodes from LAR")))
                              ' A change after the check: incomplete again.
                              form.txtLoanAmount.Text = "300"
                              form.tbsiSave.PerformClick()
                              shown.Add(form.lblStatus.Text & "|" & CStr(Stored("select Status || '|' || ValidityEditCodes from LAR")))
                          End Sub)})
            ' A save right after the check keeps status 1 and V295, both on screen and stored.
            ' After a change, the save drops to status 3 with no codes.
            Assert.Equal({"1|1|V295", "3|3|"}, shown)
        End Using
    End Sub

    <Fact>
    Public Sub The_county_picker_fills_the_county_and_its_MSA_with_their_names()
        Using folder As New TestFolder()
            MakeData(folder)
            Dim shown As String() = Nothing
            OnScreen(Function(page) page.btnAddLAR,
                     {Use(Sub(form) form.txtState.Text = "06"),
                      Press(Function(form) form.btnCounty),
                      Driver.UseWindow(Of frmProbLocation)(Sub(picker)
                                                               ' The first location listed for state 06 is chosen.
                                                               picker.lstLocation.SelectedIndex = 0
                                                               Driver.Click(picker.btnOK)
                                                           End Sub),
                      Function() Driver.Shown(Of frmProbLocation)() Is Nothing,
                      Use(Sub(form) shown = {form.txtCounty.Text, form.txtMSA.Text, form.lblCountyName.Text, form.lblMsaName.Text})})
            ' The county and its MSA are filled in with their census names.
            Assert.Equal({"001", "41860", "Alameda", "San Francisco"}, shown)
        End Using
    End Sub

    <Fact>
    Public Sub Denial_reasons_are_open_only_for_action_taken_3_or_7()
        Using folder As New TestFolder()
            MakeData(folder)
            Dim open As New List(Of Boolean)
            OnScreen(Function(page) page.btnAddLAR,
                     {Use(Sub(form)
                              ' Of action types 1, 3, 6 and 7, only 3 and 7 should open the
                              ' reasons.
                              For Each action In {"1", "3", "6", "7"}
                                  form.cboActionType.SelectedValue = action
                                  ' A reason counts as open only if all three boxes are enabled.
                                  open.Add(form.cboDenialReason1.Enabled AndAlso form.cboDenialReason2.Enabled AndAlso form.cboDenialReason3.Enabled)
                              Next
                          End Sub)})
            Assert.Equal({False, True, False, True}, open)
        End Using
    End Sub

    <Fact>
    Public Sub The_amount_refuses_letters_other_than_NA()
        Using folder As New TestFolder()
            MakeData(folder)
            Dim refused As New List(Of Boolean)
            OnScreen(Function(page) page.btnAddLAR,
                     {Use(Sub(form)
                              ' The keys are x, -, 7, N and a.
                              For Each key In "x-7Na"
                                  ' A key typed into the box: its KeyPress event.
                                  Dim e As New KeyPressEventArgs(key)
                                  ' OnKeyPress is protected on Control, so it is invoked by
                                  ' reflection to run the box's KeyPress handling as if the key
                                  ' were typed. Handled set to true means the key was refused.
                                  GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.txtLoanAmount, {e})
                                  refused.Add(e.Handled)
                              Next
                          End Sub)})
            ' x and - are refused, while 7 and the letters N and a are accepted.
            Assert.Equal({True, True, False, False, False}, refused)
        End Using
    End Sub

End Class
