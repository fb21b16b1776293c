''' <summary>
''' Modal prompt telling the user that a complete, error-free Transmittal Sheet is needed before a
''' submission can be created. OK and Cancel set the matching DialogResult, which closes a form
''' shown with ShowDialog and hands the choice back to the caller. Help opens the related topic in
''' HMDADES.chm from the startup folder.
''' </summary>
Public Class frmNewTS

    Private Sub frmNewTS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lblMessage.Text = "A Transmittal Sheet must be completed in its entirety AND" & Environment.NewLine & _
            "be error free to create a submission. Click OK to add a" & Environment.NewLine & _
            "Transmittal Sheet."
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Call Help.ShowHelp(Me, Application.StartupPath & "\HMDADES.chm", HelpNavigator.Topic, "hmdades\New_Submission_Add_a_Transmittal_Sheet.htm")
    End Sub
End Class
