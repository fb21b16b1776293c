Imports System.IO
Imports System.Data.SqlServerCe

Namespace Global.COMMON

    ''' <summary>
    ''' The dialog that lists the submissions in data/ and opens, adds, deletes or imports one.
    ''' The program's subclass does the opening, adding and importing; this base fills the list,
    ''' shows the institution of the selected submission and deletes submissions.
    ''' </summary>
    Partial Public Class frmSubmissionManager

        Public Sub New()
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' Fills the list with the submissions (without the program's own databases). Also called
        ''' with e = Nothing to refresh the list.
        ''' </summary>
        Protected Overridable Sub frmSubmissionManager_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
            lbSubmissions.Items.Clear()
            For Each name As String In classDESApp.GetSubmissionList()
                lbSubmissions.Items.Add(name)
            Next

            btnOpen.Enabled = False
            btnDelete.Enabled = False
            lblSelectedInstName.Text = ""
        End Sub

        ''' <summary>A selected submission can be opened or deleted; its institution is shown.</summary>
        Private Sub lbSubmissions_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lbSubmissions.SelectedIndexChanged
            If lbSubmissions.SelectedItem Is Nothing Then
                btnOpen.Enabled = False
                btnDelete.Enabled = False
                lblSelectedInstName.Text = ""
            Else
                btnOpen.Enabled = True
                btnDelete.Enabled = True
                lblSelectedInstName.Text = GetInstName(CStr(lbSubmissions.SelectedItem))
            End If
        End Sub

        ''' <summary>The institution name on the transmittal sheet of the named submission.</summary>
        Private Function GetInstName(ByVal name As String) As String
            Dim file As String = Path.Combine(classDESApp.DataDir, name & ".sdf")
            Try
                Using cn As New SqlCeConnection("Data Source=" & file & ";")
                    cn.Open()
                    Dim cmd As New SqlCeCommand("Select InstName from Transmittal", cn)
                    Dim result As Object = cmd.ExecuteScalar()
                    If result Is Nothing OrElse IsDBNull(result) Then
                        Return ""
                    End If
                    Return CStr(result)
                End Using
            Catch ex As Exception
                classSubmission.LogError("Unable to read the transmittal of submission " & name, ex.Message)
                Return ""
            End Try
        End Function

        ''' <summary>Ends the dialog; the subclass has loaded the submission before calling this.</summary>
        Protected Overridable Sub btnOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOpen.Click
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End Sub

        Protected Overridable Sub btnNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNew.Click
        End Sub

        Protected Overridable Sub btnImport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnImport.Click
        End Sub

        Protected Overridable Sub btnHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHelp.Click
        End Sub

        Protected Overridable Sub btnAdvanced_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAdvanced.Click
        End Sub

        ''' <summary>Deletes the database of the selected submission after a confirmation.</summary>
        Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.Click
            If lbSubmissions.SelectedItem Is Nothing Then Exit Sub
            Dim name As String = CStr(lbSubmissions.SelectedItem)
            If MessageBox.Show("Are you sure you want to delete the submission " & name & "?", "D E L E T E", _
                    MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then
                Exit Sub
            End If

            Dim file As String = Path.Combine(classDESApp.DataDir, name & ".sdf")
            Try
                If classDESApp.submission IsNot Nothing AndAlso _
                        String.Equals(classDESApp.submission.Filename, file, StringComparison.OrdinalIgnoreCase) Then
                    classDESApp.submission.UnloadSubmission()
                End If
                IO.File.Delete(file)
            Catch ex As Exception
                classSubmission.LogError("Unable to delete submission " & name, ex.Message)
                MessageBox.Show("The submission could not be deleted. It may be in use." & Environment.NewLine & _
                    "See the error.log file for more information.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            Me.frmSubmissionManager_Shown(Me, Nothing)
        End Sub

        Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
            Me.Close()
        End Sub

    End Class
End Namespace
