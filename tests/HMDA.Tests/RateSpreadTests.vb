Imports System.Globalization
Imports System.Net
Imports HMDA

''' <summary>The rate spread jobs, from frmMain's Utilities menu, the loan screen and the start-up, as a user runs them.</summary>
Public Class RateSpreadTests

    ''' <summary>The start of this week: the tables the tests write end with it, so they are current.</summary>
    Private Shared ReadOnly ThisWeek As Date = Date.Today.AddDays(-Date.Today.DayOfWeek)

    ''' <summary>
    ''' Writes a rate table: a header, then last week and this week with the rate of term t being
    ''' baseRate + t/100 (term 30 of base 3 is 3.30).
    ''' </summary>
    Private Shared Sub WriteTable(ByVal file As String, ByVal baseRate As Double)
        ' The header has a Week column and Term 1 to Term 50, so every data row must carry 51
        ' fields to match it.
        Dim lines As New List(Of String) From {"Week," & String.Join(",", Enumerable.Range(1, 50).Select(Function(t) "Term " & t))}
        ' ThisWeek is the Sunday that starts the current week, since DayOfWeek counts Sunday as 0,
        ' so the two rows are that Sunday and the Sunday seven days before.
        For Each week In {ThisWeek.AddDays(-7), ThisWeek}
            ' Rates are written with the invariant culture, so a machine that uses decimal commas
            ' still writes points. Term 5 of base 2 gives 2.05, and term 30 of base 3 gives 3.3.
            lines.Add(week.ToString("yyyy-MM-dd") & "," & String.Join(",", Enumerable.Range(1, 50).Select(Function(t) (baseRate + t / 100).ToString(CultureInfo.InvariantCulture))))
        Next
        ' A bare name such as fixed.csv is written to the current directory, and the import later
        ' reads it back by the same bare name.
        IO.File.WriteAllLines(file, lines)
    End Sub

    ''' <summary>The rate table database with the tables of fixed.csv (base 3) and adjustable.csv (base 2).</summary>
    Private Shared Sub MakeTables(ByVal folder As TestFolder)
        ' Only the database file is needed here, so the connection that comes back is closed at
        ' once, before the import uses the database.
        folder.MakeDatabase("SecuritiesTable", "rates").Close()
        WriteTable("fixed.csv", 3.0)
        WriteTable("adjustable.csv", 2.0)
        ' The import is called directly rather than through the form, so a test that needs ready
        ' tables fails here if loading breaks.
        Assert.True(classRateSpread.Import("fixed.csv", "adjustable.csv"))
    End Sub

    ''' <summary>Steps: closes the start-up's Submission Manager, then clicks the menu item of frmMain.</summary>
    Private Shared Function FromMenu(ByVal item As Func(Of ToolStripMenuItem), ByVal ParamArray steps() As Func(Of Boolean)) As Func(Of Boolean)()
        ' AndAlso means the menu item is clicked only after the Submission Manager is gone. The
        ' item is passed as a function, so the menu item is looked up when the step runs, after
        ' frmMain exists.
        Dim all As New List(Of Func(Of Boolean)) From {Driver.UseWindow(Of frmSubmissionManager)(Sub(manager) manager.Close()),
                                                       Function() Driver.Shown(Of frmSubmissionManager)() Is Nothing AndAlso Driver.Click(item())}
        ' The caller's steps run after the menu click, in the order they were given.
        all.AddRange(steps)
        Return all.ToArray()
    End Function

    ''' <summary>Utilities > Import Rate Tables with two files; the texts of the message boxes shown.</summary>
    Private Shared Function ImportWithForm(ByVal fixedCsv As String, ByVal adjCsv As String) As List(Of String)
        Return Driver.Start(FromMenu(Function() Driver.Forms.frmMain.ImportRSMenuItem,
                                     Driver.UseWindow(Of frmRateImport)(Sub(form)
                                                                            ' The text boxes take the bare file names, which
                                                                            ' resolve against the current directory just as
                                                                            ' WriteTable's files do.
                                                                            form.txtFixedFilename.Text = fixedCsv
                                                                            form.txtAdjustableFilename.Text = adjCsv
                                                                            Driver.Click(form.btnBegin)
                                                                        End Sub)))
    End Function

    <Fact>
    Public Sub Import_loads_both_tables_and_the_spread_is_taken_from_them()
        Using folder As New TestFolder()
            folder.MakeDatabase("SecuritiesTable", "rates").Close()
            WriteTable("fixed.csv", 3.0)
            WriteTable("adjustable.csv", 2.0)

            ' Single requires exactly one message box, the success message, and no others.
            Assert.StartsWith("Rate tables imported successfully.", ImportWithForm("fixed.csv", "adjustable.csv").Single())

            ' The latest week on file is the last row written, ThisWeek, rather than the week
            ' before it.
            Assert.Equal(ThisWeek, classRateSpread.GetLatestDateOnFile())
            ' Today falls within the week that starts on ThisWeek, so the tables count as current.
            Assert.True(classRateSpread.CheckDate(Date.Today))
            ' APR 5 less 3.30 (fixed, 30 years) is 1.70: reported for a first lien, not for a subordinate one.
            Assert.Equal("01.70", classRateSpread.CalculateRateSpread(ThisWeek.AddDays(2), 5.0, 30, "1", True))
            Assert.Equal("NA", classRateSpread.CalculateRateSpread(ThisWeek.AddDays(2), 5.0, 30, "2", True))
            ' APR 6 less 2.05 (adjustable, 5 years) is 3.95, over the subordinate lien's 3.5.
            Assert.Equal("03.95", classRateSpread.CalculateRateSpread(ThisWeek, 6.0, 5, "2", False))
            ' ThisWeek less 8 days comes before the first row, which is ThisWeek less 7, so no
            ' week covers it and the result is Nothing rather than NA.
            Assert.Null(classRateSpread.CalculateRateSpread(ThisWeek.AddDays(-8), 6.0, 5, "1", False))
        End Using
    End Sub

    <Fact>
    Public Sub A_malformed_table_is_refused_and_the_tables_stay()
        Using folder As New TestFolder()
            MakeTables(folder)
            ' The added row, dated a week after ThisWeek, holds two rates where the header
            ' promises fifty.
            IO.File.AppendAllText("adjustable.csv", ThisWeek.AddDays(7).ToString("yyyy-MM-dd") & ",2.5,2.6" & Environment.NewLine)

            ' The whole import is expected to fail with this one message; the valid fixed file is
            ' not loaded on its own either.
            Assert.Equal({"An error occured importing the rate table files."}, ImportWithForm("fixed.csv", "adjustable.csv"))

            ' The extra week never reached the database: the latest date is still ThisWeek, and
            ' the earlier tables still give the same 01.70.
            Assert.Equal(ThisWeek, classRateSpread.GetLatestDateOnFile())
            Assert.Equal("01.70", classRateSpread.CalculateRateSpread(ThisWeek, 5.0, 30, "1", True))
        End Using
    End Sub

    <Fact>
    Public Sub Batch_writes_the_good_record_and_logs_the_bad_one()
        Using folder As New TestFolder()
            MakeTables(folder)
            Dim day = ThisWeek.ToString("yyyy-MM-dd")
            ' Each record holds loan ID, amortization type, date, APR, term and a sixth field.
            ' A2's type 3 is the invalid one. A1's type 1 uses the fixed table, where 5.00 less
            ' 3.30 gives 1.70.
            IO.File.WriteAllLines("input.csv", {"A1,1," & day & ",5.00,30,1", "A2,3," & day & ",5.00,30,1"})
            ' The error log is written beside the program rather than in the test folder, so the
            ' test has to delete it itself at the end.
            Dim errorLog = IO.Path.Combine(Application.StartupPath, "RSCErrorLog.txt")

            Driver.Start(FromMenu(Function() Driver.Forms.frmMain.BatchRSCalcMenuItem,
                                  Driver.UseWindow(Of frmRateBatch)(Sub(batch)
                                                                        batch.txtInputFile.Text = IO.Path.GetFullPath("input.csv")
                                                                        batch.txtOutputFile.Text = IO.Path.GetFullPath("output.csv")
                                                                        Driver.Click(batch.btnCalculate)
                                                                    End Sub),
                                  Driver.UseWindow(Of frmRateMessage)(Sub(message) Driver.Click(message.btnYes))))

            ' Only A1 reaches the output. Its APR is rewritten from 5.00 to 5, and the spread
            ' 01.70 is added as a seventh field.
            Assert.Equal({"A1,1," & day & ",5,30,1,01.70"}, IO.File.ReadAllLines("output.csv"))
            ' Each log entry gives the input line number and the raw line before the reason it was
            ' rejected.
            Assert.Contains("(Line 2: A2,3," & day & ",5.00,30,1) - Invalid amortization type.", IO.File.ReadAllText(errorLog))
            IO.File.Delete(errorLog)
        End Using
    End Sub

    <Fact>
    Public Sub Quick_calculation_fills_the_loan_screen_rate_spread()
        Using folder As New TestFolder()
            folder.MakeDatabase("template", "template").Close()
            folder.MakeDatabase("CENSUS", "census").Close()
            ' The submission database is named from the respondent ID, agency code and year, which
            ' are the same values the Transmittal row holds.
            Using cn = folder.MakeDatabase("1234567890-7-2016", "template")
                TestFolder.Execute(cn, "insert into Transmittal (RespID, AgcyCode, actvYear, InstName) values (?, ?, ?, ?)", "1234567890", "7", "2016", "First Test Bank")
            End Using
            MakeTables(folder)

            ' This is set inside the last step and read only after Driver.Start returns.
            Dim spread As String = Nothing
            Driver.Start({Driver.Open("1234567890-7-2016"),
                          Driver.Choose(Function() Driver.Forms.frmFrontPage.btnAddLAR),
                          Driver.UseWindow(Of frmLoan)(Sub(loan)
                                                           ' Formatting as MM/dd/yyyy with the invariant
                                                           ' culture keeps slashes as the separators whatever
                                                           ' the machine's culture is.
                                                           loan.txtLoanDate.Text = ThisWeek.ToString("MM/dd/yyyy", CultureInfo.InvariantCulture)
                                                           loan.txtActionDate.Text = ThisWeek.AddDays(1).ToString("MM/dd/yyyy", CultureInfo.InvariantCulture)
                                                           loan.cboActionType.SelectedIndex = 0
                                                           loan.cboLien.SelectedIndex = 0
                                                           Driver.Click(loan.btnRateSpread)
                                                       End Sub),
                          Driver.UseWindow(Of frmRateQuick)(Sub(quick)
                                                                quick.txtAPR.Text = "5.00"
                                                                quick.txtLoanTerm.Text = "30"
                                                                quick.cboAmortType.SelectedIndex = 0
                                                                ' Calculate runs before OK, so the quick form has a
                                                                ' spread to hand back to the loan screen.
                                                                quick.btnCalculate.PerformClick()
                                                                Driver.Click(quick.btnOK)
                                                            End Sub),
                          Function() Driver.Shown(Of frmRateQuick)() Is Nothing,
                          Driver.UseWindow(Of frmLoan)(Sub(loan) spread = loan.txtRateSpread.Text)})

            ' 01.70 is 5.00 less the fixed 3.30 for 30 years. The adjustable table would have
            ' given 5.00 less 2.30, which is 02.70.
            Assert.Equal("01.70", spread)
        End Using
    End Sub

    <Fact>
    Public Sub Start_up_downloads_and_imports_the_tables_when_out_of_date()
        Using folder As New TestFolder()
            folder.MakeDatabase("template", "template").Close()
            folder.MakeDatabase("CENSUS", "census").Close()
            folder.MakeDatabase("SecuritiesTable", "rates").Close()
            ' The served folder holds the files that the local server hands out under /files/.
            Dim served = IO.Path.Combine(folder.Root, "served")
            IO.Directory.CreateDirectory(served)
            WriteTable(IO.Path.Combine(served, "YieldTableFixed.csv"), 3.0)
            WriteTable(IO.Path.Combine(served, "YieldTableAdjustable.csv"), 2.0)
            IO.File.WriteAllText(IO.Path.Combine(served, "version.txt"), "HMDA 2016 0")

            Dim texts As List(Of String)
            ' Port 0 lets the system choose a free port. The listener is stopped right away so the
            ' test server can bind to that port.
            Dim free As New Sockets.TcpListener(IPAddress.Loopback, 0)
            free.Start()
            Dim port = CType(free.LocalEndpoint, IPEndPoint).Port
            free.Stop()
            Dim server As New FilingService.Server(port, served)
            ' My.Settings.Default is the shared instance the program reads, so changes made here
            ' reach the start-up run below.
            Dim settings = Global.HMDA.My.MySettings.Default
            ' The original URLs are kept so the Finally block can restore them.
            Dim urls = {"FixedRatesUrl", "AdjustableRatesUrl", "VersionURL"}.ToDictionary(Function(name) name, Function(name) CStr(settings(name)))
            server.Start()
            Try
                ' The settings' URLs on a free port: http://127.0.0.1:<port>/files/<name>.
                For Each url In urls
                    settings(url.Key) = url.Value.Replace("127.0.0.1:8765", "127.0.0.1:" & port)
                Next
                ' This is turned on so that the start-up run performs the rate table update the
                ' test checks.
                settings.UpdateRateSpread = True
                ' The only step closes the Submission Manager; the download and import happen
                ' during start-up itself.
                texts = Driver.Start({Driver.UseWindow(Of frmSubmissionManager)(Sub(manager) manager.Close())})
            Finally
                ' Restoring in Finally means that even a failed run puts the shared settings back
                ' and stops the server.
                For Each url In urls
                    settings(url.Key) = url.Value
                Next
                settings.UpdateRateSpread = False
                server.Stop()
            End Try

            ' An update that succeeds shows no message box at all.
            Assert.Empty(texts)
            Assert.Equal(ThisWeek, classRateSpread.GetLatestDateOnFile())
            ' The adjustable table came from the served file: APR 6 less 2.05 for 5 years gives
            ' 3.95.
            Assert.Equal("03.95", classRateSpread.CalculateRateSpread(ThisWeek, 6.0, 5, "2", False))
        End Using
    End Sub

End Class
