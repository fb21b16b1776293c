Namespace Global.COMMON

    ''' <summary>
    ''' The Submission Manager's Advanced dialog. ShowDialog returns OK when the list of
    ''' submissions may have changed (the manager then reads it again), Cancel otherwise.
    ''' </summary>
    Public Class frmAdvancedOptions

        Public Sub New()
            InitializeComponent()
        End Sub

    End Class
End Namespace
