Imports System.IO
Imports System.Data.SqlServerCe
Imports COMMON
''' <summary>
''' Year-end: creates the submission of the next activity year with a copy of the open transmittal
''' sheet, moves into it the LARs whose action was taken in that year, and prints the audit trail
''' (rptYearEndAuditTrail). Moved records and the new sheet are stored incomplete ("3"), as a move
''' stores them, until their next edit check.
''' </summary>
Public Class frmYearEnd

    ''' <summary>
    ''' Year-end runs in one pass: a copy of the template becomes the next year's submission, the
    ''' open sheet is inserted into it, and the matching LARs are copied and then deleted from the
    ''' open submission. Only after all that succeeds is the audit trail printed; otherwise an error
    ''' is shown and the form closes.
    ''' </summary>
    Private Sub btnBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBegin.Click
        Dim ts As classTransmittal = classDESApp.submission.Transmittal
        ' The next year comes from the open sheet, so "2023" gives "2024" and a name such as
        ' RID-agency-2024. A year that is not a number makes CInt throw, and the Catch below
        ' handles it.
        Dim newYear As String = CStr(CInt(ts.year) + 1)
        Dim oldName As String = ts.RID & "-" & ts.agencyCode & "-" & ts.year
        Dim newName As String = ts.RID & "-" & ts.agencyCode & "-" & newYear
        Dim newFile As String = Path.Combine(classDESApp.DataDir, newName & ".sdf")
        Dim before, moved As Integer

        ' File.Copy throws when the next year's file already exists, so an existing submission
        ' sends Year-End to the Catch.
        Try
            ' A new submission is a copy of the template; an existing one is not overwritten.
            File.Copy(Path.Combine(classDESApp.DataDir, "template.sdf"), newFile)
            ' Both connections are disposed when the Using block ends. The new database is opened
            ' directly by file path, with a maximum size of 4000.
            Using oldCn As SqlCeConnection = classDESApp.submission.Connect(),
                  newCn As New SqlCeConnection("Data Source=" & newFile & ";Max Database Size = 4000;")
                newCn.Open()
                ' The "?" marks are positional, so the parameters below must be added in the same
                ' order as the columns of TransmittalColumns.
                Dim tsCmd As New SqlCeCommand(InsertSql("Transmittal", classSubmission.TransmittalColumns), newCn)
                For i As Integer = 0 To classSubmission.TransmittalColumns.GetUpperBound(0)
                    Dim field As String = classSubmission.TransmittalColumns(i, 1)
                    ' Column 1 of TransmittalColumns must name a public field of classTransmittal.
                    ' Otherwise GetField returns Nothing, GetValue throws, and the Catch is
                    ' reached.
                    Dim value As Object = GetType(classTransmittal).GetField(field).GetValue(ts)
                    ' The copied sheet takes the new year, empty edit results and the incomplete
                    ' status. Every other field is copied as it stands.
                    Select Case field
                        Case "year"
                            value = newYear
                        Case "syntaxEdits", "validityEdits", "qualityEdits", "localEdits"
                            value = ""
                        Case "status"
                            value = CStr(CInt(Utilities.rowStatus.Incomplete))
                    End Select
                    tsCmd.Parameters.AddWithValue(field, value)
                Next
                tsCmd.ExecuteNonQuery()

                ' The total before any delete is kept only for the report, which also shows before
                ' minus moved.
                before = Convert.ToInt32(New SqlCeCommand("Select Count(*) from LAR", oldCn).ExecuteScalar())
                ' The bounds are text, so a new year of 2024 selects ActionDate values from
                ' "20240101" to "20241231", both ends included.
                Dim selected As String = " from LAR where ActionDate >= ? and ActionDate <= ?"
                Dim countCmd As New SqlCeCommand("Select Count(*)" & selected, oldCn)
                countCmd.Parameters.AddWithValue("BeginDate", newYear & "0101")
                countCmd.Parameters.AddWithValue("EndDate", newYear & "1231")
                ' Math.Max keeps the progress bar's Maximum at least 1 when no record matches.
                prgYearEnd.Maximum = Math.Max(1, Convert.ToInt32(countCmd.ExecuteScalar()))

                ' Each record is copied first; the moved records leave the old submission together
                ' once all are copied.
                Dim readCmd As New SqlCeCommand("Select *" & selected, oldCn)
                readCmd.Parameters.AddWithValue("BeginDate", newYear & "0101")
                readCmd.Parameters.AddWithValue("EndDate", newYear & "1231")
                Dim reader As SqlCeDataReader = readCmd.ExecuteReader()
                While reader.Read()
                    ' Each row gets its own command because parameters are added to it one by one.
                    Dim larCmd As New SqlCeCommand(InsertSql("LAR", classSubmission.LarColumns), newCn)
                    For i As Integer = 0 To classSubmission.LarColumns.GetUpperBound(0)
                        ' Column 0 names the database column that is read and bound. Column 1
                        ' picks the edit and status columns to reset.
                        Dim value As Object = reader(classSubmission.LarColumns(i, 0))
                        Select Case classSubmission.LarColumns(i, 1)
                            Case "syntaxEdits", "validityEdits", "qualityEdits", "localEdits"
                                value = ""
                            Case "status"
                                value = CStr(CInt(Utilities.rowStatus.Incomplete))
                        End Select
                        larCmd.Parameters.AddWithValue(classSubmission.LarColumns(i, 0), value)
                    Next
                    larCmd.ExecuteNonQuery()
                    moved += 1
                    ' Math.Min keeps Value within Maximum if more rows are read than were counted.
                    prgYearEnd.Value = Math.Min(moved, prgYearEnd.Maximum)
                End While
                ' The reader is closed before the delete runs on the same connection.
                reader.Close()
                ' The delete reuses the same where clause and bounds, so it removes exactly the
                ' range that was just copied.
                Dim deleteCmd As New SqlCeCommand("Delete" & selected, oldCn)
                deleteCmd.Parameters.AddWithValue("BeginDate", newYear & "0101")
                deleteCmd.Parameters.AddWithValue("EndDate", newYear & "1231")
                deleteCmd.ExecuteNonQuery()
            End Using

            Dim report As New rptYearEndAuditTrail
            report.Document.Name = "HMDA Year-End Audit Trail Report"
            report.lblReportName.Text = "HMDA Year-End Audit Trail Report"
            report.lblDate.Text = CStr(Now)
            report.lblTS1.Text = "Respondent ID: " & ts.RID & "   Agency: " & ts.agencyCode & "   Year: " & newYear
            report.lblTS2.Text = "Institution: " & ts.institutionName
            report.lblTS3.Text = "Copied from transmittal: " & oldName
            report.lblBeforeMoved.Text = "LAR records in " & oldName & " before year-end: " & before
            report.lblMovedTo.Text = "LAR records moved to " & newName & " (action taken in " & newYear & "): " & moved
            report.lbllblAfterMoved.Text = "LAR records left in " & oldName & ": " & (before - moved)
            report.Document.Printer.PrinterName = ""
            report.Run()
            GrapeCity.ActiveReports.PrintExtension.Print(report.Document, True, True)
        Catch ex As Exception
            classSubmission.LogError(" Year-End failed - " & ex.Message)
            MessageBox.Show("There was an error performing the Year-End." & Environment.NewLine &
                            "The change cannot be accomplished at this time.", "E R R O R",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Return
        End Try

        ' The open submission now holds fewer LARs, so the count on the main window is read again.
        frmMain.lblLARCountTxt.Text = classDESApp.submission.GetLoanNumberList("").Count.ToString()
        MessageBox.Show("Transmittal " & newName & " was created and " & moved & " LAR record(s) were moved to it.",
                        "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    ''' <summary>The insert of one row into table, a "?" for each of the columns (first column of the list).</summary>
    Private Shared Function InsertSql(ByVal table As String, ByVal columns As String(,)) As String
        ' For example, columns A and B in table T give "Insert into T (A, B) values (?, ?)".
        Dim names As New List(Of String)
        Dim marks As New List(Of String)
        For i As Integer = 0 To columns.GetUpperBound(0)
            names.Add(columns(i, 0))
            marks.Add("?")
        Next
        Return "Insert into " & table & " (" & String.Join(", ", names) & ") values (" &
               String.Join(", ", marks) & ")"
    End Function

End Class
