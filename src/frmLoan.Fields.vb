' Loads, reads and prints a loan entry form that behaves differently in each user mode: Add, Edit
' and Delete. When the form is shown, Edit and Delete fetch the submission's loan numbers into
' LoanNums and start at index 0, while Add starts from blank controls. SetFormFields then shows
' either the loan at CurrentLoanIndex or an empty form. GatherLoanFormFields turns the controls
' back into a classLoan in stored form (one-character codes, yyyyMMdd dates, zero-padded amounts),
' which reverses the formatting SetFormFields applies. getCensusNames turns location codes into
' display names through classCensusData, and the MSA and county buttons fill those codes from a
' picker dialog; formSetting and FormChanged are flags the form shares around these steps.
Imports System.Data.OleDb
Imports COMMON.COMMON_DAL
Imports COMMON.Validation
Imports COMMON.ValidationErrHandling
Imports COMMON.ComFunctions
Imports COMMON.Format
Imports COMMON.CommonReports

Partial Public Class frmLoan
    Inherits COMMON.frmLTBase

    ''' <summary>
    ''' Sets up the toolbar and controls for the current mode once the form is visible, then calls
    ''' SetFormFields. In Edit and Delete, LoanNums must be filled and CurrentLoanIndex set before
    ''' that call, because SetFormFields reads LoanNums(CurrentLoanIndex).
    ''' </summary>
    Private Sub frmLoan_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' The sort label is reset each time the form is shown, whatever the mode.
        frmMain.lblSortBy.Text = "Entry Order"

        Dim loan As New classLoan

        Select Case Common.classDESApp.mode

            Case Is = Common.classDESApp.UserMode.Add

                ' A new record has no list to move through or delete from, so navigation, find,
                ' sort and delete are turned off.
                Me.tbsiDelete.Enabled = False
                Me.tbsiFind.Enabled = False
                Me.tbsiNext.Enabled = False
                Me.tbsiPrev.Enabled = False
                Me.tbsiSort.Enabled = False
                lblStatus.Text = "New"
                SetFormFields()

            Case Is = Common.classDESApp.UserMode.Edit

                ' sortOrder is set before GetLoanNumberList builds the list, and that list is the
                ' one navigation walks through.
                Common.classDESApp.submission.sortOrder = 0
                LoanNums = Common.classDESApp.submission.GetLoanNumberList("")

                ' With no loans, SetFormFields would index an empty list, so the form closes; Exit
                ' Sub keeps execution from reaching SetFormFields after Close.
                If LoanNums.Count = 0 Then
                    MessageBox.Show("There are no loan records in this submission to update.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                    Exit Sub
                End If

                ' Start on the first loan; SetFormFields disables Previous at index 0.
                CurrentLoanIndex = 0

                SetFormFields()

            Case Is = Common.classDESApp.UserMode.Delete

                Common.classDESApp.submission.sortOrder = 0
                LoanNums = Common.classDESApp.submission.GetLoanNumberList("")
                ' Delete mode shows the record read-only: editing, undo and save are disabled,
                ' every input control is disabled, and the lookup buttons are hidden rather than
                ' just disabled.
                Me.tbsiEdit.Enabled = False
                Me.tbsiUndo.Enabled = False
                Me.tbsiSave.Enabled = False
                Me.miEdit.Enabled = False
                Me.miUndo.Enabled = False
                Me.miSave.Enabled = False
                Me.txtActionDate.Enabled = False
                Me.txtActionDate.Enabled = False
                Me.txtCounty.Enabled = False
                Me.txtIncome.Enabled = False
                Me.txtLoanAmount.Enabled = False
                Me.txtLoanDate.Enabled = False
                Me.txtLoanNumber.Enabled = False
                Me.txtMSA.Enabled = False
                Me.lblRateEx.Enabled = False
                Me.txtRateSpread.Enabled = False
                Me.txtState.Enabled = False
                Me.txtTract.Enabled = False
                Me.lblStateName.Enabled = False
                Me.lblTractName.Enabled = False
                Me.lblCountyName.Enabled = False
                Me.lblMsaName.Enabled = False
                Me.cboActionType.Enabled = False
                Me.cboAppEth.Enabled = False
                Me.cboAppRace1.Enabled = False
                Me.cboAppRace2.Enabled = False
                Me.cboAppRace3.Enabled = False
                Me.cboAppRace4.Enabled = False
                Me.cboAppRace5.Enabled = False
                Me.cboAppSex.Enabled = False
                Me.cboCoAppEth.Enabled = False
                Me.cboCoAppRace1.Enabled = False
                Me.cboCoAppRace2.Enabled = False
                Me.cboCoAppRace3.Enabled = False
                Me.cboCoAppRace4.Enabled = False
                Me.cboCoAppRace5.Enabled = False
                Me.cboCoAppSex.Enabled = False
                Me.cboDenialReason1.Enabled = False
                Me.cboDenialReason2.Enabled = False
                Me.cboDenialReason3.Enabled = False
                Me.cboHoepa.Enabled = False
                Me.cboLien.Enabled = False
                Me.cboLoanType.Enabled = False
                Me.cboOccupancy.Enabled = False
                Me.cboPreapproval.Enabled = False
                Me.cboPropertyType.Enabled = False
                Me.cboPurchaserType.Enabled = False
                Me.cboPurpose.Enabled = False
                Me.btnRateSpread.Enabled = False
                Me.btnState.Visible = False
                Me.btnCounty.Visible = False
                Me.btnMSA.Visible = False

                ' Same empty-list rule as Edit; here the controls have already been disabled
                ' before the form closes.
                If LoanNums.Count = 0 Then
                    MessageBox.Show("There are no loan records in this submission to delete.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                    Exit Sub
                End If

                LoanNums = Common.classDESApp.submission.GetLoanNumberList("")

                ' Start on the first loan of the list fetched just above.
                CurrentLoanIndex = 0

                SetFormFields()

            Case Else

        End Select

    End Sub

    ''' <summary>
    ''' Builds a new classLoan from the current control values, in the stored layout SetFormFields
    ''' reads back; it does not save anything. Each combo contributes only the first character of
    ''' its displayed text as the code. Location text is trimmed and uppercased.
    ''' </summary>
    Private Function GatherLoanFormFields() As classLoan

        Dim d1 As String
        Dim d2 As String

        Dim loan As New classLoan

        '***** START FIELDS ********************************************************************

        loan.loanNumber = txtLoanNumber.Text.Trim()
        ' "NA" is kept as typed, uppercased. Any other amount is left-padded with zeros to at
        ' least five characters, e.g. "250" becomes "00250"; longer values are unchanged.
        loan.loanAmount = txtLoanAmount.Text.Trim().ToUpper
        If txtLoanAmount.Text.Trim().ToUpper <> "NA" Then
            loan.loanAmount = txtLoanAmount.Text.PadLeft(5, "0")
        End If
        ' PadRight(1) gives an empty combo at least one character so Substring(0, 1) cannot throw;
        ' in that case a single space is stored. A combo whose text starts with "2" stores "2".
        loan.loanType = cboLoanType.Text.PadRight(1).Substring(0, 1)
        loan.loanPropertyType = cboPropertyType.Text.PadRight(1).Substring(0, 1)
        loan.loanPurpose = cboPurpose.Text.PadRight(1).Substring(0, 1)
        loan.loanOccupancy = cboOccupancy.Text.PadRight(1).Substring(0, 1)
        loan.loanPreApproval = cboPreapproval.Text.PadRight(1).Substring(0, 1)
        ' Padding to ten characters keeps the Substring calls in range for short or empty text. A
        ' value laid out MM/dd/yyyy becomes yyyyMMdd by taking characters 6-9, then 0-1, then 3-4;
        ' empty text yields eight spaces.
        d1 = txtLoanDate.Text.PadRight(10)
        ' The application date may be "NA", which is stored as is; SetFormFields removes the input
        ' mask to show it again.
        If d1.Trim = "NA" Then
            loan.loanDate = "NA"
        Else
            loan.loanDate = d1.Substring(6, 4) + d1.Substring(0, 2) + d1.Substring(3, 2)
        End If
        loan.actionTakenType = cboActionType.Text.PadRight(1).Substring(0, 1)
        ' Unlike the application date, the action date has no "NA" branch and is always rearranged
        ' into yyyyMMdd.
        d2 = txtActionDate.Text.PadRight(10)
        loan.actionTakenDate = d2.Substring(6, 4) + d2.Substring(0, 2) + d2.Substring(3, 2)
        loan.msa = txtMSA.Text.Trim().ToUpper
        loan.state = txtState.Text.Trim().ToUpper
        loan.county = txtCounty.Text.Trim().ToUpper
        loan.tract = txtTract.Text.Trim().ToUpper

        loan.denialReason1 = cboDenialReason1.Text.PadRight(1).Substring(0, 1)
        loan.denialReason2 = cboDenialReason2.Text.PadRight(1).Substring(0, 1)
        loan.denialReason3 = cboDenialReason3.Text.PadRight(1).Substring(0, 1)
        ' The rate spread field's LostFocus handler is run directly with Nothing arguments, so the
        ' text read next has gone through that handler even if focus never left the field.
        Call txtRateSpread_LostFocus(Nothing, Nothing)
        loan.rateSpread = txtRateSpread.Text.ToUpper.Trim
        loan.hoepa = cboHoepa.Text.PadRight(1).Substring(0, 1)
        loan.lienStatus = cboLien.Text.PadRight(1).Substring(0, 1)

        loan.appEthnicity = cboAppEth.Text.PadRight(1).Substring(0, 1)
        loan.coAppEthnicity = cboCoAppEth.Text.PadRight(1).Substring(0, 1)
        loan.appRace1 = cboAppRace1.Text.PadRight(1).Substring(0, 1)
        loan.appRace2 = cboAppRace2.Text.PadRight(1).Substring(0, 1)
        loan.appRace3 = cboAppRace3.Text.PadRight(1).Substring(0, 1)
        loan.appRace4 = cboAppRace4.Text.PadRight(1).Substring(0, 1)
        loan.appRace5 = cboAppRace5.Text.PadRight(1).Substring(0, 1)
        loan.coAppRace1 = cboCoAppRace1.Text.PadRight(1).Substring(0, 1)
        loan.coAppRace2 = cboCoAppRace2.Text.PadRight(1).Substring(0, 1)
        loan.coAppRace3 = cboCoAppRace3.Text.PadRight(1).Substring(0, 1)
        loan.coAppRace4 = cboCoAppRace4.Text.PadRight(1).Substring(0, 1)
        loan.coAppRace5 = cboCoAppRace5.Text.PadRight(1).Substring(0, 1)
        loan.appSex = cboAppSex.Text.PadRight(1).Substring(0, 1)
        loan.coAppSex = cboCoAppSex.Text.PadRight(1).Substring(0, 1)
        ' Income follows the amount rule with four digits: "NA" kept, otherwise zero-padded, e.g.
        ' "75" becomes "0075".
        loan.annualIncome = txtIncome.Text.Trim().ToUpper
        If txtIncome.Text.Trim().ToUpper <> "NA" Then
            loan.annualIncome = txtIncome.Text.PadLeft(4, "0")
        End If
        loan.purchaserType = cboPurchaserType.Text.PadRight(1).Substring(0, 1)

        '***** END FIELDS *************************************************************************

        Return loan

    End Function
    ''' <summary>
    ''' Selects the item whose value equals the given code. Clearing to -1 first makes sure no
    ''' earlier selection survives when the code is absent. If nothing matches, the raw code goes
    ''' into the text, so an unrecognized stored code still shows and GatherLoanFormFields reads the
    ''' same first character back. Passing "" clears the combo.
    ''' </summary>
    Private Sub SetComboBox(ByRef cbo As System.Windows.Forms.ComboBox, ByVal value As String)
        cbo.SelectedIndex = -1
        cbo.SelectedValue = value
        If cbo.SelectedIndex = -1 Then
            cbo.Text = value 'if not found, put value in text.
        End If
    End Sub
    ''' <summary>
    ''' Fills the controls for the current mode and returns False only when the loan at
    ''' CurrentLoanIndex cannot be retrieved. formSetting stays True while values are being loaded.
    ''' Auto-tab is turned off for the duration and restored on both exit paths.
    ''' </summary>
    Public Function SetFormFields() As Boolean

        formSetting = True
        Dim savAuto As Boolean = Common.classDESApp.blnAutoTab

        Common.classDESApp.blnAutoTab = False

        Select Case Common.classDESApp.mode

            Case Is = Common.classDESApp.UserMode.Edit, Common.classDESApp.UserMode.Delete

                ' Requires a non-empty LoanNums and an in-range CurrentLoanIndex, which the Shown
                ' handler sets up before calling.
                CurrentLoan = Common.classDESApp.submission.GetLoan(LoanNums(CurrentLoanIndex), "")

                ' The failure path restores the auto-tab setting and formSetting before returning,
                ' just as the normal path does at the end.
                If CurrentLoan Is Nothing Then
                    MsgBox("An error has occurred in the database.", MsgBoxStyle.OkOnly, "E R R O R")
                    Common.classDESApp.blnAutoTab = savAuto
                    formSetting = False
                    Return False
                End If

                frmMain.lblRecNumLabel.Visible = True
                frmMain.lblRecNumber.Visible = True
                ' The display is 1-based: index 0 of a 12-loan list shows "1 of 12".
                frmMain.lblRecNumber.Text = (CurrentLoanIndex + 1).ToString & " of " & LoanNums.Count.ToString
                frmMain.lblSortLabel.Visible = True
                frmMain.lblSortBy.Visible = True
                Me.tbsiNext.Enabled = True
                Me.tbsiPrev.Enabled = True
                miNext.Enabled = True
                miPrevious.Enabled = True

                ' Both directions are enabled first, then turned off at each end; with a single
                ' loan both are disabled, because index 0 is also the last index.
                If CurrentLoanIndex = 0 Then
                    Me.tbsiPrev.Enabled = False
                    Me.miPrevious.Enabled = False
                End If

                If CurrentLoanIndex = (LoanNums.Count - 1) Then
                    Me.tbsiNext.Enabled = False
                    Me.miNext.Enabled = False
                End If

                lblStatus.Text = CurrentLoan.status.ToString
                txtLoanNumber.Text = CurrentLoan.loanNumber
                txtLoanAmount.Text = CurrentLoan.loanAmount
                SetComboBox(cboLoanType, CurrentLoan.loanType)
                SetComboBox(cboPropertyType, CurrentLoan.loanPropertyType)
                SetComboBox(cboPurpose, CurrentLoan.loanPurpose)
                SetComboBox(cboOccupancy, CurrentLoan.loanOccupancy)
                SetComboBox(cboPreapproval, CurrentLoan.loanPreApproval)
                SetComboBox(cboActionType, CurrentLoan.actionTakenType)
                ' The stored yyyyMMdd date is rearranged to MMddyyyy digits with no separators,
                ' the reverse of the character picks in GatherLoanFormFields.
                txtActionDate.Text() = CurrentLoan.actionTakenDate.Substring(4, 2) + CurrentLoan.actionTakenDate.Substring(6, 2) + CurrentLoan.actionTakenDate.Substring(0, 4)
                ' The mask is removed so the letters "NA" can be shown. Otherwise it is put back,
                ' because an earlier "NA" record may have cleared it.
                If CurrentLoan.loanDate.Trim = "NA" Then
                    txtLoanDate.Mask = ""
                    txtLoanDate.Text = "NA"
                Else
                    ' The masked box places the slashes around the eight rearranged digits.
                    txtLoanDate.Mask = "00/00/0000"
                    txtLoanDate.Text = CurrentLoan.loanDate.Substring(4, 2) + CurrentLoan.loanDate.Substring(6, 2) + CurrentLoan.loanDate.Substring(0, 4)
                End If

                ' Location-name display is switched off while the four codes are assigned, and the
                ' names are then resolved in one getCensusNames call. Passing "SetFormFields"
                ' keeps that call from overwriting the loaded MSA with the county's MSA. The
                ' user's setting is restored afterwards.
                Dim savDispCensusNames As Boolean
                savDispCensusNames = Common.classDESApp.blnDispLocNames
                Common.classDESApp.blnDispLocNames = False
                txtMSA.Text = CurrentLoan.msa
                txtState.Text = CurrentLoan.state
                txtCounty.Text = CurrentLoan.county
                txtTract.Text = CurrentLoan.tract
                If savDispCensusNames Then
                    getCensusNames("SetFormFields")
                End If

                Common.classDESApp.blnDispLocNames = savDispCensusNames

                SetComboBox(cboDenialReason1, CurrentLoan.denialReason1)
                SetComboBox(cboDenialReason2, CurrentLoan.denialReason2)
                SetComboBox(cboDenialReason3, CurrentLoan.denialReason3)
                txtRateSpread.Text = CurrentLoan.rateSpread
                SetComboBox(cboHoepa, CurrentLoan.hoepa)
                SetComboBox(cboLien, CurrentLoan.lienStatus)
                SetComboBox(cboAppEth, CurrentLoan.appEthnicity)
                SetComboBox(cboCoAppEth, CurrentLoan.coAppEthnicity)
                SetComboBox(cboAppRace1, CurrentLoan.appRace1)
                SetComboBox(cboAppRace2, CurrentLoan.appRace2)
                SetComboBox(cboAppRace3, CurrentLoan.appRace3)
                SetComboBox(cboAppRace4, CurrentLoan.appRace4)
                SetComboBox(cboAppRace5, CurrentLoan.appRace5)
                SetComboBox(cboCoAppRace1, CurrentLoan.coAppRace1)
                SetComboBox(cboCoAppRace2, CurrentLoan.coAppRace2)
                SetComboBox(cboCoAppRace3, CurrentLoan.coAppRace3)
                SetComboBox(cboCoAppRace4, CurrentLoan.coAppRace4)
                SetComboBox(cboCoAppRace5, CurrentLoan.coAppRace5)
                SetComboBox(cboAppSex, CurrentLoan.appSex)
                SetComboBox(cboCoAppSex, CurrentLoan.coAppSex)
                txtIncome.Text = CurrentLoan.annualIncome
                SetComboBox(cboPurchaserType, CurrentLoan.purchaserType)

            Case Is = Common.classDESApp.UserMode.Add

                ' Add mode blanks every text box and name label. The loan date mask is set again
                ' because an "NA" record may have removed it.
                txtActionDate.ResetText()
                txtCounty.ResetText()
                txtIncome.ResetText()
                txtLoanAmount.ResetText()
                txtLoanDate.ResetText()
                txtLoanDate.Mask = "00/00/0000"
                txtLoanNumber.ResetText()
                txtMSA.ResetText()
                txtRateSpread.ResetText()
                txtState.ResetText()
                txtTract.ResetText()
                lblStateName.ResetText()
                lblTractName.ResetText()
                lblCountyName.ResetText()
                lblMsaName.ResetText()
                ' SetComboBox rather than SelectedIndex = -1: under Mono a bound list set to -1
                ' from a later item lands on its first item; SetComboBox's lookup clears it.
                SetComboBox(cboActionType, "")
                ' Each combo is cleared through SetComboBox with an empty code.
                SetComboBox(cboAppEth, "")
                SetComboBox(cboAppRace1, "")
                SetComboBox(cboAppRace2, "")
                SetComboBox(cboAppRace3, "")
                SetComboBox(cboAppRace4, "")
                SetComboBox(cboAppRace5, "")
                SetComboBox(cboAppSex, "")
                SetComboBox(cboCoAppEth, "")
                SetComboBox(cboCoAppRace1, "")
                SetComboBox(cboCoAppRace2, "")
                SetComboBox(cboCoAppRace3, "")
                SetComboBox(cboCoAppRace4, "")
                SetComboBox(cboCoAppRace5, "")
                SetComboBox(cboCoAppSex, "")
                SetComboBox(cboDenialReason1, "")
                SetComboBox(cboDenialReason2, "")
                SetComboBox(cboDenialReason3, "")
                SetComboBox(cboHoepa, "")
                SetComboBox(cboLien, "")
                SetComboBox(cboLoanType, "")
                SetComboBox(cboOccupancy, "")
                SetComboBox(cboPreapproval, "")
                SetComboBox(cboPropertyType, "")
                SetComboBox(cboPurchaserType, "")
                SetComboBox(cboPurpose, "")

            Case Else

        End Select

        ' Both modes end here: focus goes to the loan number, and FormChanged is reset so the
        ' values just loaded do not count as user edits.
        Me.txtLoanNumber.Focus()
        FormChanged = False
        Common.classDESApp.blnAutoTab = savAuto
        formSetting = False
        Return True

    End Function

    ''' <summary>
    ''' Builds a one-page report that copies what the screen shows: combos give their full display
    ''' text rather than the one-character code, dates appear as displayed, and the status label is
    ''' printed as is. The header fields come from the submission's transmittal. The caller prints
    ''' or previews the returned report.
    ''' </summary>
    Public Function PrintScreen() As rptLoanScreenPrint
        Dim rpt As New rptLoanScreenPrint
        rpt.Document.Name = "HMDA LAR"
        rpt.MaxPages = 1

        Dim loanDate As String
        loanDate = txtLoanDate.Text.PadRight(8, " ")

        rpt.txtRID.Text = Common.classDESApp.submission.Transmittal.RID
        rpt.txtAgency.Text = Common.classDESApp.submission.Transmittal.agencyCode
        rpt.txtYear.Text = Common.classDESApp.submission.Transmittal.year
        rpt.txtName.Text = Common.classDESApp.submission.Transmittal.institutionName
        rpt.txtStatus.Text = lblStatus.Text
        rpt.txtLoanNumber.Text = txtLoanNumber.Text
        rpt.txtLoanDate.Text = txtLoanDate.Text
        rpt.txtLoanType.Text = cboLoanType.Text
        rpt.txtPropertyType.Text = cboPropertyType.Text
        rpt.txtLoanPurpose.Text = cboPurpose.Text
        rpt.txtOccupancy.Text = cboOccupancy.Text
        rpt.txtLoanAmount.Text = txtLoanAmount.Text
        rpt.txtPreapproval.Text = cboPreapproval.Text
        rpt.txtActionTaken.Text = cboActionType.Text
        rpt.txtActionDate.Text = txtActionDate.Text
        rpt.txtMSAMD.Text = txtMSA.Text
        rpt.txtMSAlbl.Text = lblMsaName.Text
        rpt.txtState.Text = txtState.Text
        rpt.txtStateLbl.Text = lblStateName.Text
        rpt.txtCounty.Text = txtCounty.Text
        rpt.txtCountyLbl.Text = lblCountyName.Text
        rpt.txtTract.Text = txtTract.Text
        rpt.txtTractLbl.Text = lblTractName.Text
        rpt.txtAppEth.Text = cboAppEth.Text
        rpt.txtCoAppEth.Text = cboCoAppEth.Text
        rpt.txtAppRace1.Text = cboAppRace1.Text
        rpt.txtAppRace2.Text = cboAppRace2.Text
        rpt.txtAppRace3.Text = cboAppRace3.Text
        rpt.txtAppRace4.Text = cboAppRace4.Text
        rpt.txtAppRace5.Text = cboAppRace5.Text
        rpt.txtCoAppRace1.Text = cboCoAppRace1.Text
        rpt.txtCoAppRace2.Text = cboCoAppRace2.Text
        rpt.txtCoAppRace3.Text = cboCoAppRace3.Text
        rpt.txtCoAppRace4.Text = cboCoAppRace4.Text
        rpt.txtCoAppRace5.Text = cboCoAppRace5.Text
        rpt.txtAppSex.Text = cboAppSex.Text
        rpt.txtCoAppSex.Text = cboCoAppSex.Text
        rpt.txtGrossAnnInc.Text = txtIncome.Text
        rpt.txtPurchaserType.Text = cboPurchaserType.Text
        rpt.txtDenialReason1.Text = cboDenialReason1.Text
        rpt.txtDenialReason2.Text = cboDenialReason2.Text
        rpt.txtDenialReason3.Text = cboDenialReason3.Text
        rpt.txtRateSpread.Text = txtRateSpread.Text
        rpt.txtHoepaStatus.Text = cboHoepa.Text
        rpt.txtLienStatus.Text = cboLien.Text

        Return rpt

    End Function

    ''' <summary>
    ''' Clears the four name labels and fills them from classCensusData. sender names the caller:
    ''' for "SetFormFields" or "txtMSA", the MSA code already in the field is kept and its name is
    ''' looked up directly. For any other caller, a county that is found overwrites the MSA code and
    ''' name with the ones stored for that county.
    ''' </summary>
    Public Sub getCensusNames(ByVal sender As String)

        lblMsaName.Text = ""
        lblStateName.Text = ""
        lblCountyName.Text = ""
        lblTractName.Text = ""

        Dim msa As String
        Dim tract As String
        Dim CountyandMSA As String

        msa = txtMSA.Text
        tract = txtTract.Text
        CountyandMSA = ""
        ' "NA" MSA becomes "00000" and "NA" tract becomes "9999.99", so both pass the length
        ' checks below. "00000" shows "Not in MSA/MD", and "9999.99" skips the tract lookup.
        If txtMSA.Text = "NA" Then
            msa = "00000"
        Else
            msa = txtMSA.Text
        End If
        If txtTract.Text = "NA" Then
            tract = "9999.99"
        Else
            tract = txtTract.Text
        End If

        Dim foundState As Boolean = False
        Dim foundCounty As Boolean = False
        Dim foundMSA As Boolean = False
        ' The state is looked up only at exactly two characters, and the county only at three and
        ' only inside the state check. An empty state name leaves foundState False, but the county
        ' lookup still runs.
        If txtState.TextLength = 2 Then
            lblStateName.Text = Common.classCensusData.GetStateName(txtState.Text)
            If lblStateName.Text <> "" Then
                foundState = True
            End If
            If txtCounty.TextLength = 3 Then
                CountyandMSA = Common.classCensusData.GetCountyandMSA(txtState.Text, txtCounty.Text)
                If CountyandMSA.Length > 0 Then
                    foundCounty = True
                    foundMSA = True
                    ' The county result is split on ";" into county name, MSA code and MSA name at
                    ' indexes 0, 1 and 2. A code of "00000" is shown as "NA" with "Not in MSA/MD".
                    Dim arrPieces() As String = CountyandMSA.Split(";")
                    If sender <> "SetFormFields" And sender <> "txtMSA" Then
                        If arrPieces(1) = "00000" Then
                            txtMSA.Text = "NA"
                            lblMsaName.Text = "Not in MSA/MD"
                        Else
                            txtMSA.Text = arrPieces(1)
                            lblMsaName.Text = arrPieces(2)
                        End If
                    End If
                    lblCountyName.Text = arrPieces(0)
                Else
                    lblCountyName.Text = ""
                End If
            End If
        End If

        ' The MSA name is looked up directly when the county path did not supply it or when the
        ' caller keeps its own MSA, and only for a five-character code. foundMSA becomes True even
        ' if GetMSAName returns an empty name.
        If ((foundCounty = False) Or (foundState = False) Or sender = "SetFormFields" Or sender = "txtMSA") And msa.Length = 5 Then
            If msa = "00000" Then
                lblMsaName.Text = "Not in MSA/MD"
            Else
                lblMsaName.Text = Common.classCensusData.GetMSAName(msa)
            End If
            foundMSA = True
        End If

        ' A tract name needs a seven-character tract, a found state and county, a resolved MSA and
        ' a tract other than "9999.99". It passes txtMSA.Text, which the county path may just have
        ' replaced, rather than the local msa; an "NA" MSA is passed as "NA", not "00000".
        If tract.Length = 7 Then
            If foundState = True Then
                If foundCounty = True Then
                    If foundMSA Then
                        If tract <> "9999.99" Then
                            lblTractName.Text = Common.classCensusData.GetTractName(txtMSA.Text, txtState.Text, txtCounty.Text, tract)
                        End If
                    End If
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' After the base handling, the toolbar help button opens the same mode-specific topic as the
    ''' screen help menu item.
    ''' </summary>
    Protected Overrides Sub tbsiHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.tbsiHelp_Click(sender, e)
        Call miScreenHelp_Click(sender, e)
    End Sub
    Protected Overrides Sub miContents_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.miContents_Click(sender, e)
        ' Help files are opened from the application's startup folder.
        Help.ShowHelp(Me, Application.StartupPath & "\HMDADES.chm", HelpNavigator.TableOfContents)
    End Sub
    Protected Overrides Sub miHowToUse_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.miHowToUse_Click(sender, e)
        Help.ShowHelp(Me, Application.StartupPath & "\HMDADES.chm", HelpNavigator.Topic, "hmdades\How_to_use_help.htm")
    End Sub
    Protected Overrides Sub miScreenHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.miScreenHelp_Click(sender, e)
        ' The topic depends on the mode; in any other mode only the base handler runs.
        Select Case Common.classDESApp.mode
            Case Common.classDESApp.UserMode.Add
                Help.ShowHelp(Me, Application.StartupPath & "\HMDADES.chm", HelpNavigator.Topic, "hmdades\Adding_a_Loan_Application_Record.htm")
            Case Common.classDESApp.UserMode.Edit
                Help.ShowHelp(Me, Application.StartupPath & "\HMDADES.chm", HelpNavigator.Topic, "hmdades\Updating_a_Loan_Application_Record.htm")
            Case Common.classDESApp.UserMode.Delete
                Help.ShowHelp(Me, Application.StartupPath & "\HMDADES.chm", HelpNavigator.Topic, "hmdades\Deleting_a_Loan_Application_Record.htm")
        End Select
    End Sub

    ''' <summary>
    ''' Opens the quick rate-spread dialog, but only when both dates are filled in and the action
    ''' type text starts with "1". After the dialog closes, focus goes to the HOEPA combo when
    ''' auto-tab is on, otherwise back to the rate spread field.
    ''' </summary>
    Private Sub btnRateSpread_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRateSpread.Click

        If txtLoanDate.Text = "" Then
            Exit Sub
        End If
        If txtActionDate.Text = "" Then
            Exit Sub
        End If
        If Not cboActionType.Text.StartsWith("1") Then
            MsgBox("Rate Spread cannot be calculated for Action Taken Type other than 1.", MsgBoxStyle.OkOnly, "WARNING")
            Exit Sub
        End If

        Dim qApplicationDate As Date
        Dim qActionDate As Date
        Dim frmQuick As New frmRateQuick
        frmQuick.StartPosition = FormStartPosition.CenterParent
        ' Each date must parse as a Date, or a warning is shown and the dialog is not opened.
        If Date.TryParse(txtLoanDate.Text, qApplicationDate) Then
            qApplicationDate = txtLoanDate.Text
        Else
            MsgBox("Invalid Application Date. Must enter a valid date.", MsgBoxStyle.OkOnly, "WARNING")
            Exit Sub
        End If
        If Date.TryParse(txtActionDate.Text, qActionDate) Then
            qActionDate = txtActionDate.Text
        Else
            MsgBox("Invalid Action Taken Date. Must enter a valid date.", MsgBoxStyle.OkOnly, "WARNING")
            Exit Sub
        End If
        Call frmQuick.ShowDialog(Me)
        If Common.classDESApp.blnAutoTab = True Then
            Me.cboHoepa.Focus()
        Else
            Me.txtRateSpread.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Opens the location picker in MSA mode, filtered by the current state when one is entered.
    ''' locType is a shared setting, so it is set before ShowDialog.
    ''' </summary>
    Private Sub btnMsa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMSA.Click

        Dim newForm As New COMMON.frmProbLocation
        Dim locInfo As String

        If txtState.Text.Length = 0 Then
            newForm.State = ""
        Else
            newForm.State = txtState.Text
        End If
        COMMON.classCensusData.locType = COMMON.classCensusData.locationType.MSA
        newForm.ShowDialog(Me)
        If newForm.DialogResult = System.Windows.Forms.DialogResult.OK Then
            ' The selected item is either "NA" or a five-character code whose name starts at
            ' position 7; only the code goes into the field. FormChanged marks the picked value as
            ' an edit.
            locInfo = newForm.lstLocation.SelectedItem.ToString
            If locInfo = "NA" Then
                txtMSA.Text = "NA"
            Else
                Dim location As String
                Dim code As String
                code = locInfo.Substring(0, 5)
                location = locInfo.Substring(7)
                txtMSA.Text = code
            End If
            FormChanged = True
        ElseIf newForm.DialogResult = System.Windows.Forms.DialogResult.Abort Then
            MsgBox("There are no MSA/MDs to choose from.", MsgBoxStyle.OkOnly, "Property Location")
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Counties are listed per state, so an empty state ends here with a message. The picker opens
    ''' in county mode, filtered by state and, when present, by MSA.
    ''' </summary>
    Private Sub btnCounty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCounty.Click

        If txtState.Text.Length = 0 Then
            MsgBox("There are no counties to choose from.", MsgBoxStyle.OkOnly, "Property Location")
            Beep()
            Exit Sub
        End If

        Dim newForm As New COMMON.frmProbLocation
        Dim locInfo As String
        Common.classCensusData.locType = Common.classCensusData.locationType.county
        newForm.State = txtState.Text
        If txtMSA.Text.Length > 0 Then
            newForm.MSA = txtMSA.Text
        Else
            newForm.MSA = ""
        End If
        newForm.ShowDialog(Me)
        If newForm.DialogResult = System.Windows.Forms.DialogResult.OK Then
            locInfo = newForm.lstLocation.SelectedItem.ToString
            Dim location As String
            Dim county As String
            Dim msa As String
            Dim msaName As String
            ' Item layout: county code in characters 0-2, then the MSA at position 5, either "NA"
            ' (two characters) or a five-character code. Only the county and MSA codes are written
            ' to the form.
            county = locInfo.Substring(0, 3)
            If locInfo.Substring(5, 2) = "NA" Then
                msa = locInfo.Substring(5, 2)
                location = locInfo.Substring(12)
                msaName = "Not in MSA/MD"
            Else
                msa = locInfo.Substring(5, 5)
                location = locInfo.Substring(12, locInfo.IndexOf(",") - 12)
                msaName = locInfo.Substring(locInfo.IndexOf(",") + 3)
            End If
            ' Setting the county and MSA codes together keeps the pair consistent with the chosen
            ' picker row.
            txtCounty.Text = county
            txtMSA.Text = msa
            FormChanged = True
        ElseIf newForm.DialogResult = System.Windows.Forms.DialogResult.Abort Then
            MsgBox("There are no counties to choose from.", MsgBoxStyle.OkOnly, "Property Location")
            Beep()
        End If
    End Sub

End Class
