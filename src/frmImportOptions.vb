''' <summary>
''' Lets the user choose between importing from an external file and importing a branch, then opens
''' the matching import dialog modally. Load disables the branch option when classDESApp.blnBranch
''' is True. On OK with no transmittal in the active submission, the chosen dialog simply opens over
''' this form. With a transmittal, the front page stays hidden and the main menu disabled until the
''' dialog returns, and both are then restored. After either dialog returns, this form closes.
''' </summary>
Public Class frmImportOptions
   Private Sub frmImportOptions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
      ' The branch option is available only when blnBranch is False.
      If COMMON.classDESApp.blnBranch = False Then
         optBranch.Enabled = True
      Else
         optBranch.Enabled = False
      End If
   End Sub
   Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
      If COMMON.classDESApp.submission.Transmittal Is Nothing Then
         ' Select Case True runs the first case whose Checked is True; if neither option is
         ' checked, nothing happens and the form stays open.
         Select Case True
            Case optExternal.Checked
               frmImportExternal.StartPosition = FormStartPosition.CenterParent
               Call frmImportExternal.ShowDialog(Me)
               Me.Close()
            Case optBranch.Checked
               frmImportBranch.StartPosition = FormStartPosition.CenterParent
               Call frmImportBranch.ShowDialog(Me)
               Me.Close()
         End Select
      Else
         Select Case True
            Case optExternal.Checked
               frmImportExternal.StartPosition = FormStartPosition.CenterParent
               ' ShowDialog blocks here, so Show and the menu re-enable run only after the import
               ' dialog closes.
               frmFrontPage.Hide()
               frmMain.msMainMenu.Enabled = False
               Call frmImportExternal.ShowDialog(Me)
               frmFrontPage.Show()
               frmMain.msMainMenu.Enabled = True

               Me.Close()
            Case optBranch.Checked
               frmImportBranch.StartPosition = FormStartPosition.CenterParent
               frmFrontPage.Hide()
               frmMain.msMainMenu.Enabled = False
               Call frmImportBranch.ShowDialog(Me)
               frmFrontPage.Show()
               frmMain.msMainMenu.Enabled = True
               Me.Close()
         End Select
      End If
   End Sub
   Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
      Me.Close()
   End Sub
   Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
      ' Opens the Importing topic from HMDADES.chm in the application's startup folder.
      Help.ShowHelp(Me, Application.StartupPath + "\HMDADES.chm", HelpNavigator.Topic, "hmdades\Importing.htm")
   End Sub
End Class
