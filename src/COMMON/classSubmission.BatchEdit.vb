Imports System.ComponentModel
Imports System.Data.SqlServerCe

Namespace Global.COMMON

    Partial Public Class classSubmission

        ''' <summary>
        ''' Runs the edit checks on the transmittal sheet and every LAR, the census checks of each
        ''' loan's location through TempLar, and stores the codes and the status of each row
        ''' (1 error when any syntax or validity code, else 2 complete). Reports progress eight
        ''' times. False when cancelled or on error: the caller restores its copy of the database.
        ''' </summary>
        Public Function BatchEdit(ByVal worker As BackgroundWorker) As Boolean
            ' Any exception from a step is logged and turned into False, the same result a cancel
            ' gives, so the return value alone does not tell the caller which of the two happened.
            Try
                Using cn As SqlCeConnection = Connect()
                    ' The sheet is checked first, and its codes and status are written back with
                    ' an Update that has no where clause, so every row of the Transmittal table
                    ' gets them.
                    Edits.CheckTransmittal(mTransmittal)
                    Dim cmd As New SqlCeCommand("Update Transmittal set SyntaxEditCodes = ?, QualityEditCodes = ?, ValidityEditCodes = ?, LocalEditCodes = ?, Status = ?", cn)
                    ' The ? markers are filled in the order the parameters are added, so this
                    ' array must follow the column order of the statement; the repeated name p
                    ' plays no part in matching.
                    For Each value As String In {mTransmittal.syntaxEdits, mTransmittal.qualityEdits, mTransmittal.validityEdits, mTransmittal.localEdits, mTransmittal.status}
                        cmd.Parameters.AddWithValue("p", value)
                    Next
                    cmd.ExecuteNonQuery()
                    If Not Progress(worker, 1) Then
                        Return False
                    End If

                    Dim loans As New List(Of classLoan)
                    ' All loans are read into memory in entry order first; every later step works
                    ' on this list and writes back by loan number.
                    Dim reader As SqlCeDataReader = New SqlCeCommand("Select * from LAR order by EntryOrder", cn).ExecuteReader()
                    While reader.Read()
                        Dim loan As New classLoan
                        Fill(loan, LarColumns, reader)
                        loans.Add(loan)
                    End While
                    reader.Close()
                    If Not Progress(worker, 2) Then
                        Return False
                    End If

                    For Each loan As classLoan In loans
                        Edits.CheckLoan(loan, mTransmittal)
                    Next
                    If Not Progress(worker, 3) Then
                        Return False
                    End If

                    ' TempLar holds the validity codes as classBatchEdit writes them: "Vxxx, ".
                    Dim clear As New SqlCeCommand("Delete from TempLar", cn)
                    clear.ExecuteNonQuery()
                    ' TempLar gets one row per loan holding the codes from CheckLoan, so the codes
                    ' read back after CheckCensusData runs on the same connection include whatever
                    ' it leaves in these rows.
                    For Each loan As classLoan In loans
                        cmd = New SqlCeCommand("Insert into TempLar (LoanNumber, ValidityEditCodes) values (?, ?)", cn)
                        cmd.Parameters.AddWithValue("LoanNumber", loan.loanNumber)
                        Dim strCodes As String = ""
                        If loan.validityEdits <> "" Then
                            ' For example, V100 V200 becomes V100, V200, and a loan with no
                            ' validity codes gets an empty string.
                            strCodes = loan.validityEdits.Replace(" ", ", ") & ", "
                        End If
                        cmd.Parameters.AddWithValue("ValidityEditCodes", strCodes)
                        cmd.ExecuteNonQuery()
                    Next
                    If Not Progress(worker, 4) Then
                        Return False
                    End If

                    For Each loan As classLoan In loans
                        Global.HMDA.classBatchEdit.CheckCensusData(loan.msa, loan.state, loan.county, loan.tract, mTransmittal.year, cn, loan.loanNumber)
                        ' Cancellation is checked after each loan here, not only when the whole
                        ' step ends.
                        If worker.CancellationPending Then
                            Return False
                        End If
                    Next
                    If Not Progress(worker, 5) Then
                        Return False
                    End If

                    For Each loan As classLoan In loans
                        cmd = New SqlCeCommand("Select ValidityEditCodes from TempLar where LoanNumber = ?", cn)
                        cmd.Parameters.AddWithValue("LoanNumber", loan.loanNumber)
                        ' Splitting on commas and spaces and dropping the empty pieces turns the
                        ' TempLar form back into a space-separated list: V100, V200, becomes V100
                        ' V200.
                        loan.validityEdits = String.Join(" ", CStr(cmd.ExecuteScalar()).Split({","c, " "c}, StringSplitOptions.RemoveEmptyEntries))
                        ' Only syntax or validity codes make a row an error; quality and local
                        ' codes leave it complete.
                        If loan.syntaxEdits <> "" Or loan.validityEdits <> "" Then
                            loan.status = CStr(CInt(Utilities.rowStatus.Error))
                        Else
                            loan.status = CStr(CInt(Utilities.rowStatus.Complete))
                        End If
                    Next
                    If Not Progress(worker, 6) Then
                        Return False
                    End If

                    For Each loan As classLoan In loans
                        cmd = New SqlCeCommand("Update LAR set SyntaxEditCodes = ?, QualityEditCodes = ?, ValidityEditCodes = ?, LocalEditCodes = ?, Status = ? where LoanNumber = ?", cn)
                        ' The loan number comes last because it fills the marker in the where
                        ' clause.
                        For Each value As String In {loan.syntaxEdits, loan.qualityEdits, loan.validityEdits, loan.localEdits, loan.status, loan.loanNumber}
                            cmd.Parameters.AddWithValue("p", value)
                        Next
                        cmd.ExecuteNonQuery()
                    Next
                    If Not Progress(worker, 7) Then
                        Return False
                    End If

                    ' TempLar is emptied again once its codes are copied to LAR, so after a full
                    ' run it holds no rows.
                    clear.ExecuteNonQuery()
                    Return Progress(worker, 8)
                End Using
            Catch ex As Exception
                LogError("Batch Edit failed. " & ex.Message)
                Return False
            End Try
        End Function

        ''' <summary>Reports the step of eight done; False when the run is cancelled.</summary>
        Private Shared Function Progress(ByVal worker As BackgroundWorker, ByVal stepDone As Integer) As Boolean
            ' Integer division maps steps 1 to 8 onto 12, 25, 37, 50, 62, 75, 87 and 100 percent.
            worker.ReportProgress(stepDone * 100 \ 8)
            ' The pending cancel is read right after each report, so every step boundary is a
            ' point where the run can stop.
            Return Not worker.CancellationPending
        End Function

    End Class
End Namespace
