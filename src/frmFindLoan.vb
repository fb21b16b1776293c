' Lets the user find a loan record and step through the loan records that frmLoan displays. Every
' move works the same way: set frmLoan.CurrentLoanIndex, a position in frmLoan.LoanNums, then call
' frmLoan.SetFormFields to show that record. Find looks up the typed number in the lar table of
' the submission's SQL Server CE file and maps the stored number back to its position in LoanNums.
' The next and previous incomplete buttons compare entries of a list loaded when the form opens
' with the current position.
Imports COMMON.classDESApp
Imports System.Data.SqlServerCe

Public Class frmFindLoan
    Inherits COMMON.frmFind

    ''' <summary>
    ''' Ending with DialogResult Yes lets the code that showed this form tell this button apart from
    ''' the other ways of closing it.
    ''' </summary>
    Protected Overrides Sub FrontPage_Click(sender As Object, e As EventArgs)
        MyBase.FrontPage_Click(sender, e)

        DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Protected Overrides Sub Find_Click(sender As Object, e As EventArgs)
        MyBase.Find_Click(sender, e)

        Dim sqlcmd As SqlCeCommand = Nothing
        Dim sqlconn As SqlCeConnection = Nothing
        Dim result As String
        Dim index As Integer
        Try
            ' A new connection to the submission's database file is opened for each search.
            sqlconn = New SqlCeConnection("Data Source=" + submission.Filename + ";Max Database Size = 4000;")
            sqlconn.Open()
            sqlcmd = sqlconn.CreateCommand
            ' Comparing upper(loannumber) with the trimmed, upper-cased input makes the match
            ' ignore case and spaces, so " ab12 " finds a stored "Ab12". The stored spelling comes
            ' back and is used for the LoanNums lookup.
            sqlcmd.CommandText = "select loannumber from lar where upper(loannumber) = @loannumber"
            sqlcmd.Parameters.AddWithValue("@loannumber", txtLoanNumber.Text.Trim.ToUpper)
            ' ExecuteScalar returns the first column of the first row, or Nothing when no row
            ' matches.
            result = sqlcmd.ExecuteScalar

        Catch ex As Exception
            ' On any database error the method stops before the current loan is changed.
            MessageBox.Show("Database Error.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Finally
            If sqlcmd IsNot Nothing Then sqlcmd.Dispose()
            sqlconn.Close()
            sqlconn.Dispose()
        End Try
        ' The position in LoanNums, not the database row, decides which record frmLoan shows.
        index = frmLoan.LoanNums.IndexOf(result)
        If index >= 0 Then
            frmLoan.CurrentLoanIndex = index
            frmLoan.SetFormFields()
        Else
            MessageBox.Show("Loan not found.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Protected Overrides Sub FirstLoan_Click(sender As Object, e As EventArgs)
        If frmLoan.CurrentLoanIndex = 0 Then
            MessageBox.Show("First loan record is already displayed.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            frmLoan.CurrentLoanIndex = 0
            frmLoan.SetFormFields()
        End If

        ' The text box shows the loan now displayed, whether or not the index changed.
        txtLoanNumber.Text = frmLoan.LoanNums(frmLoan.CurrentLoanIndex)
        frmLoan.SetFormFields()
    End Sub

    Protected Overrides Sub LastLoan_Click(sender As Object, e As EventArgs)
        If frmLoan.CurrentLoanIndex = frmLoan.LoanNums.Count - 1 Then
            MessageBox.Show("Last loan record is already displayed.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            frmLoan.CurrentLoanIndex = frmLoan.LoanNums.Count - 1
            frmLoan.SetFormFields()
        End If

        txtLoanNumber.Text = frmLoan.LoanNums(frmLoan.CurrentLoanIndex)
        frmLoan.SetFormFields()
    End Sub

    Protected Overrides Sub NextIncompleteLoan_Click(sender As Object, e As EventArgs)
        Dim counter As Integer = 0

        If incompList.Count = 0 Then
            MessageBox.Show("There are no incomplete loans for the current loan record.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Skips entries whose position is at or before the current one. With LoanNums A,B,C,D,
        ' current index 1 and incompList B,D, B (index 1) is skipped and D (index 3) is chosen.
        ' Finding the nearest one relies on incompList following LoanNums order.
        Do While counter < incompList.Count AndAlso frmLoan.LoanNums.IndexOf(incompList(counter)) <= frmLoan.CurrentLoanIndex
            counter += 1
        Loop

        If counter = incompList.Count Then
            MessageBox.Show("There are no incomplete loans after the current loan record.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            frmLoan.CurrentLoanIndex = frmLoan.LoanNums.IndexOf(incompList(counter))
            txtLoanNumber.Text = frmLoan.LoanNums(frmLoan.CurrentLoanIndex)
            frmLoan.SetFormFields()
        End If

    End Sub

    Protected Overrides Sub PrevIncompleteLoan_Click(sender As Object, e As EventArgs)
        ' The scan starts at the last entry and walks backward.
        Dim counter As Integer = incompList.Count - 1

        If incompList.Count = 0 Then
            MessageBox.Show("There are no incomplete loans for the current loan record.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Skips entries at or after the current position. With the current index 3 (D) and
        ' incompList B,D, D is skipped and B (index 1) is chosen.
        Do While counter > -1 AndAlso frmLoan.CurrentLoanIndex <= frmLoan.LoanNums.IndexOf(incompList(counter))
            counter -= 1
        Loop

        If counter = -1 Then
            MessageBox.Show("There are no incomplete loans before the current loan record.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            frmLoan.CurrentLoanIndex = frmLoan.LoanNums.IndexOf(incompList(counter))
            txtLoanNumber.Text = frmLoan.LoanNums(frmLoan.CurrentLoanIndex)
            frmLoan.SetFormFields()
        End If
    End Sub

    Protected Overrides Sub Help_Click(sender As Object, e As EventArgs)
        MyBase.Help_Click(sender, e)

        ' Each mode opens its own help topic. Other modes only run the base handler.
        Select Case mode
            Case mode.Add
                Help.ShowHelp(Me, Application.StartupPath & "\HMDADES.chm", HelpNavigator.Topic, "hmdades\Adding_a_Loan_Application_Record.htm")
            Case mode.Update
                Help.ShowHelp(Me, Application.StartupPath & "\HMDADES.chm", HelpNavigator.Topic, "hmdades\Updating_a_Loan_Application_Record.htm")
            Case mode.Delete
                Help.ShowHelp(Me, Application.StartupPath & "\HMDADES.chm", HelpNavigator.Topic, "hmdades\Deleting_a_Loan_Application_Record.htm")
        End Select
    End Sub

    ''' <summary>
    ''' Loan numbers of incomplete loans. The list is filled once when the form loads, and these
    ''' handlers never reload it.
    ''' </summary>
    Private incompList As List(Of String)

    Private Sub frmFindLoan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        incompList = submission.GetIncompleteLoanList("")
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Me.Close()
    End Sub
End Class
