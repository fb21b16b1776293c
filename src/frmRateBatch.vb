' Reads a comma-separated input file line by line, checks six fields per record, gets each
' record's result from classRateSpread.CalculateRateSpread and writes one output line per good
' record. The Calculate click checks the inputs, then hands the run to the background worker bw,
' whose DoWork calls PerformCalculations away from the UI thread. The worker fills the shared
' fields resultMsg and errorFlag, and bw_RunWorkerCompleted reads them to show the counts and, if
' any record failed, to offer the error log. A bad record is written to the error log and skipped;
' it does not stop the run.
Imports System.IO
Imports System.ComponentModel

Imports COMMON

Public Class frmRateBatch

    Private Shared resultMsg As String
    ''' <summary>
    ''' The error log sits beside the executable. It is deleted when each run starts and appended
    ''' once per bad record, so it holds only the latest run's errors.
    ''' </summary>
    Private Shared errFile As String = Path.Combine(Application.StartupPath, "RSCErrorLog.txt")
    ''' <summary>
    ''' Reset to False at the start of PerformCalculations and set True by any record that fails;
    ''' bw_RunWorkerCompleted uses it to decide whether to offer the log.
    ''' </summary>
    Private Shared errorFlag As Boolean

    Private Sub btnCalculate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        ' This check only warns: execution still falls through to the input-file checks below and
        ' the run can start.
        If classRateSpread.CheckDate(DateTime.Today) = False Then
            MessageBox.Show("The rate tables are not up to date. " & _
                            "Please download the latest rate table file " & Environment.NewLine & _
                            "from the www.ffiec.gov/ratespread/newcalc website and import the latest rate tables." _
                            , "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            btnCalculate.Enabled = True
            btnHelp.Enabled = True
            btnBrowseInput.Focus()
        End If

        If txtInputFile.Text.Length = 0 Then
            ' Show error message if the input file path is empty.
            MessageBox.Show("Input file is empty. Please provide a valid input file.", "E R R O R", MessageBoxButtons.OK)
            btnBrowseInput.Focus()
            Exit Sub
        End If
        ' The prompt appears only when the output file already exists. FileMode.Create later
        ' truncates it, so answering Yes discards its contents.
        If File.Exists(txtOutputFile.Text) Then
            If MessageBox.Show("Output file already exists, do you want to overwrite file?", "W A R N I N G", MessageBoxButtons.YesNo) = DialogResult.No Then
                btnBrowseOutput.Focus()
                Exit Sub
            End If
        End If

        ' Disabling these controls stops the user from starting a second run while bw is busy,
        ' which would make RunWorkerAsync throw. bw_RunWorkerCompleted turns them back on.
        btnBrowseInput.Enabled = False
        btnBrowseOutput.Enabled = False
        btnCalculate.Enabled = False
        btnClose.Enabled = False
        lblInProgress.Visible = True
        pbIndicator.Visible = True
        bw.RunWorkerAsync()

    End Sub

    Private Sub btnBrowseInput_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowseInput.Click
        If ofdInputFile.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtInputFile.Text = ofdInputFile.FileName
        End If
    End Sub

    Private Sub btnBrowseOutput_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowseOutput.Click
        ' Turning off CheckFileExists lets the user type a new file name for the output in an
        ' open-file dialog.
        ofdOutputFile.CheckFileExists = False
        If ofdOutputFile.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtOutputFile.Text = ofdOutputFile.FileName
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmRateBatch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ofdInputFile.InitialDirectory = "c:\"
        ofdInputFile.Filter = "All files (*.*)|*.*|csv files (*.csv)|*.csv|txt files (*.txt)|*.txt"
        ofdInputFile.FilterIndex = 1
        ofdInputFile.RestoreDirectory = True

        ofdOutputFile.InitialDirectory = "c:\"
        ofdOutputFile.Filter = "All files (*.*)|*.*|csv files (*.csv)|*.csv|txt files (*.txt)|*.txt"
        ofdOutputFile.FilterIndex = 1
        ofdOutputFile.RestoreDirectory = True

        lblResults.Visible = False
        lblInProgress.Visible = False
        pbIndicator.Visible = False
    End Sub

    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Help.ShowHelp(Me, Application.StartupPath & "\BRSCHelp.chm", HelpNavigator.Topic, "BRSCHelpComputing_the_Rate_Spread.htm")
    End Sub

    Private Sub bw_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw.DoWork
        ' Any exception that escapes PerformCalculations is handed to bw_RunWorkerCompleted as
        ' e.Error.
        PerformCalculations(txtInputFile.Text, txtOutputFile.Text)
    End Sub

    Private Sub PerformCalculations(ByVal FileIn As String, ByVal FileOut As String)

        Dim readCtr As Integer = 0
        errorFlag = False
        Dim errorCtr As Integer = 0
        Dim fsInput As FileStream = Nothing
        Dim fsOutput As FileStream = Nothing

        Dim line As String = ""
        Dim sr As StreamReader = Nothing
        Dim sw As StreamWriter = Nothing

        ' If opening either file fails, the error is logged and resultMsg set, whatever was opened
        ' is closed, and the method returns. errorFlag stays False, so no log prompt follows.
        Try
            fsInput = New FileStream(FileIn, FileMode.Open, FileAccess.Read)
            fsOutput = New FileStream(FileOut, FileMode.Create, FileAccess.Write)
            sr = New StreamReader(fsInput)
            sw = New StreamWriter(fsOutput)
            File.Delete(errFile)

        Catch ex As Exception
            ' Error writing to batch rate file.
            classSubmission.LogError("Batch Rate Spread failed - " & ex.Message)
            resultMsg = "There was an error performing the batch rate spread calculation." & Environment.NewLine & ex.Message
            If sr IsNot Nothing Then sr.Close()
            If fsInput IsNot Nothing Then fsInput.Close()
            If sw IsNot Nothing Then sw.Close()
            If fsOutput IsNot Nothing Then fsOutput.Close()
            Exit Sub
        End Try

        Try
        ' loop through each record in the input stream
        Do While sr.Peek <> -1
            Dim outputString As String
            Try
                Dim recNum As String
                Dim amortType As Boolean
                Dim lockInDate As DateTime
                Dim apr As Double
                Dim loanTerm As Integer
                Dim lienStatus As String

                ' read file by line
                readCtr += 1
                line = sr.ReadLine

                ' The split is on bare commas with no quote handling. A line with fewer than six
                ' fields throws an index error here, which the Catch below counts as a bad record.
                ' Fields past the sixth are ignored.
                Dim splitLine = line.Split(",")

                ' Record number is the first field
                recNum = splitLine(0).Trim

                ' Amortization type is a 1 - digit character
                If splitLine(1).Trim = "1" Then
                    amortType = True
                ElseIf splitLine(1).Trim = "2" Then
                    amortType = False
                Else
                    Throw New Exception("Invalid amortization type.")
                End If

                ' Lock-in date
                If Not DateTime.TryParse(splitLine(2).Trim, lockInDate) Then
                    Throw New Exception("Invalid lock-in date.")
                End If


                ' APR
                If Not Double.TryParse(splitLine(3).Trim, apr) Then
                    Throw New Exception("Invalid APR.")
                End If


                ' Loan term
                If Not Integer.TryParse(splitLine(4).Trim, loanTerm) Then
                    Throw New Exception("Invalid loan term.")
                End If
                ' Terms from 1 to 50 inclusive pass: 30 is accepted, while 0 and 51 are rejected.
                If (loanTerm > 50) Or (loanTerm < 1) Then
                    Throw New Exception("Invalid loan term.")
                End If

                ' Lien status
                lienStatus = splitLine(5).Trim
                ' After trimming, the lien status must be exactly one of the strings "1" through
                ' "4".
                If (lienStatus <> "1") And _
                (lienStatus <> "2") And _
                (lienStatus <> "3") And _
                (lienStatus <> "4") Then
                    Throw New Exception("Invalid lien status.")
                End If


                ' perform calculation
                Dim resultStr As String = classRateSpread.CalculateRateSpread(lockInDate, apr, loanTerm, lienStatus, amortType)
                ' A Nothing result counts as a failure for this record only.
                If resultStr Is Nothing Then
                    Throw New Exception("Could not calculate rate spread. Date may be out of range.")
                End If

                ' output
                outputString = recNum & "," & splitLine(1).Trim & "," & splitLine(2).Trim & "," & _
                                apr.ToString & "," & loanTerm.ToString & "," & lienStatus & "," & _
                                resultStr


                ' write to output stream 
                sw.WriteLine(outputString)


            Catch ex As Exception

                ' Each bad record sets the flag, adds a log entry with its line number and text,
                ' and bumps the error count; the loop then moves to the next line.
                errorFlag = True

                ' Write error message to the error log for the error record.
                File.AppendAllText(errFile, "Batch Rate Spread error (" & "Line " & readCtr.ToString & ": " & line & ") - " & ex.Message & _
                            Environment.NewLine & Environment.NewLine)

                errorCtr += 1

            End Try
        Loop

        Finally
        ' The Finally closes the streams whether the loop ends normally or throws. Closing sw
        ' flushes the buffered output to disk.
        sr.Close()
        fsInput.Close()
        sw.Close()
        fsOutput.Close()
        End Try
        ' Processed records equal records read minus errors: 10 read with 2 errors reports 8
        ' processed.
        resultMsg = "Number of records read: " & readCtr.ToString & Environment.NewLine & _
                    "Number of records processed: " & (readCtr - errorCtr).ToString & Environment.NewLine & _
                    "Number of records with errors: " & errorCtr.ToString

    End Sub

    Private Sub bw_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw.RunWorkerCompleted
        btnBrowseInput.Enabled = True
        btnBrowseOutput.Enabled = True
        btnCalculate.Enabled = True
        btnClose.Enabled = True
        lblInProgress.Visible = False
        pbIndicator.Visible = False
        ' A worker exception replaces whatever message PerformCalculations left in resultMsg.
        If e.Error IsNot Nothing Then
            resultMsg = "There was an error performing the batch rate spread calculation." & Environment.NewLine & e.Error.Message
        End If
        lblResults.Text = resultMsg
        lblResults.Visible = True
        If errorFlag = True Then
            ' Notepad opens the error log unless frmRateMessage is closed with OK.
            If frmRateMessage.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                System.Diagnostics.Process.Start("notepad.exe", errFile)
            End If
        End If
    End Sub
End Class
