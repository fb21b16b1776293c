Imports System.Data.SqlServerCe

Namespace Global.COMMON

    ' Storing and removing the loans of the open submission (the loan screen's save and delete).
    Partial Public Class classSubmission

        ''' <summary>The loan SaveCurrentLAR stores.</summary>
        Public CurrentLAR As classLoan
        ''' <summary>The number CurrentLAR is on file under; "" for a new loan.</summary>
        Public CurrentLARNumber As String = ""

        ''' <summary>
        ''' Stores CurrentLAR with its edit codes and status (a new classLoan has none: status 3,
        ''' incomplete): a new row when CurrentLARNumber is "", otherwise the row of that number.
        ''' False, and nothing stored, when another loan has CurrentLAR's number. strYear is not used.
        ''' </summary>
        Public Function SaveCurrentLAR(Optional ByVal strYear As String = "") As Boolean
            Using cn As SqlCeConnection = Connect()
                If CurrentLARNumber = "" OrElse CurrentLAR.loanNumber <> CurrentLARNumber Then
                    Dim taken As New SqlCeCommand("Select Count(*) from LAR where LoanNumber = ?", cn)
                    taken.Parameters.AddWithValue("LoanNumber", CurrentLAR.loanNumber)
                    If Convert.ToInt32(taken.ExecuteScalar()) > 0 Then
                        Return False
                    End If
                End If
                Dim names As New List(Of String)
                Dim lstMarks As New List(Of String)
                Dim lstSets As New List(Of String)
                For i As Integer = 0 To LarColumns.GetUpperBound(0)
                    names.Add(LarColumns(i, 0))
                    lstMarks.Add("?")
                    lstSets.Add(LarColumns(i, 0) & " = ?")
                Next
                Dim sql As String
                If CurrentLARNumber = "" Then
                    sql = "Insert into LAR (" & String.Join(", ", names) & ") values (" & String.Join(", ", lstMarks) & ")"
                Else
                    sql = "Update LAR set " & String.Join(", ", lstSets) & " where LoanNumber = ?"
                End If
                Dim cmd As New SqlCeCommand(sql, cn)
                For i As Integer = 0 To LarColumns.GetUpperBound(0)
                    cmd.Parameters.AddWithValue(LarColumns(i, 0), GetType(classLoan).GetField(LarColumns(i, 1)).GetValue(CurrentLAR))
                Next
                If CurrentLARNumber <> "" Then cmd.Parameters.AddWithValue("OldLoanNumber", CurrentLARNumber)
                cmd.ExecuteNonQuery()
            End Using
            CurrentLARNumber = CurrentLAR.loanNumber
            Return True
        End Function

        ''' <summary>Removes the loan of that number.</summary>
        Public Sub DeleteLAR(ByVal loanNumber As String)
            Using cn As SqlCeConnection = Connect()
                Dim cmd As New SqlCeCommand("Delete from LAR where LoanNumber = ?", cn)
                cmd.Parameters.AddWithValue("LoanNumber", loanNumber)
                cmd.ExecuteNonQuery()
            End Using
        End Sub

    End Class
End Namespace
