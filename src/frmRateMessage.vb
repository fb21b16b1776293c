''' <summary>
''' Tells the user the input file had errors and where the error log sits, and both buttons simply
''' close the form.
''' </summary>
Public Class frmRateMessage

    Private Sub frmRateMessage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The log path is built from the application's startup folder, so the message shows
        ' wherever the executable runs from.
        Dim sPath As String = IO.Path.Combine(Application.StartupPath, "RSCErrorLog.txt")
        Dim sCRLF As String = Environment.NewLine
        lblMessage.Text = "Process complete.  Errors were found in the input file. " & sCRLF & "An error log file has been created in " & sPath & sCRLF & "Click Yes to return to main screen.  Click View to see the error log file."
    End Sub

    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        Me.Close()
    End Sub

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        Me.Close()
    End Sub
End Class
