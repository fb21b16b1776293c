Namespace Global.COMMON

    ''' <summary>
    ''' Frame of the export dialogs: the current submission inside the export options, and
    ''' Begin, Cancel and Help. The program's export forms add the target file and options and
    ''' handle Begin and Cancel themselves.
    ''' </summary>
    Partial Public Class frmExport

        Public Sub New()
            InitializeComponent()
        End Sub

        Protected Overridable Sub btnHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHelp.Click
        End Sub

    End Class
End Namespace
