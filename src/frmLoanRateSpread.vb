Imports System.Globalization

Partial Public Class frmLoan

    ''' <summary>
    ''' Leaving the rate spread box puts a number in the "00.00" form (3.5 becomes 03.50) and "na"
    ''' in any case as "NA". Empty text, and text that is neither, stays as typed for the edit
    ''' checks to report. Also called with Nothing, Nothing before the loan is saved.
    ''' </summary>
    Private Sub txtRateSpread_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtRateSpread.LostFocus
        Dim text As String = txtRateSpread.Text.Trim()
        Dim value As Decimal
        If String.Equals(text, "NA", StringComparison.OrdinalIgnoreCase) Then
            txtRateSpread.Text = "NA"
        ElseIf Decimal.TryParse(text, NumberStyles.AllowDecimalPoint, CultureInfo.InvariantCulture, value) AndAlso value < 99.995D Then
            txtRateSpread.Text = value.ToString("00.00", CultureInfo.InvariantCulture)
        End If
    End Sub

End Class
