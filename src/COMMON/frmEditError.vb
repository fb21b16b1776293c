Namespace Global.COMMON

    ''' <summary>
    ''' Lists the edit errors of a transmittal sheet and/or a loan (code and description). The
    ''' caller sets TS and Loan (either may stay Nothing); the program's subclass fills the grid.
    ''' </summary>
    Partial Public Class frmEditError

        Public TS As classTransmittal
        Public Loan As classLoan

        Public Sub New()
            InitializeComponent()
        End Sub

        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End Sub

        Protected Overridable Sub btnHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHelp.Click
        End Sub

    End Class
End Namespace
