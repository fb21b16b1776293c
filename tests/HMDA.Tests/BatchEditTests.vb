Imports HMDA

Public Class BatchEditTests

    <Fact>
    Public Sub CheckCensusData_writes_the_codes_of_locations_not_on_file()
        Using folder As New TestFolder()
            Using census = folder.MakeDatabase("CENSUS", "census")
                TestFolder.Execute(census, "insert into MSA (MSA_Code, MSA_Name, Year) values (?, ?, ?)", "41860", "San Francisco", "2016")
                TestFolder.Execute(census, "insert into State (State_Code, State_Name, Year) values (?, ?, ?)", "06", "California", "2016")
                TestFolder.Execute(census, "insert into County (State_Code, County_Code, County_Name, Year) values (?, ?, ?, ?)", "06", "001", "Alameda", "2016")
                TestFolder.Execute(census, "insert into StateCountyMSANames (Year, State_Code, County_Code, MSA_Code) values (?, ?, ?, ?)", "2016", "06", "001", "41860")
                TestFolder.Execute(census, "insert into Census (Year, State_Code, County_Code, MSA_Code, Tract_Code) values (?, ?, ?, ?, ?)", "2016", "06", "001", "41860", "4001.00")
            End Using
            Using edits = folder.MakeDatabase("edits", "template")
                For Each loan In {"ON-FILE", "BAD-COUNTY", "NO-MSA"}
                    TestFolder.Execute(edits, "insert into TempLar (LoanNumber, ValidityEditCodes) values (?, '')", loan)
                Next

                classBatchEdit.CheckCensusData("41860", "06", "001", "4001.00", "2016", edits, "ON-FILE")
                classBatchEdit.CheckCensusData("41860", "06", "999", "4001.00", "2016", edits, "BAD-COUNTY")
                classBatchEdit.CheckCensusData("", "06", "001", "4001.00", "2016", edits, "NO-MSA")

                Dim codes = Function(loan As String) TestFolder.Execute(edits, "select ValidityEditCodes from TempLar where LoanNumber = ?", loan)
                Assert.Equal("", codes("ON-FILE"))
                Assert.Equal("V295, V290, ", codes("BAD-COUNTY"))
                Assert.Equal("V280, ", codes("NO-MSA"))
            End Using
        End Using
    End Sub

End Class
