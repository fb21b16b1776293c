Imports HMDA
Imports COMMON

''' <summary>
''' Tests of the batch edit: CheckCensusData called on its own against a TempLar table, then the
''' whole run driven through the program's windows by Driver, once to the end and once cancelled.
''' </summary>
Public Class BatchEditTests

    ''' <summary>
    ''' The submission is opened by this name in the Submission Manager; it joins the RespID,
    ''' AgcyCode and year that MakeSubmission writes to Transmittal.
    ''' </summary>
    Private Const Bank As String = "1234567890-7-2016"

    <Fact>
    Public Sub CheckCensusData_writes_the_codes_of_locations_not_on_file()
        Using folder As New TestFolder()
            folder.MakeCensus()
            Using edits = folder.MakeDatabase("edits", "template")
                ' Each loan starts with an empty code list, so the codes CheckCensusData appends
                ' can be compared below as whole strings.
                For Each loan In {"ON-FILE", "BAD-COUNTY", "NO-MSA", "NA-COUNTY"}
                    TestFolder.Execute(edits, "insert into TempLar (LoanNumber, ValidityEditCodes) values (?, '')", loan)
                Next

                classBatchEdit.CheckCensusData("41860", "06", "001", "4001.00", "2016", edits, "ON-FILE")
                ' County 999 is not on file, so both V295 and V290 are appended for this loan.
                classBatchEdit.CheckCensusData("41860", "06", "999", "4001.00", "2016", edits, "BAD-COUNTY")
                classBatchEdit.CheckCensusData("", "06", "001", "4001.00", "2016", edits, "NO-MSA")
                ' A county in no MSA/MD: batch edit looks it up under MSA "0", the loan screen under "00000".
                classBatchEdit.CheckCensusData("NA", "06", "003", "0501.00", "2016", edits, "NA-COUNTY")

                Dim codes = Function(loan As String) TestFolder.Execute(edits, "select ValidityEditCodes from TempLar where LoanNumber = ?", loan)
                Assert.Equal("", codes("ON-FILE"))
                ' Codes are appended in the order they are checked, each followed by a comma and a
                ' space, which leaves a trailing separator.
                Assert.Equal("V295, V290, ", codes("BAD-COUNTY"))
                Assert.Equal("V280, ", codes("NO-MSA"))
                Assert.Equal("", codes("NA-COUNTY"))
            End Using
            ' A fresh classSubmission is set on classDESApp before GetCountyandMSA is called
            ' outside any batch run.
            classDESApp.submission = New classSubmission
            ' The lookup gives the county name, then the MSA code, each ended by a semicolon; this
            ' county comes back under 00000, not the "0" the batch edit used above.
            Assert.Equal("Amador;00000;", classCensusData.GetCountyandMSA("06", "003"))
        End Using
    End Sub

    ''' <summary>The submission Bank with a clean loan, a loan in a county not on file and a loan with a syntax error.</summary>
    Private Shared Function MakeSubmission(ByVal folder As TestFolder) As String
        folder.MakeCensus()
        Using submission = folder.MakeDatabase(Bank, "template")
            TestFolder.Execute(submission, "insert into Transmittal (RespID, AgcyCode, actvYear, TaxID, InstName, InstAddress, InstCity, InstState, InstZip, ContactName, ContactPhone, ContactFax, ContactEmail) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)",
                "1234567890", "7", "2016", "12-3456789", "First Test Bank", "1 Main St", "Oakland", "CA", "94612", "Pat Lee", "510-555-0100", "510-555-0101", "pat@example.com")
            ' Each triple is LoanNumber, LoanAmount and County_Code; the amount "2OO" is written
            ' with letters, which is what gives BAD-AMOUNT its syntax code.
            For Each loan In {({"CLEAN", "00200", "001"}), ({"BAD-COUNTY", "00200", "999"}), ({"BAD-AMOUNT", "2OO", "001"})}
                ' Every other column is the same for all three loans, so the county and the amount
                ' are the only differences between their results.
                TestFolder.Execute(submission, "insert into LAR (LoanNumber, AppReceivedDate, LoanType, PropertyType, LoanPurpose, OwnerOccupancy, LoanAmount, Preapproval, ActionType, ActionDate, MSA_Code, State_Code, County_Code, Tract_Code, AppEthnicity, CoAppEthnicity, AppRace1, CoAppRace1, AppSex, CoAppSex, ApplicantIncome, PurchaserType, RateSpread, HOEPAStatus, lienStatus) values (?, '20160115', '1', '1', '1', '1', ?, '3', '1', '20160301', '41860', '06', ?, '4001.00', '2', '5', '5', '8', '1', '5', '0100', '0', 'NA', '2', '1')",
                    loan(0), loan(1), loan(2))
            Next
        End Using
        Return Path.Combine(folder.Root, "data", Bank & ".sdf")
    End Function

    <Fact>
    Public Sub Batch_edit_stores_each_loans_codes_and_status_and_shows_the_status_report()
        Using folder As New TestFolder()
            Dim file = MakeSubmission(folder)
            Dim report As rptBatchEdit = Nothing
            ' Open the submission, press Batch Edit on the front page, take the report from its
            ' viewer and close it, then wait until the batch edit window has gone.
            Driver.Start({Driver.Open(Bank),
                          Driver.Choose(Function() Driver.Forms.frmFrontPage.btnBatchEdit),
                          Driver.UseWindow(Of frmReportViewer)(Sub(viewer)
                                                                   report = DirectCast(viewer.rpt, rptBatchEdit)
                                                                   viewer.Close()
                                                               End Sub),
                          Function() Driver.Shown(Of frmBatchEdit)() Is Nothing})

            Using cn As New SqlCeConnection("Data Source=" & file)
                cn.Open()
                ' Joining the three columns with '|' lets one comparison check a loan's status and
                ' both code lists; an empty list shows as nothing between two bars.
                Dim row = Function(loan As String) TestFolder.Execute(cn, "select Status || '|' || SyntaxEditCodes || '|' || ValidityEditCodes from LAR where LoanNumber = ?", loan)
                Assert.Equal("2||", row("CLEAN"))
                ' Stored in LAR, validity codes are separated by single spaces with no trailing
                ' separator, unlike the TempLar form checked in the test above.
                Assert.Equal("1||V295 V290", row("BAD-COUNTY"))
                Assert.Equal("1|S110|", row("BAD-AMOUNT"))
                Assert.Equal("2", TestFolder.Execute(cn, "select Status from Transmittal"))
                Assert.Equal(0L, TestFolder.Execute(cn, "select count(*) from TempLar"))
            End Using
            Assert.Equal("First Test Bank", report.lblInstitution.Text)
            ' For these three loans (one with a syntax code, one with two validity codes), the six
            ' labels read 0, 0, 1, 2, 3 and 1 in this order.
            Assert.Equal({"0", "0", "1", "2", "3", "1"}, {report.lblTsS.Text, report.lblTsV.Text, report.lblLARS.Text, report.lblLARV.Text, report.lblTotalLar.Text, report.lblTotalVremain.Text})
        End Using
    End Sub

    <Fact>
    Public Sub A_cancelled_batch_edit_leaves_the_database_as_it_was()
        Using folder As New TestFolder()
            Dim file = MakeSubmission(folder)
            Dim before = IO.File.ReadAllBytes(file)
            Dim texts As List(Of String)
            ' Held while Cancel is pressed, this lock keeps the run at its first step.
            Using hold As New SqlCeConnection("Data Source=" & file)
                texts = Driver.Start({Driver.Open(Bank),
                                      Function()
                                          ' The lock is taken only once the front page shows, so
                                          ' opening the submission is not blocked by it.
                                          If Driver.Shown(Of frmFrontPage)() Is Nothing Then Return False
                                          hold.Open()
                                          TestFolder.Execute(hold, "begin exclusive")
                                          Return Driver.Click(Driver.Forms.frmMain.BatchEditToolStripMenuItem)
                                      End Function,
                                      Driver.UseWindow(Of frmBatchEdit)(Sub(form)
                                                                            ' The lock is released only after Cancel has been
                                                                            ' pressed, so the run can go on and meet the
                                                                            ' cancellation.
                                                                            form.btnCancel.PerformClick()
                                                                            hold.Close()
                                                                        End Sub),
                                      Function() Driver.Shown(Of frmBatchEdit)() Is Nothing})
            End Using
            Assert.Empty(texts)
            Assert.Equal(before, IO.File.ReadAllBytes(file))
            Assert.False(IO.File.Exists("betemp"))
        End Using
    End Sub

End Class
