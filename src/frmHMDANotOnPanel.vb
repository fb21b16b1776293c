''' <summary>
''' Closes itself when OK is clicked; it has no other behavior.
''' </summary>
Public Class frmHMDANotOnPanel

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
