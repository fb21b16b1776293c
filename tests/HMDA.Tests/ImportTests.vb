Imports System.Reflection
Imports HMDA
Imports COMMON

Public Class ImportTests

    ''' <summary>The program's default form instances.</summary>
    Private Shared ReadOnly Property Forms As Global.HMDA.My.MyProject.MyForms
        Get
            Return Global.HMDA.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Writes an HMDA file with the program's own layout: the transmittal of rid, then one LAR per loan number.</summary>
    Private Shared Function WriteFile(ByVal folder As TestFolder, ByVal rid As String, ParamArray loanNumbers() As String) As String
        Dim ts As New classTransmittal With {.RID = rid, .agencyCode = "7", .year = "2016", .institutionName = "First Test Bank"}
        Dim lines As New List(Of String) From {HmdaFileLayout.TransmittalRecord(ts, loanNumbers.Length, Now)}
        For Each number In loanNumbers
            lines.Add(HmdaFileLayout.LarRecord(ts, New classLoan With {.loanNumber = number, .loanDate = "20160105", .loanType = "1",
                                                                      .loanAmount = "150", .actionTakenType = "1", .actionTakenDate = "20160301"}))
        Next
        Dim file = Path.Combine(folder.Root, "HMDA.DAT")
        IO.File.WriteAllLines(file, lines)
        Return file
    End Function

    ''' <summary>
    ''' Runs show with a timer that first calls start on the first open form of type T, then answers
    ''' every message box (OK, or answer(text)) and closes the front page the import shows; returns
    ''' the texts of the message boxes.
    ''' </summary>
    Private Shared Function Run(Of T As Form)(ByVal show As Action, ByVal start As Action(Of T), Optional ByVal answer As Func(Of String, DialogResult) = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim boxType = GetType(MessageBox).GetNestedType("MessageBoxForm", BindingFlags.NonPublic)
        Dim textField = boxType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim seen As New HashSet(Of Form)
        Dim watch As New Timer With {.Interval = 100}
        AddHandler watch.Tick,
            Sub()
                For Each open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                    If seen.Contains(open) OrElse Not open.Visible Then Continue For
                    If TypeOf open Is T Then
                        seen.Add(open)
                        open.BeginInvoke(Sub() start(DirectCast(open, T)))
                    ElseIf open.GetType() Is boxType Then
                        seen.Add(open)
                        Dim text = CStr(textField.GetValue(open))
                        texts.Add(text)
                        open.DialogResult = If(answer Is Nothing, DialogResult.OK, answer(text))
                    ElseIf TypeOf open Is frmFrontPage Then
                        open.Close()
                    End If
                Next
            End Sub
        watch.Start()
        show()
        watch.Stop()
        Return texts
    End Function

    ''' <summary>A submission database with its transmittal sheet, opened as the program's submission.</summary>
    Private Shared Sub OpenSubmission(ByVal folder As TestFolder, ByVal name As String)
        Using cn = folder.MakeDatabase(name, "template")
            TestFolder.Execute(cn, "insert into Transmittal (RespID, AgcyCode, actvYear, InstName) values (?, ?, ?, ?)", name.Split("-"c)(0), "7", "2016", "First Test Bank")
        End Using
        classDESApp.submission.Load(name)
    End Sub

    Private Shared Function Loans(ByVal folder As TestFolder, ByVal name As String) As String()
        Using cn As New SqlCeConnection("Data Source=" & Path.Combine(folder.Root, "data", name & ".sdf"))
            cn.Open()
            Dim list As New List(Of String)
            Dim reader = New SqlCeCommand("select LoanNumber, LoanAmount, ActionDate, Status from LAR order by EntryOrder", cn).ExecuteReader()
            While reader.Read()
                list.Add(String.Join(" ", reader(0), reader(1), reader(2), reader(3)))
            End While
            reader.Close()
            Return list.ToArray()
        End Using
    End Function

    <Fact>
    Public Sub External_import_adds_the_file_loans_to_the_open_submission()
        Using folder As New TestFolder()
            folder.MakeDatabase("template", "template").Close()
            classDESApp.submission = New classSubmission()
            OpenSubmission(folder, "1234567890-7-2016")
            Dim file = WriteFile(folder, "1234567890", "0001", "0002", "0003")

            Dim texts = Run(Of frmImportExternal)(Sub() Forms.frmImportExternal.ShowDialog(),
                                                Sub(form)
                                                    form.txtFile.Text = file
                                                    form.btnBegin.PerformClick()
                                                End Sub)

            Assert.Contains("3 LARs were added.", texts.Single())
            Assert.Equal({"0001 150 20160301 3", "0002 150 20160301 3", "0003 150 20160301 3"}, Loans(folder, "1234567890-7-2016"))
        End Using
    End Sub

    <Fact>
    Public Sub Importing_again_replaces_or_ignores_the_duplicates_as_chosen()
        Using folder As New TestFolder()
            folder.MakeDatabase("template", "template").Close()
            classDESApp.submission = New classSubmission()
            OpenSubmission(folder, "1234567890-7-2016")
            Dim file = WriteFile(folder, "1234567890", "0001", "0002", "0003")
            Dim import = Function(behavior As classImportHMDA.ImportDuplicateBehavior, answer As Func(Of String, DialogResult))
                             Forms.frmImportStatus.setsFilePath = file
                             Forms.frmImportStatus.setimportStyle = classImportHMDA.ImportStyle.Normal
                             Forms.frmImportStatus.setduplicateBehavior = behavior
                             Forms.frmImportStatus.setbBranchImport = False
                             Forms.frmImportStatus.setbAuditTrail = False
                             Return Run(Of frmImportStatus)(Sub() Forms.frmImportStatus.ShowDialog(), Sub(form)
                                                                                                End Sub, answer).Last()
                         End Function

            Assert.Contains("3 LARs were added.", import(classImportHMDA.ImportDuplicateBehavior.IgnoreAll, Nothing))
            Assert.Contains("0 LARs were added." & vbLf & "3 LARs were replaced." & vbLf & "0 LARs were ignored.",
                            import(classImportHMDA.ImportDuplicateBehavior.ReplaceAll, Nothing).Replace(vbCrLf, vbLf))
            Assert.Contains("0 LARs were replaced." & vbLf & "3 LARs were ignored.",
                            import(classImportHMDA.ImportDuplicateBehavior.IgnoreAll, Nothing).Replace(vbCrLf, vbLf))
            ' Decide on line: Yes (replace) for 0001, No for "do the same for every other", then No (keep) for 0002 and Yes for all.
            Dim answers As New Queue(Of DialogResult)({DialogResult.Yes, DialogResult.No, DialogResult.No, DialogResult.Yes, DialogResult.OK})
            Assert.Contains("1 LARs were replaced." & vbLf & "2 LARs were ignored.",
                            import(classImportHMDA.ImportDuplicateBehavior.DecideAll, Function(text) answers.Dequeue()).Replace(vbCrLf, vbLf))
            Assert.Equal(3, Loans(folder, "1234567890-7-2016").Length)
        End Using
    End Sub

    <Fact>
    Public Sub Branch_import_keeps_the_loan_numbers_with_their_branch_prefix()
        Using folder As New TestFolder()
            folder.MakeDatabase("template", "template").Close()
            classDESApp.submission = New classSubmission()
            Dim file = WriteFile(folder, "1234567890", "BR01-0001", "BR01-0002", "BR01-0003")

            Dim texts = Run(Of frmImportBranch)(Sub() Forms.frmImportBranch.ShowDialog(),
                                              Sub(form)
                                                  form.txtFile.Text = file
                                                  form.chkPrtAuditTrail.Checked = True
                                                  form.btnBegin.PerformClick()
                                              End Sub)

            Assert.Contains("3 LARs were added.", texts.Single())
            Assert.Equal({"BR01-0001 150 20160301 3", "BR01-0002 150 20160301 3", "BR01-0003 150 20160301 3"}, Loans(folder, "1234567890-7-2016"))
            Assert.Equal("1234567890", classDESApp.submission.Transmittal.RID)
            Assert.NotEmpty(Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "spool"), "HMDA Import Audit Trail Report-*.pdf"))
        End Using
    End Sub

    <Fact>
    Public Sub A_file_without_a_transmittal_record_is_refused()
        Using folder As New TestFolder()
            folder.MakeDatabase("template", "template").Close()
            classDESApp.submission = New classSubmission()
            Dim file = WriteFile(folder, "1234567890", "0001")
            IO.File.WriteAllLines(file, IO.File.ReadAllLines(file).Skip(1))

            Dim texts = Run(Of frmImportExternal)(Sub() Forms.frmImportExternal.ShowDialog(),
                                                Sub(form)
                                                    form.txtFile.Text = file
                                                    form.btnBegin.PerformClick()
                                                End Sub)

            Assert.Equal("Import canceled.", texts.Last())
            Assert.Equal({"template"}, classDESApp.GetSubmissionList())
        End Using
    End Sub

End Class
