Namespace Global.COMMON

    ''' <summary>
    ''' Progress of a long export or import: percent complete, a progress bar, Cancel and the
    ''' worker bw1 (reports progress, can be cancelled). The program's forms start bw1 and handle
    ''' its events and Cancel.
    ''' </summary>
    Partial Public Class frmExportStatus

        Public Sub New()
            InitializeComponent()
        End Sub

    End Class
End Namespace
