Imports System.IO
Imports COMMON

Public Class frmFrontPage
    Friend LoanCount As List(Of String)

    ''' <summary>
    ''' Mono makes the window before Load runs, and a window made outside frmMain does not become
    ''' its MDI child: it never shows, and its stale window ends the program when it closes. So the
    ''' MDI parent is set here, before the window is made.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.MdiParent = frmMain
    End Sub

    ''' <summary>
    ''' When the submission has changed, autosave it on close, unless the setting is "NB". The
    ''' backup file name is built from the labels on frmMain as RID-Agency-Year, so it names
    ''' whatever those labels show at close time.
    ''' </summary>
    Private Sub frmFrontPage_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'check to see if the submission was changed or updated or is new
        If classDESApp.subChanged = True Then
            'save the last updated submission to the autosave folder
            Dim autoSaveFile As String
            Dim RID As String = frmMain.lblRIDTxt.Text.ToString
            Dim Year As String = frmMain.lblYearTxt.Text.ToString
            Dim Agency As String = frmMain.lblAgencyTxt.Text.ToString
            autoSaveFile = RID + "-" + Agency + "-" + Year
            If classDESApp.strAutoBack <> "NB" Then
                Dim f As New COMMON.frmAutobackWorking()
                f.selectFile = autoSaveFile
                f.StartPosition = FormStartPosition.CenterParent
                ' The backup dialog is modal, so the close waits until the backup finishes.
                f.ShowDialog(Me)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Resetting subChanged here means only changes made after the Front Page loads trigger a
    ''' backup on close.
    ''' </summary>
    Private Sub frmFrontPage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.MdiParent = frmMain
        Me.Dock = DockStyle.Fill
        classDESApp.subChanged = False
    End Sub

    ''' <summary>
    ''' Restores the flat look when the mouse leaves.
    ''' </summary>
    Private Sub AllButtons_MouseLeave(sender As Object, e As EventArgs) Handles btnUpdateTS.MouseLeave, btnAddTS.MouseLeave, btnDeleteTS.MouseLeave, btnGoToSubWindow.MouseLeave, btnAppExit.MouseLeave, btnExport.MouseLeave, btnImport.MouseLeave, btnAppHelp.MouseLeave, btnSubStatus.MouseLeave, btnErrorReport.MouseLeave, btnDataListingReport.MouseLeave, btnIRS.MouseLeave, btnDeleteLAR.MouseLeave, btnAddLAR.MouseLeave, btnBatchEdit.MouseLeave, btnUpdateLAR.MouseLeave
        Dim button As Button
        button = CType(sender, Button)
        button.FlatStyle = FlatStyle.Flat
    End Sub

    ''' <summary>
    ''' Hovering shows the standard button border. The same button list must appear in this handler
    ''' and in the MouseLeave handler, or a button stays raised after the mouse leaves.
    ''' </summary>
    Private Sub AllButtons_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnUpdateTS.MouseMove, btnAddTS.MouseMove, btnDeleteTS.MouseMove, btnGoToSubWindow.MouseMove, btnAppExit.MouseMove, btnExport.MouseMove, btnImport.MouseMove, btnAppHelp.MouseMove, btnSubStatus.MouseMove, btnErrorReport.MouseMove, btnDataListingReport.MouseMove, btnIRS.MouseMove, btnDeleteLAR.MouseMove, btnAddLAR.MouseMove, btnBatchEdit.MouseMove, btnUpdateLAR.MouseMove
        Dim button As Button = CType(sender, Button)
        button.FlatStyle = FlatStyle.Standard
    End Sub

    'btnUpdateTS click event handler
    Friend Sub btnUpdateTS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateTS.Click
        Me.ActiveControl = Nothing
        ' show the form in update mode for TS
        classDESApp.mode = classDESApp.UserMode.update
        frmTransmittal.Show()

    End Sub

    'btnAddLAR click event handler
    Friend Sub btnAddLAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddLAR.Click
        Me.ActiveControl = Nothing
        ' show the empty form in add mode for LAR
        classDESApp.mode = classDESApp.UserMode.add
        frmLoan.Show()
    End Sub

    'btnUpdateLAR click event handler
    Friend Sub btnUpdateLAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateLAR.Click
        Me.ActiveControl = Nothing
        ' With no loan records, the Front Page is hidden while the message shows and then shown
        ' again, and frmLoan is never opened.
        LoanCount = classDESApp.submission.GetLoanNumberList("")
        If LoanCount.Count = 0 Then
            Me.Hide()
            MessageBox.Show("There are no loan records in this submission to update.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Show()
            Return
        End If

        ' brings up the LAR form in UPDATE mode
        classDESApp.mode = classDESApp.UserMode.update
        frmLoan.Show()
    End Sub

    'btnDeleteLAR click event handler
    Friend Sub btnDeleteLAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteLAR.Click
        Me.ActiveControl = Nothing
        ' Same empty check as Update: nothing opens when there are no loan records to delete.
        LoanCount = classDESApp.submission.GetLoanNumberList("")
        If LoanCount.Count = 0 Then
            Me.Hide()
            MessageBox.Show("There are no loan records in this submission to delete.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Show()
            Return
        End If
        ' The mode is set before frmLoan opens, so it opens in delete mode.
        classDESApp.mode = classDESApp.UserMode.delete
        frmLoan.Show()
    End Sub

    'btnAppExit click event handler
    Private Sub btnAppExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAppExit.Click
        Me.ActiveControl = Nothing
        ' Closing frmMain also closes this child form, so the autosave in FormClosing still runs
        ' on Exit.
        frmMain.Close()
    End Sub

    'btnErrorReport click event handler
    Private Sub btnErrorReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnErrorReport.Click
        Me.ActiveControl = Nothing
        Dim errReport As frmErrReport = New frmErrReport()
        errReport.ShowDialog(Me)
    End Sub

    'btnDataListingReport click event handler
    Private Sub btnDataListingReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDataListingReport.Click
        Me.ActiveControl = Nothing
        Dim frmDataReport As frmDataListingReport = New frmDataListingReport()
        frmDataReport.ShowDialog(Me)
    End Sub

    'btnIRS click event handler
    Private Sub btnIRS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIRS.Click
        Me.ActiveControl = Nothing
        Dim irsRptForm As frmIRSReport = New frmIRSReport()
        irsRptForm.ShowDialog(Me)
    End Sub

    'btnSubStatus click event handler
    Private Sub btnSubStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubStatus.Click
        ' The report can take a while on large submissions, so the user must confirm. Cancel does
        ' nothing.
        Dim intResult As DialogResult = MessageBox.Show("The Submission Status report summarizes the LAR records stored on the database." + Environment.NewLine + Environment.NewLine +
                                                        "The time required to generate this report may vary depending upon the size " + Environment.NewLine +
                                                        "of your submission. If you do not want to generate this report, click on" + Environment.NewLine +
                                                        "the Cancel button to return to the Front Page.",
                                                        "W A R N I N G", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
        If intResult = DialogResult.OK Then
            Me.ActiveControl = Nothing
            Dim rptSubStatus As frmSubStatusRpt = New frmSubStatusRpt()
            rptSubStatus.ShowDialog(Me)
        End If

    End Sub

    'btnBatchEdit click event handler
    Friend Sub btnBatchEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBatchEdit.Click
        Me.ActiveControl = Nothing
        Dim batchedit As frmBatchEdit = New frmBatchEdit()
        batchedit.ShowDialog(Me)
    End Sub

    'btnExport click event handler
    Friend Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Me.ActiveControl = Nothing
        ' Non-branch submissions go to the submission checklist. Branch submissions get the export
        ' options instead.
        If classDESApp.blnBranch = False Then
            frmExportSubChklst.ShowDialog(Me)
        Else
            frmExportOptions.ShowDialog(Me)
        End If


    End Sub

    'btnAppHelp click event handler
    Friend Sub btnAppHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAppHelp.Click
        Me.ActiveControl = Nothing
        ' The help file is looked up next to the executable and opens at the welcome topic.
        Help.ShowHelp(Me, Application.StartupPath + "\HMDADES.chm", HelpNavigator.Topic, "hmdades\Welcome.htm")
    End Sub

    'btnGoToSubWindow click event handler
    Private Sub btnGoToSubWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGoToSubWindow.Click
        Me.ActiveControl = Nothing
        ' This form closes first, so its autosave runs before the submission manager opens. The
        ' manager is owned by frmMain because this form is gone by then.
        Me.Close()
        'open the submission form and let its logic take over the display
        frmSubmissionManager.StartPosition = FormStartPosition.CenterParent
        frmSubmissionManager.ShowDialog(frmMain)

    End Sub
    'btnImport click event handler
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Me.ActiveControl = Nothing
        frmImportOptions.ShowDialog(Me)
    End Sub

    'btnAddTS click event handler, if a new transmittal is created close this window and show the transmittal form
    Friend Sub btnAddTS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddTS.Click
        classDESApp.mode = classDESApp.UserMode.add
        Dim newTS As frmNewTS = New frmNewTS()

        'if the user cancels creating a submission don't show transmittal
        If newTS.ShowDialog(Me) = DialogResult.Cancel Then
            Exit Sub
        End If

        'if a good submission was created than go to transmittal screen
        Me.Close()
        frmTransmittal.Show()

    End Sub

    'btnDeleteTS click event handler
    Friend Sub btnDeleteTS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteTS.Click
        ' Deletion needs two confirmations: OK here, then Yes on the next prompt.
        Dim result As DialogResult = MessageBox.Show("Deleting this submission will permanently erase all loan data for " + classDESApp.submission.Transmittal.RID + "-" + classDESApp.submission.Transmittal.agencyCode + "-" + classDESApp.submission.Transmittal.year + ". " + Environment.NewLine + "Click OK to delete this submission or Cancel to go back to the Front Page.",
                                                                                     "W A R N I N G", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
        If result = DialogResult.OK Then
            'confirm user intentions
            Dim intResult As Integer = MessageBox.Show("Are you sure that you want to DELETE submission " + classDESApp.submission.Transmittal.RID + "-" + classDESApp.submission.Transmittal.agencyCode + "-" + classDESApp.submission.Transmittal.year + "?",
                                                        "W A R N I N G", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)

            If intResult = DialogResult.Yes Then
                'delete the file 
                'then close it
                'then go to submission window
                Try
                    ' The file is deleted before the submission is unloaded. An exception from
                    ' either step lands in the Catch, which shows the "in use" message and logs
                    ' the error.
                    File.Delete(CStr(classDESApp.submission.FileName))
                    classDESApp.submission.UnloadSubmission()
                    MessageBox.Show("The submission was successfully deleted. You will now be returned to the Submission Window.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' subChanged is cleared before the window closes, so FormClosing does not try
                    ' to back up the submission that was just deleted.
                    classDESApp.subChanged = False
                    ' Reuses the Submission Window handler, which closes this form and opens the
                    ' submission manager.
                    btnGoToSubWindow_Click(sender, e)
                Catch ex As Exception
                    MessageBox.Show("Submission " + classDESApp.submission.Transmittal.RID + "-" + classDESApp.submission.Transmittal.agencyCode + "-" + classDESApp.submission.Transmittal.year + " could not be deleted because it is being used by another process" + Environment.NewLine + "or is open by another user.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    classSubmission.LogError("Error in delete submission from Front Page - " + ex.Message)
                End Try
            End If

        Else
            ' Cancel on the first warning leaves the submission untouched.
            Return
        End If
    End Sub
End Class
