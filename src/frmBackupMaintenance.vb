' Lists the backup files found in the autobackup folder and lets the user restore or delete one,
' or make a new one through frmBackup. A DataTable whose columns are built once in Load holds one
' row per file whose name fits the backup pattern. PopulateList refills the table from disk after
' each action, so the grid follows the folder's contents. Restore and Delete read the grid's
' current row, including a hidden column that holds the full path. Both buttons are enabled only
' while the table has rows.
Imports System.IO
Imports System.Text.RegularExpressions
Imports COMMON
Public Class frmBackupMaintenance

    Private backupTable As New DataTable

    Private Sub PopulateList()
        ' Only the rows are cleared; the columns added in Load are kept, so Load must run before
        ' this method.
        backupTable.Clear()

        Dim files As String() = New String() {}
        ' If the folder is missing, the file array stays empty, which leaves the table empty and
        ' both buttons disabled.
        If Directory.Exists(classDESApp.strAutobackDir) Then
            files = Directory.GetFiles(classDESApp.strAutobackDir)
        End If

        Dim respIDAgencyYear As String = ""
        Dim dateTime As String = ""
        Dim type As String = ""
        Dim fileName As String = ""

        For Each fileFound As String In files
            Dim myFile As New FileInfo(fileFound)
            ' Accepts a ten-digit ID or an ID in the form of two digits, a dash and seven digits,
            ' then one digit, four digits and a number, with an .abk or .mbk extension. Any other
            ' file in the folder is ignored.
            If System.Text.RegularExpressions.Regex.IsMatch(myFile.Name, "^(\d{10}|\d{2}\-\d{7})\-\d{1}\-\d{4}\-(\d)+\.(a|m)bk$") Then
                ' Both ID forms are ten characters long, and "-d-dddd" adds seven more, so the
                ' first 17 characters are the whole prefix. For example,
                ' "0123456789-1-0000-12.mbk" gives "0123456789-1-0000".
                respIDAgencyYear = myFile.Name.Substring(0, 17)
                dateTime = myFile.CreationTime
                If myFile.Extension = ".abk" Then
                    type = "Automatic"
                ElseIf myFile.Extension = ".mbk" Then
                    type = "Manual"
                End If
                Dim row As DataRow = backupTable.NewRow()
                row("RespID-Agency-Year") = respIDAgencyYear
                ' The creation time passes through a string here and is stored in a column typed
                ' DateTime.
                row("Date / Time") = dateTime
                row("Type") = type
                row("File Name") = fileFound
                backupTable.Rows.Add(row)
            End If
        Next

        ' The Restore and Delete handlers read dgBackup.CurrentRow, so both buttons are offered
        ' only when at least one row exists.
        If backupTable.Rows.Count = 0 Then
            btnRestore.Enabled = False
            btnDelete.Enabled = False
        Else
            btnRestore.Enabled = True
            btnDelete.Enabled = True
        End If


        dgBackup.DataSource = backupTable
        ' The full path stays in the table for Restore and Delete but is hidden from the user.
        dgBackup.Columns("File Name").Visible = False
        ' The first row is current once the list is filled, as Windows makes it.
        If dgBackup.Rows.Count > 0 Then
            dgBackup.CurrentCell = dgBackup.Rows(0).Cells(0)
        End If

    End Sub

    Private Sub frmBackupMaintenance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        backupTable.Columns.Add(New DataColumn("RespID-Agency-Year", GetType(String)))
        backupTable.Columns.Add(New DataColumn("Date / Time", GetType(DateTime)))
        backupTable.Columns.Add(New DataColumn("Type", GetType(String)))
        backupTable.Columns.Add(New DataColumn("File Name", GetType(String)))

        PopulateList()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    Private Sub btnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackup.Click

        ' The list is reloaded after the dialog closes so that a new backup file appears.
        frmBackup.ShowDialog(Me)
        PopulateList()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click

        Help.ShowHelp(Me, Application.StartupPath + "\hmdades.chm", HelpNavigator.Topic, "hmdades\Backup_Maintenance.htm")

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim response As DialogResult
        Dim respIDAgencyYear As String = dgBackup.CurrentRow.Cells("RespID-Agency-Year").Value
        ' FormattedValue gives the time as the grid displays it, for use in the confirmation text.
        Dim dateTime As String = dgBackup.CurrentRow.Cells("Date / Time").FormattedValue

        response = MessageBox.Show("Are you sure you want to delete backup " + respIDAgencyYear + ", " + dateTime + "?", "W A R N I N G", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        If response = DialogResult.Yes Then

            Try
                File.Delete(dgBackup.CurrentRow.Cells("File Name").Value)
                MessageBox.Show("Backup File Deleted.", "M E S S A G E", MessageBoxButtons.OK)

                ' The row is dropped at once, and the PopulateList call below rebuilds the grid
                ' from disk in any case.
                dgBackup.Rows.RemoveAt(dgBackup.CurrentRow.Index)
            Catch ex As Exception
                MessageBox.Show("Unable to delete the backup file!" + vbCrLf + ex.Message, "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            ' If the deletion fails, an error message is shown, and this reload rebuilds the list from
            ' disk, so the file still appears.
            PopulateList()
        End If

    End Sub

    Private Sub btnRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestore.Click

        Dim response As DialogResult
        Dim filename As String = dgBackup.CurrentRow.Cells("File Name").Value
        Dim respIDAgencyYear As String = dgBackup.CurrentRow.Cells("RespID-Agency-Year").Value
        Dim dateTime As String = dgBackup.CurrentRow.Cells("Date / Time").FormattedValue


        response = MessageBox.Show("Are you sure you want to restore backup " + respIDAgencyYear + ", " + dateTime + "?", "W A R N I N G", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        If response = DialogResult.Yes Then

            If classSubmission.RestoreBackupFile(filename) Then
                MessageBox.Show("Backup was successfully restored.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Unable to restore the backup!", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            ' The main form's count is refreshed after each confirmed restore, whether it
            ' succeeded or failed.
            frmMain.lblLARCountTxt.Text = classDESApp.submission.GetLoanNumberList("").Count.ToString()

        End If

    End Sub


End Class
