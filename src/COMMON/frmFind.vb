Namespace Global.COMMON

    ''' <summary>
    ''' Finding and stepping through the loans of the open loan screen. The program's subclass
    ''' does the finding and moving; OK closes the dialog (its DialogResult is set by the subclass).
    ''' </summary>
    Partial Public Class frmFind

        Public Sub New()
            InitializeComponent()
        End Sub

        Protected Overridable Sub Find_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFind.Click
        End Sub

        Protected Overridable Sub FirstLoan_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFirst.Click
        End Sub

        Protected Overridable Sub LastLoan_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLast.Click
        End Sub

        Protected Overridable Sub NextIncompleteLoan_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNextIncomplete.Click
        End Sub

        Protected Overridable Sub PrevIncompleteLoan_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrevIncomplete.Click
        End Sub

        Protected Overridable Sub FrontPage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFrontPage.Click
        End Sub

        Protected Overridable Sub Help_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHelp.Click
        End Sub

    End Class
End Namespace
