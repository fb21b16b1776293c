Imports System.ComponentModel
Imports System.IO
Imports System.Threading
Imports System.Data.SqlServerCe

''' <summary>
''' Import of an HMDA data file (external or branch site) into a submission. ImportTS reads the
''' transmittal record on the UI thread; ImportLARs reads the LAR records on frmImportStatus's
''' worker. The shared manage* fields are the hand-off between the two threads and the results
''' frmImportStatus shows.
''' </summary>
Public Class classImportHMDA

    ''' <summary>Normal merges with the submission; Overwrite replaces it.</summary>
    Public Enum ImportStyle
        Normal = 0
        Overwrite = 1
    End Enum

    ''' <summary>What a LAR whose loan number is already in the submission does.</summary>
    Public Enum ImportDuplicateBehavior
        DecideAll = 0
        ReplaceAll = 1
        IgnoreAll = 2
    End Enum

    ''' <summary>Overall success of the import.</summary>
    Public Shared manageOutcome As Boolean
    ''' <summary>The user's Yes/No/Cancel answer to manageSMsgDuplicate.</summary>
    Public Shared manageDrDuplicate As DialogResult
    ''' <summary>The question about a duplicate LAR the worker asks (ReportProgress below 0).</summary>
    Public Shared manageSMsgDuplicate As String = ""
    ''' <summary>Released by the UI thread once manageDrDuplicate holds the answer.</summary>
    Public Shared manageSemlock As New SemaphoreSlim(0)
    Public Shared manageNumAdded As Integer
    Public Shared manageNumReplaced As Integer
    Public Shared manageNumIgnored As Integer
    ''' <summary>The numbers of the lines of the file that are not LAR records and were left out.</summary>
    Public Shared manageLinesLeftOut As String = ""

    ' Between ImportTS and the end of ImportLARs: the submission open before the import ("" for
    ' none), the target database, whether the import created it, and the copy of it taken before
    ' it was changed ("" for none), put back when the import is cancelled or fails.
    Private Shared previousName As String = ""
    Private Shared targetFile As String = ""
    Private Shared created As Boolean
    Private Shared backupFile As String = ""
    ''' <summary>The lines of the audit trail (column Audit, as rptAuditTrail reads it).</summary>
    Private Shared auditLines As DataTable

    ''' <summary>
    ''' Reads the transmittal record and selects or creates the submission; False = cancelled or failed.
    ''' Normal imports into the open submission, or into the file's submission when none is open
    ''' (created when it does not exist); Overwrite makes the file's submission anew.
    ''' </summary>
    Public Shared Function ImportTS(ByVal filePath As String, ByVal style As ImportStyle, ByVal duplicateBehavior As ImportDuplicateBehavior,
                                    ByVal branchImport As Boolean, ByVal auditTrail As Boolean) As Boolean
        Dim lines As String() = File.ReadAllLines(filePath)
        Dim strFirstLine As String = Nothing
        If lines.Length > 0 Then
            strFirstLine = lines(0)
        End If
        Dim ts As classTransmittal = HmdaFileLayout.ReadTransmittal(strFirstLine)
        If ts Is Nothing Then
            MessageBox.Show(filePath & " does not begin with an HMDA transmittal record.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        Dim current As classSubmission = classDESApp.submission
        If current.Transmittal Is Nothing Then
            previousName = ""
        Else
            previousName = Path.GetFileNameWithoutExtension(current.Filename)
        End If
        Dim name As String = ts.RID & "-" & ts.agencyCode & "-" & ts.year
        If style = ImportStyle.Normal AndAlso previousName <> "" Then
            name = previousName
        End If
        targetFile = Path.Combine(classDESApp.DataDir, name & ".sdf")
        created = Not File.Exists(targetFile)
        backupFile = ""
        If Not created Then
            If style = ImportStyle.Overwrite AndAlso MessageBox.Show("The submission " & name & " will be replaced by the import file." & Environment.NewLine &
                    "Do you want to continue?", "W A R N I N G", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then
                Return False
            End If
            backupFile = targetFile & ".bak"
            File.Copy(targetFile, backupFile, True)
        End If
        If created OrElse style = ImportStyle.Overwrite Then
            ts.status = CStr(CInt(Utilities.rowStatus.Incomplete))
            File.Delete(targetFile)
            classSubmission.CreateSubmission(ts)
        End If

        current.Load(name)
        If current.Transmittal Is Nothing Then
            Restore()
            Return False
        End If
        Return True
    End Function

    ''' <summary>Reads the LAR records into the submission, reporting progress and asking about duplicates.</summary>
    Public Shared Function ImportLARs(ByVal filePath As String, ByVal style As ImportStyle, ByVal duplicateBehavior As ImportDuplicateBehavior,
                                      ByVal branchImport As Boolean, ByVal auditTrail As Boolean,
                                      ByVal bw As BackgroundWorker, ByVal e As DoWorkEventArgs) As Boolean
        manageNumAdded = 0
        manageNumReplaced = 0
        manageNumIgnored = 0
        manageLinesLeftOut = ""
        auditLines = New DataTable("Audit")
        auditLines.Columns.Add("Audit")
        If branchImport Then
            auditLines.Rows.Add("Branch site file: " & filePath)
        Else
            auditLines.Rows.Add("External file: " & filePath)
        End If
        auditLines.Rows.Add("Imported into submission: " & Path.GetFileNameWithoutExtension(classDESApp.submission.Filename))

        Dim lines As String() = File.ReadAllLines(filePath)
        Dim percent As Integer = 0
        Try
            Using cn As SqlCeConnection = classDESApp.submission.Connect()
                For i As Integer = 1 To lines.Length - 1
                    If bw.CancellationPending Then
                        e.Cancel = True
                        Exit For
                    End If
                    Dim rid As String = "", agency As String = ""
                    Dim loan As classLoan = HmdaFileLayout.ReadLar(lines(i), rid, agency)
                    If loan IsNot Nothing Then
                        Dim find As New SqlCeCommand("Select Count(*) from LAR where LoanNumber = ?", cn)
                        find.Parameters.AddWithValue("LoanNumber", loan.loanNumber)
                        Dim action As String = "added"
                        If CInt(find.ExecuteScalar()) > 0 Then
                            Dim answer As DialogResult = DialogResult.No
                            If duplicateBehavior = ImportDuplicateBehavior.ReplaceAll Then
                                answer = DialogResult.Yes
                            End If
                            If duplicateBehavior = ImportDuplicateBehavior.DecideAll Then
                                answer = Ask("Loan number " & loan.loanNumber & " is already in the submission." & Environment.NewLine &
                                             "Yes replaces it with the record of the import file, No keeps it, Cancel stops the import.", bw)
                                If answer <> DialogResult.Cancel Then
                                    Select Case Ask("Do the same for every other duplicate loan number in the file?", bw)
                                        Case DialogResult.Yes
                                            If answer = DialogResult.Yes Then
                                                duplicateBehavior = ImportDuplicateBehavior.ReplaceAll
                                            Else
                                                duplicateBehavior = ImportDuplicateBehavior.IgnoreAll
                                            End If
                                        Case DialogResult.Cancel
                                            answer = DialogResult.Cancel
                                    End Select
                                End If
                                If answer = DialogResult.Cancel Then
                                    e.Cancel = True
                                    Exit For
                                End If
                            End If
                            If answer = DialogResult.Yes Then
                                action = "replaced"
                            Else
                                action = "ignored"
                            End If
                        End If

                        If action <> "ignored" Then
                            ' Stored as the loan screen stores a loan: incomplete until its next edit check.
                            classDESApp.submission.CurrentLAR = loan
                            If action = "added" Then
                                classDESApp.submission.CurrentLARNumber = ""
                            Else
                                classDESApp.submission.CurrentLARNumber = loan.loanNumber
                            End If
                            classDESApp.submission.SaveCurrentLAR()
                        End If
                        Select Case action
                            Case "added"
                                manageNumAdded += 1
                            Case "replaced"
                                manageNumReplaced += 1
                            Case Else
                                manageNumIgnored += 1
                        End Select
                        auditLines.Rows.Add("LAR " & loan.loanNumber & " " & action)
                    ElseIf lines(i).Trim <> "" Then
                        If manageLinesLeftOut <> "" Then
                            manageLinesLeftOut &= ", "
                        End If
                        manageLinesLeftOut &= (i + 1).ToString
                        auditLines.Rows.Add("Line " & (i + 1) & " left out: not a LAR record")
                    End If
                    If i * 100 \ (lines.Length - 1) > percent Then
                        percent = i * 100 \ (lines.Length - 1)
                        bw.ReportProgress(percent)
                    End If
                Next
            End Using
        Catch ex As Exception
            classSubmission.LogError("Import of " & filePath & " failed - " & ex.Message)
            Restore()
            Throw
        End Try

        If e.Cancel Then
            Restore()
            Return False
        End If
        If backupFile <> "" Then
            File.Delete(backupFile)
        End If
        auditLines.Rows.Add(manageNumAdded & " LARs added, " & manageNumReplaced & " replaced, " & manageNumIgnored & " ignored.")
        If percent < 100 Then
            bw.ReportProgress(100)
        End If
        Return True
    End Function

    ''' <summary>Prints the audit trail of the last import.</summary>
    Public Shared Sub PrintAuditTrail()
        Dim report As New rptAuditTrail
        report.Document.Name = "HMDA Import Audit Trail Report"
        report.DataSource = auditLines
        report.Document.Printer.PrinterName = ""
        report.Run()
        GrapeCity.ActiveReports.PrintExtension.Print(report.Document, False, True)
    End Sub

    ''' <summary>Asks frmImportStatus (ReportProgress below 0) and waits for the Yes/No/Cancel answer.</summary>
    Private Shared Function Ask(ByVal question As String, ByVal bw As BackgroundWorker) As DialogResult
        manageSMsgDuplicate = question
        bw.ReportProgress(-1)
        manageSemlock.Wait()
        Return manageDrDuplicate
    End Function

    ''' <summary>Undoes the import: the target database as it was before (or gone, when the import created it) and the submission open before.</summary>
    Private Shared Sub Restore()
        classDESApp.submission.UnloadSubmission()
        If backupFile <> "" Then
            File.Copy(backupFile, targetFile, True)
            File.Delete(backupFile)
        ElseIf created Then
            File.Delete(targetFile)
        End If
        If previousName <> "" Then
            classDESApp.submission.Load(previousName)
        End If
    End Sub

End Class
