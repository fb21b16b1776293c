' Shows the progress of a LAR import and the final outcome, with the transmittal imported first
' and synchronously in Load. Callers set the file path and options through the write-only
' properties before the form loads. If ImportTS succeeds, Load starts bw1, whose DoWork calls
' ImportLARs and stores its result in the shared classImportHMDA.manageOutcome. ProgressChanged
' either updates the bar or, for a negative value, asks the user about duplicates and releases
' manageSemlock. RunWorkerCompleted reports an error, a cancel or the added, replaced and ignored
' counts, then refreshes the main form's labels.
Imports System.Threading
Public Class frmImportStatus
    Inherits COMMON.frmExportStatus
    ''' <summary>
    ''' Defaults are a normal-style import that replaces all duplicates, with no audit trail and not
    ''' a branch import; the properties below override them and must be set before Load, since Load
    ''' starts the import.
    ''' </summary>
    Private sFilePath As String = ""
    Private importStyle As classImportHMDA.ImportStyle = classImportHMDA.ImportStyle.Normal
    Private duplicateBehavior As classImportHMDA.ImportDuplicateBehavior = classImportHMDA.ImportDuplicateBehavior.ReplaceAll
    Private bAuditTrail As Boolean = False
    Private bBranchImport As Boolean = False
    Public WriteOnly Property setsFilePath() As String
        Set(value As String)
            sFilePath = value
        End Set
    End Property
    Public WriteOnly Property setimportStyle() As classImportHMDA.ImportStyle
        Set(value As classImportHMDA.ImportStyle)
            importStyle = value
        End Set
    End Property
    Public WriteOnly Property setduplicateBehavior() As classImportHMDA.ImportDuplicateBehavior
        Set(value As classImportHMDA.ImportDuplicateBehavior)
            duplicateBehavior = value
        End Set
    End Property
    Public WriteOnly Property setbAuditTrail() As Boolean
        Set(value As Boolean)
            bAuditTrail = value
        End Set
    End Property
    Public WriteOnly Property setbBranchImport() As Boolean
        Set(value As Boolean)
            bBranchImport = value
        End Set
    End Property
    Private Sub bw1_DoWork(ByVal sender As Object,
     ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw1.DoWork
        ' ImportLARs receives the worker and its DoWork arguments; its Boolean result becomes
        ' manageOutcome, which RunWorkerCompleted reads.
        If classImportHMDA.ImportLARs(sFilePath, importStyle, duplicateBehavior, bBranchImport, bAuditTrail, bw1, e) Then
            classImportHMDA.manageOutcome = True
        Else
            classImportHMDA.manageOutcome = False
        End If
    End Sub

    Private Sub backgroundWorker1_ProgressChanged(ByVal sender As Object,
        ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bw1.ProgressChanged
        Dim result As DialogResult = DialogResult.None
        ' A negative percentage is not progress but a duplicate prompt; only values of 0 or more
        ' reach the progress bar and label.
        If e.ProgressPercentage >= 0 Then
            prgExport.Value = e.ProgressPercentage
            lblPctC.Text = e.ProgressPercentage
        Else
            ' This handler runs on the UI thread, so the message box is shown there; the Yes, No
            ' or Cancel answer is left in manageDrDuplicate before manageSemlock is released.
            classImportHMDA.manageDrDuplicate = MessageBox.Show(classImportHMDA.manageSMsgDuplicate, "W A R N I N G", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation)
            classImportHMDA.manageSemlock.Release()
            Thread.Sleep(75)
        End If
        ' Once 100 is reported the Cancel button is disabled, so no cancel request can follow the
        ' final progress report.
        If e.ProgressPercentage = 100 Then
            btnCancel.Enabled = False
        End If
    End Sub

    Private Sub backgroundWorker1_RunWorkerCompleted(ByVal sender As Object,
        ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw1.RunWorkerCompleted
        Dim importFile As New System.IO.FileInfo(sFilePath)

        ' On an error the form closes first and the error message follows.
        If Not e.Error Is Nothing Then
            Me.Close()
            MessageBox.Show("An import error has occurred." + Environment.NewLine + _
                            "Please contact Technical Support for assistance." + Environment.NewLine + Environment.NewLine + "Import will now Terminate.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf e.Cancelled Then
            ' With no transmittal loaded, the submission manager list is refreshed before the
            ' cancel notice.
            If COMMON.classDESApp.submission.Transmittal Is Nothing Then
                frmSubmissionManager.RefreshSub()
            End If
            MessageBox.Show("Import canceled.", "N O T I C E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Else
            ' The audit trail is printed whenever it was requested and the worker neither failed
            ' nor was cancelled, whether or not the import succeeded.
            If bAuditTrail Then
                Call classImportHMDA.PrintAuditTrail()
            End If
            If classImportHMDA.manageOutcome Then
                COMMON.classDESApp.subChanged = True
                ' manageLinesLeftOut holds the skipped lines as text; an empty string means every
                ' line was a LAR record.
                If classImportHMDA.manageLinesLeftOut <> "" Then
                    MessageBox.Show("These lines of the file are not LAR records and were not imported: " & classImportHMDA.manageLinesLeftOut & ".", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
                Dim NumReplaced As Integer
                NumReplaced = classImportHMDA.manageNumReplaced
                Dim NumIgnored As Integer
                NumIgnored = classImportHMDA.manageNumIgnored
                MessageBox.Show("Import completed successfully." + Environment.NewLine + classImportHMDA.manageNumAdded.ToString + " LARs were added." + Environment.NewLine +
                               NumReplaced.ToString + " LARs were replaced." + Environment.NewLine + NumIgnored.ToString + " LARs were ignored." +
                               Environment.NewLine + Environment.NewLine + "The new submission is now the active submission. Click OK to go to the Front Page.", "C O M P L E T E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            If COMMON.classDESApp.submission.Transmittal IsNot Nothing Then
                frmMain.lblAgencyTxt.Text = COMMON.classDESApp.submission.Transmittal.agencyCode.ToString
                frmMain.lblNameTxt.Text = COMMON.classDESApp.submission.Transmittal.institutionName.ToString
                frmMain.lblRIDTxt.Text = COMMON.classDESApp.submission.Transmittal.RID.ToString
                frmMain.lblYearTxt.Text = COMMON.classDESApp.submission.Transmittal.year.ToString
                ' The LAR count is the number of entries GetLoanNumberList("") returns.
                frmMain.lblLARCountTxt.Text = COMMON.classDESApp.submission.GetLoanNumberList("").Count.ToString
                frmFrontPage.Show()
                ' Mono ignores Close on the manager while the import dialogs are open over it;
                ' a dialog result ends its dialog once they are closed.
                frmSubmissionManager.DialogResult = DialogResult.Cancel
            End If
            Me.Close()
        End If
    End Sub
    Private Sub cancelAsyncButton_Click(ByVal sender As System.Object,
        ByVal e As System.EventArgs) Handles btnCancel.Click
        ' CancelAsync only sets the worker's pending-cancellation flag; the Cancelled branch of
        ' RunWorkerCompleted runs only if the DoWork side sets e.Cancel.
        bw1.CancelAsync()
        btnCancel.Enabled = False
    End Sub

    Private Sub frmImportStatus_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Resetting manageOutcome keeps a value left from an earlier import from starting the
        ' worker.
        classImportHMDA.manageOutcome = False
        prgExport.Value = 0
        lblPctC.Text = "0"
        btnCancel.Enabled = True
        ' ImportTS runs on the UI thread during Load; the LAR worker starts only if it returns
        ' True.
        If classImportHMDA.ImportTS(sFilePath, importStyle, duplicateBehavior, bBranchImport, bAuditTrail) Then
            classImportHMDA.manageOutcome = True
        End If
        If classImportHMDA.manageOutcome = True Then
            bw1.RunWorkerAsync()
        End If

        ' return to mainform instances
        If classImportHMDA.manageOutcome = False Then
            ' When ImportTS fails and a transmittal is loaded, the main form's labels are
            ' refreshed, the submission manager is closed and the front page is shown; otherwise
            ' only the manager list is refreshed.
            If COMMON.classDESApp.submission.Transmittal IsNot Nothing Then
                MessageBox.Show("Import canceled.", "N O T I C E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                frmMain.lblAgencyTxt.Text = COMMON.classDESApp.submission.Transmittal.agencyCode.ToString
                frmMain.lblNameTxt.Text = COMMON.classDESApp.submission.Transmittal.institutionName.ToString
                frmMain.lblRIDTxt.Text = COMMON.classDESApp.submission.Transmittal.RID.ToString
                frmMain.lblYearTxt.Text = COMMON.classDESApp.submission.Transmittal.year.ToString
                frmMain.lblLARCountTxt.Text = COMMON.classDESApp.submission.GetLoanNumberList("").Count.ToString
                frmSubmissionManager.Close()
                frmFrontPage.Show()
                Me.Close()
            Else
                MessageBox.Show("Import canceled.", "N O T I C E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                frmSubmissionManager.RefreshSub()
                Me.Close()
            End If
        End If
    End Sub
End Class
