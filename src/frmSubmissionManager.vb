' Screen for opening, adding and importing submissions, overriding the button handlers of its base
' form. Opening loads the selected name into the shared classDESApp.submission, copies its
' transmittal details and loan count into the main form's labels, then shows the front page. The
' Shown handler blanks those same labels, and RefreshSub reruns that handler. Adding goes through
' the frmNewTS prompt before the transmittal form opens, and the advanced options dialog can
' rebuild the submission list.
Imports COMMON

Public Class frmSubmissionManager

    Protected Overrides Sub btnOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.Cursor = Cursors.WaitCursor
        ' A failed load is detected afterwards by a Nothing Transmittal, and the cursor is reset
        ' before the message box so it does not stay busy.
        classDESApp.submission.Load(CStr(Me.lbSubmissions.SelectedItem))
        If classDESApp.submission.Transmittal Is Nothing Then
            MyBase.Cursor = Cursors.Default
            MessageBox.Show("The DES was unable to load this submission. See the error.log file for more information.", "E R R O R", MessageBoxButtons.OK)
            Exit Sub
        End If

        ' Freshly loaded data has no edits, so the changed flag is cleared before the main form is
        ' filled.
        classDESApp.subChanged = False
        frmMain.lblAgencyTxt.Text = classDESApp.submission.Transmittal.agencyCode
        frmMain.lblNameTxt.Text = classDESApp.submission.Transmittal.institutionName
        frmMain.lblRIDTxt.Text = classDESApp.submission.Transmittal.RID
        frmMain.lblYearTxt.Text = classDESApp.submission.Transmittal.year
        ' The count of the list returned for an empty argument is what the main form shows as the
        ' loan count.
        frmMain.lblLARCountTxt.Text = CStr(classDESApp.submission.GetLoanNumberList("").Count)
        MyBase.btnOpen_Click(sender, e)
        frmFrontPage.Show()

    End Sub

    Protected Overrides Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        classDESApp.mode = classDESApp.UserMode.ModeAddSubmission
        ' The mode is set before the prompt, so it is already ModeAddSubmission even when the user
        ' cancels.
        Dim newTS As Object = New frmNewTS
        If newTS.ShowDialog(Me) = DialogResult.Cancel Then
            newTS.Dispose()
            Exit Sub
        End If
        newTS.Dispose()
        Me.Close()
        frmTransmittal.Show()
    End Sub

    Protected Overrides Sub frmSubmissionManager_Shown(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.frmSubmissionManager_Shown(sender, e)
        ' clear the labels
        frmMain.lblAgencyTxt.Text = ""
        frmMain.lblNameTxt.Text = ""
        frmMain.lblRIDTxt.Text = ""
        frmMain.lblYearTxt.Text = ""
        frmMain.lblLARCountTxt.Text = ""
        MyBase.Cursor = Cursors.Default

        ' An empty list gets a tooltip beside the Add button, offset 48 pixels right and 32 up,
        ' shown for 5000 ms (five seconds).
        If Me.lbSubmissions.Items.Count = 0 Then
            NewSubmissionToolTip.Show("Click the Add button to create a new submission.", Me.btnNew, 48, -32, 5000)
        End If

    End Sub

    Protected Overrides Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmImportOptions.ShowDialog()
    End Sub

    Public Sub RefreshSub()
        ' Calls the Shown handler directly with Nothing as the event arguments, so the labels are
        ' cleared and the tooltip check runs again without reshowing the form.
        Me.frmSubmissionManager_Shown(Me, Nothing)
    End Sub

    Protected Overrides Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.btnHelp_Click(sender, e)
        Call Help.ShowHelp(Me, Application.StartupPath & "\HMDADES.chm", HelpNavigator.Topic, "hmdades\Working_with_Submissions.htm")

    End Sub

    Protected Overrides Sub btnAdvanced_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.btnAdvanced_Click(sender, e)
        Dim advancedDialogBox As New COMMON.frmAdvancedOptions
        advancedDialogBox.StartPosition = FormStartPosition.CenterParent
        If advancedDialogBox.ShowDialog = Windows.Forms.DialogResult.OK Then
            'update submission list
            Dim SubmissionList As List(Of String) = classDESApp.GetSubmissionList()
            lbSubmissions.Items.Clear()
            For Each [sub] As String In SubmissionList
                lbSubmissions.Items.Add([sub])
            Next
            ' These three names are kept out of the visible list; Remove matches by exact text and
            ' does nothing if a name is absent.
            lbSubmissions.Items.Remove("template")
            lbSubmissions.Items.Remove("CENSUS")
            lbSubmissions.Items.Remove("SecuritiesTable")

            'unhighlight list box and disable/hide command buttons
            Me.btnOpen.Enabled = False
            Me.btnDelete.Enabled = False
            lblSelectedInstName.Text = ""
        End If
        advancedDialogBox.Dispose()
    End Sub

End Class
