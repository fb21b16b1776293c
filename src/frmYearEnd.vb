''' <summary>
''' Year-end: creates the transmittal for the next activity year, moves the LARs into it and
''' prints the audit trail (rptYearEndAuditTrail). The run itself is issue 11.
''' </summary>
Public Class frmYearEnd

    Private Sub btnBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBegin.Click
        Throw New NotImplementedException("issue 11")
    End Sub

End Class
