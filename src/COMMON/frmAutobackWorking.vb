Namespace Global.COMMON

    ''' <summary>
    ''' Shown modally when a changed submission is closed: saves the automatic backup of the
    ''' submission named selectFile (RID-Agency-Year) into the backup folder, then closes itself.
    ''' </summary>
    Public Class frmAutobackWorking

        ''' <summary>Name of the submission to back up.</summary>
        Public selectFile As String = ""

        Public Sub New()
            InitializeComponent()
        End Sub

        Private Sub frmAutobackWorking_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
            Me.Refresh()
            Cursor.Current = Cursors.WaitCursor
            classSubmission.CreateBackupFile(selectFile, True)
            Cursor.Current = Cursors.Default
            Me.Close()
        End Sub

    End Class
End Namespace
