' Changes one column of the Lar table, in the submission's SQL Server Compact database, for many
' records at once. The user picks the column, either a new value or blank, and either all records
' or only those holding a given value. btnBegin_Click checks that the table has rows and that
' ValidateFields accepts the inputs, then starts BackgroundModify, whose DoWork runs GlobalModify.
' GlobalModify copies the database file to a backup and updates the matching rows one loan number
' at a time while reporting progress. It restores the backup on a confirmed cancel or a caught
' error, and can print an audit trail of old values. RunWorkerCompleted then reports the outcome
' from flags and counters GlobalModify left in form fields, while the control handlers keep the
' check boxes, combos and text boxes in step and copy their values into the fields GlobalModify
' reads.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Export.Pdf
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.SectionReportModel
Imports GrapeCity.ActiveReports.PrintExtension
Imports System.Data.SqlServerCe
Imports System.IO
Imports System.Text
Imports COMMON

''' <summary>
''' The form's fields carry state between the UI thread and the BackgroundModify worker: the event
''' handlers write the chosen column and values, GlobalModify reads them and writes counts and
''' flags, and RunWorkerCompleted reads those back to decide which message to show.
''' </summary>
Public Class frmGlobalModify

    'Private variables
    Dim CancelFlag As Boolean
    ''' <summary>
    ''' ErrorFlag and ExceptionFlag are set to True together, and only in GlobalModify's Catch
    ''' block; RunWorkerCompleted tests ExceptionFlag first. GlobalModify clears ExceptionFlag at
    ''' the start of each run but does not clear ErrorFlag.
    ''' </summary>
    Dim ErrorFlag As Boolean
    Dim ExceptionFlag As Boolean
    Dim ValidFlag As Boolean
    Dim txtToFlag As Boolean
    Dim txtFromFlag As Boolean
    Dim cboTextToFlag As Boolean
    Dim cboTextFromFlag As Boolean
    Dim AuditTrailFlag As Boolean
    ''' <summary>
    ''' ChangeAllFlag and BlankFlag mirror chkAllRecord and chkBlank and pick one of four SQL shapes
    ''' in GlobalModify: all rows or only rows whose column equals the when-equal value, crossed
    ''' with setting the column to blank or to the new value.
    ''' </summary>
    Dim ChangeAllFlag As Boolean
    Dim BlankFlag As Boolean
    'variable used for change
    Dim SelectFieldType As String
    ''' <summary>
    ''' SelectFieldType, the Lar column name taken from cboFieldType's value, is concatenated
    ''' straight into the SQL text and drives every Select Case in the form; SelectFieldTypeText is
    ''' the displayed label, used only in status and report wording.
    ''' </summary>
    Dim SelectFieldTypeText As String
    ''' <summary>
    ''' SelectToValue and SelectFromValue hold the Id of the chosen combo rows for the coded
    ''' columns; TextToValue and TextFromValue hold the raw text box contents for the four
    ''' geographic code columns. SelectFieldType decides which pair GlobalModify uses.
    ''' </summary>
    Dim SelectToValue As String
    Dim SelectFromValue As String
    Dim TextToValue As String
    Dim TextFromValue As String
    'variant for global action
    Dim CurrentPercentage As Integer
    'variable used for the msgbox status change
    Dim UpdateCount As Integer
    ''' <summary>
    ''' TotalRecords is the count of every Lar row, shown as records found whatever the filter.
    ''' UpdateCount counts rows that passed through the update loop; GlobalModify adds to it but
    ''' does not reset it, so it starts from the field's initial zero on a new form.
    ''' </summary>
    Dim RecCount As Long
    Dim TotalRecords As Long
    Dim TotalChanged As Long
    Dim msg As String
    'String variable use fwhen you create file
    Dim SubMissionFile As String
    ''' <summary>
    ''' TempFileName is the path of the backup copy made before any update; GlobalModify copies it
    ''' back over the source on a confirmed cancel or a caught error, and deletes it in its Finally
    ''' block on every way out of that Try.
    ''' </summary>
    Dim TempFileName As String
    Dim TempFromFileName As String
    Dim ch1Text As String
    Dim ch2Text As String
    Dim ch3Text As String
    Dim ch4Text As String
    Dim cprs As classPrintAuditTrail

    Dim SQLString, SQLUpdateString, SQLCountString As String
    ''' <summary>
    ''' FromValuestr and ToValuestr are copies of whichever value pair applies, used only to word
    ''' the status label and the audit report heading.
    ''' </summary>
    Dim FromValuestr, ToValuestr As String

    ''' <summary>
    ''' Runs on a thread-pool thread. GlobalModify does all the database work here, and its outcome
    ''' reaches RunWorkerCompleted only through the form fields, since nothing is placed in e.Result
    ''' or e.Cancel.
    ''' </summary>
    Private Sub BackgroundModify_DoWork(ByVal sender As Object, _
    ByVal e As System.ComponentModel.DoWorkEventArgs) _
    Handles BackgroundModify.DoWork
        GlobalModify()
    End Sub

    ''' <summary>
    ''' ReportProgress calls from the worker arrive here on the UI thread, so the progress bar can
    ''' be set directly; GlobalModify supplies whole percentages from integer division.
    ''' </summary>
    Private Sub BackgroundModify_ProgressChanged(ByVal sender As Object, _
    ByVal e As System.ComponentModel.ProgressChangedEventArgs) _
    Handles BackgroundModify.ProgressChanged
        pgbmodify.Value = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after GlobalModify returns, whether it finished, left early after a
    ''' confirmed cancel, or caught an exception. It never reads e.Cancelled or e.Error; it decides
    ''' from ExceptionFlag, CancelFlag, ErrorFlag and UpdateCount instead.
    ''' </summary>
    Private Sub BackgroundModify_RunWorkerCompleted(ByVal sender As Object, _
        ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) _
        Handles BackgroundModify.RunWorkerCompleted

        btnStop.Visible = False
        ' The progress bar stays on screen only when at least one record went through the update
        ' loop, so a run with no matches shows just the labels and messages.
        If UpdateCount > 0 Then
            pgbmodify.Visible = True
        Else
            pgbmodify.Visible = False
        End If
        If ExceptionFlag Then
            ' The exception branch is checked before the cancel branch, so a run that failed after
            ' a Stop press still reports the error and closes the form.
            MessageBox.Show("There was an error performing the Global Modify process." + System.Environment.NewLine + _
            "The change cannot be accomplished at this time.", "E R R O R", MessageBoxButtons.OK, _
            MessageBoxIcon.Error)
            Me.Close()
        Else
            ' Chooses the value pair that feeds the label text below: combo Ids for the coded
            ' columns, text box contents for the geographic codes.
            Select Case SelectFieldType
                Case "LoanType", "PropertyType", "LoanPurpose", "OwnerOccupancy", _
                       "HoepaStatus", "ActionType", "Preapproval", "DenialReason1", _
                       "DenialReason2", "DenialReason3", "LienStatus", "PurchaserType", _
                       "AppEthnicity", "CoAppEthnicity"
                    ' use for message box only
                    FromValuestr = SelectFromValue
                    ToValuestr = SelectToValue
                Case "Msa_Code", "State_Code", "County_Code", "Tract_Code"
                    FromValuestr = TextFromValue
                    ToValuestr = TextToValue
            End Select
            Try

                ' CancelFlag is True here only when the user pressed Stop and then answered Yes;
                ' answering No in GlobalModify resets it, so that run is reported as completed.
                If Not CancelFlag Then
                    ' The four check box combinations give four wordings; GlobalModify builds the
                    ' same four for the printed audit report heading.
                    If chkAllRecord.Checked And chkBlank.Checked Then
                        lblChangeLAR.Text = "Changing the  '" & SelectFieldTypeText & _
                                                    "'  field to BLANKS on all LARS."
                    ElseIf Not chkAllRecord.Checked And chkBlank.Checked Then
                        lblChangeLAR.Text = "Changing the  '" & SelectFieldTypeText & _
                                                    "'  field to BLANKS where it contains  '" & _
                                                    FromValuestr & "'"
                    ElseIf chkAllRecord.Checked And Not chkBlank.Checked Then
                        lblChangeLAR.Text = "Changing the  '" & SelectFieldTypeText & _
                                                    "'  field to '" & ToValuestr & "' on all LARs."
                    ElseIf Not chkAllRecord.Checked And Not chkBlank.Checked Then
                        lblChangeLAR.Text = "Changing the  '" & SelectFieldTypeText & _
                                                    "'  field to '" & ToValuestr & "' where it contains  '" & _
                                                    FromValuestr & "'"
                    End If
                    ' TotalRecords is the whole table's count, while UpdateCount counts only rows
                    ' processed, so with a filter the two usually differ.
                    lblRecordFound.Text = "LAR records found: " & CStr(TotalRecords)
                    lblRecordChanged.Text = "LAR records changed: " & CStr(UpdateCount)

                    ' With at least one update a second message follows, because every update also
                    ' wrote the incomplete status into Status and those records need re-editing;
                    ' with zero updates only the success message appears.
                    If Not ErrorFlag And UpdateCount > 0 Then
                        MsgBox("Global Modify completed successfully. ", _
                        MsgBoxStyle.OkOnly, "M E S S A G E")
                        MsgBox("LAR records were modified during this Global Modification. " & _
                            Environment.NewLine & _
                            "You must edit the changed records and correct any validity " & _
                            Environment.NewLine & _
                            "errors before exporting to your regulatory agency.", _
                            MsgBoxStyle.OkOnly, "Global Modify")
                        ' The form closes after the messages, so a new run needs the form reopened
                        ' and starts from fresh field values.
                        Me.Close()
                    ElseIf Not ErrorFlag And UpdateCount = 0 Then
                        MessageBox.Show("Global Modify completed successfully. ", _
                        "M E S S A G E", MessageBoxButtons.OK, _
                        MessageBoxIcon.Information)
                        Me.Close()
                    End If
                Else
                    ' Reached after a confirmed cancel; by then GlobalModify has copied the backup
                    ' back over the source if any update had run.
                    MessageBox.Show("Modify process cancelled by user", "M E S S A G E", MessageBoxButtons.OK,
                        MessageBoxIcon.Information)
                    Me.Close()
                End If
            Catch myEx As Exception
                ' This branch shows the message and leaves the form open, unlike the other
                ' outcomes of this handler, which all close it.
                MessageBox.Show("Global Modify Error:" & myEx.Message, "E R R O R", MessageBoxButtons.OK, _
                    MessageBoxIcon.Error)
                Exit Try
            Finally
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Returns True when the machine reports at least one installed printer; GlobalModify checks it
    ''' before building and printing the audit report.
    ''' </summary>
    Public Function PrinterDefined() As Boolean
        If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Runs on the BackgroundModify worker thread. It counts every row, builds a select and a count
    ''' for the rows to change, copies the database file to a backup, then reads each matched row
    ''' and issues one update bound to that row's loan number. Old and new values are collected in
    ''' arl for the optional audit report, and the Catch and Finally blocks restore and remove the
    ''' backup.
    ''' </summary>
    Public Sub GlobalModify()

        Dim sb As New System.Text.StringBuilder()
        Dim SourceFileName As String = ""
        Dim CurrentRecord As Integer = 0
        Dim Percentage As Object = 0
        ' RecCount is reset here for the run.
        RecCount = 0

        ' arl collects one TempLoanModify per row read; the audit step turns it into report lines.
        Dim arl As New ArrayList

        ' The Incomplete member of Utilities.rowStatus, turned into its integer and then into
        ' text, is written into the Status column by all four update forms, so every changed
        ' record is marked for re-editing.
        Dim RecordState As String = CStr(CInt(Utilities.rowStatus.Incomplete))

        Dim objCmd As SqlCeCommand

        objCmd = New SqlCeCommand
        Dim connection As New SqlCeConnection("Data Source=" & _
                classDESApp.submission.Filename.ToString & _
                ";Max Database Size = 4000;")

        connection.Open()
        objCmd.Connection = connection
        ' Both flags are cleared for this run; a Stop press that arrived before this point is
        ' lost, because the loop's prompt needs CancelFlag as well as CancellationPending.
        CancelFlag = False
        ExceptionFlag = False

        objCmd.CommandText = "Select Count(*) As LarCount From Lar"
        objCmd.CommandType = CommandType.Text
        ' TotalRecords counts every Lar row regardless of the filter and is used only for display.
        TotalRecords = Convert.ToInt32(objCmd.ExecuteScalar())
        Dim RowAffect As Integer
        Dim SQLString1, SQLString2, SQLCountString1 As String

        SQLString1 = ""
        SQLCountString1 = ""
        SQLString2 = ""
        Dim selectCmd As SqlCeCommand
        Dim cmdUpdate As SqlCeCommand
        Dim countCmd As SqlCeCommand
        Dim rdr As SqlCeDataReader

        ' Both change-all branches read every row; blank versus new value only matters later, in
        ' the update statement. Without change-all, rows are filtered on the chosen column equal
        ' to the when-equal value.
        If ChangeAllFlag And BlankFlag Then
            SQLString1 = "Select * from lar"
            ' change all run as if change all populated
            SQLCountString1 = "select count(*) from LAR"
        ElseIf ChangeAllFlag And Not BlankFlag Then
            'Change to value in Populate value
            SQLString1 = "Select * from lar"
            ' change all run as if change all populated
            SQLCountString1 = "select count(*) from LAR"
        ElseIf Not ChangeAllFlag And BlankFlag Then
            'Blank all fields that equal about value
            Select Case SelectFieldType
                ' For example, LoanType with when-equal Id 2 gives Select * from Lar where
                ' LoanType = '2', and the matching count query with the same condition.
                Case "LoanType", "PropertyType", "LoanPurpose", "OwnerOccupancy", _
                        "HoepaStatus", "ActionType", "Preapproval", "DenialReason1", _
                        "DenialReason2", "DenialReason3", "LienStatus", "PurchaserType", _
                        "AppEthnicity", "CoAppEthnicity"
                    'populate with FromValue
                    SQLString1 = "Select * from Lar where " & SelectFieldType & _
                                 " = '" & SelectFromValue & "'"
                    SQLCountString1 = "Select Count(*) from Lar where " _
                                        & SelectFieldType & " = '" & SelectFromValue & "'"
                ' The geographic codes take the when-equal value from the text box as typed;
                ' State_Code entered as 06 gives the condition State_Code = '06'.
                Case "Msa_Code", "State_Code", "County_Code", "Tract_Code"
                    'populate fIelds
                    SQLString1 = "Select * from Lar where " & SelectFieldType & _
                                 " = '" & TextFromValue & "'"
                    SQLCountString1 = "Select Count(*) from Lar where " _
                                        & SelectFieldType & " = '" & TextFromValue & "'"

            End Select
        ElseIf Not ChangeAllFlag And Not BlankFlag Then
            ' The filter is the same whether the new value is blank or not; the difference appears
            ' only in the update statements built inside the loop.
            Select Case SelectFieldType
                Case "LoanType", "PropertyType", "LoanPurpose", "OwnerOccupancy", _
                       "HoepaStatus", "ActionType", "Preapproval", "DenialReason1", _
                       "DenialReason2", "DenialReason3", "LienStatus", "PurchaserType", _
                       "AppEthnicity", "CoAppEthnicity"
                    'populate with FromValue
                    SQLString1 = "Select * from Lar where " & SelectFieldType & _
                                 " = '" & SelectFromValue & "'"
                    SQLCountString1 = "Select Count(*) from Lar where " _
                                        & SelectFieldType & " = '" & SelectFromValue & "'"
                Case "Msa_Code", "State_Code", "County_Code", "Tract_Code"
                    'populate fIelds
                    SQLString1 = "Select * from Lar where " & SelectFieldType & _
                                 " = '" & TextFromValue & "'"
                    SQLCountString1 = "Select Count(*) from Lar where " _
                                        & SelectFieldType & " = '" & TextFromValue & "'"
            End Select
        End If

        ' Both commands are bound to this same connection object, which is closed below and
        ' reopened later, so selectCmd is executed again after the reopen rather than reusing this
        ' reader.
        selectCmd = New SqlCeCommand(SQLString1, connection)
        countCmd = New SqlCeCommand(SQLCountString1, connection)
        rdr = selectCmd.ExecuteReader()
        ' RowAffect, the number of rows matching the filter, decides whether the update loop runs
        ' at all and is the divisor for the progress percentage.
        RowAffect = Convert.ToInt32(countCmd.ExecuteScalar)

        ' The connection is closed before the database file is copied to the backup below.
        connection.Close()

        Try

            'String variable use when you create file
            'Data to be inputted into SQL CE database
            Dim TranXID As String
            Dim StartupFolder As String

            SourceFileName = classDESApp.submission.Filename
            ' The backup name joins the transmittal RID, agency code and year with dashes and adds
            ' .sdf; with RID R, agency A and year Y the copy is tempR-A-Y.sdf in the startup
            ' folder.
            TranXID = classDESApp.submission.Transmittal.RID & "-" & _
                        classDESApp.submission.Transmittal.agencyCode & "-" & _
                        classDESApp.submission.Transmittal.year & ".sdf"

            StartupFolder = System.Windows.Forms.Application.StartupPath
            TempFileName = StartupFolder & "\" & "temp" & TranXID
            'pass value for use temp File - 10-26-2015
            File.Copy(SourceFileName, TempFileName, True)
            connection.Open()

            ' Executed again on the reopened connection; every row it returns passes through the
            ' loop once.
            rdr = selectCmd.ExecuteReader()

            ' With no matching rows the loop is skipped, UpdateCount is unchanged, and the audit
            ' step still runs with an empty list.
            If RowAffect > 0 Then

                While rdr.Read()
                    ' CurrentRecord counts rows read, starting at 1 for the first row, and drives
                    ' both the cancel-restore test and the progress percentage.
                    CurrentRecord = CurrentRecord + 1

                    ' Stop sets CancelFlag and requests cancellation, and the prompt appears only
                    ' while both are set. Answering No clears CancelFlag while CancellationPending
                    ' stays True, so the loop goes on without asking until Stop is pressed again.
                    If BackgroundModify.CancellationPending Then

                        If CancelFlag Then
                            If MsgBox("Are you sure you want to cancel the Global Modify process?", _
                                    MsgBoxStyle.YesNo, "Move-Lar") = MsgBoxResult.Yes Then
                                ' The check runs before this row's update, so at CurrentRecord 1
                                ' nothing has been written yet and no restore is needed; from 2 on
                                ' at least one update has run, and the backup is copied back after
                                ' the connection is closed.
                                If CurrentRecord > 1 Then
                                    If connection.State = ConnectionState.Open Then
                                        connection.Close()
                                        File.Copy(TempFileName, SourceFileName, True)
                                    End If
                                End If
                                ' Exit Sub still runs the Finally block, which deletes the backup;
                                ' RunWorkerCompleted then finds CancelFlag set and reports the
                                ' cancel.
                                Exit Sub
                            Else
                                CancelFlag = False
                            End If
                        End If
                    End If
                    ' The statement depends only on form fields, so it comes out the same on every
                    ' row; all four forms set Status to RecordState and limit the change to the
                    ' current loan number.
                    If ChangeAllFlag And BlankFlag Then
                        SQLString2 = "Update Lar Set " & SelectFieldType & " = '' " & _
                            ", Status = '" & RecordState & "' Where loannumber = @LoanNumber"
                    ElseIf ChangeAllFlag And Not BlankFlag Then
                        Select Case SelectFieldType
                            Case "LoanType", "PropertyType", "LoanPurpose", "OwnerOccupancy", _
                                    "HoepaStatus", "ActionType", "Preapproval", "DenialReason1", _
                                    "DenialReason2", "DenialReason3", "LienStatus", "PurchaserType", _
                                    "AppEthnicity", "CoAppEthnicity"
                                ' RecordState, the incomplete status, is written to Status together with the new
                                ' value.
                                SQLString2 = "Update Lar Set " & SelectFieldType & " = '" & _
                                    SelectToValue & "' " & _
                                    ", Status = '" + RecordState & "' Where loannumber = @LoanNumber"
                            Case "Msa_Code", "State_Code", "County_Code", "Tract_Code"
                                ' For the geographic codes the new value is the text box content;
                                ' MSA/MD 12345 gives Update Lar Set Msa_Code = '12345', Status =
                                ' the incomplete value, Where loannumber = @LoanNumber.
                                SQLString2 = "Update Lar Set " & SelectFieldType & " = '" & _
                                    TextToValue & "', Status = '" & _
                                    RecordState & "' Where loannumber = @LoanNumber"
                        End Select
                    ElseIf Not ChangeAllFlag And BlankFlag Then
                        'Blank all fields that equal about value

                        Select Case SelectFieldType
                            Case "LoanType", "PropertyType", "LoanPurpose", "OwnerOccupancy", _
                                    "HoepaStatus", "ActionType", "Preapproval", "DenialReason1", _
                                    "DenialReason2", "DenialReason3", "LienStatus", "PurchaserType", _
                                    "AppEthnicity", "CoAppEthnicity"
                                ' The filtered forms repeat the when-equal condition, so the
                                ' update only touches rows that still hold the old value under
                                ' that loan number.
                                SQLString2 = "Update Lar Set " & SelectFieldType & " = '' " & _
                                    ", Status = '" + RecordState & "' Where " & SelectFieldType & " = '" & _
                                    SelectFromValue & "' And loannumber = @LoanNumber"
                            Case "Msa_Code", "State_Code", "County_Code", "Tract_Code"
                                SQLString2 = "Update Lar Set " & SelectFieldType & " = '' " & _
                                    ", Status = '" + RecordState & "' Where " & SelectFieldType & " = '" & _
                                    TextFromValue & "' And loannumber = @LoanNumber"
                        End Select
                    ElseIf Not ChangeAllFlag And Not BlankFlag Then
                        Select Case SelectFieldType
                            Case "LoanType", "PropertyType", "LoanPurpose", "OwnerOccupancy", _
                                    "HoepaStatus", "ActionType", "Preapproval", "DenialReason1", _
                                    "DenialReason2", "DenialReason3", "LienStatus", "PurchaserType", _
                                    "AppEthnicity", "CoAppEthnicity"
                                ' For example LoanType from Id 2 to Id 1 gives Update Lar Set
                                ' LoanType = '1', Status = the incomplete value, Where LoanType =
                                ' '2' And loannumber = @LoanNumber.
                                SQLString2 = "Update Lar Set " & SelectFieldType & " = '" & _
                                    SelectToValue & "'" & _
                                    ", Status = '" + RecordState & "' Where " & SelectFieldType & " = '" & _
                                    SelectFromValue & "' And loannumber = @LoanNumber"
                            Case "Msa_Code", "State_Code", "County_Code", "Tract_Code"
                                SQLString2 = "Update Lar Set " & SelectFieldType & " = '" & _
                                    TextToValue & "'" & _
                                    ", Status = '" + RecordState & "' Where " & SelectFieldType & " = '" & _
                                    TextFromValue & "' And loannumber = @LoanNumber"
                        End Select
                    End If
                    ' A new command is built for each row; only the loan number is a parameter,
                    ' while the column name and the values are already in the text.
                    cmdUpdate = New SqlCeCommand(SQLString2, connection)
                    ' The parameter takes the reader's LoanNumber value as it is, so every Lar row
                    ' sharing that loan number is affected by this update, not only the row just
                    ' read.
                    cmdUpdate.Parameters.AddWithValue("@LoanNumber", rdr.Item("LoanNumber"))

                    ' The returned row count is not kept; UpdateCount below counts the row read,
                    ' whether or not this update matched anything, for example a second row with
                    ' an already changed shared loan number.
                    cmdUpdate.ExecuteNonQuery()
                    Dim LoanChange As TempLoanModify
                    ' One TempLoanModify per row read holds the loan number, the column's value as
                    ' the reader saw it before the update, and the target value.
                    LoanChange = New TempLoanModify
                    LoanChange.LoanNumber = CStr(rdr.Item("LoanNumber"))
                    ' UpdateFlag 1 is the value the audit step filters on, and this is the only
                    ' place entries are created.
                    LoanChange.UpdateFlag = 1
                    Select Case SelectFieldType

                        Case "LoanType", "PropertyType", "LoanPurpose", "OwnerOccupancy", _
                                "HoepaStatus", "ActionType", "Preapproval", "DenialReason1", _
                                "DenialReason2", "DenialReason3", "LienStatus", "PurchaserType", _
                                "AppEthnicity", "CoAppEthnicity"
                            ' CStr on a database NULL in the chosen column throws, which sends
                            ' control to the Catch block, where the backup is copied back over the
                            ' source.
                            LoanChange.OldValue = CStr(rdr.Item(SelectFieldType))
                            LoanChange.NewValue = SelectToValue
                        Case "Msa_Code", "State_Code", "County_Code", "Tract_Code"
                            LoanChange.OldValue = CStr(rdr.Item(SelectFieldType))
                            LoanChange.NewValue = TextToValue

                    End Select

                    ' count actual change record
                    UpdateCount = UpdateCount + 1
                    arl.Add(LoanChange)
                    ' Integer division gives whole percentages: with RowAffect 8, row 3 reports
                    ' 300 \ 8 = 37 and row 8 reports 100.
                    BackgroundModify.ReportProgress(CurrentRecord * 100 \ RowAffect)
                End While
            End If
            ' These feed the audit report heading below; RunWorkerCompleted makes the same
            ' assignments for its own label.
            Select Case SelectFieldType
                Case "LoanType", "PropertyType", "LoanPurpose", "OwnerOccupancy", _
                       "HoepaStatus", "ActionType", "Preapproval", "DenialReason1", _
                       "DenialReason2", "DenialReason3", "LienStatus", "PurchaserType", _
                       "AppEthnicity", "CoAppEthnicity"
                    ' use for message box only
                    FromValuestr = SelectFromValue
                    ToValuestr = SelectToValue

                Case "Msa_Code", "State_Code", "County_Code", "Tract_Code"
                    FromValuestr = TextFromValue
                    ToValuestr = TextToValue
            End Select

            ' The audit trail is produced only when its box is checked; without an installed
            ' printer a message is shown and the database changes stay in place.
            If chkAuditTrail.Checked Then
                'when checkmark checked for print Audit trail
                If Not PrinterDefined() Then
                    MsgBox("There is no printer defined for this computer." & vbLf & vbCr & _
                            "The Audit Trail cannot be printed.", MsgBoxStyle.OkOnly, "Printer Error")
                Else
                    ' The report's transmittal line uses the same RID, agency code and year as the
                    ' backup name, without the .sdf suffix.
                    Dim strTranXID As String = classDESApp.submission.Transmittal.RID & "-" & _
                                                classDESApp.submission.Transmittal.agencyCode & "-" & _
                                                classDESApp.submission.Transmittal.year

                    'create Table for Audit Trail
                    Dim dtAuditTrail As DataTable = New DataTable("dtAuditTrail")
                    ' The single DetailRec column holds one ready-made line per changed record, so
                    ' the report needs no further formatting of the entries.
                    dtAuditTrail.Columns.Add("DetailRec")
                    If arl.Count > 0 Then
                        For Each i As TempLoanModify In arl
                            ' Every entry in arl carries UpdateFlag 1, so each row read appears in
                            ' the report, e.g. CHANGED LAR RECORD: L  PREVIOUS VALUE 2 followed by
                            ' a padding space.
                            If i.UpdateFlag = 1 Then
                                'chagned RecordIdentifiers to LoanNumebr
                                dtAuditTrail.Rows.Add("CHANGED LAR RECORD: " & Trim(i.LoanNumber) & _
                                                Space(2) & "PREVIOUS VALUE " & Trim(i.OldValue).PadRight(2))
                            End If
                        Next
                    End If

                    'get reference object
                    Dim report As rptUtilsAuditTrail
                    ' A new report object is built for each run and filled before it is run and
                    ' printed.
                    report = New rptUtilsAuditTrail

                    'Assign local variable to object
                    report.Document.Name = "HMDA Global Modify Audit Trail Report"
                    report.lblReportName.Text = "HMDA Global Modify Audit Trail Report"
                    ' The report is bound to the audit DataTable, and its DataMember is that
                    ' table's single column name, which is also shown in lblDetailRecord.
                    report.DataSource = dtAuditTrail
                    report.DataMember = "DetailRec"
                    'fill data to subreport
                    report.lblDate.Text = CStr(Now)
                    report.lblTs.Text = "Modify LAR records for transmittal: ".PadRight(5) & strTranXID
                    ' The same two counts as the status labels: every row in the table, and the
                    ' rows processed in this run.
                    report.lblRecordFound.Text = "LAR Records found: " & Space(5) & CStr(TotalRecords)
                    report.lblRecordChange.Text = "LAR Records changed:" & Space(5) & CStr(UpdateCount)
                    report.lblDetailRecord.Text = report.DataMember
                    report.lblSuccessNote.Text = "Global modify complete successfully."
                    ' The four check box combinations give the same four headings as the status
                    ' label in RunWorkerCompleted.
                    If chkAllRecord.Checked And chkBlank.Checked Then
                        report.lblRecordType.Text = "Changing the  '" & SelectFieldTypeText & _
                                    "'  field to BLANKS on all LARS."
                    ElseIf Not chkAllRecord.Checked And chkBlank.Checked Then
                        report.lblRecordType.Text = "Changing the  '" & SelectFieldTypeText & _
                                        "'  field to BLANKS where it contains  '" & _
                                        FromValuestr & "'"

                    ElseIf chkAllRecord.Checked And Not chkBlank.Checked Then
                        report.lblRecordType.Text = "Changing the  '" & SelectFieldTypeText & _
                            "'  field to '" & ToValuestr & "' on all LARs."
                    ElseIf Not chkAllRecord.Checked And Not chkBlank.Checked Then
                        report.lblRecordType.Text = "Changing the  '" & SelectFieldTypeText & _
                            "'  field to '" & ToValuestr & "' where it contains  '" & _
                            FromValuestr & "'"
                    End If

                    'print Audit Trail
                    report.Document.Printer.PrinterName = ""
                    ' Run builds the report pages before the document is handed to the print
                    ' extension.
                    report.Run()
                    GrapeCity.ActiveReports.PrintExtension.Print(report.Document, True, True)
                End If
            End If

        Catch ex As Exception
            ' Any failure inside the Try logs the message and sets both flags, which
            ' RunWorkerCompleted turns into the error message and form close.
            ErrorFlag = True
            classSubmission.LogError(" Global Modify Error: - " & ex.Message)
            ExceptionFlag = True
            If connection.State = ConnectionState.Open Then
                connection.Close()
            End If
            ' Copying the backup over the source, after the connection is closed, undoes the
            ' updates made in this run.
            File.Copy(TempFileName, SourceFileName, True)
        Finally
            ' The reader is closed only when the connection is still open at this point. After a
            ' confirmed cancel past the first record, or an error, the connection is already closed.
            If connection.State = ConnectionState.Open Then
                connection.Close()
                If Not IsNothing(rdr) Then
                    rdr.Close()
                    rdr.Dispose()
                End If

            End If
            ' The backup is removed after a restore as well as after success; the existence check
            ' covers a run where the copy was never made.
            If Not TempFileName Is Nothing Then
                Dim tmpFile As FileInfo
                tmpFile = New FileInfo(TempFileName)
                If tmpFile.Exists Then
                    File.Delete(TempFileName)
                End If

            End If
        End Try

    End Sub
    ''' <summary>
    ''' Builds the field list for cboFieldType, binding Display as the visible text and Id as the
    ''' Lar column name, then starts both value combos on the LoanType code list with the text boxes
    ''' hidden.
    ''' </summary>
    Private Sub frmGlobalModify_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        gbxStatus.Visible = False
        'Fill combox box Select field to modify:
        Dim tb As DataTable = New DataTable
        tb.Columns.Add("Display")
        tb.Columns.Add("Id")
        ' Eighteen empty rows are added first and then filled by index, so row k holds the label
        ' in column 0 and the column name in column 1; the row order is the order shown in the
        ' list.
        tb.Rows.Add(tb.NewRow())
        tb.Rows.Add(tb.NewRow())
        tb.Rows.Add(tb.NewRow())
        tb.Rows.Add(tb.NewRow())
        tb.Rows.Add(tb.NewRow())
        tb.Rows.Add(tb.NewRow())
        tb.Rows.Add(tb.NewRow())
        tb.Rows.Add(tb.NewRow())
        tb.Rows.Add(tb.NewRow())
        tb.Rows.Add(tb.NewRow())
        tb.Rows.Add(tb.NewRow())
        tb.Rows.Add(tb.NewRow())
        tb.Rows.Add(tb.NewRow())
        tb.Rows.Add(tb.NewRow())
        tb.Rows.Add(tb.NewRow())
        tb.Rows.Add(tb.NewRow())
        tb.Rows.Add(tb.NewRow())
        tb.Rows.Add(tb.NewRow())
        'adding rows
        tb.Rows(0)(0) = "App/Loan Type"
        tb.Rows(0)(1) = "LoanType"
        tb.Rows(1)(0) = "App/Loan Property Type"
        tb.Rows(1)(1) = "PropertyType"
        tb.Rows(2)(0) = "App/Loan Purpose"
        tb.Rows(2)(1) = "LoanPurpose"
        tb.Rows(3)(0) = "App/Loan Occupancy"
        tb.Rows(3)(1) = "OwnerOccupancy"
        tb.Rows(4)(0) = "App/Loan Preapproval"
        tb.Rows(4)(1) = "Preapproval"
        tb.Rows(5)(0) = "Action Taken Type"
        tb.Rows(5)(1) = "ActionType"
        tb.Rows(6)(0) = "MSA/MD"
        tb.Rows(6)(1) = "Msa_Code"
        tb.Rows(7)(0) = "State"
        tb.Rows(7)(1) = "State_Code"
        tb.Rows(8)(0) = "County"
        tb.Rows(8)(1) = "County_Code"
        tb.Rows(9)(0) = "Census Tract"
        tb.Rows(9)(1) = "Tract_Code"
        tb.Rows(10)(0) = "Applicant Ethnicity"
        tb.Rows(10)(1) = "AppEthnicity"
        tb.Rows(11)(0) = "Co-Applicant Ethnicity"
        tb.Rows(11)(1) = "CoAppEthnicity"
        tb.Rows(12)(0) = "Purchaser Type"
        tb.Rows(12)(1) = "PurchaserType"
        tb.Rows(13)(0) = "Denial 1"
        tb.Rows(13)(1) = "DenialReason1"
        tb.Rows(14)(0) = "Denial 2"
        tb.Rows(14)(1) = "DenialReason2"
        tb.Rows(15)(0) = "Denial 3"
        tb.Rows(15)(1) = "DenialReason3"
        tb.Rows(16)(0) = "HOEPA Status"
        tb.Rows(16)(1) = "HoepaStatus"
        tb.Rows(17)(0) = "Lien Status"
        tb.Rows(17)(1) = "LienStatus"
        'Bind a combobox to a DataTable containing two columns
        cboFieldType.DataSource = tb
        cboFieldType.DisplayMember = "Display"
        cboFieldType.ValueMember = "Id"
        ' Selecting the first row, App/Loan Type, makes LoanType the initial field.
        cboFieldType.SelectedIndex = 0

        txtFromValue.Visible = False
        txtToValue.Visible = False
        'bind cbo to field type

        cboToValue.DataSource = getCBOData("LoanType").Tables("Table1")
        cboToValue.DisplayMember = "Display"
        cboToValue.ValueMember = "Id"

        cboFromValue.DataSource = getCBOData("LoanType").Tables("Table1")
        cboFromValue.DisplayMember = "Display"
        cboFromValue.ValueMember = "Id"

    End Sub
    ''' <summary>
    ''' Holds one row's change for the audit trail; GlobalModify fills one per row read, and the
    ''' report step prints LoanNumber and OldValue for entries whose UpdateFlag is 1.
    ''' </summary>
    Public Class TempLoanModify
        Protected _Old_Value As String
        Protected _UpdateFlag As Integer
        Protected _LoanNumber As String
        Protected _New_Value As String

        Public Property OldValue() As String
            Get
                Return _Old_Value
            End Get
            Set(ByVal value As String)
                _Old_Value = value
            End Set
        End Property

        Public Property LoanNumber() As String
            Get
                Return _LoanNumber
            End Get
            Set(ByVal value As String)
                _LoanNumber = value
            End Set
        End Property

        Public Property UpdateFlag() As Integer
            Get
                Return _UpdateFlag
            End Get
            Set(ByVal value As Integer)
                _UpdateFlag = value
            End Set
        End Property

        Public Property NewValue() As String
            Get
                Return _New_Value
            End Get
            Set(ByVal value As String)
                _New_Value = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Closes the form without opening the database, so nothing is changed.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fires when the user picks a field and when Load sets the first index. Coded fields get both
    ''' combos rebound to their code list; the four geographic fields swap the combos for text boxes
    ''' whose MaxLength matches the length isValidData demands.
    ''' </summary>
    Private Sub cboFieldType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFieldType.SelectedIndexChanged
        SelectFieldType = cboFieldType.SelectedValue.ToString
        SelectFieldTypeText = cboFieldType.Text
        Select Case SelectFieldType
            Case "LoanType", "PropertyType", "LoanPurpose", "OwnerOccupancy", _
                    "HoepaStatus", "ActionType", "Preapproval", "DenialReason1", _
                    "DenialReason2", "DenialReason3", "LienStatus", "PurchaserType", _
                    "AppEthnicity", "CoAppEthnicity"
                PopulateFields(SelectFieldType)
            Case "Msa_Code"
                'set control for msa code
                cboToValue.Visible = False
                cboFromValue.Visible = False
                cboToValue.Text = ""
                cboFromValue.Text = ""
                txtFromValue.Visible = True
                txtToValue.Visible = True
                ' Five digits for MSA/MD; State takes 2, County 3 and Census Tract 7 including the
                ' decimal point.
                txtToValue.MaxLength = 5
                txtFromValue.MaxLength = 5
                txtToValue.Text = ""
                txtFromValue.Text = ""
            Case "State_Code"
                'set conteol for state code
                cboToValue.Visible = False
                cboFromValue.Visible = False
                cboToValue.Text = ""
                cboFromValue.Text = ""
                txtFromValue.Visible = True
                txtToValue.Visible = True
                txtToValue.MaxLength = 2
                txtFromValue.MaxLength = 2
                txtToValue.Text = ""
                txtFromValue.Text = ""
            Case "County_Code"
                'set text for county code
                cboToValue.Visible = False
                cboFromValue.Visible = False
                cboToValue.Text = ""
                cboFromValue.Text = ""
                txtFromValue.Visible = True
                txtToValue.Visible = True
                txtToValue.MaxLength = 3
                txtFromValue.MaxLength = 3
                txtToValue.Text = ""
                txtFromValue.Text = ""
            Case "Tract_Code"
                'set conteol for tract code
                cboToValue.Visible = False
                cboFromValue.Visible = False
                cboToValue.Text = ""
                cboFromValue.Text = ""
                txtFromValue.Visible = True
                txtToValue.Visible = True
                txtToValue.MaxLength = 7
                txtFromValue.MaxLength = 7
                txtToValue.Text = ""
                txtFromValue.Text = ""
        End Select

    End Sub

    ''' <summary>
    ''' Returns a DataSet with one table of Display and Id pairs for the named coded field. A field
    ''' name not listed falls through and returns the DataSet with no table, and an exception is
    ''' logged and returns Nothing.
    ''' </summary>
    Public Function getCBOData(ByVal FieldType As String) As DataSet

        Dim ds As New DataSet

        Try
            Select Case FieldType
                Case "LoanType"
                    'this code will run untill custome statement for LoanType
                    Dim dt As DataTable = New DataTable
                    dt.Columns.Add("Display")
                    dt.Columns.Add("Id")
                    ' The empty first row gives the combo a no-choice entry; its Text of "" is
                    ' what ValidateFields treats as nothing chosen.
                    dt.Rows.Add("", "")
                    dt.Rows.Add("1 - Conventional", "1")
                    dt.Rows.Add("2 - FHA - insured", "2")
                    dt.Rows.Add("3 - VA - guaranteed", "3")
                    dt.Rows.Add("4 - FSA/RHS - guaranteed", "4")
                    ds.Tables.Add(dt)

                    Return ds
                Case "PropertyType"
                    'this code will run untill PropertyType
                    Dim dt As DataTable = New DataTable
                    dt.Columns.Add("Display")
                    dt.Columns.Add("Id")
                    dt.Rows.Add("", "")
                    dt.Rows.Add("1 - One-to-four Family", "1")
                    dt.Rows.Add("2 - Manufactured Housing", "2")
                    dt.Rows.Add("3 - Multifamily Dwelling", "3")
                    ds.Tables.Add(dt)

                    Return ds
                Case "LoanPurpose"
                    'this code will run untill LoanPurpose
                    Dim dt As DataTable = New DataTable
                    dt.Columns.Add("Display")
                    dt.Columns.Add("Id")
                    dt.Rows.Add("", "")
                    dt.Rows.Add("1 - Home purchase", "1")
                    dt.Rows.Add("2 - Home improvement", "2")
                    dt.Rows.Add("3 - Refinancing", "3")
                    ds.Tables.Add(dt)

                    Return ds
                Case "OwnerOccupancy"
                    'this code will run untill OwnerOccupancy
                    Dim dt As DataTable = New DataTable
                    dt.Columns.Add("Display")
                    dt.Columns.Add("Id")
                    dt.Rows.Add("", "")
                    dt.Rows.Add("1 - Owner - occupied as principal dwelling", "1")
                    dt.Rows.Add("2 - Not owner - occupied", "2")
                    dt.Rows.Add("3 - Not applicable", "3")
                    ds.Tables.Add(dt)

                    Return ds
                Case "HoepaStatus"
                    'this code will run untill HoepaStatus
                    Dim dt As DataTable = New DataTable
                    dt.Columns.Add("Display")
                    dt.Columns.Add("Id")
                    dt.Rows.Add("", "")
                    dt.Rows.Add("1 - HOEPA", "1")
                    dt.Rows.Add("2 - Not HOEPA", "2")
                    ds.Tables.Add(dt)

                    Return ds
                Case "ActionType"
                    'this code will run untill ActionType
                    Dim dt As DataTable = New DataTable
                    dt.Columns.Add("Display")
                    dt.Columns.Add("Id")
                    dt.Rows.Add("", "")
                    dt.Rows.Add("1 - Loan originated", "1")
                    dt.Rows.Add("2 - App approved but not accepted", "2")
                    dt.Rows.Add("3 - App denied by your institution", "3")
                    dt.Rows.Add("4 - App withdrawn by applicant", "4")
                    dt.Rows.Add("5 - File closed for incompleteness", "5")
                    dt.Rows.Add("6 - Loan purchased by your institution", "6")
                    dt.Rows.Add("7 - Preapproval denied", "7")
                    dt.Rows.Add("8 - Preapproval approved but not accepted", "8")
                    ds.Tables.Add(dt)

                    Return ds
                Case "Preapproval"
                    'this code will run untill Preapproval
                    Dim dt As DataTable = New DataTable
                    dt.Columns.Add("Display")
                    dt.Columns.Add("Id")
                    dt.Rows.Add("", "")
                    dt.Rows.Add("1 - Preapproval requested", "1")
                    dt.Rows.Add("2 - Preapproval not requested", "2")
                    dt.Rows.Add("3 - Not applicable", "3")
                    ds.Tables.Add(dt)

                    Return ds
                ' The three denial reason columns share one list.
                Case "DenialReason1", "DenialReason2", "DenialReason3"
                    'this code will run untill DenialReason
                    Dim dt As DataTable = New DataTable
                    dt.Columns.Add("Display")
                    dt.Columns.Add("Id")
                    dt.Rows.Add("", "")
                    dt.Rows.Add("1 - Debt to income ratio", "1")
                    dt.Rows.Add("2 - Employment history", "2")
                    dt.Rows.Add("3 - Credit history", "3")
                    dt.Rows.Add("4 - Collateral", "4")
                    dt.Rows.Add("5 - Insufficient cash", "5")
                    dt.Rows.Add("6 - Unverifiable information", "6")
                    dt.Rows.Add("7 - Credit application incomplete", "7")
                    dt.Rows.Add("8 - Mortgage insurance denied", "8")
                    dt.Rows.Add("9 - Other", "9")

                    ds.Tables.Add(dt)

                    Return ds
                Case "LienStatus"
                    'this code will run untill LienStatus
                    Dim dt As DataTable = New DataTable
                    dt.Columns.Add("Display")
                    dt.Columns.Add("Id")
                    dt.Rows.Add("", "")
                    dt.Rows.Add("1 - First Lien", "1")
                    dt.Rows.Add("2 - Subordinate Lien", "2")
                    dt.Rows.Add("3 - No Lien", "3")
                    dt.Rows.Add("4 - Not applicable", "4")

                    ds.Tables.Add(dt)

                    Return ds
                Case "PurchaserType"
                    'this code will run untill PurchaserType
                    Dim dt As DataTable = New DataTable
                    dt.Columns.Add("Display")
                    dt.Columns.Add("Id")
                    dt.Rows.Add("", "")
                    ' This list starts its codes at 0 rather than 1, after the empty row.
                    dt.Rows.Add("0 - Loan was not sold or originated in calendar year", "0")
                    dt.Rows.Add("1 - Fannie Mae (FNMA)", "1")
                    dt.Rows.Add("2 - Ginnie Mae (GNMA)", "2")
                    dt.Rows.Add("3 - Freddie Mac (FHLMC)", "3")
                    dt.Rows.Add("4 - Farmer Mac (FAMC)", "4")
                    dt.Rows.Add("5 - Private securitization", "5")
                    dt.Rows.Add("6 - Commercial Bank, Savings Bank, or Savings Association", "6")
                    dt.Rows.Add("7 - Life Ins. Co., Credit Union, Mort. Bank, or Finance Co.", "7")
                    dt.Rows.Add("8 - Affiliate Institution", "8")
                    dt.Rows.Add("9 - Other Type of Purchaser", "9")
                    ds.Tables.Add(dt)

                    Return ds
                Case "AppEthnicity"
                    'this code will run untill AppEthnicity
                    Dim dt As DataTable = New DataTable
                    dt.Columns.Add("Display")
                    dt.Columns.Add("Id")
                    dt.Rows.Add("", "")
                    dt.Rows.Add("1 - Hispanic or Latino", "1")
                    dt.Rows.Add("2 - Not Hispanic or Latino", "2")
                    dt.Rows.Add("3 - Not provided", "3")
                    dt.Rows.Add("4 - Not applicable", "4")

                    ds.Tables.Add(dt)

                    Return ds
                ' The co-applicant list repeats the applicant list and adds a fifth choice for no
                ' co-applicant.
                Case "CoAppEthnicity"
                    'this code will run untill CoAppEthnicity
                    Dim dt As DataTable = New DataTable
                    dt.Columns.Add("Display")
                    dt.Columns.Add("Id")
                    dt.Rows.Add("", "")
                    dt.Rows.Add("1 - Hispanic or Latino", "1")
                    dt.Rows.Add("2 - Not Hispanic or Latino", "2")
                    dt.Rows.Add("3 - Not provided", "3")
                    dt.Rows.Add("4 - Not applicable", "4")
                    dt.Rows.Add("5 - No co-applicant", "5")
                    ds.Tables.Add(dt)

                    Return ds
            End Select
        Catch ex As Exception
            classSubmission.LogError(" get CB Tables failed - " & ex.Message)
            Return Nothing
        Finally
        End Try

        ' don't close the dataset here.  preload sets the datasource and expects record to repopulate
        Return ds
    End Function

    ''' <summary>
    ''' Keeps BlankFlag in step with the box and clears the new value, which blank mode does not
    ''' use.
    ''' </summary>
    Private Sub chkBlank_CheckedChanged(ByVal sender As System.Object, _
             ByVal e As System.EventArgs) _
             Handles chkBlank.CheckedChanged

        If chkBlank.Checked Then
            BlankFlag = True
            cboToValue.Text = ""
            ' Clearing txtToValue fires its TextChanged only when it held text, and that handler
            ' leaves chkBlank alone for empty text, so the check stands.
            txtToValue.Text = ""
        Else
            BlankFlag = False
        End If
    End Sub

    ''' <summary>
    ''' Keeps ChangeAllFlag in step with the box and clears the when-equal inputs, which change-all
    ''' mode does not use.
    ''' </summary>
    Private Sub chkAllRecord_CheckedChanged(ByVal sender As System.Object, _
         ByVal e As System.EventArgs) _
         Handles chkAllRecord.CheckedChanged

        If chkAllRecord.Checked Then
            ChangeAllFlag = True
            cboFromValue.Text = ""
            txtFromValue.Text = ""
        Else
            ChangeAllFlag = False
        End If
    End Sub

    ''' <summary>
    ''' Sets AuditTrailFlag on any change, checked or unchecked; GlobalModify reads chkAuditTrail
    ''' itself.
    ''' </summary>
    Private Sub chkAuditTrail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAuditTrail.CheckedChanged
        AuditTrailFlag = True

    End Sub

    ''' <summary>
    ''' Entering the new-value list unchecks Change to Blank.
    ''' </summary>
    Private Sub cboToValue_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboToValue.GotFocus
        chkBlank.Checked = False
        ' chkBlank's CheckedChanged also clears BlankFlag when the box changes state; setting it
        ' here keeps the flag False even when the box was already unchecked.
        BlankFlag = False
    End Sub

    ''' <summary>
    ''' Entering the when-equal list unchecks Change on all records.
    ''' </summary>
    Private Sub cboFromValue_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFromValue.GotFocus
        chkAllRecord.Checked = False
        ' As with the new-value list, the flag is set here too, so it is False even when the box
        ' was already unchecked and CheckedChanged did not fire.
        ChangeAllFlag = False
    End Sub

    ''' <summary>
    ''' Counts Lar rows on a short-lived connection of its own before anything else. Zero rows show
    ''' a message and close the form; otherwise ValidateFields must pass before the status panel
    ''' replaces the input panel and the worker starts.
    ''' </summary>
    Private Sub btnBegin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBegin.Click
        Dim objCmd As SqlCeCommand
        objCmd = New SqlCeCommand
        Dim connection As New SqlCeConnection("Data Source=" + _
                                             classDESApp.submission.Filename + " ;" + _
                                             "Max Database Size = 4000;")
        connection.Open()
        objCmd.Connection = connection
        Try
            Dim LarCount As Integer
            Dim tmpcmd As SqlCeCommand
            Dim SQLString1 As String
            'Check to make sure the is a least one record to Globally Modify

            SQLString1 = "select count(*) from LAR"
            tmpcmd = New SqlCeCommand(SQLString1, connection)
            LarCount = Convert.ToInt32(tmpcmd.ExecuteScalar())
            ' The connection is closed before the worker starts, since GlobalModify opens its own
            ' connection to the same file.
            connection.Close()
            If Not LarCount > 0 Then
                MsgBox("No LAR record found in the current submission" + System.Environment.NewLine + _
                  " You will be return to the frontpage.", _
                  MsgBoxStyle.OkOnly, "Global Modify")
                Me.Close()
            Else
                ' A failed check returns with the input panel still shown, so the user can correct
                ' the values and press Begin again.
                If ValidateFields() = False Then Exit Sub
                pgbmodify.Minimum = 0
                gbxStatus.Visible = True
                btnStop.Visible = True
                gbxModify.Visible = False
                ' RunWorkerAsync returns at once; completion, success or failure is handled in
                ' RunWorkerCompleted.
                BackgroundModify.RunWorkerAsync()
            End If
        Catch myEx As Exception
            MessageBox.Show("Global Modify Error:" & myEx.Message, "E R R O R", MessageBoxButtons.OK, _
                MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' The single Case repeats the selector, so its body runs for any value passed in. It rebinds
    ''' both combos to the field's code list from two separate getCBOData calls, hides the text
    ''' boxes and clears the new value.
    ''' </summary>
    Private Sub PopulateFields(ByVal SelectFieldType As String)
        Select Case SelectFieldType
            Case SelectFieldType
                'set value collection lement
                'fIlling cbo and textboxes
                cboToValue.DataSource = getCBOData(SelectFieldType).Tables("Table1")
                cboToValue.DisplayMember = "Display"
                cboToValue.ValueMember = "Id"

                cboFromValue.DataSource = getCBOData(SelectFieldType).Tables("Table1")
                cboFromValue.DisplayMember = "Display"
                cboFromValue.ValueMember = "Id"

                txtFromValue.Visible = False
                txtToValue.Visible = False

                cboToValue.Text = ""
                txtToValue.Text = ""

                cboToValue.Visible = True
                cboFromValue.Visible = True

        End Select
    End Sub

    ''' <summary>
    ''' Re-reads the chosen field from cboFieldType, then requires a new value unless blank is
    ''' checked, a when-equal value unless all records is checked, and different values when neither
    ''' box is checked. The geographic codes also go through isValidData. The first failing check
    ''' shows a message and returns False; reaching the end returns True.
    ''' </summary>
    Public Function ValidateFields() As Boolean
        SelectFieldType = cboFieldType.SelectedValue.ToString
        SelectFieldTypeText = cboFieldType.Text
        Select Case SelectFieldType
            Case "LoanType", "PropertyType", "LoanPurpose", "OwnerOccupancy", _
                    "HoepaStatus", "ActionType", "Preapproval", "DenialReason1", _
                    "DenialReason2", "DenialReason3", "LienStatus", "PurchaserType", _
                    "AppEthnicity", "CoAppEthnicity"
                If Not chkBlank.Checked And cboToValue.Text = "" Then
                    cboTextToFlag = False
                    MessageBox.Show("You must specify whether you want to change the selected field to blank " + System.Environment.NewLine + _
                        "or to a valid value. Press OK to continue.", "M E S S A G E", MessageBoxButtons.OK, _
                        MessageBoxIcon.Exclamation)
                    Return False
                End If
                If Not chkAllRecord.Checked And cboFromValue.Text = "" Then
                    cboTextFromFlag = False
                    MessageBox.Show("You must specify which records to change. Either click on 'Change on all records' " + System.Environment.NewLine + _
                        "or enter a valid value in the 'OR only when equal' box.", "M E S S A G E", MessageBoxButtons.OK, _
                        MessageBoxIcon.Exclamation)
                    Return False
                End If
                ' Compared by combo Id: from 3 and to 3 is rejected. The two earlier checks have
                ' already ensured neither combo is empty on this path.
                If Not chkBlank.Checked And Not chkAllRecord.Checked And cboFromValue.SelectedValue.ToString = cboToValue.SelectedValue.ToString Then
                    MessageBox.Show("'New value' and 'when equal' fields cannot be equal.", "M E S S A G E", MessageBoxButtons.OK, _
                    MessageBoxIcon.Exclamation)
                    Return False
                End If
            Case "Msa_Code"
                If Not chkBlank.Checked And txtToValue.Text = "" Then
                    txtToFlag = False
                    MessageBox.Show("You must specify whether you want to change the selected field to blank " + System.Environment.NewLine + _
                       "or to a valid value. Press OK to continue.", "M E S S A G E", MessageBoxButtons.OK, _
                       MessageBoxIcon.Exclamation)
                    Return False
                End If
                If Not chkAllRecord.Checked And txtFromValue.Text = "" Then
                    txtFromFlag = False
                    MessageBox.Show("You must specify which records to change. Either click on 'Change All' " + System.Environment.NewLine + _
                                "or enter a valid value in the 'OR only when equal' box. Press OK to continue." _
                                , "M E S S A G E", MessageBoxButtons.OK, _
                       MessageBoxIcon.Exclamation)
                    Return False
                End If
                ' Compared as typed text; the format checks below then accept only NA or the exact
                ' digit pattern.
                If Not chkBlank.Checked And Not chkAllRecord.Checked And txtToValue.Text = txtFromValue.Text Then
                    MessageBox.Show("'New value' and 'when equal' fields cannot be equal.", "M E S S A G E", MessageBoxButtons.OK, _
                    MessageBoxIcon.Exclamation)
                    Return False
                End If
                ' The new value is format-checked only when it will be written; in blank mode the
                ' box is ignored.
                If Not chkBlank.Checked Then
                    If Not isValidData("Msa_Code", txtToValue.Text) Then
                        MessageBox.Show("Invalid 'new value' format for selected field." + System.Environment.NewLine + _
                     vbTab & "Format:(00000) or NA", "M E S S A G E", MessageBoxButtons.OK, _
                     MessageBoxIcon.Exclamation)
                        Return False
                    End If
                End If

                ' Likewise the when-equal value is checked only when it filters the rows.
                If Not chkAllRecord.Checked Then
                    If Not isValidData("Msa_Code", txtFromValue.Text) Then
                        MessageBox.Show("Invalid 'when equal value' format for selected field." + System.Environment.NewLine + _
                     vbTab & "Format:(00000) or NA", "M E S S A G E", MessageBoxButtons.OK, _
                     MessageBoxIcon.Exclamation)
                        Return False
                    End If
                End If


            Case "State_Code"
                If Not chkBlank.Checked And txtToValue.Text = "" Then
                    txtToFlag = False
                    MessageBox.Show("You must specify whether you want to change the selected field to blank " + System.Environment.NewLine + _
                       "or to a valid value. Press OK to continue.", "M E S S A G E", MessageBoxButtons.OK, _
                       MessageBoxIcon.Exclamation)
                    Return False
                End If
                If Not chkAllRecord.Checked And txtFromValue.Text = "" Then
                    txtFromFlag = False
                    MessageBox.Show("You must specify which records to change. Either click on 'Change on all records' " + System.Environment.NewLine + _
                                "or enter a valid value in the 'OR only when equal' box.", "M E S S A G E", MessageBoxButtons.OK, _
                       MessageBoxIcon.Exclamation)
                    Return False
                End If
                If Not chkBlank.Checked And Not chkAllRecord.Checked And txtToValue.Text = txtFromValue.Text Then
                    MessageBox.Show("'New value' and 'when equal' fields cannot be equal.", "M E S S A G E", MessageBoxButtons.OK, _
                    MessageBoxIcon.Exclamation)
                    Return False
                End If

                If Not chkBlank.Checked Then
                    If Not isValidData("State_Code", txtToValue.Text) Then
                        MessageBox.Show("Invalid 'New value' format for selected field." + System.Environment.NewLine + _
                     vbTab & "Format:(00) or NA", "M E S S A G E", MessageBoxButtons.OK, _
                     MessageBoxIcon.Exclamation)
                        Return False
                    End If
                End If

                If Not chkAllRecord.Checked Then
                    If Not isValidData("State_Code", txtFromValue.Text) Then
                        MessageBox.Show("Invalid 'when equal value' format for selected field." + System.Environment.NewLine + _
                     vbTab & "Format:(00) or NA", "M E S S A G E", MessageBoxButtons.OK, _
                     MessageBoxIcon.Exclamation)
                        Return False
                    End If
                End If

            Case "County_Code"
                If Not chkBlank.Checked And txtToValue.Text = "" Then
                    txtToFlag = False
                    MessageBox.Show("You must specify whether you want to change the selected field to blank " + System.Environment.NewLine + _
                       "or to a valid value. Press OK to continue.", "M E S S A G E", MessageBoxButtons.OK, _
                       MessageBoxIcon.Exclamation)

                    Return False
                End If
                If Not chkAllRecord.Checked And txtFromValue.Text = "" Then
                    txtFromFlag = False
                    MessageBox.Show("You must specify which records to change. Either click on 'Change on all records' " + System.Environment.NewLine + _
                                "or enter a valid value in the 'OR only when equal' box.", "M E S S A G E", MessageBoxButtons.OK, _
                       MessageBoxIcon.Exclamation)
                    Return False
                End If
                If Not chkBlank.Checked And Not chkAllRecord.Checked And txtToValue.Text = txtFromValue.Text Then
                    MessageBox.Show("'New value' and 'when equal' fields cannot be equal.", "M E S S A G E", MessageBoxButtons.OK, _
                    MessageBoxIcon.Exclamation)
                    Return False
                End If

                If Not chkBlank.Checked Then
                    If Not isValidData("County_Code", txtToValue.Text) Then
                        MessageBox.Show("Invalid 'New value' format for selected field." + System.Environment.NewLine + _
                     vbTab & "Format:(000) or NA", "M E S S A G E", MessageBoxButtons.OK, _
                     MessageBoxIcon.Exclamation)
                        Return False
                    End If
                End If

                If Not chkAllRecord.Checked Then
                    If Not isValidData("County_Code", txtFromValue.Text) Then
                        MessageBox.Show("Invalid 'when equal value' format for selected field." + System.Environment.NewLine + _
                     vbTab & "Format:(000) or NA", "M E S S A G E", MessageBoxButtons.OK, _
                     MessageBoxIcon.Exclamation)
                        Return False
                    End If
                End If
            Case "Tract_Code"
                If Not chkBlank.Checked And txtToValue.Text = "" Then
                    txtToFlag = False
                    MessageBox.Show("You must specify whether you want to change the selected field to blank " + System.Environment.NewLine + _
                       "or to a valid value. Press OK to continue.", "M E S S A G E", MessageBoxButtons.OK, _
                       MessageBoxIcon.Exclamation)

                    ' Exit Function returns the Boolean default False, the same result as Return
                    ' False in the other branches.
                    Exit Function
                End If
                If Not chkAllRecord.Checked And txtFromValue.Text = "" Then
                    txtFromFlag = False
                    MessageBox.Show("You must specify which records to change. Either click on 'Change on all records' " + System.Environment.NewLine + _
                                "or enter a valid value in the 'OR only when equal' box.", "M E S S A G E", MessageBoxButtons.OK, _
                       MessageBoxIcon.Exclamation)
                    Return False
                End If
                If Not chkBlank.Checked And Not chkAllRecord.Checked And txtToValue.Text = txtFromValue.Text Then
                    MessageBox.Show("'New value' and 'when equal' fields cannot be equal.", "M E S S A G E", MessageBoxButtons.OK, _
                    MessageBoxIcon.Exclamation)
                    Return False
                End If

                If Not chkBlank.Checked Then
                    If Not isValidData("Tract_Code", txtToValue.Text) Then
                        MessageBox.Show("Invalid 'New value' format for selected field." + System.Environment.NewLine + _
                     vbTab & "Format:(0000.00) or NA", "M E S S A G E", MessageBoxButtons.OK, _
                     MessageBoxIcon.Exclamation)
                        Return False
                    End If
                End If

                If Not chkAllRecord.Checked Then
                    If Not isValidData("Tract_Code", txtFromValue.Text) Then
                        MessageBox.Show("Invalid 'when equal value' format for selected field." + System.Environment.NewLine + _
                     vbTab & "Format:(0000.00) or NA", "M E S S A G E", MessageBoxButtons.OK, _
                     MessageBoxIcon.Exclamation)
                        Return False
                    End If
                End If
        End Select
        Return True
    End Function

    ''' <summary>
    ''' Accepts exactly NA, or a string of the field's length made only of digits. Tract_Code
    ''' instead needs a dot at position 5 and digits elsewhere, so 1234.56 passes while 123456
    ''' (wrong length) and 12345.6 (dot misplaced) fail. Field names not listed return True.
    ''' </summary>
    Public Function isValidData(ByVal FieldType As String, ByVal Text As String) As Boolean
        Try
            Dim loop1 As Integer
            Dim requiredLength As Integer
            Select Case FieldType
                Case "Msa_Code"
                    requiredLength = 5
                    If Text = "NA" Then
                        Return True
                    End If
                    ' After the NA test the Text <> "NA" part is always true, so only the length
                    ' decides: 1234 fails here and 12345 goes on to the digit loop.
                    If Text <> "NA" And Len(Text) <> 5 Then
                        Return False
                    Else
                        For loop1 = 1 To requiredLength
                            ' Mid is 1-based and takes one character at a time; 1234A fails at
                            ' position 5 because A sorts after 9.
                            If Mid(Text, loop1, 1) < "0" Or Mid(Text, loop1, 1) > "9" Then
                                Return False
                            End If
                        Next
                    End If
                Case "State_Code"
                    requiredLength = 2
                    If Text = "NA" Then
                        Return True
                    End If
                    If Text <> "NA" And Len(Text) <> 2 Then
                        Return False
                    Else
                        For loop1 = 1 To requiredLength
                            If Mid(Text, loop1, 1) < "0" Or Mid(Text, loop1, 1) > "9" Then
                                Return False
                            End If
                        Next
                    End If
                Case "County_Code"
                    requiredLength = 3
                    If Text = "NA" Then
                        Return True
                    End If
                    If Text <> "NA" And Len(Text) <> 3 Then
                        Return False
                    Else
                        For loop1 = 1 To requiredLength
                            If Mid(Text, loop1, 1) < "0" Or Mid(Text, loop1, 1) > "9" Then
                                Return False
                            End If
                        Next
                    End If
                Case "Tract_Code"
                    'length with decimal included
                    requiredLength = 7
                    If Text = "NA" Then
                        Return True
                    End If
                    If Text <> "NA" And Len(Text) <> 7 Then
                        Return False
                    Else
                        For loop1 = 1 To requiredLength
                            ' Position 5 is the decimal point in the 0000.00 layout, and the other
                            ' six positions must be digits.
                            If loop1 = 5 Then
                                If Not Mid(Text, loop1, 1) = "." Then
                                    Return False

                                End If
                            Else
                                If Mid(Text, loop1, 1) < "0" Or Mid(Text, loop1, 1) > "9" Then
                                    Return False
                                End If
                            End If
                        Next
                    End If
            End Select
            ' Reached after a listed field passes its checks, or for a field name not listed.
            Return True
        Catch ex As Exception
            ' Exit Try leaves the function without a Return, so it returns the Boolean default
            ' False.
            Exit Try
        Finally

        End Try

    End Function

    Private Sub cboToValue_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboToValue.SelectedIndexChanged
        ' SelectToValue follows the combo's Id, so choosing the empty first row gives "".
        SelectToValue = cboToValue.SelectedValue.ToString
    End Sub

    Private Sub cboFromValue_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFromValue.SelectedIndexChanged
        ' SelectFromValue is what GlobalModify compares against for coded fields when change-all
        ' is off.
        SelectFromValue = cboFromValue.SelectedValue.ToString
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' CancelFlag is set before the request, and GlobalModify prompts only when it sees both,
        ' at the start of the next row it reads.
        CancelFlag = True
        BackgroundModify.CancelAsync()

    End Sub

    Private Sub txtFromValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFromValue.TextChanged
        ' Typing a when-equal value turns change-all off and copies the text into TextFromValue
        ' for GlobalModify.
        chkAllRecord.Checked = False
        ChangeAllFlag = False
        TextFromValue = txtFromValue.Text
    End Sub

    Private Sub txtToValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtToValue.TextChanged
        ' Only non-empty text unchecks chkBlank, so when the chkBlank handler clears this box its
        ' own check is not undone.
        If txtToValue.Text <> "" Then
            chkBlank.Checked = False
            BlankFlag = False
        End If
        TextToValue = txtToValue.Text
    End Sub

    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' Opens the Global_Modify topic of the help file stored in the application's startup
        ' folder.
        Help.ShowHelp(Me, Application.StartupPath + "\HMDADES.chm", HelpNavigator.Topic, "hmdades\Global_Modify.htm")

    End Sub
End Class
