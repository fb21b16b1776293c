' Fills an error grid when the form is shown, explaining each edit code recorded on a TS object, a
' Loan object, or both. Each object supplies four space-separated code lists (quality, validity,
' syntax, local). Each code is looked up in a legend table keyed on its first column and added to
' the grid as a code and description row. Once filled, the grid is deselected and sorted by code.
' The help button opens a topic in a compiled help file beside the executable.
Imports COMMON
Public Class frmEditError
    Inherits COMMON.frmEditError

    Private Sub frmEditError_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        dgvErrorMessage.Rows.Clear()
        Dim Legend As DataSet = ClassReport.GetErrorLegend()
        ' Making the first legend column the primary key lets Rows.Find look a row up by the error
        ' code string, since Find requires a primary key on the table.
        Dim pks(0) As DataColumn
        pks(0) = Legend.Tables(0).Columns(0)
        Legend.Tables(0).PrimaryKey = pks
        Dim lc As String
        ' TS and Loan are handled independently, so if both are set the grid holds codes from
        ' both.
        If (Not TS Is Nothing) Then
            Dim Errors() As String
            Dim ErrNum As String
            ' Split on a single space yields empty entries for doubled, leading or trailing
            ' spaces, e.g. " Q1  V2" gives {"", "Q1", "", "V2"}, which the check below skips.
            Errors = Split(TS.qualityEdits, " ")
            For Each ErrNum In Errors
                If ErrNum = "" Then
                    Continue For
                End If
                ' Item(2) is the legend's third column, shown as the description next to the code.
                lc = Legend.Tables(0).Rows.Find(ErrNum).Item(2)
                dgvErrorMessage.Rows.Add(New Object() {ErrNum, lc})
            Next

            Errors = Split(TS.validityEdits, " ")
            For Each ErrNum In Errors
                If ErrNum = "" Then
                    Continue For
                End If
                lc = Legend.Tables(0).Rows.Find(ErrNum).Item(2)
                dgvErrorMessage.Rows.Add(New Object() {ErrNum, lc})
            Next

            Errors = Split(TS.syntaxEdits, " ")
            For Each ErrNum In Errors
                If ErrNum = "" Then
                    Continue For
                End If
                lc = Legend.Tables(0).Rows.Find(ErrNum).Item(2)
                dgvErrorMessage.Rows.Add(New Object() {ErrNum, lc})
            Next

            Errors = Split(TS.localEdits, " ")
            For Each ErrNum In Errors
                If ErrNum = "" Then
                    Continue For
                End If
                ' Rows.Find returns Nothing for a code absent from the legend, so reading Item(2)
                ' then throws; the empty Catch drops such local codes instead of failing the form.
                Try
                    lc = Legend.Tables(0).Rows.Find(ErrNum).Item(2)
                    dgvErrorMessage.Rows.Add(New Object() {ErrNum, lc})
                Catch ex As Exception
                End Try
            Next
        End If

        If (Not Loan Is Nothing) Then
            Dim Errors() As String
            Dim ErrNum As String
            Errors = Split(Loan.qualityEdits, " ")
            For Each ErrNum In Errors
                If ErrNum = "" Then
                    Continue For
                End If
                lc = Legend.Tables(0).Rows.Find(ErrNum).Item(2)
                dgvErrorMessage.Rows.Add(New Object() {ErrNum, lc})
            Next

            Errors = Split(Loan.validityEdits, " ")
            For Each ErrNum In Errors
                If ErrNum = "" Then
                    Continue For
                End If
                lc = Legend.Tables(0).Rows.Find(ErrNum).Item(2)
                dgvErrorMessage.Rows.Add(New Object() {ErrNum, lc})
            Next

            Errors = Split(Loan.syntaxEdits, " ")
            For Each ErrNum In Errors
                If ErrNum = "" Then
                    Continue For
                End If
                lc = Legend.Tables(0).Rows.Find(ErrNum).Item(2)
                dgvErrorMessage.Rows.Add(New Object() {ErrNum, lc})
            Next

            Errors = Split(Loan.localEdits, " ")
            For Each ErrNum In Errors
                If ErrNum = "" Then
                    Continue For
                End If
                ' Here a missing code is checked explicitly rather than caught, with the same
                ' effect: local codes not in the legend are left out of the grid.
                Dim LegendRow As DataRow = Legend.Tables(0).Rows.Find(ErrNum)
                If LegendRow Is Nothing Then
                    Continue For
                End If
                lc = LegendRow.Item(2)
                dgvErrorMessage.Rows.Add(New Object() {ErrNum, lc})
            Next
        End If
        ' Sorting happens after all rows are added, so grid order follows the code text, not which
        ' list a code came from.
        dgvErrorMessage.ClearSelection()
        '''' Default Ascending Sort on Error Column
        dgvErrorMessage.Sort(dgvErrorMessage.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
    End Sub

    ''' <summary>
    ''' Runs the inherited handler first, then opens the Editing_Options_and_About_Errors topic of
    ''' HMDADES.chm from the application's startup folder.
    ''' </summary>
    Protected Overrides Sub btnHelp_Click(sender As Object, e As EventArgs)
        MyBase.btnHelp_Click(sender, e)
        Help.ShowHelp(Me, Application.StartupPath & "\" & "HMDADES.chm", HelpNavigator.Topic, "HMDADES\Editing_Options_and_About_Errors.htm")
    End Sub
End Class
