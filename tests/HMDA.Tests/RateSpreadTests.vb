Imports System.Globalization
Imports System.Net
Imports HMDA

Public Class RateSpreadTests

    ''' <summary>The program's default form instances (My.Forms of HMDA).</summary>
    Private Shared ReadOnly Property Forms As Global.HMDA.My.MyProject.MyForms
        Get
            Return Global.HMDA.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>The start of this week: the tables the tests write end with it, so they are current.</summary>
    Private Shared ReadOnly ThisWeek As Date = Date.Today.AddDays(-Date.Today.DayOfWeek)

    ''' <summary>
    ''' Writes a rate table: a header, then last week and this week with the rate of term t being
    ''' baseRate + t/100 (term 30 of base 3 is 3.30).
    ''' </summary>
    Private Shared Sub WriteTable(ByVal file As String, ByVal baseRate As Double)
        Dim lines As New List(Of String) From {"Week," & String.Join(",", Enumerable.Range(1, 50).Select(Function(t) "Term " & t))}
        For Each week In {ThisWeek.AddDays(-7), ThisWeek}
            lines.Add(week.ToString("yyyy-MM-dd") & "," & String.Join(",", Enumerable.Range(1, 50).Select(Function(t) (baseRate + t / 100).ToString(CultureInfo.InvariantCulture))))
        Next
        IO.File.WriteAllLines(file, lines)
    End Sub

    ''' <summary>
    ''' Runs the message loop: start once, then answer for every open form on each tick until
    ''' finished. Start runs on a timer of its own, so a modal window it opens is answered.
    ''' </summary>
    Private Shared Sub Run(ByVal start As Action, ByVal answer As Action(Of Form), ByVal finished As Func(Of Boolean))
        Dim kick As New Timer With {.Interval = 100}
        Dim watch As New Timer With {.Interval = 200}
        Dim begun As Boolean = False
        AddHandler kick.Tick,
            Sub()
                kick.Stop()
                begun = True
                start()
            End Sub
        AddHandler watch.Tick,
            Sub()
                If Not begun Then Return
                If finished() Then
                    watch.Stop()
                    Application.ExitThread()
                    Return
                End If
                For Each open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                    answer(open)
                Next
            End Sub
        kick.Start()
        watch.Start()
        ' A quit left over from an earlier loop ends Run at once: run again until finished.
        Do
            Application.Run()
        Loop Until begun AndAlso finished()
        watch.Dispose()
    End Sub

    ''' <summary>Utilities > import rate tables with two files; the captions of the message boxes shown.</summary>
    Private Shared Function ImportWithForm(ByVal fixedCsv As String, ByVal adjCsv As String) As List(Of String)
        Dim captions As New List(Of String)
        Dim importForm = Forms.frmRateImport
        Run(Sub()
                importForm.Show()
                importForm.txtFixedFilename.Text = fixedCsv
                importForm.txtAdjustableFilename.Text = adjCsv
                importForm.btnBegin.PerformClick()
            End Sub,
            Sub(open)
                If open.Modal Then
                    captions.Add(open.Text)
                    open.Close()
                ElseIf open Is importForm AndAlso Not Application.OpenForms.Cast(Of Form)().Any(Function(f) f.Modal) Then
                    open.Close()
                End If
            End Sub,
            Function() importForm.IsDisposed)
        Return captions
    End Function

    <Fact>
    Public Sub Import_loads_both_tables_and_the_spread_is_taken_from_them()
        Using folder As New TestFolder()
            folder.MakeDatabase("SecuritiesTable", "rates").Close()
            WriteTable("fixed.csv", 3.0)
            WriteTable("adjustable.csv", 2.0)

            Assert.Equal({""}, ImportWithForm("fixed.csv", "adjustable.csv"))

            Assert.Equal(ThisWeek, classRateSpread.GetLatestDateOnFile())
            Assert.True(classRateSpread.CheckDate(Date.Today))
            ' APR 5 less 3.30 (fixed, 30 years) is 1.70: reported for a first lien, not for a subordinate one.
            Assert.Equal("01.70", classRateSpread.CalculateRateSpread(ThisWeek.AddDays(2), 5.0, 30, "1", True))
            Assert.Equal("NA", classRateSpread.CalculateRateSpread(ThisWeek.AddDays(2), 5.0, 30, "2", True))
            ' APR 6 less 2.05 (adjustable, 5 years) is 3.95, over the subordinate lien's 3.5.
            Assert.Equal("03.95", classRateSpread.CalculateRateSpread(ThisWeek, 6.0, 5, "2", False))
            Assert.Null(classRateSpread.CalculateRateSpread(ThisWeek.AddDays(-8), 6.0, 5, "1", False))
        End Using
    End Sub

    <Fact>
    Public Sub A_malformed_table_is_refused_and_the_tables_stay()
        Using folder As New TestFolder()
            folder.MakeDatabase("SecuritiesTable", "rates").Close()
            WriteTable("fixed.csv", 3.0)
            WriteTable("adjustable.csv", 2.0)
            Assert.True(classRateSpread.Import("fixed.csv", "adjustable.csv"))
            IO.File.AppendAllText("adjustable.csv", ThisWeek.AddDays(7).ToString("yyyy-MM-dd") & ",2.5,2.6" & Environment.NewLine)

            Assert.Equal({"E R R O R"}, ImportWithForm("fixed.csv", "adjustable.csv"))

            Assert.Equal(ThisWeek, classRateSpread.GetLatestDateOnFile())
            Assert.Equal("01.70", classRateSpread.CalculateRateSpread(ThisWeek, 5.0, 30, "1", True))
        End Using
    End Sub

    <Fact>
    Public Sub Batch_writes_the_good_record_and_logs_the_bad_one()
        Using folder As New TestFolder()
            folder.MakeDatabase("SecuritiesTable", "rates").Close()
            WriteTable("fixed.csv", 3.0)
            WriteTable("adjustable.csv", 2.0)
            Assert.True(classRateSpread.Import("fixed.csv", "adjustable.csv"))
            Dim day = ThisWeek.ToString("yyyy-MM-dd")
            IO.File.WriteAllLines("input.csv", {"A1,1," & day & ",5.00,30,1", "A2,3," & day & ",5.00,30,1"})
            Dim errorLog = IO.Path.Combine(Application.StartupPath, "RSCErrorLog.txt")

            Dim batch As New frmRateBatch
            Run(Sub()
                    batch.Show()
                    batch.txtInputFile.Text = IO.Path.GetFullPath("input.csv")
                    batch.txtOutputFile.Text = IO.Path.GetFullPath("output.csv")
                    batch.btnCalculate.PerformClick()
                End Sub,
                Sub(open)
                    If TypeOf open Is frmRateMessage Then
                        Forms.frmRateMessage.btnYes.PerformClick()
                    ElseIf open Is batch AndAlso batch.lblResults.Visible AndAlso batch.btnClose.Enabled Then
                        batch.Close()
                    End If
                End Sub,
                Function() batch.IsDisposed)

            Assert.Equal({"A1,1," & day & ",5,30,1,01.70"}, IO.File.ReadAllLines("output.csv"))
            Assert.Contains("(Line 2: A2,3," & day & ",5.00,30,1) - Invalid amortization type.", IO.File.ReadAllText(errorLog))
            IO.File.Delete(errorLog)
        End Using
    End Sub

    <Fact>
    Public Sub Quick_calculation_fills_the_loan_screen_rate_spread()
        Using folder As New TestFolder()
            folder.MakeDatabase("template", "template").Close()
            folder.MakeDatabase("CENSUS", "census").Close()
            folder.MakeDatabase("SecuritiesTable", "rates").Close()
            WriteTable("fixed.csv", 3.0)
            WriteTable("adjustable.csv", 2.0)
            Assert.True(classRateSpread.Import("fixed.csv", "adjustable.csv"))
            Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\WinTrust\Trust Providers\Software Publishing").SetValue("State", 146432)

            Dim managerClosed, loanOpened As Boolean
            Dim spread As String = Nothing
            Dim main = Forms.frmMain
            Run(Sub() main.Show(),
                Sub(open)
                    If TypeOf open Is frmRateQuick Then
                        Dim quick = DirectCast(open, frmRateQuick)
                        quick.txtAPR.Text = "5.00"
                        quick.txtLoanTerm.Text = "30"
                        quick.cboAmortType.SelectedIndex = 0
                        quick.btnCalculate.PerformClick()
                        quick.btnOK.PerformClick()
                    ElseIf TypeOf open Is frmSubmissionManager Then
                        open.Close()
                        managerClosed = True
                    ElseIf open IsNot main AndAlso TypeOf open IsNot frmLoan Then
                        open.Close()
                    ElseIf managerClosed AndAlso Not loanOpened Then
                        loanOpened = True
                        ' Posted, so the calculator's modal loop runs outside this tick.
                        main.BeginInvoke(New MethodInvoker(
                            Sub()
                                COMMON.classDESApp.mode = COMMON.classDESApp.UserMode.add
                                Forms.frmLoan.Show()
                                Forms.frmLoan.txtLoanDate.Text = ThisWeek.ToString("MM/dd/yyyy", CultureInfo.InvariantCulture)
                                Forms.frmLoan.txtActionDate.Text = ThisWeek.AddDays(1).ToString("MM/dd/yyyy", CultureInfo.InvariantCulture)
                                Forms.frmLoan.cboActionType.SelectedIndex = 0
                                Forms.frmLoan.cboLien.SelectedIndex = 0
                                Forms.frmLoan.btnRateSpread.PerformClick()
                                spread = Forms.frmLoan.txtRateSpread.Text
                                Forms.frmLoan.Close()
                                main.Close()
                            End Sub))
                    End If
                End Sub,
                Function() main.IsDisposed)

            Assert.Equal("01.70", spread)
        End Using
    End Sub

    <Fact>
    Public Sub Start_up_downloads_and_imports_the_tables_when_out_of_date()
        Using folder As New TestFolder()
            folder.MakeDatabase("template", "template").Close()
            folder.MakeDatabase("CENSUS", "census").Close()
            folder.MakeDatabase("SecuritiesTable", "rates").Close()
            Dim served = IO.Path.Combine(folder.Root, "served")
            IO.Directory.CreateDirectory(served)
            WriteTable(IO.Path.Combine(served, "YieldTableFixed.csv"), 3.0)
            WriteTable(IO.Path.Combine(served, "YieldTableAdjustable.csv"), 2.0)
            IO.File.WriteAllText(IO.Path.Combine(served, "version.txt"), "HMDA 2016 0")
            Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\WinTrust\Trust Providers\Software Publishing").SetValue("State", 146432)

            Dim captions As New List(Of String)
            Dim managerClosed As Boolean
            Dim free As New Sockets.TcpListener(IPAddress.Loopback, 0)
            free.Start()
            Dim port = CType(free.LocalEndpoint, IPEndPoint).Port
            free.Stop()
            Dim server As New FilingService.Server(port, served)
            Dim settings = Global.HMDA.My.MySettings.Default
            Dim urls = {"FixedRatesUrl", "AdjustableRatesUrl", "VersionURL"}.ToDictionary(Function(name) name, Function(name) CStr(settings(name)))
            server.Start()
            Try
                ' The settings' URLs on a free port: http://127.0.0.1:<port>/files/<name>.
                For Each url In urls
                    settings(url.Key) = url.Value.Replace("127.0.0.1:8765", "127.0.0.1:" & port)
                Next
                settings.UpdateRateSpread = True
                Dim main = Forms.frmMain
                Run(Sub() main.Show(),
                    Sub(open)
                        If TypeOf open Is frmSubmissionManager Then
                            open.Close()
                            managerClosed = True
                        ElseIf open Is main Then
                            If managerClosed Then main.Close()
                        Else
                            captions.Add(open.Text)
                            open.Close()
                        End If
                    End Sub,
                    Function() main.IsDisposed)
            Finally
                For Each url In urls
                    settings(url.Key) = url.Value
                Next
                settings.UpdateRateSpread = False
                server.Stop()
            End Try

            Assert.Empty(captions)
            Assert.Equal(ThisWeek, classRateSpread.GetLatestDateOnFile())
            Assert.Equal("03.95", classRateSpread.CalculateRateSpread(ThisWeek, 6.0, 5, "2", False))
        End Using
    End Sub

End Class
