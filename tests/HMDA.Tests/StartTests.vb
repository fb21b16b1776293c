Imports HMDA

Public Class StartTests

    <Fact>
    Public Sub Start_shows_the_submission_manager_with_the_submissions_in_data()
        Using folder As New TestFolder()
            folder.MakeDatabase("template", "template").Close()
            folder.MakeDatabase("CENSUS", "census").Close()
            Using submission = folder.MakeDatabase("1234567890-7-2016", "template")
                TestFolder.Execute(submission, "insert into Transmittal (RespID, AgcyCode, actvYear, InstName) values (?, ?, ?, ?)", "1234567890", "7", "2016", "First Test Bank")
            End Using
            ' Windows has this key; frmMain_Load opens it.
            Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\WinTrust\Trust Providers\Software Publishing").SetValue("State", 146432)

            Dim listed As String() = Nothing
            Dim main As New frmMain
            Dim watch As New Timer With {.Interval = 200}
            AddHandler watch.Tick,
                Sub()
                    For Each open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                        If TypeOf open Is frmSubmissionManager Then
                            listed = DirectCast(open, frmSubmissionManager).lbSubmissions.Items.Cast(Of String)().ToArray()
                            open.Close()
                        ElseIf open IsNot main Then
                            ' The start-up's message boxes (rate tables out of date, nothing answering).
                            open.Close()
                        ElseIf listed IsNot Nothing Then
                            watch.Stop()
                            main.Close()
                        End If
                    Next
                End Sub
            watch.Start()
            Application.Run(main)

            Assert.Equal({"1234567890-7-2016"}, listed)
        End Using
    End Sub

End Class
