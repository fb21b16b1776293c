''' <summary>
''' Sends the current submission to the regulatory agency in stages after the user confirms: it
''' creates an export file, builds it on one background worker, then transmits it on a second
''' worker. Each stage updates the status labels, the two progress bars and the two animations.
''' exFileName is shared by the build, the transmit and DeleteExportFile, so btnBegin_Click must set
''' it before either worker starts. The form only ever sets _bToProceed to False, so the workers
''' start only if the public property sets it True during the synchronous Export call. Every
''' completion path of the transmit worker, and the error and cancel paths of the build worker,
''' delete the file and close the form.
''' </summary>
Public Class frmExportWebService
    Private exFileName As String = ""
    Private _bToProceed As Boolean = False
    ''' <summary>
    ''' Written on the transmit worker thread and read only in RunWorkerCompleted_bwTransmit on the
    ''' UI thread. It stays Nothing if the transmit DoWork throws, which is why that handler tests
    ''' e.Error before touching it.
    ''' </summary>
    Private exportResult As COMMON.classWebServiceExport.ExportResult
    ''' <summary>
    ''' Completion dialog created once with the form and shown modally only after a successful
    ''' transmission whose code is not 203.
    ''' </summary>
    Private frmExpWebServiceComplete As New COMMON.frmWebServiceComplete

    ''' <summary>
    ''' Write-only, so code outside the form can allow or block the workers during the Export call
    ''' in btnBegin_Click.
    ''' </summary>
    Public WriteOnly Property bToProceed() As Boolean
        Set(ByVal value As Boolean)
            _bToProceed = value
        End Set
    End Property

#Region "Form Control and Functionality"
    Private Sub frmExport_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        'Set focus to the Begin button
        btnBegin.Focus()
    End Sub

    Private Sub frmExportWebService_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sSub As String

        btnBegin.Enabled = True

        'Initialize form variables
        exportResult = Nothing
        _bToProceed = False

        'Set transmittal
        Dim tr As New COMMON.classTransmittal
        tr = COMMON.classDESApp.submission.Transmittal
        sSub = COMMON.classDESApp.strEncSubDir & "H" & COMMON.classDESApp.submission.ExportFilename.ToString.Trim

        'Init form fields
        lblStatus1.Visible = False
        lblStatus2.Visible = False
        lblStatus3.Visible = False
        lblStatus4.Visible = False
        picTransmitting.Visible = False
        picConnecting.Visible = False

        'Init label forecolors
        lblCreateData.ForeColor = Color.Gray
        lblConnecting.ForeColor = Color.Gray
        lblTransmit.ForeColor = Color.Gray
        lblClosing.ForeColor = Color.Gray

        'Init progress bars
        prgCreate.Value = 0
        prgTransmit.Value = 0

        'get instituion data for display on screen
        lblRespID.Text = tr.RID
        Dim sAgency As String = ""
        ' The agency name is appended only when agencyCode parses as an integer. For example, "7"
        ' gives " - " plus the AgencyCD member name for 7, or just "7" again if the enum has no
        ' such member.
        If Integer.TryParse(tr.agencyCode, 0) Then
            sAgency = " - " & CType(CInt(tr.agencyCode), COMMON.classTransmittal.AgencyCD).ToString
        End If

        ' Shows the raw code followed by the optional name suffix built above, for example "7 - "
        ' plus the enum name, or just the code when it is not numeric.
        lblAgency.Text = tr.agencyCode.ToString & sAgency
        lblYear.Text = tr.year
        lblName.Text = tr.institutionName

    End Sub

    ''' <summary>
    ''' CancelAsync only raises a cancellation request that the running worker must notice. The form
    ''' closes straight away without waiting for either worker to stop.
    ''' </summary>
    Protected Overrides Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' click no - do nothing
        ' click yes - close out   
        If MessageBox.Show("Are you sure you want to cancel?" & Environment.NewLine & Environment.NewLine _
            & "Any transmission in progress will be terminated.", "C A N C E L", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
            'cancel any processing
            bwData.CancelAsync()
            bwTransmit.CancelAsync()
            Me.Close()
        End If
    End Sub

    Protected Overrides Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.btnHelp_Click(sender, e)

        ' The help file is looked up in the application's startup folder and opened at the
        ' web-export topic.
        Help.ShowHelp(Me, Application.StartupPath & "\HMDADES.chm", HelpNavigator.Topic, "hmdades\Exporting_to_Regulatory_Agency_via_Web.htm")
    End Sub

    Protected Overrides Sub btnBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' On Yes, the target path is built as the encrypted-submission folder plus "H", the
        ' trimmed export filename and "temp". For example, an export filename " ABC " gives that
        ' folder plus "HABCtemp".
        If MessageBox.Show("Are you sure you are ready to transmit your submission to your regulatory agency?", _
                "Q U E S T I O N", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            'export file then process
            btnBegin.Enabled = False

            'set export file information
            exFileName = COMMON.classDESApp.strEncSubDir & "H" & COMMON.classDESApp.submission.ExportFilename.ToString.Trim & "temp"

            'set to in progress
            lblCreateData.ForeColor = Color.Black
            ' Marks stage one (data creation) as running before the synchronous Export call below
            ' blocks the UI thread.
            lblStatus1.Visible = True
            lblStatus1.ForeColor = Color.MediumBlue
            lblStatus1.Text = "In Progress"

            'export file
            classExportHMDA.Export(-1, exFileName, 5, "", "", False)

            'check if ok to proceed (false if transmittal info checks fail or file create fails)
            If Not _bToProceed Then
                ' The Export call has finished by this point, so a False flag means the form
                ' closes with no worker ever started.
                Me.Close()
            Else
                'process file (threaded) then transmit (threaded)
                bwData.RunWorkerAsync()
            End If
        Else
            ' Declining the first prompt offers a way out. Answering No here leaves Begin enabled
            ' so the user can start again.
            If MessageBox.Show("Would you like to exit Submission via Web?", "C A N C E L", _
                    MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                'Transmission canceled. Close form and return to main menu
                MessageBox.Show("Transmission canceled.")
                Me.Close()
            End If
        End If

    End Sub
#End Region

#Region "Perform File Build"
    ''' <summary>
    ''' Builds the file off the UI thread with the same arguments as the earlier Export call, plus
    ''' the worker and its event args. Because exportProc is the only code run here, e.Cancelled can
    ''' be True only if exportProc sets e.Cancel.
    ''' </summary>
    Private Sub DoWork_bwData(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwData.DoWork
        classExportHMDA.exportProc(-1, exFileName, 5, "", "", False, CType(sender, System.ComponentModel.BackgroundWorker), e)
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. The reported percentage must fall within the bar's Minimum to Maximum
    ''' range, or setting Value throws.
    ''' </summary>
    Private Sub ProgressChanged_bwData(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bwData.ProgressChanged
        'Update progress bar
        prgCreate.Value = e.ProgressPercentage
    End Sub

    Private Sub RunWorkerCompleted_bwData(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwData.RunWorkerCompleted
        ' Exceptions thrown in DoWork arrive here as e.Error, and they are checked before
        ' cancellation.
        If e.Error IsNot Nothing Then
            'Error
            MessageBox.Show("A web transmission file error has occurred." & Environment.NewLine & Environment.NewLine & "Export and/or web transmission will now cancel.", _
                    "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            DeleteExportFile()
            Me.Close()
        ElseIf e.Cancelled Then
            'Transmissin canceled
            MessageBox.Show("Web transmission canceled", "N O T I C E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            DeleteExportFile()
            Me.Close()
        Else
            ' The build finished without error or cancellation, so stage one is shown as done and
            ' stage two (connecting) as running.
            lblStatus1.ForeColor = Color.Green
            lblStatus1.Text = "Done"
            lblConnecting.ForeColor = Color.Black
            lblStatus2.Text = "In Progress"
            picConnecting.Visible = True
            lblStatus2.ForeColor = Color.MediumBlue
            lblStatus2.Visible = True

            ' Transmission is chained from here so that it starts only after a successful build,
            ' and it uses the same exFileName.
            bwTransmit.RunWorkerAsync()
        End If
    End Sub
#End Region

#Region "Perform Transmit"

    ''' <summary>
    ''' The worker is passed in so that classWebServiceExport can report the stage markers handled
    ''' in ProgressChanged_bwTransmit.
    ''' </summary>
    Private Sub DoWork_bwTransmit(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwTransmit.DoWork
        'do transmission
        exportResult = New classWebServiceExport().Export(exFileName, CType(sender, System.ComponentModel.BackgroundWorker))
    End Sub

    ''' <summary>
    ''' Percentages are read as stage markers. Exactly 20 ends connecting and starts transmitting
    ''' without moving the bar. Exactly 100 marks transmit and closing as done. Values from 21 to 99
    ''' only move the bar, and values below 20 are ignored. For example, the sequence 20, 55, 100
    ''' switches the animations, sets the bar to 55, then completes all four stages.
    ''' </summary>
    Private Sub ProgressChanged_bwTransmit(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bwTransmit.ProgressChanged
        Dim ProgP As Integer = e.ProgressPercentage
        If ProgP = 20 Then
            'stop connecting, start transmit
            picConnecting.Visible = False
            lblStatus2.Text = "Done"
            lblStatus2.ForeColor = Color.Green
            lblTransmit.ForeColor = Color.Black
            lblStatus3.ForeColor = Color.MediumBlue
            lblStatus3.Text = "In Progress"
            lblStatus3.Visible = True
            picTransmitting.Visible = True
        ElseIf ProgP = 100 Then
            lblStatus3.ForeColor = Color.Green
            lblStatus3.Text = "Done"
            lblStatus3.Visible = True
            picTransmitting.Visible = False
            lblClosing.ForeColor = Color.Black
            lblStatus4.ForeColor = Color.Green
            lblStatus4.Text = "Done"
            lblStatus4.Visible = True
            prgTransmit.Value = 100
        ElseIf ProgP > 20 Then
            prgTransmit.Value = e.ProgressPercentage
        End If
    End Sub

    Private Sub RunWorkerCompleted_bwTransmit(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwTransmit.RunWorkerCompleted
        Dim aErrMsg() As String

        ' The proxy-specific message is chosen when "400" appears anywhere in the exception text.
        ' InStr returns 0 when it is absent, which selects the general message. For example,
        ' "(400) Bad Request" gets the firewall/proxy text.
        If e.Error IsNot Nothing Then
            'Error
            If InStr(e.Error.Message.ToString, "400") <= 0 Then
                MessageBox.Show("A web transmission error has occurred." & Environment.NewLine & Environment.NewLine & "Export and/or web transmission will now cancel.", _
                        "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                'send special error message for proxy (400 - bad host name)
                aErrMsg = {"The HMDA Data Entry Software was not able to connect to the remote server.", Environment.NewLine, Environment.NewLine, _
                           "This problem may be related to your firewall or proxy settings.", Environment.NewLine, Environment.NewLine, _
                           "Please contact your IT department or HMDA technical support for more assistance.", Environment.NewLine, Environment.NewLine, _
                                    "(Error 400 - Bad Request)"}
                MessageBox.Show(String.Concat(aErrMsg), "E R R O R", _
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            DeleteExportFile()
            Me.Close()
        Else
            'Transmission complete
            'cleanup
            If exportResult.success Then
                ' A successful result with code "203" is treated as a cancellation. Any other code
                ' marks the LAR and Transmittal records, shows the completion dialog and flags the
                ' submission as changed.
                If exportResult.code.ToString <> "203" Then
                    'set submission transmitted, accepted flags (recs marked as exed as well)
                    COMMON.classExport.setRecsAsEx(COMMON.classDESApp.submission.Filename.ToString, "LAR")
                    COMMON.classExport.setRecsAsEx(COMMON.classDESApp.submission.Filename.ToString, "Transmittal")

                    frmExpWebServiceComplete.DES = "HMDA"
                    frmExpWebServiceComplete.sResult = exportResult.message.ToString
                    frmExpWebServiceComplete.ShowDialog()
                    COMMON.classDESApp.subChanged = True
                Else
                    'Possibiliy a TaxID mismatch
                    MessageBox.Show("Web transmission canceled.", "N O T I C E", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' After this Close, execution still falls through to the shared cleanup below,
                    ' so the export file is deleted in this case too.
                    Me.Close()
                End If
            Else
                ' Failed results are handled by server code: 118, 119 and 121 get specific
                ' screens, and anything else gets a general message. Every case logs the server
                ' message with the same "[SERVER SIDE RESPONSE]" prefix.
                Select Case exportResult.code
                    Case 118
                        'HMDA not on panel form
                        frmHMDANotOnPanel.ShowDialog()

                        COMMON.classSubmission.LogError("ExportWebServiceError" & " " & " [SERVER SIDE RESPONSE] - " & exportResult.message.ToString)
                    Case 119
                        'Tax ID mismatch
                        aErrMsg = {"The Tax-ID entered in your transmittal sheet does not match the Tax-ID found on the panel.", Environment.NewLine, Environment.NewLine, _
                                    "Please verify the Tax-ID and try Submission via Web again or contact HMDA technical assistance for more information.", Environment.NewLine, _
                                    "This transmission will now cancel."}
                        MessageBox.Show(String.Concat(aErrMsg), _
                                "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        COMMON.classSubmission.LogError("ExportWebServiceError" & " " & " [SERVER SIDE RESPONSE] - " & exportResult.message.ToString)
                    Case 121
                        'Daily limit ip has been reached
                        aErrMsg = {"You have gone over the allowed daily limit of HMDA web submissions allotted to your institution.", Environment.NewLine, Environment.NewLine, _
                                   "Try again later (please wait at least 24 hours from your last successful transmission).", Environment.NewLine, _
                                   "This transmission will now cancel."}
                        MessageBox.Show(String.Concat(aErrMsg), _
                                "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        COMMON.classSubmission.LogError("ExportWebServiceError" & " " & " [SERVER SIDE RESPONSE] - " & exportResult.message.ToString)
                    Case Else
                        'general error (non data error)
                        aErrMsg = {"The remote server has reported a problem with the transmission process.", Environment.NewLine, _
                                   "Please view the 'ERROR.LOG' file or contact HMDA technical assistance for more information.", Environment.NewLine, Environment.NewLine, _
                                   "This transmission will now cancel."}
                        MessageBox.Show(String.Concat(aErrMsg), _
                                "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        COMMON.classSubmission.LogError("ExportWebServiceError" & " " & " [SERVER SIDE RESPONSE] - " & exportResult.message.ToString)
                End Select
            End If

            'general
            DeleteExportFile()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Removes the export file only if it exists. Any exception is logged rather than rethrown, so
    ''' the callers' Me.Close still runs.
    ''' </summary>
    Private Sub DeleteExportFile()
        Try
            If IO.File.Exists(exFileName) Then IO.File.Delete(exFileName)
        Catch ex As Exception
            COMMON.classSubmission.LogError("ExportWebServiceForm - " & ex.Message)
        End Try
    End Sub
#End Region

End Class
