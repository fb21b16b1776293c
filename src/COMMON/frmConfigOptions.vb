Namespace Global.COMMON

    ''' <summary>
    ''' The configuration options: branch mode and its loan number prefix, auto-tab, location
    ''' names, the automatic backup and the folders of the import/export files, the encrypted
    ''' submissions and the backups. OK and Apply store them in classDESApp and in the options
    ''' file; the program's subclass adds its own options on tpGeneral.
    ''' </summary>
    Partial Public Class frmConfigOptions

        ''' <summary>Set when an option has been changed and not saved.</summary>
        Protected frmChanged As Boolean

        Public Sub New()
            InitializeComponent()
        End Sub

        Private Sub frmConfigOptions_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
            classDESApp.LoadOptions()
            chkBranch.Checked = classDESApp.blnBranch
            txtBranchPrefix.Text = classDESApp.strBranchPrefix
            txtBranchPrefix.Enabled = chkBranch.Checked
            chkAutoTab.Checked = classDESApp.blnAutoTab
            chkDispLocNames.Checked = classDESApp.blnDispLocNames
            chkAutoBackup.Checked = (classDESApp.strAutoBack <> "NB")
            txtImExDir.Text = classDESApp.strImExDir.TrimEnd(IO.Path.DirectorySeparatorChar)
            txtEncSubDir.Text = classDESApp.strEncSubDir.TrimEnd(IO.Path.DirectorySeparatorChar)
            txtAutobackDir.Text = classDESApp.strAutobackDir.TrimEnd(IO.Path.DirectorySeparatorChar)
            frmChanged = False
        End Sub

        Private Sub Option_Click(ByVal sender As Object, ByVal e As EventArgs) _
                Handles chkBranch.Click, chkAutoTab.Click, chkDispLocNames.Click, chkAutoBackup.Click
            frmChanged = True
        End Sub

        Private Sub txtBranchPrefix_TextChanged(ByVal sender As Object, ByVal e As EventArgs) _
                Handles txtBranchPrefix.TextChanged, txtImExDir.TextChanged, txtEncSubDir.TextChanged, txtAutobackDir.TextChanged
            frmChanged = True
        End Sub

        Private Sub chkBranch_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkBranch.CheckedChanged
            txtBranchPrefix.Enabled = chkBranch.Checked
        End Sub

        ''' <summary>
        ''' Stores the options in classDESApp and writes the options file. False when the branch
        ''' prefix isn't 4 characters in branch mode or the file can't be written.
        ''' </summary>
        Protected Overridable Function saveConfig() As Boolean
            If chkBranch.Checked AndAlso txtBranchPrefix.Text.Trim.Length <> 4 Then
                MessageBox.Show("The branch prefix must be 4 characters.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                tcOptions.SelectedTab = tpGeneral
                txtBranchPrefix.Focus()
                Return False
            End If

            classDESApp.blnBranch = chkBranch.Checked
            If chkBranch.Checked Then
                classDESApp.strBranchPrefix = txtBranchPrefix.Text.Trim
            Else
                classDESApp.strBranchPrefix = ""
            End If
            classDESApp.blnAutoTab = chkAutoTab.Checked
            classDESApp.blnDispLocNames = chkDispLocNames.Checked
            If chkAutoBackup.Checked Then
                classDESApp.strAutoBack = "AB"
            Else
                classDESApp.strAutoBack = "NB"
            End If
            classDESApp.Folders("ImportExport") = txtImExDir.Text.Trim
            classDESApp.Folders("EncryptedSubmissions") = txtEncSubDir.Text.Trim
            classDESApp.Folders("Autobackup") = txtAutobackDir.Text.Trim
            Try
                classDESApp.SaveOptions()
            Catch ex As Exception
                classSubmission.LogError("Unable to save the configuration options", ex.Message)
                MessageBox.Show("The configuration options could not be saved. See the error.log file for more information.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try
            frmChanged = False
            Return True
        End Function

        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
            If frmChanged AndAlso Not saveConfig() Then Exit Sub
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End Sub

        Private Sub btnApply_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnApply.Click
            If frmChanged Then saveConfig()
        End Sub

        Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        End Sub

    End Class
End Namespace
