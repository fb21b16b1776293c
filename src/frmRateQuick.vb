''' <summary>
''' Quick rate spread calculator opened from the LAR screen: lock-in date, APR, loan term,
''' amortization type and lien status in, rate spread out. The calculation is issue 10.
''' </summary>
Public Class frmRateQuick

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        Throw New NotImplementedException("issue 10")
    End Sub

End Class
