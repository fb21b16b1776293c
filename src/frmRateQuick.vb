''' <summary>
''' Quick rate spread calculator opened from the LAR screen: lock-in date, APR, loan term,
''' amortization type and lien status in, rate spread out. The loan screen passes nothing in and
''' reads nothing back, so this form takes the lock-in date and lien status to start from the loan
''' screen (frmLoan) and, on OK, puts the rate spread into its rate spread box.
''' </summary>
Public Class frmRateQuick

    Private Sub frmRateQuick_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtLockInDate.Text = frmLoan.txtLoanDate.Text
        cboLienStatus.SelectedIndex = cboLienStatus.FindStringExact(frmLoan.cboLien.Text)
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        Dim lockInDate As Date
        Dim apr As Double
        Dim loanTerm As Integer

        txtRateSpread.Text = ""
        If Not Date.TryParse(txtLockInDate.Text, lockInDate) Then
            MsgBox("Invalid lock-in date.", MsgBoxStyle.OkOnly, "WARNING")
            txtLockInDate.Focus()
            Exit Sub
        End If
        If Not Double.TryParse(txtAPR.Text.Trim, apr) Then
            MsgBox("Invalid APR.", MsgBoxStyle.OkOnly, "WARNING")
            txtAPR.Focus()
            Exit Sub
        End If
        If Not Integer.TryParse(txtLoanTerm.Text.Trim, loanTerm) OrElse loanTerm < 1 OrElse loanTerm > 50 Then
            MsgBox("Invalid loan term.", MsgBoxStyle.OkOnly, "WARNING")
            txtLoanTerm.Focus()
            Exit Sub
        End If
        If cboAmortType.SelectedIndex < 0 Then
            MsgBox("Invalid amortization type.", MsgBoxStyle.OkOnly, "WARNING")
            cboAmortType.Focus()
            Exit Sub
        End If
        If cboLienStatus.SelectedIndex < 0 Then
            MsgBox("Invalid lien status.", MsgBoxStyle.OkOnly, "WARNING")
            cboLienStatus.Focus()
            Exit Sub
        End If

        ' Amortization type "1" is the fixed-rate table, as in the batch calculation.
        Dim result As String = classRateSpread.CalculateRateSpread(lockInDate, apr, loanTerm, cboLienStatus.Text.Substring(0, 1), cboAmortType.Text.StartsWith("1"))
        If result Is Nothing Then
            MsgBox("Could not calculate rate spread. Date may be out of range.", MsgBoxStyle.OkOnly, "WARNING")
            Exit Sub
        End If
        txtRateSpread.Text = result
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtRateSpread.Text <> "" Then
            frmLoan.txtRateSpread.Text = txtRateSpread.Text
            frmLoan.FormChanged = True
        End If
    End Sub

End Class
