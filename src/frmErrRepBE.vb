' Runs a batch edit of the current submission on a background worker while showing a progress
' dialog, and reports the outcome through DialogResult as OK or Abort. The submission file is
' copied to a temporary backup before the edit. On error or cancellation the backup is copied back
' over the submission, and in every case the backup is then deleted.
Imports COMMON
Imports System.IO

Public Class frmErrRepBE

    Private Sub frmErrRepBE_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        lblMessage.Text = "A Batch Edit is being performed in order" & System.Environment.NewLine _
            & "to generate the Error Report." & System.Environment.NewLine _
            & "This may take a while to complete."
        bw.WorkerSupportsCancellation = True
        bw.WorkerReportsProgress = True
    End Sub

    Private Sub frmErrRepBE_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Starting the worker in Shown rather than Load lets the dialog appear before the work
        ' begins.
        bw.RunWorkerAsync()
    End Sub

    Private Sub bw_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw.DoWork
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        ' "betemp" is a relative path, so the backup lands in the current working directory; True
        ' overwrites a leftover copy.
        File.Copy(classDESApp.submission.Filename, "betemp", True)
        If Not classDESApp.submission.BatchEdit(worker) Then
            e.Result = 0 ' error
            Exit Sub
        ElseIf worker.CancellationPending Then
            e.Result = 2 ' cancelled
            Exit Sub
        End If
        e.Result = 1 ' success
        Exit Sub
    End Sub

    Private Sub bw_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bw.ProgressChanged
        ' Each progress report advances the bar one step; the reported percentage is ignored.
        ProgressBar1.PerformStep()
    End Sub

    Private Sub bw_RunWorkerCompleted(ByVal sender As Object, _
        ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw.RunWorkerCompleted
        ' OrElse stops at a worker exception before reading e.Result, which would throw in that
        ' case.
        Dim failed As Boolean = e.Error IsNot Nothing OrElse e.Result = 2 OrElse e.Result = 0
        If failed Then ' canceled/error
            If File.Exists("betemp") Then File.Copy("betemp", classDESApp.submission.Filename, True)
        End If
        File.Delete("betemp")
        If failed Then ' canceled/error
            Me.DialogResult = DialogResult.Abort
        Else ' success
            Me.DialogResult = DialogResult.OK
        End If
        Me.Close()
    End Sub
 
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        bw.CancelAsync()
    End Sub
End Class
