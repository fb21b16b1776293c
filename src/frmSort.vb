' Dialog for choosing how loans in the current submission are ordered, kept in the shared
' classDESApp.submission.sortOrder. On load, the radio button matching the stored order is
' checked, and if the order is none of the three cases, this code checks none. On OK, the base
' handler runs first, then the chosen order is written back and the main form's sort label is set
' to match.
Imports COMMON

Public Class frmSort

    Protected Overrides Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.OK_Button_Click(sender, e)
        ' Entry order is the fallback, so if neither the loan number nor the date button is
        ' checked, EntryOrder is stored.
        If rbtnlLoanNumber.Checked Then
            classDESApp.submission.sortOrder = classSubmission.enumLoanSortOrder.LoanNumberOrder
            frmMain.lblSortBy.Text = "Loan Number Order"
        ElseIf rbtnlDate.Checked Then
            classDESApp.submission.sortOrder = classSubmission.enumLoanSortOrder.ActionTakenDate
            frmMain.lblSortBy.Text = "Action Taken Date Order"
        Else
            classDESApp.submission.sortOrder = classSubmission.enumLoanSortOrder.EntryOrder
            frmMain.lblSortBy.Text = "Entry Order"
        End If
        ' By the time a ShowDialog caller sees OK, the shared sort order and the label have
        ' already changed.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Protected Overrides Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.btnHelp_Click(sender, e)
        Call Help.ShowHelp(Me, Application.StartupPath & "\HMDADES.chm", HelpNavigator.Topic, "hmdades\Sort_Icon_Order.htm")
    End Sub

    Protected Overrides Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.Cancel_Button_Click(sender, e)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmSort_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case classDESApp.submission.sortOrder
            Case classSubmission.enumLoanSortOrder.ActionTakenDate
                rbtnlDate.Checked = True
            Case classSubmission.enumLoanSortOrder.EntryOrder
                rbtnlEntryOrder.Checked = True
            Case classSubmission.enumLoanSortOrder.LoanNumberOrder
                rbtnlLoanNumber.Checked = True
        End Select
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click

    End Sub
End Class
