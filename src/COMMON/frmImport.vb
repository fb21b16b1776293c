Namespace Global.COMMON

    ''' <summary>
    ''' Frame of the import dialogs: the current submission, the source file, the audit trail
    ''' choice inside the import options, and Begin, Cancel and Help. The program's import forms
    ''' add their options and handle Begin, Browse and Cancel themselves.
    ''' </summary>
    Partial Public Class frmImport

        Public Sub New()
            InitializeComponent()
        End Sub

        Protected Overridable Sub btnHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHelp.Click
        End Sub

    End Class
End Namespace
