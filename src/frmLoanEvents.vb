Imports System.Globalization

''' <summary>
''' The record actions of the loan screen (save, undo, delete, previous/next, find, sort, edit
''' check, print) and the events of its fields: a change marks the form changed unless the form
''' is being filled, a full field moves on when auto-tab is on, the location boxes show their
''' census names, and the denial reasons are open only for action taken 3 or 7.
''' </summary>
Partial Public Class frmLoan

#Region "Record actions"

    ''' <summary>
    ''' Stores the loan on the form: a new loan in Add mode (the form is then cleared for the
    ''' next), the loan shown in Update mode.
    ''' </summary>
    Protected Overrides Sub tbsiSave_Click(ByVal sender As Object, ByVal e As EventArgs)
        MyBase.tbsiSave_Click(sender, e)
        Dim submission As COMMON.classSubmission = COMMON.classDESApp.submission
        submission.CurrentLAR = GatherLoanFormFields()
        ' Unchanged since its edit check: stored with the codes and status the check found.
        If loanAfterEdit IsNot Nothing Then
            submission.CurrentLAR = loanAfterEdit
        End If
        If COMMON.classDESApp.mode = COMMON.classDESApp.UserMode.Add Then
            submission.CurrentLARNumber = ""
        Else
            submission.CurrentLARNumber = LoanNums(CurrentLoanIndex)
        End If
        Try
            If Not submission.SaveCurrentLAR() Then
                MessageBox.Show("Loan number " & submission.CurrentLAR.loanNumber & " is already in this submission.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtLoanNumber.Focus()
                Exit Sub
            End If
        Catch ex As Exception
            COMMON.classSubmission.LogError("Unable to save loan " & submission.CurrentLAR.loanNumber & " - " & ex.Message)
            MsgBox("An error has occurred in the database.", MsgBoxStyle.OkOnly, "E R R O R")
            Exit Sub
        End Try
        COMMON.classDESApp.subChanged = True
        frmMain.lblLARCountTxt.Text = submission.GetLoanNumberList("").Count.ToString
        If COMMON.classDESApp.mode = COMMON.classDESApp.UserMode.Edit Then
            LoanNums(CurrentLoanIndex) = submission.CurrentLAR.loanNumber
        End If
        SetFormFields()
    End Sub

    ''' <summary>Shows the stored loan again (in Add mode: clears the form).</summary>
    Protected Overrides Sub tbsiUndo_Click(ByVal sender As Object, ByVal e As EventArgs)
        MyBase.tbsiUndo_Click(sender, e)
        SetFormFields()
    End Sub

    ''' <summary>After confirmation removes the loan shown and shows the next one.</summary>
    Protected Overrides Sub tbsiDelete_Click(ByVal sender As Object, ByVal e As EventArgs)
        MyBase.tbsiDelete_Click(sender, e)
        Dim loanNumber As String = LoanNums(CurrentLoanIndex)
        If MessageBox.Show("Delete loan " & loanNumber & "?", "Q U E S T I O N", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
            Exit Sub
        End If
        COMMON.classDESApp.submission.DeleteLAR(loanNumber)
        COMMON.classDESApp.subChanged = True
        frmMain.lblLARCountTxt.Text = COMMON.classDESApp.submission.GetLoanNumberList("").Count.ToString
        LoanNums.RemoveAt(CurrentLoanIndex)
        If LoanNums.Count = 0 Then
            Me.Close()
            Exit Sub
        End If
        CurrentLoanIndex = Math.Min(CurrentLoanIndex, LoanNums.Count - 1)
        SetFormFields()
    End Sub

    Protected Overrides Sub tbsiPrev_Click(ByVal sender As Object, ByVal e As EventArgs)
        MyBase.tbsiPrev_Click(sender, e)
        If CurrentLoanIndex > 0 AndAlso ChangesSettled() Then
            CurrentLoanIndex -= 1
            SetFormFields()
        End If
    End Sub

    Protected Overrides Sub tbsiNext_Click(ByVal sender As Object, ByVal e As EventArgs)
        MyBase.tbsiNext_Click(sender, e)
        If CurrentLoanIndex < LoanNums.Count - 1 AndAlso ChangesSettled() Then
            CurrentLoanIndex += 1
            SetFormFields()
        End If
    End Sub

    ''' <summary>frmFindLoan moves this form itself; its Front Page button closes this form too.</summary>
    Protected Overrides Sub tbsiFind_Click(ByVal sender As Object, ByVal e As EventArgs)
        MyBase.tbsiFind_Click(sender, e)
        If Not ChangesSettled() Then
            Exit Sub
        End If
        Using find As New frmFindLoan
            If find.ShowDialog(Me) = DialogResult.Yes Then
                Me.Close()
            End If
        End Using
    End Sub

    ''' <summary>After frmSort, the loans are listed in the new order and the loan shown stays.</summary>
    Protected Overrides Sub tbsiSort_Click(ByVal sender As Object, ByVal e As EventArgs)
        MyBase.tbsiSort_Click(sender, e)
        If Not ChangesSettled() Then
            Exit Sub
        End If
        Using sort As New frmSort
            If sort.ShowDialog(Me) = DialogResult.OK Then
                Dim loanNumber As String = LoanNums(CurrentLoanIndex)
                LoanNums = COMMON.classDESApp.submission.GetLoanNumberList("")
                CurrentLoanIndex = Math.Max(0, LoanNums.IndexOf(loanNumber))
                SetFormFields()
            End If
        End Using
    End Sub

    ''' <summary>Runs the edit checks on the loan as it is on the form and lists the codes found.</summary>
    Protected Overrides Sub tbsiEdit_Click(ByVal sender As Object, ByVal e As EventArgs)
        MyBase.tbsiEdit_Click(sender, e)
        loanAfterEdit = GatherLoanFormFields()
        COMMON.Edits.CheckLoan(loanAfterEdit, COMMON.classDESApp.submission.Transmittal)
        Dim census As String = CensusEdits(loanAfterEdit)
        If census <> "" Then
            loanAfterEdit.validityEdits = (loanAfterEdit.validityEdits & " " & census).Trim
            loanAfterEdit.status = CStr(CInt(COMMON.Utilities.rowStatus.Error))
        End If
        Using errors As New frmEditError
            errors.Loan = loanAfterEdit
            errors.ShowDialog(Me)
        End Using
    End Sub

    Protected Overrides Sub tbsiPrint_Click(ByVal sender As Object, ByVal e As EventArgs)
        MyBase.tbsiPrint_Click(sender, e)
        Using viewer As New COMMON.frmReportViewer
            viewer.rpt = PrintScreen()
            viewer.ShowDialog(Me)
        End Using
    End Sub

    ' The census codes of the loan's location, by the rules of classBatchEdit.CheckCensusData.
    Private Function CensusEdits(ByVal loan As classLoan) As String
        Dim codes As New List(Of String)
        If loan.msa = "" OrElse (loan.msa <> "NA" AndAlso COMMON.classCensusData.GetMSAName(loan.msa) = "") Then
            codes.Add("V280")
        End If
        If loan.state = "" OrElse loan.state = "NA" OrElse COMMON.classCensusData.GetStateName(loan.state) = "" Then
            codes.Add("V285")
        Else
            Dim countyAndMsa As String = COMMON.classCensusData.GetCountyandMSA(loan.state, loan.county)
            Dim strMsa As String = loan.msa
            If strMsa = "NA" Then
                strMsa = "00000"
            End If
            If countyAndMsa = "" Then
                codes.Add("V295")
            ElseIf countyAndMsa.Split(";"c)(1) <> strMsa Then
                codes.Add("V290")
            ElseIf loan.tract <> "NA" AndAlso COMMON.classCensusData.GetTractName(loan.msa, loan.state, loan.county, loan.tract) = "" Then
                codes.Add("V300")
            End If
        End If
        Return String.Join(" ", codes)
    End Function

#End Region

#Region "Field events"

    ' Every field change: the form is changed, unless it is being filled.
    Private Sub Field_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles _
            cboActionType.SelectedIndexChanged, cboAppEth.SelectedIndexChanged, cboAppRace1.SelectedIndexChanged,
            cboAppRace2.SelectedIndexChanged, cboAppRace3.SelectedIndexChanged, cboAppRace4.SelectedIndexChanged,
            cboAppRace5.SelectedIndexChanged, cboAppSex.SelectedIndexChanged, cboCoAppEth.SelectedIndexChanged,
            cboCoAppRace1.SelectedIndexChanged, cboCoAppRace2.SelectedIndexChanged, cboCoAppRace3.SelectedIndexChanged,
            cboCoAppRace4.SelectedIndexChanged, cboCoAppRace5.SelectedIndexChanged, cboCoAppSex.SelectedIndexChanged,
            cboDenialReason1.SelectedIndexChanged, cboDenialReason2.SelectedIndexChanged, cboDenialReason3.SelectedIndexChanged,
            cboHoepa.SelectedIndexChanged, cboLien.SelectedIndexChanged, cboLoanType.SelectedIndexChanged,
            cboOccupancy.SelectedIndexChanged, cboPreapproval.SelectedIndexChanged, cboPropertyType.SelectedIndexChanged,
            cboPurchaserType.SelectedIndexChanged, cboPurpose.SelectedIndexChanged,
            txtActionDate.TextChanged, txtLoanDate.TextChanged, txtLoanNumber.TextChanged, txtLoanAmount.TextChanged,
            txtIncome.TextChanged, txtRateSpread.TextChanged, txtMSA.TextChanged, txtState.TextChanged,
            txtCounty.TextChanged, txtTract.TextChanged

        If sender Is cboActionType Then
            ' Denial reasons belong to action taken 3 or 7 only; Delete mode keeps every field closed.
            Dim action As String
            If cboActionType.SelectedIndex >= 0 Then
                action = CStr(cboActionType.SelectedValue)
            Else
                action = cboActionType.Text
            End If
            Dim open As Boolean = COMMON.classDESApp.mode <> COMMON.classDESApp.UserMode.Delete AndAlso
                                  (action.StartsWith("3") OrElse action.StartsWith("7"))
            cboDenialReason1.Enabled = open
            cboDenialReason2.Enabled = open
            cboDenialReason3.Enabled = open
        End If
        If sender Is txtLoanDate Then
            stopLoanDateInput = (txtLoanDate.Mask = "")
        End If
        ' A change, or another loan shown, outdates the edit check.
        loanAfterEdit = Nothing
        If formSetting OrElse blnMaskChange Then
            Exit Sub
        End If

        FormChanged = True
        If COMMON.classDESApp.blnDispLocNames AndAlso (sender Is txtMSA OrElse sender Is txtState OrElse sender Is txtCounty OrElse sender Is txtTract) Then
            getCensusNames(DirectCast(sender, Control).Name)
        End If

        ' Auto-tab: a field the user has filled passes the focus on.
        Dim field As Control = DirectCast(sender, Control)
        If Not COMMON.classDESApp.blnAutoTab OrElse Not field.Focused Then
            Exit Sub
        End If
        Dim full As Boolean
        If TypeOf field Is ComboBox Then
            full = DirectCast(field, ComboBox).SelectedIndex >= 0
        ElseIf TypeOf field Is MaskedTextBox Then
            full = DirectCast(field, MaskedTextBox).Mask = "" OrElse DirectCast(field, MaskedTextBox).MaskCompleted
        Else
            full = field.Text.Length = DirectCast(field, TextBox).MaxLength
        End If
        If full Then
            Me.SelectNextControl(field, True, True, True, True)
        End If
    End Sub

    ' A typed key picks the item of the list whose code starts with it; other keys are refused.
    Private Sub Combo_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles _
            cboActionType.KeyPress, cboAppEth.KeyPress, cboAppRace1.KeyPress, cboAppRace2.KeyPress,
            cboAppRace3.KeyPress, cboAppRace4.KeyPress, cboAppRace5.KeyPress, cboAppSex.KeyPress,
            cboCoAppEth.KeyPress, cboCoAppRace1.KeyPress, cboCoAppRace2.KeyPress, cboCoAppRace3.KeyPress,
            cboCoAppRace4.KeyPress, cboCoAppRace5.KeyPress, cboCoAppSex.KeyPress, cboDenialReason1.KeyPress,
            cboDenialReason2.KeyPress, cboDenialReason3.KeyPress, cboHoepa.KeyPress, cboLien.KeyPress,
            cboLoanType.KeyPress, cboOccupancy.KeyPress, cboPreapproval.KeyPress, cboPropertyType.KeyPress,
            cboPurchaserType.KeyPress, cboPurpose.KeyPress

        If Char.IsControl(e.KeyChar) Then
            Exit Sub
        End If
        e.Handled = True
        Dim cbo As ComboBox = DirectCast(sender, ComboBox)
        Dim index As Integer = cbo.FindString(e.KeyChar.ToString)
        If index >= 0 Then
            cbo.SelectedIndex = index
        End If
    End Sub

    ' Digits, and "NA" where the field may be not applicable; everything else is refused.
    Private Sub Number_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles _
            txtLoanAmount.KeyPress, txtIncome.KeyPress, txtMSA.KeyPress, txtState.KeyPress, txtCounty.KeyPress,
            txtTract.KeyPress, txtRateSpread.KeyPress

        Dim allowed As String = "0123456789"
        If sender IsNot txtState AndAlso sender IsNot txtCounty Then
            allowed &= "NAna"
        End If
        If sender Is txtTract OrElse sender Is txtRateSpread Then
            allowed &= "."
        End If
        If Not Char.IsControl(e.KeyChar) AndAlso Not allowed.Contains(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ' Leaving a box puts its code in the stored form: "NA" in capitals, state and county with their
    ' leading zeros, the tract as 0000.00.
    Private Sub Number_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles _
            txtLoanAmount.LostFocus, txtIncome.LostFocus, txtMSA.LostFocus, txtState.LostFocus,
            txtCounty.LostFocus, txtTract.LostFocus

        Dim box As TextBox = DirectCast(sender, TextBox)
        Dim text As String = box.Text.Trim
        Dim value As Decimal
        If text.ToUpper = "NA" Then
            box.Text = "NA"
        ElseIf (sender Is txtState OrElse sender Is txtCounty) AndAlso text <> "" AndAlso IsNumeric(text) Then
            box.Text = text.PadLeft(box.MaxLength, "0"c)
        ElseIf sender Is txtTract AndAlso Decimal.TryParse(text, NumberStyles.AllowDecimalPoint, CultureInfo.InvariantCulture, value) AndAlso value < 9999.995D Then
            box.Text = value.ToString("0000.00", CultureInfo.InvariantCulture)
        End If
    End Sub

    ' The application date is a date or "NA": N switches the mask off and shows NA (on KeyDown:
    ' Mono's masked box raises no KeyPress while its mask is on).
    Private Sub txtLoanDate_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtLoanDate.KeyDown
        If e.KeyCode = Keys.N AndAlso Not stopLoanDateInput Then
            e.SuppressKeyPress = True
            blnMaskChange = True
            txtLoanDate.Mask = ""
            blnMaskChange = False
            txtLoanDate.Text = "NA"
        End If
    End Sub

    ' NA takes no more input; a digit or Backspace on it puts the mask back.
    Private Sub txtLoanDate_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtLoanDate.KeyPress
        If Not stopLoanDateInput Then
            Exit Sub
        End If
        e.Handled = True
        If Char.IsDigit(e.KeyChar) OrElse e.KeyChar = ControlChars.Back Then
            blnMaskChange = True
            txtLoanDate.Mask = "00/00/0000"
            If Char.IsDigit(e.KeyChar) Then
                txtLoanDate.Text = e.KeyChar.ToString
            Else
                txtLoanDate.Text = ""
            End If
            blnMaskChange = False
            FormChanged = True
            txtLoanDate.SelectionStart = txtLoanDate.Text.TrimEnd(" "c, "/"c).Length
        End If
    End Sub

    ' Entering a field selects its text, so that typing replaces a full field.
    Private Sub Field_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles _
            txtIncome.Enter, txtLoanAmount.Enter, txtLoanNumber.Enter, txtRateSpread.Enter, txtTract.Enter,
            txtActionDate.GotFocus, txtLoanDate.GotFocus

        Dim box As TextBoxBase = DirectCast(sender, TextBoxBase)
        Me.BeginInvoke(New MethodInvoker(AddressOf box.SelectAll))
    End Sub

    ''' <summary>Picks the state from the census list.</summary>
    Private Sub btnState_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnState.Click
        Using newForm As New COMMON.frmProbLocation
            COMMON.classCensusData.locType = COMMON.classCensusData.locationType.state
            newForm.ShowDialog(Me)
            If newForm.DialogResult = System.Windows.Forms.DialogResult.OK Then
                ' Item layout: the 2-digit state code, then its name.
                txtState.Text = newForm.lstLocation.SelectedItem.ToString.Substring(0, 2)
                FormChanged = True
            ElseIf newForm.DialogResult = System.Windows.Forms.DialogResult.Abort Then
                MsgBox("There are no states to choose from.", MsgBoxStyle.OkOnly, "Property Location")
                Beep()
            End If
        End Using
    End Sub

#End Region

End Class
