''' <summary>
''' Intermediate screen before web submission. Continue hides this form and the front page, disables
''' the main menu, shows frmExportWebService modally, then restores both once that dialog returns
''' and closes itself. Cancel simply closes.
''' </summary>
Public Class frmExportWebServiceInfo
    Private Sub frmExportWebServiceInfo_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        'Set focus to the Continue button
        btnContinue.Focus()
    End Sub

    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click
        ' hide 
        Me.Hide()

        frmExportWebService.StartPosition = Windows.Forms.FormStartPosition.CenterParent
        frmFrontPage.Hide()

        frmMain.msMainMenu.Enabled = False
        frmExportWebService.ShowDialog(Me)

        frmFrontPage.Show()
        frmMain.msMainMenu.Enabled = True

        'close form
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
