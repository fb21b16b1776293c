''' <summary>
''' Shows the progress of an HMDA export that runs on a BackgroundWorker and handles how it ends.
''' The caller sets the export parameters through the write-only properties, and then Load starts
''' the worker, which hands them to classExportHMDA.exportProc. Progress events from the worker
''' update the bar and percentage label. On completion, an error or a cancel closes the form with a
''' message. On success the code sets subChanged, may run the encryption dialog, may delete the
''' plain file and offers to open the export folder.
''' </summary>
Public Class frmExportStatus
    ''' <summary>
    ''' These defaults stay in place unless the caller sets the properties, and nothing here checks
    ''' them before the worker starts.
    ''' </summary>
    Private iExTo As Integer = -1, sFilePath As String = "", iExType As Integer = -1
    Private sFldSep As String = "", sTxtDelim As String = "", bIncTmtl As Boolean = False
    ''' <summary>
    ''' One encryption form per status form, disposed at the end of RunWorkerCompleted on every
    ''' outcome.
    ''' </summary>
    Private frmEnInProc As New COMMON.frmEncryptInProc

#Region " SET Props "
    Public WriteOnly Property setiExTo() As Integer
        Set(ByVal Value As Integer)
            iExTo = Value
        End Set
    End Property
    Public WriteOnly Property setsFilePath() As String
        Set(ByVal Value As String)
            sFilePath = Value
        End Set
    End Property
    Public WriteOnly Property setiExType() As Integer
        Set(ByVal Value As Integer)
            iExType = Value
        End Set
    End Property
    Public WriteOnly Property setsFldSep() As String
        Set(ByVal Value As String)
            sFldSep = Value
        End Set
    End Property
    Public WriteOnly Property setsTxtDelim() As String
        Set(ByVal Value As String)
            sTxtDelim = Value
        End Set
    End Property
    Public WriteOnly Property setbIncTmtl() As Boolean
        Set(ByVal Value As Boolean)
            bIncTmtl = Value
        End Set
    End Property
#End Region

    Private Sub bw1_DoWork(ByVal sender As Object, _
    ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw1.DoWork
        ' Runs on the worker thread, so an exception thrown here reaches RunWorkerCompleted as
        ' e.Error instead of crashing the UI.
        classExportHMDA.exportProc(iExTo, sFilePath, iExType, sFldSep, sTxtDelim, bIncTmtl, bw1, e)
    End Sub

    Private Sub frmExportStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblTxtPctC.Text = "Percent Complete"
        prgExport.ForeColor = Color.DarkRed : prgExport.Value = 0 : lblPctC.Text = 0
        btnCancel.Enabled = True
        ' The properties must be set before the form is shown, because the worker reads the fields
        ' as soon as it starts.
        bw1.RunWorkerAsync()
    End Sub
    Private Sub backgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bw1.ProgressChanged
        prgExport.Value = e.ProgressPercentage
        lblPctC.Text = e.ProgressPercentage
        ' The integer is stored as label text, so only a report of exactly 100 switches to the
        ' finishing state and disables cancelling.
        If lblPctC.Text = "100" Then
            btnCancel.Enabled = False : prgExport.ForeColor = Color.DarkGreen
            lblPctC.Text = ""
            lblTxtPctC.Text = "Please Wait..."
        End If
    End Sub

    Private Sub backgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw1.RunWorkerCompleted
        ' The path is captured before a possible deletion, so the directory name is still
        ' available for Explorer afterwards.
        Dim fiExport As New System.IO.FileInfo(sFilePath)
        If Not (e.Error Is Nothing) Then
            ' The form closes before the message box, so the message appears without the status
            ' screen.
            Me.Close()
            MessageBox.Show("An export error has occurred." + Environment.NewLine + _
                            "Please contact Technical Support for assistance." + Environment.NewLine + _
                            Environment.NewLine + "Export will now Terminate.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If e.Cancelled = True Then
                Me.Close()
                MessageBox.Show("Export Canceled", "N O T I C E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else                 ' Export completed successfully
                COMMON.classDESApp.subChanged = True
                lblTxtPctC.Text = "C O M P L E T E"
                ' Close Export Status Screen
                Me.Close()
                ' Encrypt Export File?
                If (iExType = 3 Or iExType = 4) = False Then
                    ' Every export type except 3 and 4 goes through this modal encryption dialog,
                    ' which is given the same path.
                    frmEnInProc.SetiExType = iExType : frmEnInProc.DES = "HMDA"
                    frmEnInProc.SetsFilePath = sFilePath
                    frmEnInProc.ShowDialog()
                End If
                ' Delete Export File?
                If iExType = 1 Or iExType = 2 Then
                    ' Types 1 and 2 delete the export file after the encryption dialog returns,
                    ' and any failure to delete is silently ignored.
                    Try
                        If System.IO.File.Exists(sFilePath) Then System.IO.File.Delete(sFilePath)
                    Catch errFile As Exception
                    End Try
                End If
                Select Case MessageBox.Show("Export completed successfully!" + Environment.NewLine + Environment.NewLine + "Navigate to export directory?", "S U C C E S S !", MessageBoxButtons.YesNo)
                    Case Windows.Forms.DialogResult.Yes
                        ' Opens the folder of the original export path even when that file was
                        ' deleted above.
                        Process.Start("explorer.exe", fiExport.DirectoryName.ToString)
                    Case Else : ' Do nothing...
                End Select
            End If ' If Cancelled...
        End If
        frmEnInProc.Dispose()
    End Sub

    Private Sub cancelAsyncButton_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles btnCancel.Click
        ' This only requests cancellation; the worker finishes later through RunWorkerCompleted,
        ' and disabling the button prevents repeat requests.
        bw1.CancelAsync() : btnCancel.Enabled = False
    End Sub
End Class
