Imports System.Reflection
Imports HMDA
Imports COMMON

Public Class LoanTests

    ''' <summary>
    ''' Opens a submission holding these loans (in this entry order), with a census of one county
    ''' (06 001, Alameda) in MSA/MD 41860 with tract 4001.00.
    ''' </summary>
    Private Shared Sub OpenSubmission(ByVal folder As TestFolder, ByVal ParamArray loans() As String)
        Using census = folder.MakeDatabase("CENSUS", "census")
            TestFolder.Execute(census, "insert into MSA (MSA_Code, MSA_Name, Year) values ('41860', 'San Francisco', '2016')")
            TestFolder.Execute(census, "insert into State (State_Code, State_Name, Year) values ('06', 'California', '2016')")
            TestFolder.Execute(census, "insert into StateCountyMSANames values ('2016', '06', '001', '41860', 'Alameda', 'San Francisco')")
            TestFolder.Execute(census, "insert into Census values ('2016', '06', '001', '41860', '4001.00')")
        End Using
        Using submission = folder.MakeDatabase("1234567890-7-2016", "template")
            TestFolder.Execute(submission, "insert into Transmittal (RespID, AgcyCode, actvYear, InstName) values ('1234567890', '7', '2016', 'First Test Bank')")
            For Each loan In loans
                TestFolder.Execute(submission, "insert into LAR (LoanNumber, AppReceivedDate, LoanType, PropertyType, LoanPurpose, OwnerOccupancy, LoanAmount, Preapproval, ActionType, ActionDate, MSA_Code, State_Code, County_Code, Tract_Code, AppEthnicity, CoAppEthnicity, AppRace1, CoAppRace1, AppSex, CoAppSex, ApplicantIncome, PurchaserType, RateSpread, HOEPAStatus, lienStatus) values (?, '20160115', '1', '1', '1', '1', '00200', '3', '1', '20160301', '41860', '06', '001', '4001.00', '2', '5', '5', '8', '1', '5', '0100', '0', 'NA', '2', '1')", loan)
            Next
        End Using
        classDESApp.submission = New classSubmission
        classDESApp.submission.Load("1234567890-7-2016")
    End Sub

    ''' <summary>Shows the loan screen (the default instance, as the front page does) in that mode, uses it and closes it.</summary>
    Private Shared Sub OnScreen(ByVal mode As classDESApp.UserMode, ByVal use As Action(Of frmLoan))
        classDESApp.mode = mode
        Dim form = HMDA.My.MyProject.Forms.frmLoan
        form.Show()
        Try
            use(form)
        Finally
            form.Close()
            ' With its MDI parent, so that no closed screen is left in the next test's window list.
            HMDA.My.MyProject.Forms.frmMain = Nothing
        End Try
    End Sub

    ''' <summary>Raises an event of a control as a user would (the screen's MDI parent stays hidden here).</summary>
    Private Shared Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {e})
    End Sub

    ''' <summary>Runs action; each dialog it opens is handed to answer, message boxes by their title.</summary>
    Private Shared Sub WithDialogs(ByVal action As Action, ByVal answer As Action(Of Form))
        Dim busy As New List(Of Form)
        Dim watch As New Timer With {.Interval = 100}
        AddHandler watch.Tick,
            Sub()
                For Each open In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso Not busy.Contains(f)).ToArray()
                    busy.Add(open)
                    ' Posted, so that the timer is free again for a dialog the answer opens.
                    open.BeginInvoke(Sub() answer(open))
                Next
            End Sub
        watch.Start()
        action()
        watch.Stop()
    End Sub

    ''' <summary>Clicks the button of a message box.</summary>
    Private Shared Sub Press(ByVal box As Form, ByVal button As String)
        box.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = button).PerformClick()
    End Sub

    ''' <summary>Types a loan that passes every edit check.</summary>
    Private Shared Sub Enter(ByVal form As frmLoan, ByVal number As String)
        With form
            .txtLoanNumber.Text = number
            .txtLoanDate.Text = "01152016"
            For Each cbo In { .cboLoanType, .cboPropertyType, .cboPurpose, .cboOccupancy, .cboActionType, .cboAppEth, .cboAppRace1, .cboAppSex, .cboHoepa, .cboLien}
                cbo.SelectedValue = "1"
            Next
            .cboPreapproval.SelectedValue = "3"
            .cboCoAppEth.SelectedValue = "5"
            .cboCoAppRace1.SelectedValue = "8"
            .cboCoAppSex.SelectedValue = "5"
            .cboPurchaserType.SelectedValue = "0"
            .txtLoanAmount.Text = "250"
            .txtActionDate.Text = "03012016"
            .txtMSA.Text = "41860"
            .txtState.Text = "06"
            .txtCounty.Text = "001"
            .txtTract.Text = "4001.00"
            .txtIncome.Text = "85"
            .txtRateSpread.Text = "NA"
        End With
    End Sub

    Private Shared Function Stored(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Using cn = classDESApp.submission.Connect()
            Return TestFolder.Execute(cn, sql, values)
        End Using
    End Function

    <Fact>
    Public Sub Add_stores_each_new_loan_and_clears_the_screen_for_the_next()
        Using folder As New TestFolder()
            OpenSubmission(folder)
            OnScreen(classDESApp.UserMode.Add,
                Sub(form)
                    Enter(form, "NEW-1")
                    form.tbsiSave.PerformClick()
                    Assert.Equal("", form.txtLoanNumber.Text)
                    Assert.Equal(-1, form.cboActionType.SelectedIndex)
                    Enter(form, "NEW-2")
                    form.cboActionType.SelectedValue = "3"
                    form.tbsiSave.PerformClick()
                    Assert.Equal("2", HMDA.My.MyProject.Forms.frmMain.lblLARCountTxt.Text)
                End Sub)
            Assert.Equal("NEW-1|20160115|00250|1|20160301|0085|NA|3;NEW-2|20160115|00250|3|20160301|0085|NA|3",
                         Stored("select group_concat(LoanNumber || '|' || AppReceivedDate || '|' || LoanAmount || '|' || ActionType || '|' || ActionDate || '|' || ApplicantIncome || '|' || RateSpread || '|' || Status, ';') from LAR"))
        End Using
    End Sub

    <Fact>
    Public Sub Update_stores_the_changed_field_and_refuses_a_number_already_on_file()
        Using folder As New TestFolder()
            OpenSubmission(folder, "A", "B")
            OnScreen(classDESApp.UserMode.Update,
                Sub(form)
                    Assert.Equal("A", form.txtLoanNumber.Text)
                    form.txtLoanAmount.Text = "300"
                    Assert.True(form.FormChanged)
                    form.tbsiSave.PerformClick()
                    Assert.False(form.FormChanged)
                    form.txtLoanNumber.Text = "B"
                    WithDialogs(AddressOf form.tbsiSave.PerformClick, Sub(box) Press(box, "OK"))
                    Assert.True(form.FormChanged)
                End Sub)
            Assert.Equal("00300", Stored("select LoanAmount from LAR where LoanNumber = 'A'"))
            Assert.Equal(2L, Stored("select count(*) from LAR"))
        End Using
    End Sub

    <Fact>
    Public Sub Delete_removes_the_loan_after_confirmation_and_shows_the_next()
        Using folder As New TestFolder()
            OpenSubmission(folder, "A", "B", "C")
            OnScreen(classDESApp.UserMode.Delete,
                Sub(form)
                    form.tbsiNext.PerformClick()
                    WithDialogs(AddressOf form.tbsiDelete.PerformClick, Sub(box) Press(box, "Yes"))
                    Assert.Equal("C", form.txtLoanNumber.Text)
                    Assert.Equal("2 of 2", HMDA.My.MyProject.Forms.frmMain.lblRecNumber.Text)
                End Sub)
            Assert.Equal("A;C", Stored("select group_concat(LoanNumber, ';') from LAR"))
        End Using
    End Sub

    <Fact>
    Public Sub Next_and_previous_step_through_the_loans()
        Using folder As New TestFolder()
            OpenSubmission(folder, "A", "B", "C")
            OnScreen(classDESApp.UserMode.Update,
                Sub(form)
                    Assert.False(form.tbsiPrev.Enabled)
                    form.tbsiNext.PerformClick()
                    form.tbsiNext.PerformClick()
                    Assert.Equal("C", form.txtLoanNumber.Text)
                    Assert.False(form.tbsiNext.Enabled)
                    form.tbsiPrev.PerformClick()
                    Assert.Equal("B", form.txtLoanNumber.Text)
                    Assert.Equal("2 of 3", HMDA.My.MyProject.Forms.frmMain.lblRecNumber.Text)
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Find_moves_to_the_loan_of_that_number_and_reports_a_number_not_on_file()
        Using folder As New TestFolder()
            OpenSubmission(folder, "A-1", "B-2", "C-3")
            OnScreen(classDESApp.UserMode.Update,
                Sub(form)
                    Dim found As String = Nothing, notFound As String = Nothing
                    WithDialogs(AddressOf form.tbsiFind.PerformClick,
                        Sub(dialog)
                            If TypeOf dialog Is frmFindLoan Then
                                Dim find = DirectCast(dialog, frmFindLoan)
                                find.txtLoanNumber.Text = "b-2"
                                find.btnFind.PerformClick()
                                found = form.txtLoanNumber.Text
                                find.txtLoanNumber.Text = "Z-9"
                                find.btnFind.PerformClick()
                                find.btnOk.PerformClick()
                            Else
                                notFound = dialog.Text
                                Press(dialog, "OK")
                            End If
                        End Sub)
                    Assert.Equal("B-2", found)
                    Assert.Equal("M E S S A G E", notFound)
                    Assert.Equal("B-2", form.txtLoanNumber.Text)
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Sort_by_loan_number_lists_the_loans_in_that_order()
        Using folder As New TestFolder()
            OpenSubmission(folder, "C", "A", "B")
            OnScreen(classDESApp.UserMode.Update,
                Sub(form)
                    WithDialogs(AddressOf form.tbsiSort.PerformClick,
                        Sub(dialog)
                            DirectCast(dialog, frmSort).rbtnlLoanNumber.Checked = True
                            DirectCast(dialog, frmSort).btnOK.PerformClick()
                        End Sub)
                    Assert.Equal({"A", "B", "C"}, form.LoanNums)
                    Assert.Equal("C", form.txtLoanNumber.Text)
                    Assert.Equal("3 of 3", HMDA.My.MyProject.Forms.frmMain.lblRecNumber.Text)
                    Assert.Equal("Loan Number Order", HMDA.My.MyProject.Forms.frmMain.lblSortBy.Text)
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Edit_check_lists_the_codes_of_the_loan_on_the_screen()
        Using folder As New TestFolder()
            OpenSubmission(folder)
            OnScreen(classDESApp.UserMode.Add,
                Sub(form)
                    Dim listed As New List(Of String)
                    Dim check = Sub()
                                    listed.Clear()
                                    WithDialogs(AddressOf form.tbsiEdit.PerformClick,
                                        Sub(dialog)
                                            Dim errors = DirectCast(dialog, frmEditError)
                                            listed.AddRange(From row In errors.dgvErrorMessage.Rows.Cast(Of DataGridViewRow)() Select CStr(row.Cells(0).Value))
                                            errors.btnOK.PerformClick()
                                        End Sub)
                                End Sub
                    Enter(form, "NEW-1")
                    check()
                    Assert.Empty(listed)
                    form.txtCounty.Text = "999"
                    form.txtLoanAmount.Text = "NA"
                    form.txtTract.Text = "12"
                    check()
                    Assert.Equal({"S135", "V295"}, listed)
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub The_county_picker_fills_the_county_and_its_MSA_with_their_names()
        Using folder As New TestFolder()
            OpenSubmission(folder)
            OnScreen(classDESApp.UserMode.Add,
                Sub(form)
                    form.txtState.Text = "06"
                    WithDialogs(Sub() Raise(form.btnCounty, "OnClick", EventArgs.Empty),
                        Sub(dialog)
                            Dim picker = DirectCast(dialog, frmProbLocation)
                            picker.lstLocation.SelectedIndex = 0
                            picker.btnOK.PerformClick()
                        End Sub)
                    Assert.Equal({"001", "41860", "Alameda", "San Francisco"}, {form.txtCounty.Text, form.txtMSA.Text, form.lblCountyName.Text, form.lblMsaName.Text})
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub Denial_reasons_are_open_only_for_action_taken_3_or_7()
        Using folder As New TestFolder()
            OpenSubmission(folder)
            OnScreen(classDESApp.UserMode.Add,
                Sub(form)
                    Dim open = Function(action As String)
                                   form.cboActionType.SelectedValue = action
                                   Return form.cboDenialReason1.Enabled AndAlso form.cboDenialReason2.Enabled AndAlso form.cboDenialReason3.Enabled
                               End Function
                    Assert.Equal({False, True, False, True}, {open("1"), open("3"), open("6"), open("7")})
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub The_amount_refuses_letters_other_than_NA()
        Using folder As New TestFolder()
            OpenSubmission(folder)
            OnScreen(classDESApp.UserMode.Add,
                Sub(form)
                        Dim refused = Function(key As Char)
                                      Dim e As New KeyPressEventArgs(key)
                                      Raise(form.txtLoanAmount, "OnKeyPress", e)
                                      Return e.Handled
                                  End Function
                    Assert.Equal({True, True, False, False, False}, {refused("x"c), refused("-"c), refused("7"c), refused("N"c), refused("a"c)})
                End Sub)
        End Using
    End Sub

End Class
