Namespace Global.COMMON

    ''' <summary>
    ''' Frame of the submission via web: the current submission, the four steps with their status
    ''' and progress, and Begin, Cancel and Help. The program's form does the work in its
    ''' overrides.
    ''' </summary>
    Partial Public Class frmExportWebService

        Public Sub New()
            InitializeComponent()
        End Sub

        Protected Overridable Sub btnBegin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBegin.Click
        End Sub

        Protected Overridable Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        End Sub

        Protected Overridable Sub btnHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHelp.Click
        End Sub

    End Class
End Namespace
