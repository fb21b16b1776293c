' Moves loan records (rows of the LAR table) from one submission database file to another. It
' moves either every record whose action date falls in a chosen year, or the records with one loan
' number, which can be given a new number. btnBegin_Click checks the inputs and the From file's
' record counts, then starts the BackgroundMoveLar worker, whose DoWork handler runs MoveAllLoans
' or MoveIndividualLoan off the UI thread. Each move routine stages the chosen rows in the From
' file's tempLar table and backs up both .sdf files. It then inserts each staged row into the To
' file unless its loan number is already there, deletes that row from the From file, and copies
' the backups back on an exception or a confirmed stop. The form-level flags and counters are the
' only channel between the worker and RunWorkerCompleted, which reads them to pick the closing
' message and then resets the counters.
Imports System.Data.SqlServerCe
Imports System.IO
Imports COMMON
Public Class frmMoveLar
    ''' <summary>
    ''' Set by btnStop_Click and cleared at the start of each move routine, or when the user answers
    ''' No to the stop prompt; while it stays True, RunWorkerCompleted reports a user cancel and
    ''' closes the form.
    ''' </summary>
    Dim CancelFlag As Boolean
    ''' <summary>
    ''' Set True by a failed input check in btnBegin_Click and by the early exits in
    ''' MoveIndividualLoan, and reset to False when a move routine starts; when True,
    ''' RunWorkerCompleted skips the "move more loans" prompt and just returns to the description
    ''' panel.
    ''' </summary>
    Dim ErrorFlag As Boolean
    ''' <summary>
    ''' Set only in a move routine's Catch block, after the backups have been copied back;
    ''' RunWorkerCompleted then shows the error box and closes the form before looking at any
    ''' counter.
    ''' </summary>
    Dim ExceptionFlag As Boolean
    ''' <summary>
    ''' Counts records inserted into the To file during one run; it decides the progress bar's
    ''' visibility and the success wording, and RunWorkerCompleted sets it back to 0.
    ''' </summary>
    Dim UpdateCount As Integer
    ''' <summary>
    ''' Only MoveAllLoans raises this, once for each staged record skipped because the To file
    ''' already holds its loan number and written to duplog.txt.
    ''' </summary>
    Dim DuplicateCount As Integer
    Dim RecCount As Long
    Dim TotalRecords As Long
    Dim newfilename As String
    ''' <summary>
    ''' Submission name as shown in the combo boxes; the database path is "data/" &amp; name &amp;
    ''' ".sdf" and the backup copy is name &amp; "temp.sdf".
    ''' </summary>
    Dim ToSubMission As String
    Dim FromSubMission As String
    ''' <summary>
    ''' When empty, MoveIndividualLoan keeps the record's own loan number; otherwise the inserted
    ''' copy takes this number.
    ''' </summary>
    Dim ToLoanNumText As String
    Dim FromLoanNumText As String
    ''' <summary>
    ''' Path of the backup of the To file for the current run; each move routine's Finally block
    ''' deletes the file if it exists.
    ''' </summary>
    Dim TempToFileName As String
    Dim TempFromFileName As String
    ''' <summary>
    ''' First four characters of classDESApp.validYears; EndActvYear below takes the last four, and
    ''' frmMoveLar_Load lists every year from the first to the last, both ends included.
    ''' </summary>
    Dim BgnActvYear As String = Strings.Left(classDESApp.validYears, 4)
    Dim EndActvYear As String = Strings.Right(classDESApp.validYears, 4)
    ''' <summary>
    ''' Year text chosen for the all-loans move; the date bounds are built by appending "0101" and
    ''' "1231", so for a year Y the move covers ActionDate strings from Y0101 to Y1231 compared as
    ''' text.
    ''' </summary>
    Dim ActionYear As String

    '=========================================================================
    '   UPDATE LAR BACKGROUND WORKER EVENTS 
    '=========================================================================
    Private Sub BackgroundMoveLar_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundMoveLar.DoWork
        ' Runs on the worker thread; the radio button read here decides which routine runs, and
        ' both routines take their inputs from the form fields that btnBegin_Click filled before
        ' starting the worker.
        If radiobtnAllLoans.Checked Then
            MoveAllLoans()
        Else
            MoveIndividualLoan()
        End If
    End Sub
    Private Sub BackgroundMoveLar_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundMoveLar.ProgressChanged
        ' Raised on the UI thread for each ReportProgress call made by the move routines, whose
        ' value is the share of staged records handled so far, from 0 to 100.
        pgbMoveLar.Value = e.ProgressPercentage
    End Sub
    ''' <summary>
    ''' Runs on the UI thread after DoWork returns, and turns the flags and counters left by the
    ''' move routine into one of four outcomes: error, cancel, duplicates found, or plain success or
    ''' nothing moved. The exception and cancel outcomes close the form, while the others may send
    ''' the user back to the description panel for another move.
    ''' </summary>
    Private Sub BackgroundMoveLar_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundMoveLar.RunWorkerCompleted
        Dim response As Integer
        Dim response0 As Integer
        Dim response2 As Integer
        Dim response3 As Integer
        Dim strText As String = ""
        Dim appPath As String = Application.StartupPath
        ' Same path the move routines clear and then append duplicate records to, so the dialog
        ' and notepad.exe below show this run's log.
        Dim errorFile As String = Path.Combine(appPath, "duplog.txt")

        btnStop.Visible = False
        ' The bar stays on screen only when at least one record was moved.
        If UpdateCount > 0 Then
            pgbMoveLar.Visible = True
        Else
            pgbMoveLar.Visible = False
        End If

        ' The move routine has already restored both database files from their backups before this
        ' flag is seen.
        If ExceptionFlag Then
            MessageBox.Show("There was an error performing the Move LARs process." + Environment.NewLine +
                            "The change cannot be accomplished at this time.", "E R R O R",
                            MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Me.Close()
            Exit Sub
        End If

        ' CancelFlag is still True only when the user confirmed the stop prompt, because answering
        ' No clears it inside the loop.
        If CancelFlag <> True Then
            ' Only an all-loans move can reach this branch, since MoveIndividualLoan reports an
            ' existing loan number in a message box and never raises DuplicateCount.
            If DuplicateCount > 0 Then
                Dim posupdates, posduplicates As String
                ' Picks singular or plural text, so 1 moved and 3 duplicates read "1 loan was
                ' moved successfully." and "3 duplicates were encountered."
                If UpdateCount = 1 Then
                    posupdates = " loan was moved successfully."
                    frmMoveLarMsg.PluralMsg1 = posupdates
                Else
                    posupdates = " loans were moved successfully."
                    frmMoveLarMsg.PluralMsg1 = posupdates
                End If

                If DuplicateCount = 1 Then
                    posduplicates = " duplicate was encountered."
                    frmMoveLarMsg.PluralMsg2 = posduplicates
                Else
                    posduplicates = " duplicates were encountered."
                    frmMoveLarMsg.PluralMsg2 = posduplicates
                End If
                ' frmMoveLarMsg receives both counts, the two message endings and the log path
                ' through its properties before ShowDialog.
                frmMoveLarMsg.UpdateCount = UpdateCount
                frmMoveLarMsg.DuplicateCount = DuplicateCount
                frmMoveLarMsg.ErrorFileName = errorFile

                response3 = frmMoveLarMsg.ShowDialog()
                ' Any result other than OK opens the duplicate log in notepad.exe with the log
                ' path as its argument and leaves this form open; if notepad.exe cannot be
                ' started, the error box names the log file instead.
                If response3 <> DialogResult.OK Then
                    Dim myProcess As New Process
                    Dim ps As New ProcessStartInfo
                    Try
                        ps.Arguments = errorFile
                        ps.FileName = "notepad.exe"
                        myProcess.StartInfo = ps
                        myProcess.Start()
                    Catch ex As Exception
                        MessageBox.Show("An error occurred while running notepad.exe." + Environment.NewLine +
                                        "For more information on the Move-LARs error, please read " +
                                        errorFile + Environment.NewLine +
                                        "Click OK to end import and return to the Front Page.",
                                         "E R R O R",
                                        MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    End Try

                Else
                    ' OK closes the form; the lines after the If still run, because Close does not
                    ' leave this handler.
                    Me.Close()

                End If
                ' Puts the form back to its starting panel and clears the counters, so a second
                ' move from the same form starts from zero.
                pnlProgress.Visible = False
                pnlDescription.Visible = True
                UpdateCount = 0
                DuplicateCount = 0
            Else
                ' Wording for the success prompt: 1 gives "1 loan record was moved", 4 gives "4
                ' loan records were moved".
                Dim lrStatus As String
                If UpdateCount = 1 Then
                    lrStatus = "record was"
                ElseIf UpdateCount > 1 Then
                    lrStatus = "records were"
                Else
                    lrStatus = "record"
                End If
                ' The prompt appears only when records were moved and no input check failed;
                ' otherwise the else branch returns quietly to the description panel.
                If ErrorFlag = False And UpdateCount >= 1 Then
                    response = MsgBox(UpdateCount & " loan " & lrStatus & " moved successfully.  Do you want to move more loans?" + vbLf + vbCr +
                                      "Click OK to move more loans.  Click Cancel to return to the Front Page.", MsgBoxStyle.OkCancel, "W AR N I N G")
                    ' OK keeps the form open for another move, and Cancel closes it and returns to
                    ' the main form.
                    If response = MsgBoxResult.Ok Then
                        pnlProgress.Visible = False
                        pnlDescription.Visible = True
                        UpdateCount = 0
                        DuplicateCount = 0
                    Else
                        Me.Close()
                    End If
                Else
                    ' Reached when nothing was moved or ErrorFlag is set, for example when the
                    ' individual loan was not found or its number already exists in the To file.
                    pnlProgress.Visible = False
                    pnlDescription.Visible = True
                    UpdateCount = 0
                    DuplicateCount = 0
                End If
            End If
        Else
            ' A confirmed stop has already copied both backups back over the submission files, if
            ' at least two records had been read.
            MsgBox("Move-LARs cancelled by user")
            Me.Close()
        End If

        ' Reached on every path except the exception path, including those that already called
        ' Me.Close(), so the counters never carry over into the next run.
        DuplicateCount = 0
        UpdateCount = 0
        ' Refreshes the main form's record count, because the move changed the contents of the
        ' submission files.
        frmMain.lblLARCountTxt.Text = classDESApp.submission.GetLoanNumberList("").Count

    End Sub
    '=========================================================================
    '   SUPPORT ROUTINES 
    '=========================================================================
    Private Sub frmMoveLar_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposes the form once it has closed, which releases its controls and the background
        ' worker component.
        Dispose()
    End Sub
    ''' <summary>
    ''' Runs each time the form becomes active, so the loan-number boxes follow the current branch
    ''' setting in classDESApp every time the user returns to this form.
    ''' </summary>
    Private Sub frmMoveLar_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        Dim branchStr As String
        branchStr = classDESApp.strBranchPrefix
        If classDESApp.blnBranch = True Then
            ' In branch mode, each loan box is moved to sit just right of its read-only prefix
            ' box, and its length limit drops from 25 to 21; 25 matches the size of the
            ' LOAN_NUMBER insert parameter.
            txtOldLoanNumber.Left = txtOldBranch.Left + txtOldBranch.Width
            txtOldLoanNumber.MaxLength = 21
            txtOldBranch.Text = branchStr
            txtOldBranch.Visible = True

            txtNewLoanNumber.Left = txtNewBranch.Left + txtNewBranch.Width
            txtNewLoanNumber.MaxLength = 21
            txtNewBranch.Text = branchStr
            txtNewBranch.Visible = True
        Else
            ' Without branch mode, each prefix box is hidden and emptied, and its loan box takes
            ' the prefix box's position.
            txtOldLoanNumber.Left = txtOldBranch.Left
            txtOldLoanNumber.MaxLength = 25
            txtOldBranch.Text = ""
            txtOldBranch.Visible = False

            txtNewLoanNumber.Left = txtNewBranch.Left
            txtNewLoanNumber.MaxLength = 25
            txtNewBranch.Text = ""
            txtNewBranch.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Fills the From and To submission lists and the action-year list, and starts the form in
    ''' all-loans mode with the open submission and its year preselected.
    ''' </summary>
    Private Sub frmMoveLar_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        Dim strSubmission As String
        Dim currentYear As String
        Dim lrstartyear As Integer
        Dim lEndYear As Integer
        Dim intIndexYear As Integer
        Dim indexSubmission As Integer

        Dim lstSubmission As List(Of String)
        Dim submissionItem As String
        Dim subItem As String

        ' Builds the open submission's name as RID-agencyCode-year from the transmittal, so the
        ' From box starts on that submission when the list entries use the same form.
        strSubmission = classDESApp.submission.Transmittal.RID + "-" + classDESApp.submission.Transmittal.agencyCode + "-" + classDESApp.submission.Transmittal.year
        currentYear = classDESApp.submission.Transmittal.year

        ' All-loans mode is the default, so the individual-loan group starts hidden.
        radiobtnAllLoans.Checked = True
        radiobtnIndividualLoans.Checked = False
        grbIndividualLoan.Visible = False

        lstSubmission = classDESApp.GetSubmissionList()

        'A combobox could be bound the List(Of String) directly, however the requirement to remove the template
        ' from the submission list would mean creating a new list leading to double the memory used and no
        ' update savings.
        cboSubmissionFrom.Items.Clear()
        For Each submissionItem In lstSubmission
            cboSubmissionFrom.Items.Add(submissionItem)
        Next
        indexSubmission = cboSubmissionFrom.FindString(strSubmission, 0)

        cboSubmissionFrom.Text = strSubmission
        cboSubmissionFrom.SelectedValue = strSubmission

        ' The "template" entry is removed after the fill, so it cannot be chosen as the source of
        ' a move.
        cboSubmissionFrom.Items.Remove("template")

        'A combobox could be bound the List(Of String) directly, however the requirement to remove the template
        ' from the submission list would mean creating a new list leading to double the memory used and no
        ' update savings.
        cboSubmissionTo.Items.Clear()
        For Each subItem In lstSubmission
            cboSubmissionTo.Items.Add(subItem)
        Next

        ' The To list gets the same entries as the From list, also without "template"; the From
        ' and To choices are compared in btnBegin_Click.
        cboSubmissionTo.Items.Remove("template")

        'Beginning Action Taken Year
        lrstartyear = Val(BgnActvYear)
        ' Val turns the four-character text into a number; the loop then adds one entry per year,
        ' so ends two apart give three entries.
        lEndYear = Val(EndActvYear)
        For intIndexYear = lrstartyear To lEndYear
            ' Format with an empty pattern gives the plain digits of the year.
            cboActionTakenYear.Items.Add(Format(intIndexYear, ""))
        Next
        indexSubmission = cboSubmissionFrom.FindString(currentYear, 0)
        ' Preselects the open submission's year as the action year.
        cboActionTakenYear.Text = currentYear
        cboActionTakenYear.SelectedValue = currentYear

    End Sub
    ''' <summary>
    ''' The two codes in the first case beep and are set to 0, codes 0 to 31 are left as they are,
    ''' and any other code is replaced by its upper-case form through key_uppercase.
    ''' </summary>
    Private Sub txtOldLoanNumber_KeyPress(ByVal KeyAscii As Integer)
        Select Case KeyAscii
            Case 34, 124
                Beep()
                KeyAscii = 0
            Case 0 To 31
                'do nothing
            Case Else
                KeyAscii = key_uppercase(KeyAscii)
        End Select
    End Sub
    ''' <summary>
    ''' Same filtering and upper-casing as txtOldLoanNumber_KeyPress, applied to the new loan
    ''' number.
    ''' </summary>
    Private Sub txtNewLoanNumber_KeyPress(ByVal KeyAscii As Integer)
        Select Case KeyAscii
            Case 34, 124
                Beep()
                KeyAscii = 0
            Case 0 To 31
                'do nothing
            Case Else
                KeyAscii = key_uppercase(KeyAscii)
        End Select
    End Sub
    ''' <summary>
    ''' Converts the code to a character, upper-cases it and converts it back; for example 97 gives
    ''' "a", then "A", then 65, while codes with no upper-case form come back unchanged.
    ''' </summary>
    Function key_uppercase(ByVal KeyAscii As Integer) As Integer
        key_uppercase = Asc(UCase(Chr(KeyAscii)))
    End Function
    ''' <summary>
    ''' Shows the year selection for the all-loans move; the description text matches the year
    ''' filter that MoveAllLoans applies.
    ''' </summary>
    Private Sub radiobtnAllLoans_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles radiobtnAllLoans.CheckedChanged
        grbIndividualLoan.Visible = False
        grbAllLoans.Visible = True
        lblDescription.Text = "This function will move all HMDA LAR records, containing the designated action taken year (from the action taken date field), between the selected submissions."
    End Sub
    ''' <summary>
    ''' Shows the loan-number boxes; an empty new-number box makes MoveIndividualLoan keep the
    ''' original number.
    ''' </summary>
    Private Sub radiobtnIndividualLoans_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles radiobtnIndividualLoans.CheckedChanged
        grbAllLoans.Visible = False
        grbIndividualLoan.Visible = True
        lblDescription.Text = "This function will move individual HMDA LAR records between the selected submissions.  The application/loan number may be transferred in its original form or a new application/loan number may be assigned."
    End Sub
    ''' <summary>
    ''' Closing the form here, before any move has started, leaves both submission files as they
    ''' are.
    ''' </summary>
    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    '=========================================================================
    '   VALIDATION ROUTINES 
    '=========================================================================
    Private Sub btnBegin_Click(sender As System.Object, e As System.EventArgs) Handles btnBegin.Click

        Dim TotalCmd As SqlCeCommand
        Dim YearTotalCmd As SqlCeCommand

        Dim Temp As String
        Dim AccepTemp As String
        Dim ActnDateTemp As String
        Dim lNumTemp As String
        Dim LarTotal As Integer
        Dim YearTotal As Integer

        ' set the progress bar minimum value
        pgbMoveLar.Minimum = 0
        'Assign the user transmittal input field values to variables

        FromSubMission = cboSubmissionFrom.Text
        ToSubMission = cboSubmissionTo.Text
        FromLoanNumText = txtOldLoanNumber.Text
        ToLoanNumText = txtNewLoanNumber.Text
        ActionYear = cboActionTakenYear.Text

        'Validate Transmittal Number Values
        If FromSubMission = "" Then
            MessageBox.Show("From Transmittal is required.  Enter a value.", "W A R N I N G",
                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ErrorFlag = True
            Exit Sub
        End If
        'Validate Transmittal Number Values
        If ToSubMission = "" Then
            MessageBox.Show("To Transmittal is required.  Enter a value.", "W A R N I N G",
                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ErrorFlag = True
            Exit Sub
        End If

        'Validate From Submission Number Values not the same as To Submission Number      

        If FromSubMission = ToSubMission Then
            MessageBox.Show("Cannot move LAR to the same transmittal.", "W A R N I N G",
                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ErrorFlag = True
            Exit Sub
        End If

        'Validate From Loan Number Values
        If radiobtnIndividualLoans.Checked And FromLoanNumText = "" Then
            MessageBox.Show("App/Loan Number is required.  Enter a value.", "W A R N I N G",
                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ErrorFlag = True
            Exit Sub
        End If

        Dim LarCmd As New SqlCeCommand
        ' The path is relative to the current directory, which the move routines also use for
        ' their own connections and backup files.
        Dim LarCon As New SqlCeConnection("Data Source=data/" & FromSubMission & ".sdf;Max Database Size = 4000;")

        Try
            LarCon.Open()
            LarCmd.Connection = LarCon

            Temp = "select count(*) from LAR"
            ActnDateTemp = "select count(*) from LAR where actiondate >=@BeginDate and actiondate <=@EndDate"

            TotalCmd = New SqlCeCommand(Temp, LarCon)
            YearTotalCmd = New SqlCeCommand(ActnDateTemp, LarCon)
            ' Same year bounds as MoveAllLoans uses when staging, so YearTotal predicts how many
            ' records that routine will stage.
            YearTotalCmd.Parameters.AddWithValue("@BeginDate", ActionYear & "0101")
            YearTotalCmd.Parameters.AddWithValue("@EndDate", ActionYear & "1231")
            LarTotal = Convert.ToInt32(TotalCmd.ExecuteScalar())
            YearTotal = Convert.ToInt32(YearTotalCmd.ExecuteScalar())
            ' The connection is closed before the checks below; the Finally block closes it only
            ' if an exception left it open.
            LarCon.Close()

            ' An empty From file stops either mode here.
            If LarTotal < 1 Then
                MessageBox.Show("No LAR record found in the current submission.", "W A R N I N G",
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            ElseIf radiobtnAllLoans.Checked And YearTotal < 1 Then
                MessageBox.Show("There are no LAR records in the from submission for the year selected.", "W A R N I N G",
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            Else
                ' The description panel is swapped for the progress panel, and the stop button is
                ' shown, before the worker starts.
                pnlProgress.Visible = True
                btnStop.Visible = True
                pgbMoveLar.Visible = True
                pnlDescription.Visible = False

                ' Run the background worker
                BackgroundMoveLar.RunWorkerAsync()
            End If

        Catch ex As Exception
            ' A failure while counting shows the message and logs it through
            ' classSubmission.LogError; no worker is started and ErrorFlag is left unchanged.
            MessageBox.Show("Move LARs Error:" + ex.Message, "E R R O R",
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            classSubmission.LogError(" Move LARs Error: - " + ex.Message)
        Finally
            If LarCon.State = ConnectionState.Open Then
                LarCon.Close()
            End If
        End Try

    End Sub
    '=========================================================================
    '   MOVE LAR PROCESS
    '=========================================================================
    Sub MoveAllLoans()

        Dim LarScmd As SqlCeCommand
        Dim tScmd As SqlCeCommand
        Dim SqlCmd As SqlCeCommand
        Dim TtotalCmd As SqlCeCommand
        Dim TScmd2 As SqlCeCommand
        Dim TotalCmd2 As SqlCeCommand
        Dim ActnDateCmd As SqlCeCommand
        Dim FromSubCon As SqlCeConnection
        Dim ToSubCon As SqlCeConnection
        Dim appPath As String
        Dim errorFile As String
        Dim finfo As FileInfo
        Dim tempstr As String
        Dim ActnDateTemp As String
        Dim FromFileName As String = ""
        Dim statusStr As String
        Dim totalrecs As Integer
        Dim recordCount As Object
        Dim TImportTotal As Integer
        Dim Temp As String
        Dim Temp2 As String
        Dim sqlTemp As String
        Dim scmdTemp As String
        Dim lNumTemp As String
        Dim tLarReader As SqlCeDataReader
        Dim lstLoanNumber As String
        Dim iAppIncome As String
        Dim iMSA As String
        Dim iApRace1 As String
        Dim iApRace2 As String
        Dim iApRace3 As String
        Dim iApRace4 As String
        Dim iApRace5 As String
        Dim iCoApRace1 As String
        Dim iCoApRace2 As String
        Dim iCoApRace3 As String
        Dim iCoApRace4 As String
        Dim iCoApRace5 As String
        Dim iLoanNumber As String
        Dim actCounter As Integer
        Dim LoanList As ArrayList
        Dim ToFileName As String = ""

        ' The flags are cleared here so that values from an earlier run on the same form cannot
        ' change the outcome RunWorkerCompleted reports.
        recordCount = 0
        ErrorFlag = False
        ExceptionFlag = False

        'log errors to the application folder duplog.txt
        appPath = Application.StartupPath
        errorFile = Path.Combine(appPath, "duplog.txt")
        RecCount = 0

        'first, delete any existing error log--------
        finfo = New FileInfo(errorFile)
        If finfo.Exists Then
            File.Delete(errorFile)
        End If

        ' The incomplete status becomes the status of every moved record; the four edit-code
        ' columns are written empty.
        statusStr = CStr(CInt(Utilities.rowStatus.Incomplete))

        LoanList = New ArrayList
        LarScmd = New SqlCeCommand
        SqlCmd = New SqlCeCommand

        ToSubCon = Nothing
        ' This first connection to the From file is used only for staging and counting, and is
        ' closed again before the backups are copied.
        FromSubCon = New SqlCeConnection("Data Source=data/" & FromSubMission & ".sdf;Max Database Size = 4000;")

        FromSubCon.Open()
        LarScmd.Connection = FromSubCon

        '-------------------------------------------------------------------
        CancelFlag = False
        'the TOTAL command counts all of the LAR records and displays the amount
        'the SqlCeCommand is an ADO.NET Class that represents a SQL statement 
        'or a stored procedure to execute against the data source


        Temp2 = "Delete from templar"

        ' Copies the matching LAR rows into tempLar, EntryOrder included, so each staged row still
        ' identifies its original record for the delete inside the loop.
        Temp = "insert into tempLar (EntryOrder, LoanNumber, AppReceivedDate, LoanType, PropertyType, LoanPurpose, " &
                        "OwnerOccupancy, LoanAmount, Preapproval, ActionType, ActionDate, MSA_Code, State_Code, County_Code, " &
                        "Tract_Code, AppEthnicity, CoAppEthnicity, AppRace1, AppRace2, AppRace3, AppRace4, AppRace5, " &
                        "CoAppRace1, CoAppRace2, CoAppRace3, CoAppRace4, CoAppRace5, AppSex, CoAppSex, ApplicantIncome, " &
                        "PurchaserType, DenialReason1, DenialReason2, DenialReason3, RateSpread, HOEPAStatus, lienStatus, status) " &
            "(Select EntryOrder, LoanNumber, AppReceivedDate, LoanType, PropertyType, LoanPurpose, " &
                        "OwnerOccupancy, LoanAmount, Preapproval, ActionType, ActionDate, MSA_Code, State_Code, County_Code, " &
                        "Tract_Code, AppEthnicity, CoAppEthnicity, AppRace1, AppRace2, AppRace3, AppRace4, AppRace5, " &
                        "CoAppRace1, CoAppRace2, CoAppRace3, CoAppRace4, CoAppRace5, AppSex, CoAppSex, ApplicantIncome, " &
                        "PurchaserType, DenialReason1, DenialReason2, DenialReason3, RateSpread, HOEPAStatus, lienStatus, status from LAR " &
                        "where actiondate >=@BeginDate and actiondate <=@EndDate)"


        sqlTemp = "Select * from templar"
        ActnDateTemp = "select count(*) from tempLAR"


        scmdTemp = "" 'using an empty string because TotalCmd requires one so use TScmd for ExecuteScalar

        TotalCmd2 = New SqlCeCommand(Temp2, FromSubCon)
        TScmd2 = New SqlCeCommand(Temp, FromSubCon)
        ' The same year bounds as btnBegin_Click's YearTotal count, built from ActionYear by
        ' appending "0101" and "1231".
        TScmd2.Parameters.AddWithValue("@BeginDate", ActionYear & "0101")
        TScmd2.Parameters.AddWithValue("@EndDate", ActionYear & "1231")
        ActnDateCmd = New SqlCeCommand(sqlTemp, FromSubCon)
        tScmd = New SqlCeCommand(ActnDateTemp, FromSubCon)
        TtotalCmd = New SqlCeCommand(scmdTemp, FromSubCon)
        tLarReader = Nothing

        ' ExecuteScalar is used here only to run the delete and the insert; their results are not
        ' read. The order clear, fill, count is needed for TImportTotal to describe this run's
        ' staging.
        TotalCmd2.ExecuteScalar()
        TScmd2.ExecuteScalar()
        ' TImportTotal is the number of staged rows; it is the divisor for progress, and zero
        ' skips the loop entirely.
        TImportTotal = Convert.ToInt32(tScmd.ExecuteScalar())

        ' Closing the connection here lets File.Copy below read the From file while no connection
        ' holds it.
        FromSubCon.Close()

        Try
            'REQUIRED***** the include "System.Data.SqlServerCe" at top of file
            'SqlCeConnection Class represents an open connection to a data source

            'databases are stored in .sdf files. the Command Object is ".sdf" file
            ' which is Sql Server Compact

            FromFileName = "data/" & FromSubMission & ".sdf"
            ToFileName = "data/" & ToSubMission & ".sdf"

            'creates a temp backup of the .sdf database. 

            TempToFileName = ToSubMission & "temp.sdf"
            ' The backups are written to the current directory as name & "temp.sdf", overwriting
            ' any left behind. The From backup is taken after staging, so restoring it also
            ' restores this run's tempLar rows.
            File.Copy(ToFileName, TempToFileName, True)
            TempFromFileName = FromSubMission & "temp.sdf"
            File.Copy(FromFileName, TempFromFileName, True)
            '--------------------
            FromSubCon.Open()
            ToSubCon = New SqlCeConnection("Data Source=" & ToFileName & ";Max Database Size = 4000;")
            ToSubCon.Open()

            Dim InsauthCmd As SqlCeCommand

            ' The insert command is built once and reused, and only its parameter values change
            ' for each record; EntryOrder is not among its columns.
            InsauthCmd = ToSubCon.CreateCommand
            InsauthCmd.CommandText = ("insert into Lar (LoanNumber, AppReceivedDate, LoanType, PropertyType, LoanPurpose, " &
                        "OwnerOccupancy, LoanAmount, Preapproval, ActionType, ActionDate, MSA_Code, State_Code, County_Code, " &
                        "Tract_Code, AppEthnicity, CoAppEthnicity, AppRace1, AppRace2, AppRace3, AppRace4, AppRace5, " &
                        "CoAppRace1, CoAppRace2, CoAppRace3, CoAppRace4, CoAppRace5, AppSex, CoAppSex, ApplicantIncome, " &
                        "PurchaserType, DenialReason1, DenialReason2, DenialReason3, RateSpread, HOEPAStatus, lienStatus, " &
                        "SyntaxEditCodes, QualityEditCodes, ValidityEditCodes, LocalEditCodes, status) VALUES " &
                        "(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)")

            ' Parameters must be added in the same order as the column list, because the ?
            ' placeholders are bound by position; the names are used only to find each parameter
            ' when its value is set in the loop.
            InsauthCmd.Parameters.Add(New SqlCeParameter("LOAN_NUMBER", SqlDbType.NVarChar, 25))
            InsauthCmd.Parameters.Add(New SqlCeParameter("DATE_AP_REC", SqlDbType.NVarChar, 8))
            InsauthCmd.Parameters.Add(New SqlCeParameter("LOAN_TYPE", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("PROPERTY_TYPE", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("LOAN_PURPOSE", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("OWNER_OCCUPANCY", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("LOAN_AMOUNT", SqlDbType.NVarChar, 5))
            InsauthCmd.Parameters.Add(New SqlCeParameter("PREAPPROVALS", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("TYPE_ACTION_TAKEN", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("DATE_ACTION", SqlDbType.NVarChar, 8))
            InsauthCmd.Parameters.Add(New SqlCeParameter("MSA", SqlDbType.NVarChar, 5))
            InsauthCmd.Parameters.Add(New SqlCeParameter("STATE", SqlDbType.NVarChar, 2))
            InsauthCmd.Parameters.Add(New SqlCeParameter("COUNTY", SqlDbType.NVarChar, 3))
            InsauthCmd.Parameters.Add(New SqlCeParameter("CENSUS_TRACT", SqlDbType.NVarChar, 7))
            InsauthCmd.Parameters.Add(New SqlCeParameter("AP_ETHNICITY", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("COAP_ETHNICITY", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("AP_RACE_1", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("AP_RACE_2", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("AP_RACE_3", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("AP_RACE_4", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("AP_RACE_5", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("COAP_RACE_1", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("COAP_RACE_2", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("COAP_RACE_3", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("COAP_RACE_4", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("COAP_RACE_5", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("AP_SEX", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("COAP_SEX", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("AP_INCOME", SqlDbType.NVarChar, 4))
            InsauthCmd.Parameters.Add(New SqlCeParameter("PUR_TYPE", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("DENIAL_1", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("DENIAL_2", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("DENIAL_3", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("RATE_SPREAD", SqlDbType.NVarChar, 5))
            InsauthCmd.Parameters.Add(New SqlCeParameter("HOEPA", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("LIEN_STATUS", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("Syntax_Edits", SqlDbType.NVarChar, 255))
            InsauthCmd.Parameters.Add(New SqlCeParameter("Quality_Edits", SqlDbType.NVarChar, 1000))
            InsauthCmd.Parameters.Add(New SqlCeParameter("Validity_Edits", SqlDbType.NVarChar, 1000))
            InsauthCmd.Parameters.Add(New SqlCeParameter("Local_Edits", SqlDbType.NVarChar, 255))
            InsauthCmd.Parameters.Add(New SqlCeParameter("STATUS", SqlDbType.NVarChar, 1))

            ' With nothing staged there is no reader, and the Finally block just closes the
            ' connections and deletes the backups.
            If TImportTotal > 0 Then
                ' Reading the staged copy instead of LAR means the deletes from LAR inside the
                ' loop do not touch the rows being read.
                tLarReader = ActnDateCmd.ExecuteReader()

                While tLarReader.Read()
                    actCounter = actCounter + 1

                    '--------------------------------------------
                    'If user chooses to cancel the import
                    'CancelFlag = True when user presses the stop button

                    If BackgroundMoveLar.CancellationPending = True AndAlso CancelFlag = True Then
                        'CancelFlag is set to True when the user presses the STOP button
                        Dim response As Integer
                        response = MsgBox("Are you sure you want to cancel the Move-LARs process?", MsgBoxStyle.YesNo, "W A R N I N G")
                        If response = MsgBoxResult.Yes Then
                            ' Files are restored only when at least two records have been read; on
                            ' the first record a Yes leaves both flags set, so the question is
                            ' asked again on the next record.
                            If actCounter > 1 Then
                                If FromSubCon.State = ConnectionState.Open Then
                                    FromSubCon.Close()
                                    ' The copy back happens only after the connection is closed,
                                    ' because SQL Server Compact keeps the .sdf file open while
                                    ' connected.
                                    File.Copy(TempFromFileName, FromFileName, True)
                                End If
                                If ToSubCon.State = ConnectionState.Open Then
                                    ToSubCon.Close()
                                    File.Copy(TempToFileName, ToFileName, True)
                                End If
                                ' Leaving from inside the Try still runs the Finally block, which
                                ' deletes the backups; CancelFlag stays True, so
                                ' RunWorkerCompleted reports the cancel.
                                Exit Sub
                            End If
                        Else
                            ' Answering No clears only CancelFlag; the worker's cancellation
                            ' request stays set, but the check needs both, so the loop carries on
                            ' without asking again.
                            CancelFlag = False
                        End If
                    End If

                    'The command InsauthCmd object is set to the .sdf database
                    '-------------------------------------------
                    InsauthCmd.Parameters("LOAN_NUMBER").Value = tLarReader.Item("LoanNumber")
                    InsauthCmd.Parameters("DATE_AP_REC").Value = tLarReader.Item("AppReceivedDate")
                    InsauthCmd.Parameters("LOAN_TYPE").Value = tLarReader.Item("LoanType")
                    InsauthCmd.Parameters("PROPERTY_TYPE").Value = tLarReader.Item("PropertyType")
                    InsauthCmd.Parameters("LOAN_PURPOSE").Value = tLarReader.Item("LoanPurpose")
                    InsauthCmd.Parameters("OWNER_OCCUPANCY").Value = tLarReader.Item("OwnerOccupancy")
                    InsauthCmd.Parameters("LOAN_AMOUNT").Value = tLarReader.Item("LoanAmount")
                    InsauthCmd.Parameters("PREAPPROVALS").Value = tLarReader.Item("Preapproval")
                    InsauthCmd.Parameters("TYPE_ACTION_TAKEN").Value = tLarReader.Item("ActionType")
                    InsauthCmd.Parameters("DATE_ACTION").Value = tLarReader.Item("ActionDate")
                    InsauthCmd.Parameters("MSA").Value = tLarReader.Item("MSA_Code")
                    InsauthCmd.Parameters("STATE").Value = tLarReader.Item("State_Code")
                    InsauthCmd.Parameters("COUNTY").Value = tLarReader.Item("County_Code")
                    InsauthCmd.Parameters("CENSUS_TRACT").Value = tLarReader.Item("Tract_Code")
                    InsauthCmd.Parameters("AP_ETHNICITY").Value = tLarReader.Item("AppEthnicity")
                    InsauthCmd.Parameters("COAP_ETHNICITY").Value = tLarReader.Item("CoAppEthnicity")
                    InsauthCmd.Parameters("AP_RACE_1").Value = tLarReader.Item("AppRace1")
                    InsauthCmd.Parameters("AP_RACE_2").Value = tLarReader.Item("AppRace2")
                    InsauthCmd.Parameters("AP_RACE_3").Value = tLarReader.Item("AppRace3")
                    InsauthCmd.Parameters("AP_RACE_4").Value = tLarReader.Item("AppRace4")
                    InsauthCmd.Parameters("AP_RACE_5").Value = tLarReader.Item("AppRace5")
                    InsauthCmd.Parameters("COAP_RACE_1").Value = tLarReader.Item("CoAppRace1")
                    InsauthCmd.Parameters("COAP_RACE_2").Value = tLarReader.Item("CoAppRace2")
                    InsauthCmd.Parameters("COAP_RACE_3").Value = tLarReader.Item("CoAppRace3")
                    InsauthCmd.Parameters("COAP_RACE_4").Value = tLarReader.Item("CoAppRace4")
                    InsauthCmd.Parameters("COAP_RACE_5").Value = tLarReader.Item("CoAppRace5")
                    InsauthCmd.Parameters("AP_SEX").Value = tLarReader.Item("AppSex")
                    InsauthCmd.Parameters("COAP_SEX").Value = tLarReader.Item("CoAppSex")
                    InsauthCmd.Parameters("AP_INCOME").Value = tLarReader.Item("ApplicantIncome")
                    InsauthCmd.Parameters("PUR_TYPE").Value = tLarReader.Item("PurchaserType")
                    InsauthCmd.Parameters("DENIAL_1").Value = tLarReader.Item("DenialReason1")
                    InsauthCmd.Parameters("DENIAL_2").Value = tLarReader.Item("DenialReason2")
                    InsauthCmd.Parameters("DENIAL_3").Value = tLarReader.Item("DenialReason3")
                    InsauthCmd.Parameters("RATE_SPREAD").Value = tLarReader.Item("RateSpread")
                    InsauthCmd.Parameters("HOEPA").Value = tLarReader.Item("HOEPAStatus")
                    InsauthCmd.Parameters("LIEN_STATUS").Value = tLarReader.Item("lienStatus")
                    ' A moved record arrives with empty edit-code columns and the status set
                    ' above.
                    InsauthCmd.Parameters("Syntax_Edits").Value = ""
                    InsauthCmd.Parameters("Quality_Edits").Value = ""
                    InsauthCmd.Parameters("Validity_Edits").Value = ""
                    InsauthCmd.Parameters("Local_Edits").Value = ""
                    InsauthCmd.Parameters("STATUS").Value = statusStr

                    ' A new lookup command on the To connection is made for each record; it checks
                    ' whether the To file already holds this loan number.
                    Dim FindLoanCmd As SqlCeCommand
                    FindLoanCmd = ToSubCon.CreateCommand
                    FindLoanCmd.CommandText = ("Select LoanNumber from Lar where LoanNumber = @LoanNumber")
                    FindLoanCmd.Parameters.AddWithValue("@LoanNumber", tLarReader.Item("LoanNumber"))
                    Dim scalarValue As String = ""
                    ' Convert.ToString turns both Nothing (no row found) and DBNull into an empty
                    ' string, so an empty scalarValue means the loan number is absent from the To
                    ' file.
                    scalarValue = Convert.ToString(FindLoanCmd.ExecuteScalar())

                    'if duplicate record detected during INSERT write the record to the log file.
                    If scalarValue IsNot Nothing And scalarValue <> "" Then
                        Dim larRecord As String
                        ' The log entry is a header line naming the loan number, followed by the
                        ' record's fields joined by commas on one line.
                        larRecord = tLarReader.Item("LoanNumber") & "," & tLarReader.Item("AppReceivedDate") & "," &
                                    tLarReader.Item("LoanType") & "," & tLarReader.Item("PropertyType") & "," &
                                    tLarReader.Item("LoanPurpose") & "," & tLarReader.Item("ActionType") & "," &
                                    tLarReader.Item("LoanAmount") & "," & tLarReader.Item("Preapproval") & "," &
                                    tLarReader.Item("AppReceivedDate") & "," & tLarReader.Item("ActionDate") & "," &
                                    tLarReader.Item("MSA_Code") & "," & tLarReader.Item("State_Code") & "," &
                                    tLarReader.Item("County_Code") & "," & tLarReader.Item("Tract_Code") & "," &
                                    tLarReader.Item("AppEthnicity") & "," & tLarReader.Item("CoAppEthnicity") & "," &
                                    tLarReader.Item("AppRace1") & "," & tLarReader.Item("AppRace2") & "," &
                                    tLarReader.Item("AppRace3") & "," & tLarReader.Item("AppRace4") & "," &
                                    tLarReader.Item("AppRace5") & "," & tLarReader.Item("CoAppRace1") & "," &
                                    tLarReader.Item("CoAppRace2") & "," & tLarReader.Item("CoAppRace3") & "," &
                                    tLarReader.Item("CoAppRace4") & "," & tLarReader.Item("CoAppRace5") & "," &
                                    tLarReader.Item("AppSex") & "," & tLarReader.Item("CoAppSex") & "," &
                                    tLarReader.Item("ApplicantIncome") & "," & tLarReader.Item("PurchaserType") & "," &
                                    tLarReader.Item("DenialReason1") & "," & tLarReader.Item("DenialReason2") & "," &
                                    tLarReader.Item("DenialReason3") & "," & tLarReader.Item("RateSpread") & "," &
                                    tLarReader.Item("HOEPAStatus") & "," & tLarReader.Item("lienStatus") & "," &
                                    tLarReader.Item("Status")
                        ' FileMode.Append creates duplog.txt on the first duplicate and adds to it
                        ' after that; the Using block releases the file after each entry.
                        Using monitor As New System.IO.StreamWriter(New FileStream(errorFile, System.IO.FileMode.Append, FileAccess.Write))
                            DuplicateCount = DuplicateCount + 1
                            Dim posduplicates As String
                            posduplicates = "Duplicate loan number encountered: " & scalarValue + vbCrLf +
                                         larRecord & vbCrLf
                            monitor.Write(posduplicates)
                            monitor.Close()
                        End Using
                    Else
                        ' The record is inserted into the To file before it is deleted from the
                        ' From file, so an exception between the two never leaves it missing from
                        ' both; the Catch block restores both files anyway.
                        InsauthCmd.ExecuteNonQuery()
                        UpdateCount = UpdateCount + 1

                        Dim DeleteLoanCmd As SqlCeCommand
                        DeleteLoanCmd = FromSubCon.CreateCommand
                        ' The staged EntryOrder picks out this record alone, so another record with
                        ' the same loan number stays in the From submission.
                        DeleteLoanCmd.CommandText = ("Delete from Lar where EntryOrder = @EntryOrder")
                        DeleteLoanCmd.Parameters.AddWithValue("@EntryOrder", tLarReader.Item("EntryOrder"))
                        DeleteLoanCmd.ExecuteNonQuery()
                    End If

                    ' Integer division gives whole percentages: record 3 of 8 reports 300 \ 8 =
                    ' 37, and the last record reports 100.
                    BackgroundMoveLar.ReportProgress((actCounter * 100) \ TImportTotal)
                End While
            End If
        Catch ex As Exception
            ' The error is logged through classSubmission.LogError before the restore, so the
            ' message is kept even if the restore itself fails.
            classSubmission.LogError(" Move LARs Error: - " + ex.Message)

            ExceptionFlag = True

            ' Copying the backups back undoes both the inserts and the deletes made before the
            ' failure. ExceptionFlag makes the completion handler report the error and close the
            ' form. As on cancel, each connection is closed before its file is copied back,
            ' because SQL Server Compact holds the .sdf open while connected.
            FromSubCon.Close()
            File.Copy(TempFromFileName, FromFileName, True)
            If ToSubCon IsNot Nothing Then ToSubCon.Close()
            File.Copy(TempToFileName, ToFileName, True)
        Finally
            ' The Finally block runs after success, after a confirmed stop and after an exception;
            ' it closes whatever is still open.
            If FromSubCon.State = ConnectionState.Open Then
                FromSubCon.Close()
                If Not tLarReader Is Nothing Then
                    tLarReader.Close()
                    tLarReader.Dispose()
                End If
            End If
            If ToSubCon.State = ConnectionState.Open Then
                ToSubCon.Close()
            End If

            ' The backups are deleted in every outcome: after a restore they have already been
            ' copied back, and after success they are no longer needed.
            If TempToFileName IsNot Nothing Then
                Dim deleteFinfo As FileInfo
                deleteFinfo = New FileInfo(TempToFileName)
                If deleteFinfo.Exists Then
                    File.Delete(TempToFileName)
                End If
            End If
            If TempFromFileName IsNot Nothing Then
                Dim deleteFinfo As FileInfo
                deleteFinfo = New FileInfo(TempFromFileName)
                If deleteFinfo.Exists Then
                    File.Delete(TempFromFileName)
                End If
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Moves the From file's records with the loan number typed in txtOldLoanNumber, in any year,
    ''' and can give the inserted copy the number typed in txtNewLoanNumber. It uses the same
    ''' staging, backup, insert-then-delete and restore steps as MoveAllLoans. A number already
    ''' present in the To file is reported in a message box instead of the duplicate log, and
    ''' DuplicateCount is not changed. Progress is measured against the number of staged records.
    ''' </summary>
    Sub MoveIndividualLoan()

        Dim finfo As FileInfo
        Dim ActnDateTemp As String
        Dim Temp As String
        Dim Temp2 As String
        Dim appPath As String
        Dim errorFile As String
        Dim statusStr As String
        Dim LarScmd As SqlCeCommand
        Dim scmd As SqlCeCommand
        Dim TScmd As SqlCeCommand
        Dim Sqlcmd As SqlCeCommand
        Dim TotalCmd As SqlCeCommand
        Dim TScmd2 As SqlCeCommand
        Dim TotalCmd2 As SqlCeCommand
        Dim sqlTemp As String
        Dim ActnDateCmd As SqlCeCommand
        Dim FromSubCon As SqlCeConnection
        Dim ToSubCon As SqlCeConnection
        Dim FromFileName As String = ""
        Dim ToFileName As String = ""
        Dim tLarReader As SqlCeDataReader
        Dim TImportTotal As Integer
        Dim ATotal As Integer
        Dim Oldloan As String
        Dim recordCount As Object
        Dim actCounter As Integer
        Dim iLoanNumber As String
        Dim LoanList As ArrayList
        Dim scmdTemp As String
        ErrorFlag = False
        ExceptionFlag = False
        recordCount = 0

        'log errors to the application folder duplog.txt
        appPath = Application.StartupPath
        errorFile = Path.Combine(appPath, "duplog.txt")
        RecCount = 0

        'first, delete any existing error log--------
        finfo = New FileInfo(errorFile)
        If finfo.Exists Then
            File.Delete(errorFile)
        End If

        LoanList = New ArrayList

        scmd = New SqlCeCommand
        Sqlcmd = New SqlCeCommand

        ToSubCon = Nothing
        ' This first connection to the From file serves only the staging and the two counts, and
        ' is closed before the backups are copied.
        FromSubCon = New SqlCeConnection("Data Source=data/" & FromSubMission & ".sdf;Max Database Size = 4000;")
        FromSubCon.Open()
        scmd.Connection = FromSubCon
        '-------------------------------------------------------------------
        CancelFlag = False
        statusStr = CStr(CInt(Utilities.rowStatus.Incomplete))
        'the TOTAL command counts all of the LAR records and displays the amount
        'the SqlCeCommand is an ADO.NET Class that represents a SQL statement 
        'or a stored procedure to execute against the data source

        Temp2 = "Delete from templar"

        ' Stages every From record whose loan number equals FromLoanNumText, with no year filter;
        ' EntryOrder is copied so the delete in the loop removes exactly the staged record.
        Temp = "insert into tempLar (EntryOrder, LoanNumber, AppReceivedDate, LoanType, PropertyType, LoanPurpose, " &
                         "OwnerOccupancy, LoanAmount, Preapproval, ActionType, ActionDate, MSA_Code, State_Code, County_Code, " &
                         "Tract_Code, AppEthnicity, CoAppEthnicity, AppRace1, AppRace2, AppRace3, AppRace4, AppRace5, " &
                         "CoAppRace1, CoAppRace2, CoAppRace3, CoAppRace4, CoAppRace5, AppSex, CoAppSex, ApplicantIncome, " &
                         "PurchaserType, DenialReason1, DenialReason2, DenialReason3, RateSpread, HOEPAStatus, lienStatus, status) " &
                         "(Select EntryOrder, LoanNumber, AppReceivedDate, LoanType, PropertyType, LoanPurpose, " &
                         "OwnerOccupancy, LoanAmount, Preapproval, ActionType, ActionDate, MSA_Code, State_Code, County_Code, " &
                         "Tract_Code, AppEthnicity, CoAppEthnicity, AppRace1, AppRace2, AppRace3, AppRace4, AppRace5, " &
                         "CoAppRace1, CoAppRace2, CoAppRace3, CoAppRace4, CoAppRace5, AppSex, CoAppSex, ApplicantIncome, " &
                         "PurchaserType, DenialReason1, DenialReason2, DenialReason3, RateSpread, HOEPAStatus, lienStatus, status from LAR " &
                         "where LoanNumber =@LoanNumber)"

        sqlTemp = "Select * from templar"
        ActnDateTemp = "select count(*) from tempLAR"
        ' Counts every record in the From file's LAR table, not only the staged ones.
        scmdTemp = "select count(*) from LAR"

        TotalCmd2 = New SqlCeCommand(Temp2, FromSubCon)
        TScmd2 = New SqlCeCommand(Temp, FromSubCon)
        TScmd2.Parameters.AddWithValue("@LoanNumber", FromLoanNumText)
        ActnDateCmd = New SqlCeCommand(sqlTemp, FromSubCon)
        TScmd = New SqlCeCommand(ActnDateTemp, FromSubCon)
        TotalCmd = New SqlCeCommand(scmdTemp, FromSubCon)
        ' The staging table is cleared before it is filled, so ATotal below counts only this run's
        ' matches.
        TotalCmd2.ExecuteScalar()
        TScmd2.ExecuteScalar()
        tLarReader = Nothing

        ' ATotal is the number of staged records with the chosen loan number; TImportTotal is the
        ' size of the whole From LAR table, and it is used only for the empty-file check below.
        ATotal = Convert.ToInt32(TScmd.ExecuteScalar())
        TImportTotal = Convert.ToInt32(TotalCmd.ExecuteScalar())

        FromSubCon.Close()

        'if the file does not contain any records, exit the import routine
        If TImportTotal < 1 Then
            MsgBox("There are no LAR records in the from submission for the year selected.")
            FromSubCon.Close()
            ErrorFlag = True
            Exit Sub
        End If

        'if the file does not contain the selected record, exit the import routine
        If ATotal < 1 Then
            MsgBox("The LAR record does not exist in the from submission.")
            FromSubCon.Close()
            ErrorFlag = True
            Exit Sub
        End If
        '-------------------------------------------------------------------
        Try
            'REQUIRED***** the include "System.Data.SqlServerCe" at top of file
            'SqlCeConnection Class represents an open connection to a data source

            'databases are stored in .sdf files. the Command Object is ".sdf" file
            ' which is Sql Server Compact

            FromFileName = "data/" & FromSubMission & ".sdf"
            ToFileName = "data/" & ToSubMission & ".sdf"

            'creates a temp backup of the .sdf database. 

            TempToFileName = ToSubMission & "temp.sdf"
            ' The backups are taken after staging, as in MoveAllLoans, and land in the current
            ' directory as name & "temp.sdf".
            File.Copy(ToFileName, TempToFileName, True)
            TempFromFileName = FromSubMission & "temp.sdf"
            File.Copy(FromFileName, TempFromFileName, True)

            ' The From connection is reopened for the reader and the deletes, and the To
            ' connection for the lookups and the insert.
            FromSubCon.Open()
            ToSubCon = New SqlCeConnection("Data Source=" & ToFileName & ";Max Database Size = 4000;")
            ToSubCon.Open()

            Dim InsauthCmd As SqlCeCommand

            InsauthCmd = ToSubCon.CreateCommand
            InsauthCmd.CommandText = "insert into Lar (LoanNumber, AppReceivedDate, LoanType, PropertyType, LoanPurpose, " &
                        "OwnerOccupancy, LoanAmount, Preapproval, ActionType, ActionDate, MSA_Code, State_Code, County_Code, " &
                        "Tract_Code, AppEthnicity, CoAppEthnicity, AppRace1, AppRace2, AppRace3, AppRace4, AppRace5, " &
                        "CoAppRace1, CoAppRace2, CoAppRace3, CoAppRace4, CoAppRace5, AppSex, CoAppSex, ApplicantIncome, " &
                        "PurchaserType, DenialReason1, DenialReason2, DenialReason3, RateSpread, HOEPAStatus, lienStatus, " &
                        "SyntaxEditCodes, QualityEditCodes, ValidityEditCodes, LocalEditCodes, status) VALUES " &
                        "(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"


            InsauthCmd.Parameters.Add(New SqlCeParameter("LOAN_NUMBER", SqlDbType.NVarChar, 25))
            InsauthCmd.Parameters.Add(New SqlCeParameter("DATE_AP_REC", SqlDbType.NVarChar, 8))
            InsauthCmd.Parameters.Add(New SqlCeParameter("LOAN_TYPE", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("PROPERTY_TYPE", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("LOAN_PURPOSE", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("OWNER_OCCUPANCY", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("LOAN_AMOUNT", SqlDbType.NVarChar, 5))
            InsauthCmd.Parameters.Add(New SqlCeParameter("PREAPPROVALS", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("TYPE_ACTION_TAKEN", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("DATE_ACTION", SqlDbType.NVarChar, 8))
            InsauthCmd.Parameters.Add(New SqlCeParameter("MSA", SqlDbType.NVarChar, 5))
            InsauthCmd.Parameters.Add(New SqlCeParameter("STATE", SqlDbType.NVarChar, 2))
            InsauthCmd.Parameters.Add(New SqlCeParameter("COUNTY", SqlDbType.NVarChar, 3))
            InsauthCmd.Parameters.Add(New SqlCeParameter("CENSUS_TRACT", SqlDbType.NVarChar, 7))
            InsauthCmd.Parameters.Add(New SqlCeParameter("AP_ETHNICITY", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("COAP_ETHNICITY", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("AP_RACE_1", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("AP_RACE_2", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("AP_RACE_3", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("AP_RACE_4", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("AP_RACE_5", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("COAP_RACE_1", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("COAP_RACE_2", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("COAP_RACE_3", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("COAP_RACE_4", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("COAP_RACE_5", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("AP_SEX", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("COAP_SEX", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("AP_INCOME", SqlDbType.NVarChar, 4))
            InsauthCmd.Parameters.Add(New SqlCeParameter("PUR_TYPE", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("DENIAL_1", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("DENIAL_2", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("DENIAL_3", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("RATE_SPREAD", SqlDbType.NVarChar, 5))
            InsauthCmd.Parameters.Add(New SqlCeParameter("HOEPA", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("LIEN_STATUS", SqlDbType.NVarChar, 1))
            InsauthCmd.Parameters.Add(New SqlCeParameter("Syntax_Edits", SqlDbType.NVarChar, 255))
            InsauthCmd.Parameters.Add(New SqlCeParameter("Quality_Edits", SqlDbType.NVarChar, 1000))
            InsauthCmd.Parameters.Add(New SqlCeParameter("Validity_Edits", SqlDbType.NVarChar, 1000))
            InsauthCmd.Parameters.Add(New SqlCeParameter("Local_Edits", SqlDbType.NVarChar, 255))
            InsauthCmd.Parameters.Add(New SqlCeParameter("STATUS", SqlDbType.NVarChar, 1))

            ' ATotal is always at least 1 here, because the check above leaves the routine when it
            ' is below 1.
            If ATotal > 0 Then
                tLarReader = ActnDateCmd.ExecuteReader()

                While tLarReader.Read()
                    actCounter = actCounter + 1
                    '--------------------------------------------
                    'If user chooses to cancel the import
                    'CancelFlag = True when user presses the stop button

                    If BackgroundMoveLar.CancellationPending = True AndAlso CancelFlag = True Then
                        'CancelFlag is set to True when the user presses the STOP button
                        Dim response As Integer
                        response = MsgBox("Are you sure you want to cancel the Move-LARs process?", MsgBoxStyle.YesNo, "W A R N I N G")
                        If response = MsgBoxResult.Yes Then
                            ' As in MoveAllLoans, files are restored only when at least two
                            ' records have been read.
                            If actCounter > 1 Then
                                If FromSubCon.State = ConnectionState.Open Then
                                    ' Dispose also closes the connection, which releases the .sdf
                                    ' file before the backup is copied back over it.
                                    FromSubCon.Dispose()
                                    File.Copy(TempFromFileName, FromFileName, True)
                                End If
                                If ToSubCon.State = ConnectionState.Open Then
                                    ToSubCon.Dispose()
                                    File.Copy(TempToFileName, ToFileName, True)
                                End If
                                Exit Sub
                            End If
                        Else
                            CancelFlag = False
                        End If
                    End If

                    'The command InsauthCmd object is set to the .sdf database

                    '-------------------------------------------

                    InsauthCmd.Parameters("DATE_AP_REC").Value = tLarReader.Item("AppReceivedDate")
                    InsauthCmd.Parameters("LOAN_TYPE").Value = tLarReader.Item("LoanType")
                    InsauthCmd.Parameters("PROPERTY_TYPE").Value = tLarReader.Item("PropertyType")
                    InsauthCmd.Parameters("LOAN_PURPOSE").Value = tLarReader.Item("LoanPurpose")
                    InsauthCmd.Parameters("OWNER_OCCUPANCY").Value = tLarReader.Item("OwnerOccupancy")
                    InsauthCmd.Parameters("LOAN_AMOUNT").Value = tLarReader.Item("LoanAmount")
                    InsauthCmd.Parameters("PREAPPROVALS").Value = tLarReader.Item("Preapproval")
                    InsauthCmd.Parameters("TYPE_ACTION_TAKEN").Value = tLarReader.Item("ActionType")
                    InsauthCmd.Parameters("DATE_ACTION").Value = tLarReader.Item("ActionDate")
                    InsauthCmd.Parameters("MSA").Value = tLarReader.Item("MSA_Code")
                    InsauthCmd.Parameters("STATE").Value = tLarReader.Item("State_Code")
                    InsauthCmd.Parameters("COUNTY").Value = tLarReader.Item("County_Code")
                    InsauthCmd.Parameters("CENSUS_TRACT").Value = tLarReader.Item("Tract_Code")
                    InsauthCmd.Parameters("AP_ETHNICITY").Value = tLarReader.Item("AppEthnicity")
                    InsauthCmd.Parameters("COAP_ETHNICITY").Value = tLarReader.Item("CoAppEthnicity")
                    InsauthCmd.Parameters("AP_RACE_1").Value = tLarReader.Item("AppRace1")
                    InsauthCmd.Parameters("AP_RACE_2").Value = tLarReader.Item("AppRace2")
                    InsauthCmd.Parameters("AP_RACE_3").Value = tLarReader.Item("AppRace3")
                    InsauthCmd.Parameters("AP_RACE_4").Value = tLarReader.Item("AppRace4")
                    InsauthCmd.Parameters("AP_RACE_5").Value = tLarReader.Item("AppRace5")
                    InsauthCmd.Parameters("COAP_RACE_1").Value = tLarReader.Item("CoAppRace1")
                    InsauthCmd.Parameters("COAP_RACE_2").Value = tLarReader.Item("CoAppRace2")
                    InsauthCmd.Parameters("COAP_RACE_3").Value = tLarReader.Item("CoAppRace3")
                    InsauthCmd.Parameters("COAP_RACE_4").Value = tLarReader.Item("CoAppRace4")
                    InsauthCmd.Parameters("COAP_RACE_5").Value = tLarReader.Item("CoAppRace5")
                    InsauthCmd.Parameters("AP_SEX").Value = tLarReader.Item("AppSex")
                    InsauthCmd.Parameters("COAP_SEX").Value = tLarReader.Item("CoAppSex")
                    InsauthCmd.Parameters("AP_INCOME").Value = tLarReader.Item("ApplicantIncome")
                    InsauthCmd.Parameters("PUR_TYPE").Value = tLarReader.Item("PurchaserType")
                    InsauthCmd.Parameters("DENIAL_1").Value = tLarReader.Item("DenialReason1")
                    InsauthCmd.Parameters("DENIAL_2").Value = tLarReader.Item("DenialReason2")
                    InsauthCmd.Parameters("DENIAL_3").Value = tLarReader.Item("DenialReason3")
                    InsauthCmd.Parameters("RATE_SPREAD").Value = tLarReader.Item("RateSpread")
                    InsauthCmd.Parameters("HOEPA").Value = tLarReader.Item("HOEPAStatus")
                    InsauthCmd.Parameters("LIEN_STATUS").Value = tLarReader.Item("lienStatus")
                    InsauthCmd.Parameters("Syntax_Edits").Value = ""
                    InsauthCmd.Parameters("Quality_Edits").Value = ""
                    InsauthCmd.Parameters("Validity_Edits").Value = ""
                    InsauthCmd.Parameters("Local_Edits").Value = ""
                    InsauthCmd.Parameters("STATUS").Value = statusStr

                    ' Two lookups run against the To file for each staged record: one for the
                    ' original loan number and one for the new number typed by the user.
                    Dim FindLoanCmd As SqlCeCommand
                    Dim FindNewLoanCmd As SqlCeCommand
                    FindLoanCmd = ToSubCon.CreateCommand
                    FindNewLoanCmd = ToSubCon.CreateCommand
                    FindLoanCmd.CommandText = ("Select LoanNumber from Lar where LoanNumber = @LoanNumber")
                    FindLoanCmd.Parameters.AddWithValue("@LoanNumber", tLarReader.Item("LoanNumber"))
                    FindNewLoanCmd.CommandText = ("Select LoanNumber from Lar where LoanNumber = @NewLoanNumber")
                    FindNewLoanCmd.Parameters.AddWithValue("@NewLoanNumber", ToLoanNumText)
                    Dim scalarValue As String = ""
                    Dim scalarValue2 As String = ""
                    scalarValue = Convert.ToString(FindLoanCmd.ExecuteScalar())
                    scalarValue2 = Convert.ToString(FindNewLoanCmd.ExecuteScalar())
                    ' With no new number, an existing original number blocks the move; with a new
                    ' number, only an existing new number blocks it. For example, original "A1"
                    ' already in the To file and new number "B2" absent means the record is
                    ' inserted as "B2".
                    If scalarValue IsNot Nothing And scalarValue <> "" And ToLoanNumText = "" Then
                        '---
                        MessageBox.Show("Loan number: " & tLarReader.Item("LoanNumber") & " already exists.",
                                    "W A R N I N G",
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ElseIf ToLoanNumText <> "" And scalarValue2 IsNot Nothing And scalarValue2 <> "" Then
                        '---
                        MessageBox.Show("New loan number: " & ToLoanNumText & " already exists.",
                                    "W A R N I N G",
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        'if Text is not blank insert it as LoanNumber
                        If ToLoanNumText <> "" And ToLoanNumText IsNot Nothing Then
                            ' Only the inserted copy is renumbered. The delete below removes the
                            ' record from the From submission by its entry order.
                            InsauthCmd.Parameters("LOAN_NUMBER").Value = ToLoanNumText
                        Else
                            'else put the original loannumberback in
                            InsauthCmd.Parameters("LOAN_NUMBER").Value = tLarReader.Item("LoanNumber")
                        End If
                        ' If several From records share the number, the first one staged is
                        ' inserted, and each later one then finds that number in the To file and
                        ' gets the "already exists" message, so at most one record moves per run.
                        InsauthCmd.ExecuteNonQuery()
                        UpdateCount = UpdateCount + 1

                        Dim DeleteLoanCmd As SqlCeCommand
                        DeleteLoanCmd = FromSubCon.CreateCommand
                        ' The staged EntryOrder picks out this record alone, so another record with
                        ' the same loan number stays in the From submission.
                        DeleteLoanCmd.CommandText = ("Delete from Lar where EntryOrder = @EntryOrder")
                        DeleteLoanCmd.Parameters.AddWithValue("@EntryOrder", tLarReader.Item("EntryOrder"))
                        ' The From record is removed only after its copy has been inserted; a
                        ' blocked record stays in the From file unchanged.
                        DeleteLoanCmd.ExecuteNonQuery()
                    End If

                    ' The divisor is ATotal, the number of staged records, so a single match
                    ' reports 100 after its only pass.
                    BackgroundMoveLar.ReportProgress((actCounter * 100) \ ATotal)
                End While
            End If

        Catch ex As Exception
            ' As in MoveAllLoans, the error is logged first, then ExceptionFlag is set and both
            ' files are restored from their backups.
            classSubmission.LogError(" Move LARs Error: - " + ex.Message)

            ExceptionFlag = True

            ' Each connection is closed before its backup is copied back over its file.
            FromSubCon.Close()
            File.Copy(TempFromFileName, FromFileName, True)
            If ToSubCon IsNot Nothing Then ToSubCon.Close()
            File.Copy(TempToFileName, ToFileName, True)
        Finally
            ' The Finally block runs after success, a confirmed stop or an exception, but not
            ' after the early exits above the Try.
            If FromSubCon.State = ConnectionState.Open Then
                FromSubCon.Close()
                If Not tLarReader Is Nothing Then
                    tLarReader.Close()
                    tLarReader.Dispose()
                End If
            End If
            If ToSubCon.State = ConnectionState.Open Then
                ToSubCon.Close()
            End If

            ' The backups are deleted in every outcome that reached the Try, whether they were
            ' restored or not.
            If TempToFileName IsNot Nothing Then
                Dim deleteFinfo As FileInfo
                deleteFinfo = New FileInfo(TempToFileName)
                If deleteFinfo.Exists Then
                    File.Delete(TempToFileName)
                End If
            End If
            If TempFromFileName IsNot Nothing Then
                Dim deleteFinfo As FileInfo
                deleteFinfo = New FileInfo(TempFromFileName)
                If deleteFinfo.Exists Then
                    File.Delete(TempFromFileName)
                End If
            End If
        End Try

    End Sub
    Private Sub cboSubmissionFrom_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboSubmissionFrom.SelectedIndexChanged
        ' Keeps FromSubMission in step with the list; btnBegin_Click reads the combo's Text again
        ' before any move, so that value is what the worker uses.
        FromSubMission = cboSubmissionFrom.SelectedItem
    End Sub
    Private Sub cboSubmissionTo_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboSubmissionTo.SelectedIndexChanged
        ' Same as the From handler; btnBegin_Click also refreshes ToSubMission from the combo's
        ' Text.
        ToSubMission = cboSubmissionTo.SelectedItem
    End Sub
    Private Sub cboActionTakenYear_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        ActionYear = cboActionTakenYear.SelectedItem
    End Sub
    Private Sub btnStop_Click(sender As System.Object, e As System.EventArgs) Handles btnStop.Click

        ' Both signals are needed, because the move loops stop only when CancelFlag and the
        ' worker's cancellation request are both set; the user is then asked to confirm before
        ' anything is restored.
        CancelFlag = True
        BackgroundMoveLar.CancelAsync()

    End Sub
    '=========================================================================
    '   HELP ROUTINE 
    '=========================================================================
    Private Sub btnHelp_Click(sender As System.Object, e As System.EventArgs) Handles btnHelp.Click
        ' Opens the help file in the application folder at its Move LARs topic.
        Help.ShowHelp(Me, Application.StartupPath & "\HMDADES.chm", HelpNavigator.Topic, "hmdades\Move_LARs.htm")
    End Sub
End Class
