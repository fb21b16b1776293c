Imports System.IO
Imports COMMON
Imports System.Net
Imports System.Data.SqlServerCe

''' <summary>
''' Main MDI window. It sets the startup registry state, runs the rate spread update and version
''' check, opens the submission manager, and routes menu commands to child forms.
''' </summary>
Public Class frmMain

    ''' <summary>
    ''' Holds the registry value read in Load so Shown can write it back.
    ''' </summary>
    Dim origRegKeyState As Integer
    Dim regKey As Microsoft.Win32.RegistryKey
    Dim resetCRL As Boolean

    ''' <summary>
    ''' Win32 call that sets the user's default printer by name. Auto lets the platform pick the
    ''' string marshalling.
    ''' </summary>
    Private Declare Auto Function SetDefaultPrinter Lib "winspool.drv" _
    (ByVal name As String) As Boolean

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Created first because the other forms and handlers read classDESApp.submission.
        classDESApp.submission = New classSubmission()

        ' Mono gives an auto-sized MDI container an empty client area (1 x 1), so the front page
        ' and the entry screens would not show; the designed size is kept instead.
        Me.AutoSize = False

        'This sets the form size and position to accommodate for larger monitor resolution
        If Me.CreateGraphics.DpiX > 96 Then
            ' Runs only above 96 DPI (100% scaling). It enlarges the form to 1124 × 768 and moves
            ' it up and left.
            Me.Left = Me.Left - 162
            Me.Top = Me.Top - 94
            Me.Width = 1124
            Me.Height = 768
        End If

        'This handles turning off the CRL check
        resetCRL = False

        'Get HKEY value from the registry
        regKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\WinTrust\Trust Providers\Software Publishing", True)
        ' A missing key or "State" value reads as Nothing, and CInt(Nothing) is 0, so nothing is changed.
        origRegKeyState = CInt(regKey?.GetValue("State"))

        'If HKEY = 146432 then set it to 146944 (no CRL check)
        If origRegKeyState = 146432 Then
            regKey.SetValue("State", 146944)
            ' Tells Shown to restore origRegKeyState. With any other starting value the flag stays
            ' False and the registry is never written back.
            resetCRL = True
        End If

    End Sub
    ''' <summary>
    ''' Order matters. The registry is restored first, then rate spreads are updated, the version is
    ''' checked, and folder access is tested. Only then does the submission manager open, and branch
    ''' mode is applied once it closes.
    ''' </summary>
    Private Sub frmMain_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        Dim conn As SqlCeConnection = Nothing

        'If crl was turned off during form load, resave original registry value and reset resetCRL
        If resetCRL = True Then
            ' Writes back the exact value read in Load. The changed setting therefore lasts only
            ' from Load until the form is first shown.
            regKey.SetValue("State", origRegKeyState)
        End If

        'This handles updating the rate spread tables at startup. If anything in the auto update method fails, an 
        'error is logged and a messageBox appears to the user
        If My.Settings.UpdateRateSpread = True And classRateSpread.CheckDate(Date.Today) = False Then
            ' The condition uses And rather than AndAlso, so CheckDate is evaluated even when
            ' automatic updates are turned off.
            Try
                'Grab current rate spread tables
                Dim fixedTablesUrl = My.Settings.FixedRatesUrl
                Dim adjTablesUrl = My.Settings.AdjustableRatesUrl

                ' Assigning the result to HttpWebRequest fails for a non-HTTP URL, and the Catch
                ' below handles that.
                Dim myRequest As HttpWebRequest = WebRequest.Create(fixedTablesUrl)

                Dim myDataStream As StreamReader = New StreamReader(myRequest.GetResponse().GetResponseStream())

                ' The temporary files go in the current directory, and FileMode.Create overwrites
                ' files left by an earlier run.
                Dim myRateFile As FileStream = New FileStream("TempFixedYieldTables.csv", FileMode.Create, FileAccess.Write)
                Dim mySafeStream As StreamWriter = New StreamWriter(myRateFile)

                mySafeStream.Write(myDataStream.ReadToEnd())
                ' Closing the writer flushes and releases the file before Import reads it.
                mySafeStream.Close()
                ' Closing the response frees its connection for the next request.
                myDataStream.Close()

                myRequest = WebRequest.Create(adjTablesUrl)

                myDataStream = New StreamReader(myRequest.GetResponse().GetResponseStream())

                myRateFile = New FileStream("TempAdjYieldTables.csv", FileMode.Create, FileAccess.Write)
                mySafeStream = New StreamWriter(myRateFile)

                mySafeStream.Write(myDataStream.ReadToEnd())
                mySafeStream.Close()
                myDataStream.Close()

                ' A False result becomes an exception so import failures take the same
                ' log-and-message path as download failures.
                If classRateSpread.Import("TempFixedYieldTables.csv", "TempAdjYieldTables.csv") = False Then
                    Throw New Exception("Rate spread import failed.")
                End If

            Catch ex As Exception
                ' Startup continues after any failure; the tables are left as they were.
                classSubmission.LogError("Auto Update for Rate Spread Failed - " + ex.Message)
                MessageBox.Show(Me, "Your rate spread tables are out of date. The HMDA Data Entry Software attempted to automatically update the tables for you but an error occurred. Please see the error.log file for more information. You can disable automatic rate spread updates in the configuration options screen.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

        'This method handles the check for a new version of software. If anything in the check fails, an error is logged
        'and the process continues as normal.
        Try
            ' A failed version check is only logged and never shown to the user.
            Dim versionCheckRequest As HttpWebRequest = WebRequest.Create(My.Settings.VersionURL)
            Dim versionDataStream As StreamReader = New StreamReader(versionCheckRequest.GetResponse().GetResponseStream())
            Dim strLatestVersion = versionDataStream.ReadToEnd()
            ' Closing the reader releases the response's connection.
            versionDataStream.Close()

            'A little confusing, but the 10 here represents the space between the versions in the text file itself, not the direct string. 
            'The number 10 makes the code significantly more reliable than simply taking the value out the substring. We can't simply add 
            '"into", for example due to the way OBRIVO formats the version check text file.
            Dim indexOFNewVersion = 10 + strLatestVersion.IndexOf("HMDA " + classDESApp.validYears)
            ' Reads the single character 10 positions after "HMDA " plus the year. If that text is
            ' missing, IndexOf returns -1 and the character at index 9 is read instead. Only one
            ' character is taken, so the published version must be a single digit.
            Dim NewVersion As Object = strLatestVersion.Substring(indexOFNewVersion, 1)
            ' The late-bound comparison below converts the character to a number. A non-digit
            ' throws and is logged by the Catch.
            Dim currentVersion = My.Application.Info.Version.Minor

            'update path for comparing
            If NewVersion > currentVersion Then
                'Display update available message
                MessageBox.Show(Me, "This " + My.Application.Info.ProductName + " program is out of date." + Environment.NewLine + Environment.NewLine + "Please download the latest release from the OBRIVO website (http://www.obrivo.example/software). " + Environment.NewLine + "To preserve existing submission data, the latest release must be installed to the same location as the currently installed release.", "UPDATE AVAILABLE", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        Catch ex As Exception
            classSubmission.LogError("Unable to check for new version of software - " + ex.Message)
        End Try

        'This method handles the check done for quicker initial failures into file write permissions that would otherwise not
        'be identified until reaching the export portion of the submission process.
        If classCensusData.TestAccess = False Then
            ' Only a warning; the program keeps running without full access to its folder.
            Dim printString = "It appears that your Windows account does not have sufficient file permissions to the program's directory and subdirectories." + Environment.NewLine + "You may experience errors with edit checks and inputting property location information." + Environment.NewLine + Environment.NewLine + "Please contact your IT department and ensure your Windows account has full file permissions for the directory: " + Environment.NewLine + Environment.NewLine + Application.StartupPath
            MessageBox.Show(printString, "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

        ' CenterParent takes effect because ShowDialog passes this form as owner.
        frmSubmissionManager.StartPosition = FormStartPosition.CenterParent

        ' Blocks until the submission manager closes, so blnBranch is read only after that.
        frmSubmissionManager.ShowDialog(Me)

        If classDESApp.blnBranch Then
            Me.Text = "HMDA Data Entry Software [Branch Mode]"
        End If

        ' The two menu states mirror each other. Home-office export is enabled only in branch
        ' mode; regulator exports, web submission and branch import only outside it. The
        ' configuration handler repeats this and must stay in step.
        If classDESApp.blnBranch = False Then
            'Enable the menu options
            ToRegulatoryAgencyViaPostalServiceToolStripMenuItem.Enabled = True
            ToRegulatoryAgencyViaInternetEmailToolStripMenuItem.Enabled = True
            SubmissionViaWebToolStripMenuItem.Enabled = True
            ToHomeOfficeToolStripMenuItem.Enabled = False
            miImportBranchSite.Enabled = True
        Else
            'Disable the menu options
            ToRegulatoryAgencyViaPostalServiceToolStripMenuItem.Enabled = False
            ToRegulatoryAgencyViaInternetEmailToolStripMenuItem.Enabled = False
            SubmissionViaWebToolStripMenuItem.Enabled = False
            ToHomeOfficeToolStripMenuItem.Enabled = True
            miImportBranchSite.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The options dialog may change classDESApp.blnBranch, so the title and menus are recomputed
    ''' after it closes.
    ''' </summary>
    Private Sub HMDAConfigurationOptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HMDAConfigurationOptionsToolStripMenuItem.Click
        Dim frmDialogBox = New frmConfigOptions()

        frmDialogBox.Text = "HMDA " + frmDialogBox.Text

        frmDialogBox.ShowDialog(Me)
        If classDESApp.blnBranch Then
            Me.Text = "HMDA Data Entry Software [Branch Mode]"
        Else
            Me.Text = "HMDA Data Entry Software"
        End If

        If classDESApp.blnBranch = False Then
            'Enable the menu options
            ToRegulatoryAgencyViaPostalServiceToolStripMenuItem.Enabled = True
            ToRegulatoryAgencyViaInternetEmailToolStripMenuItem.Enabled = True
            SubmissionViaWebToolStripMenuItem.Enabled = True
            ToHomeOfficeToolStripMenuItem.Enabled = False
            miImportBranchSite.Enabled = True
        Else
            'Disable the menu options
            SubmissionViaWebToolStripMenuItem.Enabled = False
            ToRegulatoryAgencyViaPostalServiceToolStripMenuItem.Enabled = False
            ToRegulatoryAgencyViaInternetEmailToolStripMenuItem.Enabled = False
            ToHomeOfficeToolStripMenuItem.Enabled = True
            miImportBranchSite.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The front page is hidden and the main menu disabled while the modal export is open. Both are
    ''' restored when it closes.
    ''' </summary>
    Private Sub ForOtherPurposesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ForOtherPurposesToolStripMenuItem.Click

        'To allow title block choice behind forms
        'Modal form cannot be shown via its Parent Form
        FrmExportOther.StartPosition = FormStartPosition.CenterParent

        frmFrontPage.Hide()
        msMainMenu.Enabled = False

        FrmExportOther.ShowDialog(Me)

        frmFrontPage.Show()
        msMainMenu.Enabled = True

    End Sub

    Private Sub ToRegulatoryAgencyViaPostalServiceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToRegulatoryAgencyViaPostalServiceToolStripMenuItem.Click

        'To allow title block choice behind forms
        'Modal form cannot be shown via its Parent Form
        frmExportHMDA.StartPosition = FormStartPosition.CenterParent

        frmFrontPage.Hide()
        msMainMenu.Enabled = False

        frmExportHMDA.ShowDialog(Me)

        frmFrontPage.Show()
        msMainMenu.Enabled = True

    End Sub

    Private Sub ToHomeOfficeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToHomeOfficeToolStripMenuItem.Click

        'To allow title block choice behind forms
        'Modal form cannot be shown via its Parent Form
        frmExportHMDA.StartPosition = FormStartPosition.CenterParent

        frmFrontPage.Hide()
        msMainMenu.Enabled = False

        frmExportHome.ShowDialog(Me)

        frmFrontPage.Show()
        msMainMenu.Enabled = True

    End Sub

    Private Sub PrinterSetupToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim result As DialogResult

        result = printSetup.ShowDialog()

        If result = DialogResult.OK Then
            If Not printSetup.PrinterSettings.IsDefaultPrinter Then
                Dim printerName As String = printSetup.PrinterSettings.PrinterName
                SetDefaultPrinter(printerName)
            End If
        End If


    End Sub

    Private Sub YearEndToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles YearEndToolStripMenuItem.Click

        Dim frmYearEndForm As New frmYearEnd
        frmYearEndForm.StartPosition = FormStartPosition.CenterParent
        frmYearEndForm.ShowDialog(Me)

    End Sub

    Private Sub BatchMSAMDToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BatchMSAMDToolStripMenuItem.Click

        Dim batchMSA As New frmBatchMSA
        batchMSA.StartPosition = FormStartPosition.CenterParent
        batchMSA.ShowDialog(Me)

    End Sub

    Private Sub MoveLARsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MoveLARsToolStripMenuItem.Click

        Dim frmMoveLarForm As New frmMoveLar

        ' Only exactly one transmittal blocks the move.
        If classDESApp.GetSubmissionList().Count = 1 Then
            MsgBox("Cannot move LAR records.  There is only one transmittal.")
            Exit Sub
        End If

        frmMoveLarForm.StartPosition = FormStartPosition.CenterParent
        frmMoveLarForm.ShowDialog(Me)
    End Sub

    Private Sub GoToSubmissionWindowToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenSubmissionToolStripMenuItem.Click
        ' The front page is closed before the submission manager reopens.
        frmFrontPage.Close()

        frmSubmissionManager.StartPosition = FormStartPosition.CenterParent

        frmSubmissionManager.ShowDialog(Me)
    End Sub

    Private Sub UpdateLARToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateLARToolStripMenuItem.Click
        ' These menu items call the front page's button handlers, so those handlers must stay
        ' accessible from this form.
        Call frmFrontPage.btnUpdateLAR_Click(sender, e)
    End Sub

    Private Sub AddLARToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddLARToolStripMenuItem.Click
        Call frmFrontPage.btnAddLAR_Click(sender, e)
    End Sub

    Private Sub DeleteLARToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteLARToolStripMenuItem.Click
        Call frmFrontPage.btnDeleteLAR_Click(sender, e)
    End Sub

    Private Sub NewSubmissionAddTransmittalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewSubmissionAddTransmittalToolStripMenuItem.Click
        Call frmFrontPage.btnAddTS_Click(sender, e)
    End Sub

    Private Sub UpdateTSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateTSToolStripMenuItem.Click
        Call frmFrontPage.btnUpdateTS_Click(sender, e)
    End Sub

    Private Sub DeleteSubmissionTransmittalSheetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteSubmissionTransmittalSheetToolStripMenuItem.Click
        Call frmFrontPage.btnDeleteTS_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The commands that act on the open submission (its sheet, loans, exports, batch edit, Move LARs and
    ''' status report) are offered only while a submission is open.
    ''' </summary>
    Private Sub FileToolStripMenuItem_DropDownOpening(sender As Object, e As EventArgs) Handles FileToolStripMenuItem.DropDownOpening, EditToolStripMenuItem.DropDownOpening, ReportToolStripMenuItem.DropDownOpening
        Dim blnOpen As Boolean = classDESApp.submission.Transmittal IsNot Nothing
        UpdateTSToolStripMenuItem.Enabled = blnOpen
        DeleteSubmissionTransmittalSheetToolStripMenuItem.Enabled = blnOpen
        ExToolStripMenuItem.Enabled = blnOpen
        LARToolStripMenuItem.Enabled = blnOpen
        BatchEditToolStripMenuItem.Enabled = blnOpen
        MoveLARsToolStripMenuItem.Enabled = blnOpen
        SubmissionStatusToolStripMenuItem.Enabled = blnOpen
    End Sub

    Private Sub EncryptionUtilityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EncryptionUtilityToolStripMenuItem.Click
        ' The relative path is resolved against the current directory.
        System.Diagnostics.Process.Start("Encryption Utility.exe")
    End Sub

    Private Sub InstitutionRegisterSummaryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstitutionRegisterSummaryToolStripMenuItem.Click

        Dim frmIRSReportForm As New frmIRSReport
        frmIRSReportForm.ShowDialog()

    End Sub

    Private Sub ErrorReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ErrorReportToolStripMenuItem.Click
        Dim frmErrReportForm As New frmErrReport
        frmErrReportForm.ShowDialog()
    End Sub

    Private Sub DataListingReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataListingReportToolStripMenuItem.Click
        Dim frmData As New frmDataListingReport
        frmData.ShowDialog()
    End Sub

    Private Sub SubmissionStatusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubmissionStatusToolStripMenuItem.Click
        Dim frmSubStatus As New frmSubStatusRpt
        frmSubStatus.ShowDialog()
    End Sub

    Private Sub GlobalModifyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GlobalModifyToolStripMenuItem.Click

        Dim frmGlobalModifyForm As New frmGlobalModify
        frmGlobalModifyForm.StartPosition = FormStartPosition.CenterParent
        frmGlobalModifyForm.ShowDialog(Me)

    End Sub

    Private Sub BackupMaintenanceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackupMaintenanceToolStripMenuItem.Click
        Dim frmBackupMaintenanceForm As New frmBackupMaintenance
        frmBackupMaintenanceForm.StartPosition = FormStartPosition.CenterParent
        frmBackupMaintenanceForm.ShowDialog(Me)
    End Sub

    Private Sub ToRegulatoryAgencyViaInternetEmailToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToRegulatoryAgencyViaInternetEmailToolStripMenuItem.Click

        'To allow title block choice behind forms
        'Modal form cannot be shown via its Parent Form
        frmExportHMDA.StartPosition = FormStartPosition.CenterParent
        frmFrontPage.Hide()
        msMainMenu.Enabled = False
        frmExportInternet.ShowDialog(Me)
        frmFrontPage.Show()
        msMainMenu.Enabled = True

    End Sub

    Private Sub miImportExternalFile_Click(sender As Object, e As EventArgs) Handles miImportExternalFile.Click


        frmExportHMDA.StartPosition = FormStartPosition.CenterParent
        frmFrontPage.Hide()
        msMainMenu.Enabled = False
        frmImportExternal.ShowDialog(Me)
        frmFrontPage.Show()
        msMainMenu.Enabled = True

    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub miImportBranchSite_Click(sender As Object, e As EventArgs) Handles miImportBranchSite.Click

        frmExportHMDA.StartPosition = FormStartPosition.CenterParent
        frmFrontPage.Hide()
        msMainMenu.Enabled = False
        frmImportBranch.ShowDialog(Me)
        frmFrontPage.Show()
        msMainMenu.Enabled = True

    End Sub

    Private Sub BatchEditToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BatchEditToolStripMenuItem.Click

        Me.ActiveControl = Nothing 'Needed to "force" save
        Dim batchEditForm As frmBatchEdit = New frmBatchEdit()
        batchEditForm.ShowDialog(Me)
    End Sub

    Private Sub ContentsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ContentsToolStripMenuItem.Click
        Dim strFile = Application.StartupPath & "\HMDADES.chm"
        Help.ShowHelp(Me, strFile, HelpNavigator.TableOfContents)
    End Sub

    Private Sub HowToUseHelpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HowToUseHelpToolStripMenuItem.Click
        Dim strFile = Application.StartupPath & "\HMDADES.chm"
        Help.ShowHelp(Me, strFile, HelpNavigator.Topic, "hmdades\How_to_use_help.htm")
    End Sub

    Private Sub QAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QAToolStripMenuItem.Click
        Dim strFile = Application.StartupPath & "\HMDADES.chm"
        Help.ShowHelp(Me, strFile, HelpNavigator.Topic, "hmdades\Questions___Answers.htm")
    End Sub

    Private Sub ProcessFlowToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProcessFlowToolStripMenuItem.Click
        Dim strFile = Application.StartupPath & "\HMDADES.chm"
        Help.ShowHelp(Me, strFile, HelpNavigator.Topic, "hmdades\Process_Flow.htm")
    End Sub

    Private Sub AboutCRAToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutCRAToolStripMenuItem.Click
        Me.ActiveControl = Nothing 'Needed to "force" save

        frmAbout.StartPosition = FormStartPosition.CenterParent
        frmAbout.ShowDialog(Me)
    End Sub

    Private Sub SubmissionViaWebToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SubmissionViaWebToolStripMenuItem.Click
        'To allow title block choice behind forms
        'Modal form cannot be shown via its Parent Form
        frmExportHMDA.StartPosition = FormStartPosition.CenterParent
        frmExportWebServiceInfo.ShowDialog(Me)
    End Sub

    Private Sub BatchRSCalcMenuItem_Click(sender As Object, e As EventArgs) Handles BatchRSCalcMenuItem.Click
        Me.ActiveControl = Nothing 'Needed to "force" save

        Dim frmRateBatchForm As New frmRateBatch
        frmRateBatchForm.StartPosition = FormStartPosition.CenterParent
        frmRateBatchForm.ShowDialog(Me)
    End Sub

    Private Sub ImportRSMenuItem_Click(sender As Object, e As EventArgs) Handles ImportRSMenuItem.Click
        Me.ActiveControl = Nothing 'Needed to "force" save

        frmRateImport.StartPosition = FormStartPosition.CenterParent
        frmRateImport.ShowDialog(Me)
    End Sub

    Private Sub ViewErrorLogToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewErrorLogToolStripMenuItem.Click
        ' A PATH line is appended every time this menu item is used, before the check for the log
        ' file.
        classSubmission.LogError("PATH = " & My.Application.Info.DirectoryPath.ToString)

        ' Only the log in the program folder is looked for.
        If File.Exists(Application.StartupPath & "\error.log") Then
            Process.Start("notepad.exe", Path.Combine(Application.StartupPath, "error.log"))
        Else
            MessageBox.Show("There is no error log to view at this time.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
End Class
