' Counts a submission's LAR records by status, shows the counts on this form, and prints or
' previews a report built from them. On load, the form opens the submission's SQL Server Compact
' file, counts all Lar rows and the rows in each status, and keeps the results in the form's count
' fields. Print and Preview each check again that the Lar table has rows, then call
' generateReport. generateReport copies the transmittal header and the stored counts onto a new
' rptSubStatus. The report therefore shows the counts taken at load time, not counts queried again
' when it is printed.
Imports COMMON.ClassDESApp
Imports COMMON.COMMON
Imports COMMON.Edits
Imports COMMON.classSubmission
Imports COMMON.LARTableAdapters
Imports COMMON.LAR_EditsTableAdapters
Imports COMMON.LAR_ErrorTableAdapters
Public Class frmSubStatusRpt

    ''' <summary>
    ''' Filled by the Load handler and read by generateReport. If the load queries fail, any field
    ''' not yet set stays 0.
    ''' </summary>
    Private TotalCount As Long
    Private ErrorCount As Long
    Private CompleteCount As Long
    Private IncompleteCount As Long
    Private ExportCount As Long

    ''' <summary>
    ''' Each handler overwrites this to decide whether the submission has any Lar rows. It is used
    ''' only for that early exit.
    ''' </summary>
    Private TotalRecords As Long

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click

        Dim myCommand As New SqlServerCe.SqlCeCommand
        Dim myConnection As New SqlServerCe.SqlCeConnection("Data Source=" + submission.Filename + " ;" + "Max Database Size = 4000;")

        Try

            myConnection.Open()

            myCommand.Connection = myConnection
            myCommand.CommandText = "Select Count(*) As LarCount From Lar"
            myCommand.CommandType = CommandType.Text
            TotalRecords = Convert.ToInt32(myCommand.ExecuteScalar())
            ' Returning inside Try still runs Finally, so the connection is closed. The wait
            ' cursor has not been set at this point, so skipping the cursor reset after End Try
            ' does no harm.
            If TotalRecords < 1 Then
                MessageBox.Show("This submission does not contain any LAR records.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
            Dim vr As rptSubStatus = New rptSubStatus()

            ' Set before the report is built. It is reset after End Try, which is also reached
            ' after the Catch block.
            Cursor.Current = Cursors.WaitCursor

            vr = generateReport()

            If vr Is Nothing Then
                GoTo Skip
            End If

            vr.Document.Printer.PrinterName = ""
            ' Run lays out the report pages, so the document has content before it is handed to
            ' the print call.
            vr.Run()

            Dim result As Boolean = GrapeCity.ActiveReports.PrintExtension.Print(vr.Document, True, True)

            ' The success message appears only when the print call returns True. Otherwise the
            ' handler ends without any message.
            If result Then
                MessageBox.Show("The Submission Status Report has printed successfully.", "M E S S A G E", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
Skip:
        Catch ex As Exception
            MessageBox.Show("An error occurred: " & ex.Message, "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            LogError(" Error processing Submission Status Report - " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try

        Cursor.Current = Cursors.Arrow

    End Sub

    Private Sub btnPreview_Click(sender As System.Object, e As System.EventArgs) Handles btnPreview.Click

        Dim myCommand As New SqlServerCe.SqlCeCommand
        Dim myConnection As New SqlServerCe.SqlCeConnection("Data Source=" + submission.Filename + " ;" + "Max Database Size = 4000;")

        Try

            myConnection.Open()

            myCommand.Connection = myConnection
            myCommand.CommandText = "Select Count(*) As LarCount From Lar"
            myCommand.CommandType = CommandType.Text
            TotalRecords = Convert.ToInt32(myCommand.ExecuteScalar())
            If TotalRecords < 1 Then
                MessageBox.Show("This submission does not contain any LAR records.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            Dim vr As rptSubStatus = New rptSubStatus()

            Cursor.Current = Cursors.WaitCursor

            vr = generateReport()

            If vr Is Nothing Then
                GoTo Skip
            End If

            ' ShowDialog is modal, so Finally and the cursor reset run only after the viewer
            ' closes. The connection opened for the emptiness check stays open while the user
            ' previews.
            Dim rptViewer As New COMMON.frmReportViewer
            rptViewer.Text = vr.Document.Name
            rptViewer.rpt = vr
            rptViewer.ShowDialog()

Skip:
        Catch ex As Exception
            MessageBox.Show("An error occurred: " & ex.Message, "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            LogError(" Error processing Submission Status Report - " & ex.Message)
        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try

        Cursor.Current = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Builds a report from the shared submission's transmittal and the count fields. It runs no
    ''' queries, so the Load handler must have filled the counts first.
    ''' </summary>
    Private Function generateReport() As rptSubStatus

        Dim rpt As New rptSubStatus
        Dim DS As New DataSet
        Dim RC As New ClassReport

        rpt.Document.Name = "HMDA Submission Status Report"

        rpt.lblAddress.Text = submission.Transmittal.streetAddress

        Dim agencyCode = submission.Transmittal.agencyCode
        ' Maps the numeric agency code to its abbreviation, for example "9" becomes "CFPB". Any
        ' code not listed leaves lblAgency with the text it already has.
        Select Case agencyCode
            Case "1"
                rpt.lblAgency.Text = "OCC"
            Case "2"
                rpt.lblAgency.Text = "FRS"
            Case "3"
                rpt.lblAgency.Text = "FDIC"
            Case "9"
                rpt.lblAgency.Text = "CFPB"
            Case "5"
                rpt.lblAgency.Text = "NCUA"
            Case "7"
                rpt.lblAgency.Text = "HUD"
        End Select

        ' For example, city "Springfield", state "IL" and zip "62701" give "Springfield, IL
        ' 62701", with two spaces before the zip.
        rpt.lblCityStateZip.Text = submission.Transmittal.city + ", " + submission.Transmittal.state + "  " + submission.Transmittal.zipCode

        ' The date and time are taken when the report is generated, using the current culture's
        ' short formats.
        rpt.lblDate.Text = Now.ToShortDateString
        rpt.lblHeader.Text = "HOME MORTGAGE DISCLOSURE ACT" & Environment.NewLine & "SUBMISSION STATUS REPORT"

        rpt.lblName.Text = submission.Transmittal.institutionName
        rpt.lblRID.Text = submission.Transmittal.RID

        rpt.lblTime.Text = Now.ToShortTimeString

        rpt.lblYear.Text = submission.Transmittal.year

        ' Long values are assigned straight to Text and rely on implicit conversion to String.
        rpt.txtInComplete.Text = IncompleteCount
        rpt.txtComplete.Text = CompleteCount
        rpt.txtError.Text = ErrorCount
        rpt.txtExport.Text = ExportCount
        rpt.txtTotal.Text = TotalCount

        Return rpt

    End Function

    Private Sub frmSubStatusRpt_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        lblRID.Text = submission.Transmittal.RID
        ' The form shows the raw agency code, while the report shows the mapped abbreviation.
        lblAgency.Text = submission.Transmittal.agencyCode
        lblYear.Text = submission.Transmittal.year
        lblName.Text = submission.Transmittal.institutionName

        ' The enum values are turned into integers so they can be put into the status filters
        ' below as quoted text. For example, a value of 3 gives status = '3'.
        Dim ErrorCode As Integer = Utilities.rowStatus.Error
        Dim CompleteCode As Integer = Utilities.rowStatus.Complete
        Dim IncompleteCode As Integer = Utilities.rowStatus.Incomplete
        Dim ExportCode As Integer = Utilities.rowStatus.Exported


        Dim myDataSet As New DataSet

        Dim myConnection As New SqlServerCe.SqlCeConnection("Data Source=" + submission.Filename + " ;" + "Max Database Size = 4000;")
        Dim myCommand As New SqlServerCe.SqlCeCommand
        myCommand.Connection = myConnection

        Try
            myConnection.Open()

            Dim myCommand2 As New SqlServerCe.SqlCeCommand
            myCommand2.Connection = myConnection
            myCommand2.CommandText = "Select Count(*) As LarCount From Lar"
            myCommand2.CommandType = CommandType.Text
            TotalRecords = Convert.ToInt32(myCommand2.ExecuteScalar())
            If TotalRecords < 1 Then
                MessageBox.Show("This submission does not contain any LAR records.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Closing inside Load and then returning still runs Finally. The text box
                ' assignments after End Try are not reached.
                Me.Close()
                Return
            End If

            myCommand.CommandType = CommandType.Text

            ' The total counts every Lar row regardless of status. Rows in other statuses are
            ' included, so the total can exceed the sum of the four status counts.
            myCommand.CommandText = "select Count(*) from Lar"

            Dim ErrorCommand As SqlServerCe.SqlCeCommand = myConnection.CreateCommand()
            ErrorCommand.CommandText = "select count(*) as TotalLars from Lar where status = '" & ErrorCode & "'"

            Dim CompleteCommand As SqlServerCe.SqlCeCommand = myConnection.CreateCommand()
            CompleteCommand.CommandText = "select count(*) as TotalLars from Lar where status = '" & CompleteCode & "'"


            Dim IncompleteCommand As SqlServerCe.SqlCeCommand = myConnection.CreateCommand()
            IncompleteCommand.CommandText = "select count(*) as TotalLars from Lar where status = '" & IncompleteCode & "'"

            Dim ExportCommand As SqlServerCe.SqlCeCommand = myConnection.CreateCommand()
            ExportCommand.CommandText = "select count(*) as TotalLars from Lar where status = '" & ExportCode & "'"


            ' All five queries run in order on the one open connection. If one throws, the fields
            ' after it keep their earlier values, which are 0 on a first load.
            TotalCount = Convert.ToInt32(myCommand.ExecuteScalar())
            ErrorCount = Convert.ToInt32(ErrorCommand.ExecuteScalar())
            CompleteCount = Convert.ToInt32(CompleteCommand.ExecuteScalar())
            IncompleteCount = Convert.ToInt32(IncompleteCommand.ExecuteScalar())
            ExportCount = Convert.ToInt32(ExportCommand.ExecuteScalar())



        Catch ex As Exception
            MessageBox.Show("An error occurred: " & ex.Message, "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            LogError(" Error processing Submission Status Report - " & ex.Message)

        Finally
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End Try


        ' Reached after a caught error too, so the boxes show whatever the fields hold at that
        ' point.
        txtIncomplete.Text = IncompleteCount
        txtError.Text = ErrorCount
        txtComplete.Text = CompleteCount
        txtExport.Text = ExportCount
        txtTotal.Text = TotalCount


    End Sub

    Private Sub btnHelp_Click(sender As System.Object, e As System.EventArgs) Handles btnHelp.Click
        ' Opens the Submission_Status topic in the compiled help file, which is expected in the
        ' application's startup folder.
        Help.ShowHelp(Me, Application.StartupPath & "\HMDADES.chm", HelpNavigator.Topic, "hmdades\Submission_Status.htm")
    End Sub
End Class
