''' <summary>
''' Hides itself, then shows either export options or batch editing modally with itself as owner,
''' and closes once that dialog returns.
''' </summary>
Public Class frmExportSubChklst
    Private Sub btnContinue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnContinue.Click
        Me.Hide() : frmExportOptions.ShowDialog(Me) : Me.Close()
    End Sub

    Private Sub btnBatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBatch.Click
        Me.Hide() : frmBatchEdit.ShowDialog(Me) : Me.Close()
    End Sub
End Class
