' Lets the user pick one submission and back it up on demand. When the form is shown, it lists the
' names from classDESApp.GetSubmissionList except three reserved ones. Backup stays disabled until
' a name is selected. The selection then goes to classSubmission.CreateBackupFile, and the form
' reports the BackupReturn result before closing.
Imports COMMON
Public Class frmBackup

    Protected Overridable Sub frmBackup_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown

        Dim lstSubs As List(Of String) = classDESApp.GetSubmissionList()

        lbSubmissions.Items.Clear()
        For Each subname As String In lstSubs
            lbSubmissions.Items.Add(subname)
            ' The three reserved names are removed on every pass, so they never stay in the list,
            ' whatever position they have in lstSubs.
            lbSubmissions.Items.Remove("template")
            lbSubmissions.Items.Remove("CENSUS")
            lbSubmissions.Items.Remove("SecuritiesTable")
        Next
        ' Disabled on every showing so that btnBackup_Click can rely on SelectedItem being set;
        ' only a selection enables it again.
        btnBackup.Enabled = False

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    Private Sub lbSubmissions_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lbSubmissions.SelectedIndexChanged

        ' The button is enabled once any item is selected and is not disabled again while the form
        ' stays open.
        If lbSubmissions.SelectedItem IsNot Nothing Then
            btnBackup.Enabled = True
        End If

    End Sub

    Private Sub btnBackup_Click(sender As System.Object, e As System.EventArgs) Handles btnBackup.Click
        Dim subname As String
        Dim retVar As BackupReturn
        Dim auto As New Boolean

        ' The backup is requested with auto set to False, as it is started by the user.
        auto = False

        subname = lbSubmissions.SelectedItem.ToString()

        retVar = classSubmission.CreateBackupFile(subname, auto)

        ' Any BackupReturn value other than these three shows no message, but the form still
        ' closes.
        If retVar = BackupReturn.BackupSuccess Then
            MessageBox.Show("Submission backup successful.", "M E S S A G E", MessageBoxButtons.OK)
        ElseIf retVar = BackupReturn.DirectoryNotFound Then
            MessageBox.Show("The export location" + classDESApp.strAutobackDir + Environment.NewLine + " is not valid.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf retVar = BackupReturn.BackupFailed Then
            MessageBox.Show("Error during backup. Unable to backup submission.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        Me.Close()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click

        Help.ShowHelp(Me, Application.StartupPath + "\hmdades.chm", HelpNavigator.Topic, "hmdades\Backup_Button.htm")

    End Sub

End Class
