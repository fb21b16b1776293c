Imports HMDA

''' <summary>
''' Starts the program as a user would and reads the submission manager's list twice: once normally
''' and once with trustKey set to False. Both runs must list the same single submission.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub Start_shows_the_submission_manager_with_the_submissions_in_data()
        Using folder As New TestFolder()
            ' The template and CENSUS databases sit in data/ beside the submission, yet the
            ' assertions expect only "1234567890-7-2016" in the list, so neither is shown as a
            ' submission.
            folder.MakeDatabase("template", "template").Close()
            folder.MakeDatabase("CENSUS", "census").Close()
            Using submission = folder.MakeDatabase("1234567890-7-2016", "template")
                TestFolder.Execute(submission, "insert into Transmittal (RespID, AgcyCode, actvYear, InstName) values (?, ?, ?, ?)", "1234567890", "7", "2016", "First Test Bank")
            End Using

            Dim listed As String() = Nothing
            ' The step copies the list box items into the captured listed and closes the manager
            ' so that Start can return.
            Driver.Start({Driver.UseWindow(Of frmSubmissionManager)(Sub(manager)
                                                                        listed = manager.lbSubmissions.Items.Cast(Of String)().ToArray()
                                                                        manager.Close()
                                                                    End Sub)})

            Assert.Equal({"1234567890-7-2016"}, listed)

            ' Where the user has no trust provider key, the start goes on to the same list.
            listed = Nothing
            Driver.Start({Driver.UseWindow(Of frmSubmissionManager)(Sub(manager)
                                                                        listed = manager.lbSubmissions.Items.Cast(Of String)().ToArray()
                                                                        manager.Close()
                                                                    End Sub)}, trustKey:=False)

            Assert.Equal({"1234567890-7-2016"}, listed)
        End Using
    End Sub

End Class
