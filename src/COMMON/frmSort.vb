Namespace Global.COMMON

    ''' <summary>Choice of the order in which the loan screen steps through the records.</summary>
    Partial Public Class frmSort

        Public Sub New()
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' Overridable so the program's form can act on the choice first; an override that skips
        ''' this base call must set DialogResult itself, since that is what ShowDialog returns.
        ''' </summary>
        Protected Overridable Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End Sub

        ''' <summary>
        ''' Nothing is stored here; ShowDialog returns Cancel.
        ''' </summary>
        Protected Overridable Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        End Sub

        ''' <summary>
        ''' Help does nothing unless the program's form overrides it.
        ''' </summary>
        Protected Overridable Sub btnHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHelp.Click
        End Sub

    End Class
End Namespace
