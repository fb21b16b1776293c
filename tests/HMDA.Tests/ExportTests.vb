Imports System.ComponentModel
Imports System.Net
Imports System.Security.Cryptography
Imports COMMON
Imports HMDA

Public Class ExportTests

    ''' <summary>Opens submission 1234567890-7-2016 with count loans, the later ones acted on earlier.</summary>
    Private Shared Sub OpenSubmission(ByVal folder As TestFolder, ByVal count As Integer)
        Using cn = folder.MakeDatabase("1234567890-7-2016", "template")
            TestFolder.Execute(cn, "insert into Transmittal (RespID, AgcyCode, actvYear, TaxID, InstName, Status) values (?, ?, ?, ?, ?, '2')", "1234567890", "7", "2016", "12-3456789", "First Test Bank")
            TestFolder.Execute(cn, "begin")
            For i = 1 To count
                TestFolder.Execute(cn, "insert into LAR (LoanNumber, AppReceivedDate, LoanType, LoanAmount, ActionType, ActionDate, Status) values (?, '20160105', '1', '00150', '1', ?, '2')", "LOAN-" & i.ToString("0000"), (20161200 - i).ToString)
            Next
            TestFolder.Execute(cn, "commit")
        End Using
        classDESApp.submission = New classSubmission
        classDESApp.submission.Load("1234567890-7-2016")
    End Sub

    ''' <summary>
    ''' Runs show (which opens a modal form) while a timer hands every open form to act and answers
    ''' the message boxes: Yes to a question, else No or OK. Returns the captions of the message boxes.
    ''' </summary>
    Private Shared Function Drive(ByVal show As Action, ByVal act As Action(Of Form)) As List(Of String)
        Dim captions As New List(Of String), answered As New HashSet(Of Form), ticks = 0
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                ticks += 1
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                    If ticks > 600 Then
                        f.Close()
                    ElseIf f.GetType().Name <> "MessageBoxForm" Then
                        act(f)
                    ElseIf answered.Add(f) Then
                        captions.Add(f.Text)
                        Dim buttons = f.Controls.OfType(Of Button)().ToDictionary(Function(b) b.Text.Replace("&", ""))
                        Click(buttons(If(f.Text = "Q U E S T I O N", "Yes", If(buttons.ContainsKey("No"), "No", "OK"))))
                    End If
                Next
            End Sub
        timer.Start()
        Try
            show()
        Finally
            timer.Dispose()
        End Try
        Assert.True(ticks <= 600, "The forms did not close.")
        Return captions
    End Function

    Private Shared Sub Click(ByVal button As Button)
        button.BeginInvoke(New Action(AddressOf button.PerformClick))
    End Sub

    ''' <summary>The standard export of the open submission written by exportProc, without its time stamp.</summary>
    Private Shared Function StandardExport(ByVal file As String) As String
        classExportHMDA.exportProc(-1, file, 4, "", "", False, New BackgroundWorker With {.WorkerReportsProgress = True}, New DoWorkEventArgs(Nothing))
        Return WithoutStamp(IO.File.ReadAllText(file))
    End Function

    Private Shared Function WithoutStamp(ByVal text As String) As String
        Return text.Remove(12, 12)
    End Function

    <Fact>
    Public Sub Other_purposes_writes_the_four_layouts()
        Using folder As New TestFolder()
            OpenSubmission(folder, 3)
            Dim other = Global.HMDA.My.MyProject.Forms.FrmExportOther
            Dim options = {other.optStdRec, other.optAscRec, other.optPublic, other.optActionTakenDate}
            For i = 0 To 3
                Dim target = Path.Combine(folder.Root, "other" & i), begun = False
                Drive(Sub() other.ShowDialog(),
                      Sub(f)
                          If f Is other AndAlso Not begun Then
                              begun = True
                              options(i).Checked = True
                              other.chkIncTransmittal.Checked = True
                              other.txtFile.Text = target
                              Click(other.btnBegin)
                          End If
                      End Sub)
            Next

            Dim lines = Function(i As Integer) File.ReadAllLines(Path.Combine(folder.Root, "other" & i & ".DAT"))
            Assert.StartsWith("112345678907", lines(0)(0))
            Assert.Equal("First Test Bank", lines(0)(0).Substring(46, 30).Trim)
            Assert.Equal({"LOAN-0001", "LOAN-0002", "LOAN-0003"}, lines(0).Skip(1).Select(Function(l) l.Substring(12, 25).Trim))
            Assert.StartsWith("""1"",""1234567890"",""7"",""2016"",""12-3456789"",""First Test Bank""", lines(1)(0))
            Assert.StartsWith("""2"",""1234567890"",""7"",""LOAN-0001"",""20160105"",""1""", lines(1)(1))
            Assert.Equal(lines(0)(0).Substring(24), lines(2)(0).Substring(24))
            Assert.Equal({"212345678907" & New String(" "c, 33) & "1"}, lines(2).Skip(1).Select(Function(l) l.Substring(0, 46)).Distinct)
            Assert.Equal({"LOAN-0003", "LOAN-0002", "LOAN-0001"}, lines(3).Skip(1).Select(Function(l) l.Substring(12, 25).Trim))
        End Using
    End Sub

    <Fact>
    Public Sub An_export_without_a_file_name_is_refused()
        Using folder As New TestFolder()
            OpenSubmission(folder, 1)
            Dim other = Global.HMDA.My.MyProject.Forms.FrmExportOther, begun = False, refused = False
            Dim captions = Drive(Sub() other.ShowDialog(),
                                 Sub(f)
                                     If f IsNot other Then Return
                                     Dim boxOpen = Application.OpenForms.Cast(Of Form)().Any(Function(o) o.GetType().Name = "MessageBoxForm")
                                     If Not begun Then
                                         begun = True
                                         other.txtFile.Text = ""
                                         Click(other.btnBegin)
                                     ElseIf boxOpen Then
                                         refused = True
                                     ElseIf refused Then
                                         ' The form stayed open after the message.
                                         f.Close()
                                     End If
                                 End Sub)
            Assert.Equal({"E R R O R"}, captions)
            Assert.Empty(Directory.GetFiles(folder.Root))
        End Using
    End Sub

    <Fact>
    Public Sub Postal_and_email_exports_decrypt_to_the_standard_export()
        Using folder As New TestFolder()
            OpenSubmission(folder, 3)
            classDESApp.blnBranch = False
            Dim forms = Global.HMDA.My.MyProject.Forms, continued = False, chosen = False, begun = False, mailed = False
            ' The checklist's Continue opens the options, which offer the regulator's exports.
            Drive(Sub() forms.frmExportSubChklst.ShowDialog(),
                  Sub(f)
                      If f Is forms.frmExportSubChklst AndAlso Not continued Then
                          continued = True
                          Click(forms.frmExportSubChklst.btnContinue)
                      ElseIf f Is forms.frmExportOptions AndAlso Not chosen Then
                          chosen = True
                          Assert.True(forms.frmExportOptions.optWebService.Checked)
                          Assert.False(forms.frmExportOptions.optHome.Enabled)
                          forms.frmExportOptions.optHMDA.Checked = True
                          Click(forms.frmExportOptions.btnOk)
                      ElseIf f Is forms.frmExportHMDA AndAlso Not begun Then
                          begun = True
                          Click(forms.frmExportHMDA.btnBegin)
                      End If
                  End Sub)
            Drive(Sub() forms.frmExportInternet.ShowDialog(),
                  Sub(f)
                      If f Is forms.frmExportInternet AndAlso Not mailed Then
                          mailed = True
                          Click(forms.frmExportInternet.btnBegin)
                      End If
                  End Sub)
            classDESApp.subChanged = False
            forms.frmFrontPage.Close()
            forms.frmMain = Nothing

            Dim expected = StandardExport(Path.Combine(folder.Root, "plain.DAT"))
            For Each encrypted In {"H1234567890.ENC", "H1234567890.enc"}
                Using aes As Aes = Aes.Create(), input As New FileStream(Path.Combine(classDESApp.strEncSubDir, encrypted), FileMode.Open)
                    Dim iv(15) As Byte
                    input.Read(iv, 0, 16)
                    aes.Key = Convert.FromBase64String(Global.HMDA.My.Settings.EncryptionKey)
                    aes.IV = iv
                    Using reader As New StreamReader(New CryptoStream(input, aes.CreateDecryptor(), CryptoStreamMode.Read))
                        Assert.Equal(expected, WithoutStamp(reader.ReadToEnd))
                    End Using
                End Using
            Next
            Assert.Equal(2, Directory.GetFiles(classDESApp.strEncSubDir).Length)
        End Using
    End Sub

    <Fact>
    Public Sub Home_office_export_in_branch_mode_is_the_plain_standard_export()
        Using folder As New TestFolder()
            OpenSubmission(folder, 2)
            classDESApp.blnBranch = True
            Dim forms = Global.HMDA.My.MyProject.Forms, chosen = False, begun = False
            Try
                Drive(Sub() forms.frmExportOptions.ShowDialog(),
                      Sub(f)
                          If f Is forms.frmExportOptions AndAlso Not chosen Then
                              chosen = True
                              Assert.True(forms.frmExportOptions.optOther.Checked)
                              Assert.False(forms.frmExportOptions.optHMDA.Enabled)
                              forms.frmExportOptions.optHome.Checked = True
                              Click(forms.frmExportOptions.btnOk)
                          ElseIf f Is forms.frmExportHome AndAlso Not begun Then
                              begun = True
                              Click(forms.frmExportHome.btnBegin)
                          End If
                      End Sub)
            Finally
                classDESApp.blnBranch = False
                classDESApp.subChanged = False
                forms.frmFrontPage.Close()
                forms.frmMain = Nothing
            End Try
            Dim home = Path.Combine(classDESApp.strImExDir, "H1234567890.DAT")
            Assert.Equal(StandardExport(Path.Combine(folder.Root, "plain.DAT")), WithoutStamp(File.ReadAllText(home)))
        End Using
    End Sub

    ''' <summary>Runs the web submission against the filing service stand-in whose panel has that line.</summary>
    Private Shared Function SubmitViaWeb(ByVal folder As TestFolder, ByVal panel As String, ByVal act As Action(Of Form)) As String
        Dim served = Path.Combine(folder.Root, "served")
        Directory.CreateDirectory(served)
        File.WriteAllText(Path.Combine(served, "panel.txt"), panel)
        Dim free As New Sockets.TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Dim port = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        Dim server As New FilingService.Server(port, served)
        Dim settings = Global.HMDA.My.MySettings.Default, url = settings.HMDA_HmdaSubmitService_WeldeFenFileUpload
        server.Start()
        Try
            settings("HMDA_HmdaSubmitService_WeldeFenFileUpload") = "http://127.0.0.1:" & port & "/HmdaSubmit.asmx"
            Dim web = Global.HMDA.My.MyProject.Forms.HMDA_frmExportWebService, begun = False
            Drive(Sub() web.ShowDialog(),
                  Sub(f)
                      If f Is web AndAlso Not begun Then
                          begun = True
                          Click(web.btnBegin)
                      ElseIf f IsNot web Then
                          act(f)
                      End If
                  End Sub)
        Finally
            settings("HMDA_HmdaSubmitService_WeldeFenFileUpload") = url
            server.Stop()
        End Try
        Return served
    End Function

    Private Shared Function Statuses() As String()
        Using cn As New SqlCeConnection("Data Source=" & classDESApp.submission.Filename)
            cn.Open()
            Return {"LAR", "Transmittal"}.Select(Function(t) CStr(TestFolder.Execute(cn, "select group_concat(distinct Status) from " & t))).ToArray
        End Using
    End Function

    <Fact>
    Public Sub Web_submission_leaves_the_export_with_the_service_and_marks_the_rows_exported()
        Using folder As New TestFolder()
            ' More than one block of 32768 bytes.
            OpenSubmission(folder, 250)
            Dim message = ""
            Dim served = SubmitViaWeb(folder, "1234567890,7,12-3456789",
                                      Sub(f)
                                          If TypeOf f Is frmWebServiceComplete Then
                                              message = CType(f, frmWebServiceComplete).lblResult.Text
                                              f.Close()
                                          End If
                                      End Sub)
            Assert.Contains("was received", message)
            Assert.Equal(StandardExport(Path.Combine(folder.Root, "plain.DAT")), WithoutStamp(File.ReadAllText(Path.Combine(served, "H1234567890.dat"))))
            Assert.Equal({"4", "4"}, Statuses())
            Assert.Empty(Directory.GetFiles(classDESApp.strEncSubDir))
        End Using
    End Sub

    <Fact>
    Public Sub Web_submission_of_an_institution_not_on_the_panel_shows_the_panel_notice()
        Using folder As New TestFolder()
            OpenSubmission(folder, 1)
            Dim notice = False
            SubmitViaWeb(folder, "9999999999,7,12-3456789",
                         Sub(f)
                             If TypeOf f Is frmHMDANotOnPanel Then
                                 notice = True
                                 f.Close()
                             End If
                         End Sub)
            Assert.True(notice)
            Assert.Equal({"2", "2"}, Statuses())
        End Using
    End Sub

End Class
