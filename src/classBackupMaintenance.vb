Imports System.IO
Imports System.Data.SqlServerCe
Imports COMMON
Imports COMMON.COMMON
Imports COMMON.connectionManager

''' <summary>
''' Holds database maintenance. Backup writes each listed table to a .csv file. Restore copies
''' backed-up files into the program folder. RepairDataBase rewrites every LAR record of the
''' current year and quarter.
''' </summary>
Public Class classBackupMaintenance

    Private Structure strctErrors
        Dim lngProcessed As Long
        Dim lngFixed As Long
        Dim blnFinal As Boolean
    End Structure

    ''' <summary>
    ''' "HMDA.sdf" is a relative path, so the check and the new empty database use the process's
    ''' current directory. Later code opens the connection against this file.
    ''' </summary>
    Public Sub New()
        If Not File.Exists("HMDA.sdf") Then
            conn = New SqlCeConnection(CONN_STRING)
            Using engine As New SqlCeEngine(CONN_STRING)
                engine.CreateDatabase()
            End Using
        End If

        'All tables which are part of the database
        arrTableNames.Add(tbl_SUBMISSION)
        ' Backup writes one .csv per entry in this list, in this order. A table left out of
        ' the list is never backed up.
        arrTableNames.Add(tbl_TRANSMITTAL)
        arrTableNames.Add(tbl_LAR)
        arrTableNames.Add(tbl_ERROR_LOG)
        arrTableNames.Add(tbl_COUNTY)
        arrTableNames.Add(tbl_MD)
        arrTableNames.Add(tbl_MSA)
        arrTableNames.Add(tbl_STATE)
        arrTableNames.Add(tbl_IRS_N)
        arrTableNames.Add(tbl_IRS_Y)
        arrTableNames.Add(tbl_AR)
    End Sub

    ''' <summary>
    ''' Returns True only after every table, and the optional .sdf copy, has been written. Any
    ''' exception removes the backup directory when this call created it, and returns False.
    ''' </summary>
    Public Function Backup(ByVal backupDirectory As String, blnBackupProgram As Boolean) As Boolean
        Dim fs As FileStream = Nothing
        Dim blnCreatedDir As Boolean = False
        ' One 1024-byte buffer is reused for every table's export.
        Const blockSize As Integer = 1024
        Dim dynBytes(blockSize - 1) As Byte

        Try
            'Check for trailing \ in backupDirectory
            If Not backupDirectory.EndsWith("\") Then
                ' Paths below are built by plain concatenation, so the separator must be
                ' present. For example, "C:\Bak" becomes "C:\Bak\", and each table is written
                ' to "C:\Bak\" & table name & ".csv".
                backupDirectory &= "\"
            End If

            'Create defined path if necessary
            If Not Directory.Exists(backupDirectory) Then
                Directory.CreateDirectory(backupDirectory)
                blnCreatedDir = True
            End If

            'Copy all columns of each table to .csv
            For y As Integer = 0 To arrTableNames.Count - 1
                ' FileMode.Create overwrites a .csv left by an earlier backup to the same
                ' folder.
                fs = New FileStream(backupDirectory & arrTableNames(y) & ".csv", FileMode.Create, FileAccess.Write)
                QuerySelectAll(conn, arrTableNames(y), fs, dynBytes)
                fs.Close()
            Next

            'copy HMDA.sdf
            If blnBackupProgram Then
                ' Overwrites any earlier HMDA.sdf copy in the backup folder.
                File.Copy("HMDA.sdf", backupDirectory & "HMDA.sdf", True)
            End If

            classSubmission.LogError("Backup Successful", backupDirectory)

            Return True
        Catch ex As Exception
            classSubmission.LogError("Backup failed - " & ex.Message)
            If fs IsNot Nothing Then fs.Close()
            ' The delete is recursive and covers the whole folder, so it runs only when this
            ' backup created the folder.
            If blnCreatedDir AndAlso Directory.Exists(backupDirectory) Then Directory.Delete(backupDirectory, True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns False when the folder does not exist. On error it returns Nothing, which a
    ''' Boolean function returns as False.
    ''' </summary>
    Public Function Restore(ByVal backupDirectory As String, blnRestoreProgram As Boolean) As Boolean
        'PURPOSE:       Recreates database from a Backup copy
        'DETAIL:        First deletes both current .sdf and .csv directories

        Try


            'If there is no backup there is no restore
            If Not Directory.Exists(backupDirectory) Then
                MessageBox.Show("You have no backups stored in the designated backup folder. No restoration made.", "E R R O R")
                Return False
            End If

            If blnRestoreProgram Then
                ' Current program-folder files are deleted only when blnRestoreProgram is set.
                ' Otherwise same-named files are overwritten by the copies below.
                DeleteAppDirectory("hmda.sdf")
                DeleteAppDirectory("*.csv")
            End If

            'if .csv files exist copy them
            'if .sdf file exists recreate it
            For Each fl As String In Directory.GetFiles(backupDirectory)
                ' The extension test is an exact string match, so a file ending in ".CSV" is
                ' not copied.
                If Path.GetExtension(fl) = ".csv" Then
                    File.Copy(backupDirectory & "\" & Path.GetFileName(fl), Application.StartupPath & "\" & Path.GetFileName(fl), True)
                End If

                If Path.GetExtension(fl) = ".sdf" Then
                    FinalizeOpen()
                    FinalizeRestore()
                    File.Copy(backupDirectory & "\" & Path.GetFileName(fl), Application.StartupPath & "\" & Path.GetFileName(fl), True)
                End If
            Next

            FinalizeOpen()

            Return True
        Catch ex As Exception
            MessageBox.Show("*ERROR*  " & ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Walks every LAR record in ascending LAR.Num order. Each record gets entity-logic
    ''' repairs, then validations, then a save. Closing the progress form stops the walk early,
    ''' and the method still returns True.
    ''' </summary>
    Public Function RepairDataBase() As Boolean
        'PURPOSE:       Corrects junk data and LAR data not conforming to the LAR entity database logic
        'DETAIL:        Extensible repair model which specifies how each record is inspected and repaired to
        '               conform to LAR entity database logic

        Dim lngRecCount, lngProcessed As Long
        Dim sqlQuery As String
        Dim errProcess As errorProcess


        Try
            classSubmission.LogError("Repair run on " & Date.Now.ToString)

            'Set error processing default settings
            With errProcess
                .blnE14 = True
                .blnE16 = True
                .blnE17 = True
                .blnE18 = True
                .blnE19 = True
                .blnQ69 = False
                ' For example, validYears "2016" gives "12/31/2016" and "1/1/2016".
                .strFinalLoanDate = "12/31/" & classDESApp.validYears
                .strFirstQuarterDate = "1/1/" & classDESApp.validYears
            End With

            'Get appropriate record count
            sqlQuery = lartblAllRecordsQuery(classDESApp.validYears, classDESApp.intQuarter)

            ' This turns the select-all query into a count. Every "*" is replaced, so the
            ' query must contain no other asterisk.
            sqlQuery = sqlQuery.Replace("LAR.ID", "LAR.Num")
            sqlQuery = sqlQuery.Replace("*", "COUNT (LAR.NUM)")

            'Use COUNT aggregate
            cmd = New SqlCeCommand(sqlQuery, conn)
            lngRecCount = cmd.ExecuteScalar()
            lngProcessed = 0

            'Send 0 as count number to inform fctStartProgress to Execute in time independent mode
            fctStartProgress(0, "Repairing database for common problems")

            'Reset command object
            sqlQuery = lartblAllRecordsQuery(classDESApp.validYears, classDESApp.intQuarter).Trim & _
                " ORDER BY LAR.Num ASC"
            ' The same base query is rebuilt without the count replacements.
            cmd = New SqlCeCommand(sqlQuery, conn)

            'Get all LARs
            reader = cmd.ExecuteReader

            While reader.Read
                'Break out if user has chosen to close the Progress Form
                If fctUpdateProgress(lngProcessed) Then
                    ' Records already saved stay repaired; the rest are untouched.
                    Exit While
                End If

                'Need to assign LAR data to classLAR object and adjust values of single variable
                classDESApp.submission.mclsCurrentLAR.RecreateFromDataReader(reader)

                'Logic statement which repairs each LAR according to LAR entity logic
                RepairLAR()

                'Perform validations
                classSubmission.Repair_LAR(errProcess)


                ' The save comes after both RepairLAR and the validations, so the stored
                ' record carries both sets of changes.
                classDESApp.submission.SaveCurrentLAR([strYear]:=mclsCurrentLARTS.mlngYear)

                lngProcessed += 1
            End While


            reader.Close()

            fctEndProgress()

            Return True
        Catch ex As Exception
            'An error is by passed
            classSubmission.LogError("Database Repair failed - " & ex.Message)
            ' The reader may be unopened or already closed, depending on where the exception
            ' was raised.
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
            fctEndProgress()
            Return Nothing
        End Try
    End Function

    Private Sub RepairLAR()
        'PURPOSE:       Applies LAR entity database logic to a classLAR object
        'DETAIL:        Takes a classLAR object and assigns code values consistent with HMDA rules

        With mclsCurrentLAR
            'If respondent declines to provide race information Appearance Code must be 0		
            Select Case True
                ' Only writes when AppE is not already "5".
                Case (.Race1 = "8" OrElse .Race2 = "0") AndAlso Not .AppE = "5"
                    .AppE = "5"
            End Select

            'Sex duplicate
            If .Sex = "4" Then .Sex = "6"
            If .CoSex = "4" Then .CoSex = "6"

            'Co-Applicant Race can equal Applicant Race unless it equals 8
            If (.CoRace1 = .Race1 _
                AndAlso .CoRace2 = .Race2 _
                AndAlso .CoRace3 = .Race3) Then
                ' This branch runs only when all three co-applicant race codes match the
                ' applicant's. Two all-empty sets also match, which clears CoE.
                .CoRace1 = ""
                .CoRace2 = ""
                .CoRace3 = ""
                .CoE = ""
            ElseIf (.CoRace1 = "" AndAlso .Race1 = "7") Then
                ' Reached only when the race sets differ.
                .CoE = "5"
            End If

            'Minority population of CT was set incorrectly
            If .County = "901" Then .County = "110"


            'Require a specific condition if both Sex and CoSex = 1
            Select Case classDESApp.validYears
                Case "2014"
                    ' For 2014 the rewrite is skipped when PurchS is "2"; every other year
                    ' always rewrites.
                    If .Sex = "1" AndAlso .CoSex = "1" AndAlso .PurchS <> "2" Then .CoSex = "5"
                Case Else
                    If .Sex = "1" AndAlso .CoSex = "1" Then .CoSex = "5"
            End Select

            'Change an invalid action date to a valid one
            If .intActDate > 0 Then
                ' A zero or negative intActDate leaves strActDate unchanged.
                .strActDate = .intActDate
            End If

            ' Applies only to year "2004" with a nonzero intStateBr.
            If classDESApp.validYears = "2004" AndAlso .intStateBr <> 0 Then
                'Throw out local state names and create numeric counterpart
                .setStateBr = .StateBr_ST
            End If

        End With
    End Sub

    Public Function CompactDatabase() As Boolean
        'Resets the size of the HMDA.sdf file and increases the percent of available space

        'Handle 'Database Needs to be closed' Error

        Dim str300Bytes As String = ""
        Const TargetFileSize As Integer = 300000000
        Dim FileLen As Double
        Dim sdfEncrypted As Boolean

        Try
            ' Builds a 300-character filler string.
            For x As Integer = 0 To 299
                str300Bytes = str300Bytes & "X"
            Next


            ' The size of the database that CONN_STRING opens. It has no password, so it is never
            ' encrypted, and sdfEncrypted stays False.
            FileLen = New FileInfo("HMDA.sdf").Length

            'Increase File size
            If FileLen < TargetFileSize AndAlso Not sdfEncrypted Then
                ' 300000000 / 300 = 1000000, and the loop bounds are inclusive, so 1,000,001
                ' rows of 300 characters are added before the delete.
                For x As Integer = 0 To CInt(TargetFileSize / 300)
                    fctAddRecord(tbl_ERROR_LOG, "MISCE1", str300Bytes)
                Next
                fctDelRecord(tbl_ERROR_LOG, "MISCE")
            End If

            Return True
        Catch ex As Exception
            MessageBox.Show("CompactDataBase error - " & ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Reloads and saves each transmittal returned by submissionReadyQuery. A sheet is saved
    ''' only when getTransmittalSheet returns True. Errors give Nothing, which is False.
    ''' </summary>
    Public Function updateTSStatus() As Boolean
        'PURPOSE:       Updates the info in the transmittal sheet
        '               table to reflect the real status
        'DETAIL:        Assigns proper values to certain fields in the TS table

        Try
            cmd = New SqlCeCommand(submissionReadyQuery, conn)
            reader = cmd.ExecuteReader

            While reader.Read
                If classDESApp.submission.getTransmittalSheet(reader(tbl_TRANSMITTAL & ".Num")) Then
                    classDESApp.submission.SaveCurrentTS()
                End If
            End While

            reader.Close()


            Return True
        Catch ex As Exception
            classSubmission.LogError("Unable to update transmitt sheet status - " & ex.Message)
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
            Return Nothing
        End Try
    End Function

    Private Sub FinalizeRestore()
        If File.Exists("hmda.sdf") Then
            ' The shared connection is closed first so the database file is not held open when
            ' it is deleted.
            If conn IsNot Nothing Then conn.Close()
            Kill(Application.StartupPath & "\hmda.sdf")
        End If
    End Sub

    ''' <summary>
    ''' Deletes every file in the program folder that matches a wildcard pattern such as
    ''' "*.csv". Subfolders are not searched, and no folder is removed.
    ''' </summary>
    Private Sub DeleteAppDirectory(ByVal strPattern As String)
        Dim dirInfo As New DirectoryInfo(Application.StartupPath)

        For Each fl As FileInfo In dirInfo.GetFiles(strPattern)
            Kill(fl.FullName)
        Next
    End Sub
End Class
