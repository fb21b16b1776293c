Imports COMMON
Imports System.IO
Imports System.Data.SqlServerCe

''' <summary>
''' Batch edit of the open submission: runs the edit checks on the transmittal and every LAR,
''' with progress and Cancel, then shows the batch edit status report. A copy of the database
''' is put back when the run fails or is cancelled.
''' </summary>
Public Class frmBatchEdit

    Private Sub frmBatchEdit_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The edit run starts only once the form is on screen, so the progress bar and the Cancel
        ' button are already visible while it works.
        bw.RunWorkerAsync()
    End Sub

    Private Sub bw_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw.DoWork
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        ' Takes a copy of the submission file before any edit is written. bw_RunWorkerCompleted
        ' copies it back unless the run succeeds, then deletes it. The relative name puts the copy
        ' in the current working directory.
        File.Copy(classDESApp.submission.Filename, "betemp", True)
        Dim done As Boolean = classDESApp.submission.BatchEdit(worker)
        ' Cancellation is checked before BatchEdit's return value, so a cancelled run reports 2
        ' even when BatchEdit returned True.
        If worker.CancellationPending Then
            e.Result = 2 ' cancelled
        ElseIf done Then
            e.Result = 1 ' success
        Else
            e.Result = 0 ' error
        End If
    End Sub

    Private Sub bw_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bw.ProgressChanged
        prgBatchEdit.Value = e.ProgressPercentage
    End Sub

    Private Sub bw_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw.RunWorkerCompleted
        ' Both an error (0) and a cancel (2) put back the pre-edit copy, so a partial run leaves
        ' the submission as it was.
        If e.Result <> 1 Then
            File.Copy("betemp", classDESApp.submission.Filename, True)
        End If
        File.Delete("betemp")
        If e.Result = 1 Then
            ' On success the status report is shown modally, and the form closes with OK only
            ' after the viewer is dismissed.
            Dim viewer As New frmReportViewer
            viewer.rpt = StatusReport()
            viewer.Text = viewer.rpt.Document.Name
            viewer.ShowDialog(Me)
            Me.DialogResult = DialogResult.OK
        ElseIf e.Result = 0 Then
            MessageBox.Show("There was an error performing the Batch Edit.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.DialogResult = DialogResult.Abort
        Else
            Me.DialogResult = DialogResult.Cancel
        End If
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        ' Only requests a stop. The run ends when BatchEdit returns, and the outcome still arrives
        ' through bw_RunWorkerCompleted as result 2.
        bw.CancelAsync()
    End Sub

    ''' <summary>The BATCH EDIT STATUS REPORT: the number of codes of each kind and the LAR counts.</summary>
    Private Function StatusReport() As rptBatchEdit
        Dim rpt As New rptBatchEdit
        Dim ts As classTransmittal = classDESApp.submission.Transmittal
        rpt.lblDate.Text = Now.ToShortDateString
        rpt.lblTime.Text = Now.ToShortTimeString
        rpt.lblInstitution.Text = ts.institutionName
        rpt.lblRID.Text = ts.RID
        ' Transmittal counts come from its in-memory code strings, while LAR counts are summed
        ' from the database below.
        rpt.lblTsS.Text = CountCodes(ts.syntaxEdits).ToString
        rpt.lblTsV.Text = CountCodes(ts.validityEdits).ToString
        rpt.lblTsQ.Text = CountCodes(ts.qualityEdits).ToString

        Dim lars, syntax, validity, quality, validityRemain As Integer
        Using cn As SqlCeConnection = classDESApp.submission.Connect()
            Dim reader As SqlCeDataReader = New SqlCeCommand("Select SyntaxEditCodes, ValidityEditCodes, QualityEditCodes from LAR", cn).ExecuteReader()
            While reader.Read()
                lars += 1
                syntax += CountCodes(reader("SyntaxEditCodes").ToString)
                validity += CountCodes(reader("ValidityEditCodes").ToString)
                quality += CountCodes(reader("QualityEditCodes").ToString)
                ' validityRemain counts LARs rather than codes. For example, three LARs holding 2,
                ' 0 and 1 validity codes give a validity total of 3 but a validityRemain of 2.
                If CountCodes(reader("ValidityEditCodes").ToString) > 0 Then
                    validityRemain += 1
                End If
            End While
            reader.Close()
        End Using
        rpt.lblLARS.Text = syntax.ToString
        rpt.lblLARV.Text = validity.ToString
        rpt.lblLarQ.Text = quality.ToString
        rpt.lblTotalLar.Text = lars.ToString
        rpt.lblTotalVremain.Text = validityRemain.ToString
        Return rpt
    End Function

    Private Shared Function CountCodes(ByVal codes As String) As Integer
        ' Codes are space-separated. RemoveEmptyEntries makes an empty string count 0 and ignores
        ' repeated spaces, so two codes split by several spaces still count 2.
        Return codes.Split({" "c}, StringSplitOptions.RemoveEmptyEntries).Length
    End Function

End Class
