Namespace Global.COMMON

    ''' <summary>
    ''' Names shared with the legacy database maintenance (classBackupMaintenance, which imports
    ''' COMMON.COMMON): the tables of HMDA.sdf, the settings of a repair run, the record being
    ''' repaired, and a progress window.
    ''' </summary>
    Public Module COMMON

        Public Const tbl_SUBMISSION As String = "Submission"
        Public Const tbl_TRANSMITTAL As String = "Transmittal"
        Public Const tbl_LAR As String = "LAR"
        Public Const tbl_ERROR_LOG As String = "ERROR_LOG"
        Public Const tbl_COUNTY As String = "County"
        Public Const tbl_MD As String = "MD"
        Public Const tbl_MSA As String = "MSA"
        Public Const tbl_STATE As String = "State"
        Public Const tbl_IRS_N As String = "IRS_N"
        Public Const tbl_IRS_Y As String = "IRS_Y"
        Public Const tbl_AR As String = "AR"

        ''' <summary>Which edits a repair run applies, and the dates it checks against.</summary>
        Public Structure errorProcess
            Dim blnE14 As Boolean
            Dim blnE16 As Boolean
            Dim blnE17 As Boolean
            Dim blnE18 As Boolean
            Dim blnE19 As Boolean
            Dim blnQ69 As Boolean
            Dim strFinalLoanDate As String
            Dim strFirstQuarterDate As String
        End Structure

        ''' <summary>The record being repaired: the open submission's mclsCurrentLAR.</summary>
        Public ReadOnly Property mclsCurrentLAR As classLAR
            Get
                Return classDESApp.submission.mclsCurrentLAR
            End Get
        End Property

        ''' <summary>The transmittal sheet the repaired records belong to.</summary>
        Public mclsCurrentLARTS As New classLARTS

        Private mProgress As Form
        Private mBar As ProgressBar

        ''' <summary>
        ''' Shows a progress window with that caption for lngCount steps; 0 shows a bar that only
        ''' moves.
        ''' </summary>
        Public Sub fctStartProgress(ByVal lngCount As Long, ByVal strCaption As String)
            fctEndProgress()
            mBar = New ProgressBar With {.Dock = DockStyle.Fill}
            If lngCount > 0 Then
                mBar.Maximum = CInt(Math.Min(lngCount, Integer.MaxValue))
            Else
                mBar.Style = ProgressBarStyle.Marquee
            End If
            mProgress = New Form With {.Text = strCaption, .ClientSize = New Size(400, 30), .MaximizeBox = False,
                                       .MinimizeBox = False, .FormBorderStyle = FormBorderStyle.FixedDialog,
                                       .StartPosition = FormStartPosition.CenterScreen}
            mProgress.Controls.Add(mBar)
            mProgress.Show()
            Application.DoEvents()
        End Sub

        ''' <summary>Moves the bar to lngProcessed; True when the user has closed the window.</summary>
        Public Function fctUpdateProgress(ByVal lngProcessed As Long) As Boolean
            If mProgress Is Nothing Then
                Return False
            End If
            If mProgress.IsDisposed Then
                Return True
            End If
            If mBar.Style <> ProgressBarStyle.Marquee Then mBar.Value = CInt(Math.Min(lngProcessed, mBar.Maximum))
            Application.DoEvents()
            Return mProgress.IsDisposed
        End Function

        ''' <summary>Closes the progress window.</summary>
        Public Sub fctEndProgress()
            If mProgress IsNot Nothing AndAlso Not mProgress.IsDisposed Then mProgress.Close()
            mProgress = Nothing
        End Sub

    End Module

    ''' <summary>Legacy transmittal sheet of the repaired records: its activity year.</summary>
    Public Class classLARTS
        Public mlngYear As Long = CLng(Val(classDESApp.validYears))
    End Class

End Namespace
