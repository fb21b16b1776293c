Namespace Global.COMMON

    ''' <summary>
    ''' The edit checks of a loan and of a transmittal sheet: the formats and code lists the entry
    ''' screens use, the required fields, and denial reasons only with action taken 3 or 7. The
    ''' census codes (V280-V300) are looked up elsewhere: classBatchEdit.CheckCensusData in the
    ''' batch edit, classCensusData in the loan screen's check; they are in the legend too.
    ''' A record with any syntax or validity code has status 1 (error), otherwise 2 (complete).
    ''' Quality codes mark values that are valid but unusual and must be verified; they are no error.
    ''' </summary>
    Public Class Edits

        ' Code, type and message of every edit code.
        Private Shared ReadOnly Codes As String(,) = {
            {"S010", "Syntax", "Respondent ID must be entered."},
            {"S015", "Syntax", "Agency code must be 1, 2, 3, 4, 5, 7 or 9."},
            {"S020", "Syntax", "Activity year must be the year of this program."},
            {"S025", "Syntax", "Tax ID must be entered."},
            {"S030", "Syntax", "Institution name, address, city, state and ZIP code must be entered."},
            {"S035", "Syntax", "Contact name, phone and e-mail must be entered."},
            {"S100", "Syntax", "Loan/application number must be entered."},
            {"S105", "Syntax", "Date application received must be a date (YYYYMMDD) or NA."},
            {"S110", "Syntax", "Loan amount must be in thousands (digits only) or NA."},
            {"S115", "Syntax", "Date of action must be a date (YYYYMMDD)."},
            {"S120", "Syntax", "MSA/MD must be 5 digits or NA."},
            {"S125", "Syntax", "State code must be 2 digits."},
            {"S130", "Syntax", "County code must be 3 digits."},
            {"S135", "Syntax", "Census tract must be in the form 0000.00 or NA."},
            {"S140", "Syntax", "Gross annual income must be in thousands (digits only) or NA."},
            {"S145", "Syntax", "Rate spread must be in the form 00.00 or NA."},
            {"V200", "Validity", "Loan type must be 1 to 4."},
            {"V205", "Validity", "Property type must be 1 to 3."},
            {"V210", "Validity", "Loan purpose must be 1 to 3."},
            {"V215", "Validity", "Owner-occupancy must be 1 to 3."},
            {"V220", "Validity", "Preapproval must be 1 to 3."},
            {"V225", "Validity", "Type of action taken must be 1 to 8."},
            {"V230", "Validity", "Date of action must be in the activity year of the transmittal sheet."},
            {"V235", "Validity", "Ethnicity must be 1 to 4 for the applicant and 1 to 5 for the co-applicant."},
            {"V240", "Validity", "Race 1 must be 1 to 7 for the applicant and 1 to 8 for the co-applicant; races 2 to 5 blank or 1 to 5."},
            {"V245", "Validity", "Sex must be 1 to 4 for the applicant and 1 to 5 for the co-applicant."},
            {"V250", "Validity", "Type of purchaser must be 0 to 9."},
            {"V255", "Validity", "Reasons for denial must be blank or 1 to 9."},
            {"V260", "Validity", "Reasons for denial may be reported only when action taken is 3 or 7."},
            {"V265", "Validity", "HOEPA status must be 1 or 2."},
            {"V270", "Validity", "Lien status must be 1 to 4."},
            {"V280", "Validity", "MSA/MD must be NA or an MSA/MD on file for the year."},
            {"V285", "Validity", "State code must be a state on file for the year."},
            {"V290", "Validity", "The state, county and MSA/MD must be a combination on file for the year."},
            {"V295", "Validity", "County code must be a county of the state on file for the year."},
            {"V300", "Validity", "Census tract must be a tract on file for the state, county and MSA/MD."},
            {"Q020", "Quality", "Loan amount is more than ten times the applicant's income; verify the loan amount and the income."},
            {"Q025", "Quality", "Loan amount is more than $1,000,000 for a one-to-four family dwelling; verify the loan amount."}}

        ''' <summary>Checks a loan; ts (may be Nothing) is the transmittal sheet of its submission.</summary>
        Public Shared Sub CheckLoan(ByVal loan As classLoan, ByVal ts As classTransmittal)
            ' Codes are collected in check order; each check adds its code at most once, so the
            ' same list gives both the space-separated code fields and the status.
            Dim found As New List(Of String)
            With loan
                ' Trim makes a number of only spaces count as missing.
                If .loanNumber.Trim = "" Then found.Add("S100")
                ' "NA" must match exactly and is case-sensitive; any other text must pass IsDate8,
                ' so "2016-01-05" adds S105.
                If .loanDate <> "NA" AndAlso Not IsDate8(.loanDate) Then found.Add("S105")
                ' The pattern "#####" matches exactly five digit characters: "00350" passes, while
                ' "350" or "1,000" adds S110.
                If .loanAmount <> "NA" AndAlso Not .loanAmount Like "#####" Then found.Add("S110")
                If Not IsDate8(.actionTakenDate) Then found.Add("S115")
                If .msa <> "NA" AndAlso Not .msa Like "#####" Then found.Add("S120")
                If Not .state Like "##" Then found.Add("S125")
                If Not .county Like "###" Then found.Add("S130")
                ' A tract needs four digits, a point and two digits, e.g. "0101.02"; "101.02" adds
                ' S135.
                If .tract <> "NA" AndAlso Not .tract Like "####.##" Then found.Add("S135")
                ' Income must be exactly four digits, e.g. "0085", or "NA".
                If .annualIncome <> "NA" AndAlso Not .annualIncome Like "####" Then found.Add("S140")
                If .rateSpread <> "NA" AndAlso Not .rateSpread Like "##.##" Then found.Add("S145")

                ' Each Code call tests one single-character value against its list of allowed
                ' characters, so "01" or "" for loanType adds V200.
                Code(found, "V200", .loanType, "1234")
                Code(found, "V205", .loanPropertyType, "123")
                Code(found, "V210", .loanPurpose, "123")
                Code(found, "V215", .loanOccupancy, "123")
                Code(found, "V220", .loanPreApproval, "123")
                Code(found, "V225", .actionTakenType, "12345678")
                ' AndAlso keeps Substring off an unparsed date; once IsDate8 passes, the first
                ' four characters are the year, compared as text with ts.year. Without a sheet the
                ' check is skipped.
                If ts IsNot Nothing AndAlso IsDate8(.actionTakenDate) AndAlso .actionTakenDate.Substring(0, 4) <> ts.year Then found.Add("V230")
                ' Applicant and co-applicant share V235: either one out of range adds it once,
                ' e.g. coAppEthnicity "5" passes but appEthnicity "5" fails.
                Code(found, "V235", .appEthnicity, "1234", .coAppEthnicity, "12345")
                ' Race 1 may not be blank; the leading space in " 12345" lets races 2 to 5 stay
                ' empty, because Code pads "" to " ".
                Code(found, "V240", .appRace1, "1234567", .coAppRace1, "12345678",
                     .appRace2, " 12345", .appRace3, " 12345", .appRace4, " 12345", .appRace5, " 12345",
                     .coAppRace2, " 12345", .coAppRace3, " 12345", .coAppRace4, " 12345", .coAppRace5, " 12345")
                Code(found, "V245", .appSex, "1234", .coAppSex, "12345")
                Code(found, "V250", .purchaserType, "0123456789")
                Code(found, "V255", .denialReason1, " 123456789", .denialReason2, " 123456789", .denialReason3, " 123456789")
                ' Denial reasons are joined and trimmed, so any one non-blank reason counts:
                ' action "1" with denialReason2 "4" adds V260, while action "3" with the same
                ' reason does not.
                If .actionTakenType <> "3" AndAlso .actionTakenType <> "7" AndAlso (.denialReason1 & .denialReason2 & .denialReason3).Trim <> "" Then found.Add("V260")
                Code(found, "V265", .hoepa, "12")
                Code(found, "V270", .lienStatus, "1234")
                ' Both values have passed their digit patterns, so CInt cannot fail; five and four
                ' digits keep 10 * income within Integer.
                If .loanAmount Like "#####" AndAlso .annualIncome Like "####" Then
                    ' Both are in thousands: "00500" against "0040" gives 500 > 400 and adds Q020;
                    ' an income of "0000" flags any loan amount above zero.
                    If CInt(.loanAmount) > 10 * CInt(.annualIncome) Then
                        found.Add("Q020")
                    End If
                End If
                If .loanPropertyType = "1" AndAlso .loanAmount Like "#####" Then
                    ' The amount is in thousands, so 1000 is $1,000,000: "01001" adds Q025,
                    ' "01000" does not.
                    If CInt(.loanAmount) > 1000 Then
                        found.Add("Q025")
                    End If
                End If
            End With
            ' Each field keeps only the codes of its letter, in the order found; a type with no
            ' codes becomes "".
            loan.syntaxEdits = Join(found, "S")
            loan.validityEdits = Join(found, "V")
            loan.qualityEdits = Join(found, "Q")
            loan.localEdits = ""
            ' Quality codes don't count here, so a loan whose only code is Q020 is still complete.
            loan.status = Status(found)
        End Sub

        ''' <summary>Checks a transmittal sheet: every part the sheet must have, a known agency and the program's year.</summary>
        Public Shared Sub CheckTransmittal(ByVal ts As classTransmittal)
            Dim found As New List(Of String)
            With ts
                If .RID.Trim = "" Then found.Add("S010")
                ' Both tests must pass: the value must be a member of AgencyCD and the text one
                ' digit, so "07" fails though Val gives 7, and "" gives 0.
                If Not [Enum].IsDefined(GetType(classTransmittal.AgencyCD), CInt(Val(.agencyCode))) OrElse Not .agencyCode Like "#" Then found.Add("S015")
                ' A plain text comparison: "2016 " or "16" adds S020.
                If .year <> classDESApp.validYears Then found.Add("S020")
                If .taxID.Trim = "" Then found.Add("S025")
                ' One blank part is enough to add S030.
                If Blank(.institutionName, .streetAddress, .city, .state, .zipCode) Then found.Add("S030")
                If Blank(.contactName, .contactPhone, .contactEmail) Then found.Add("S035")
            End With
            ts.syntaxEdits = Join(found, "S")
            ts.validityEdits = Join(found, "V")
            ts.qualityEdits = ""
            ts.localEdits = ""
            ' A sheet has no quality checks, so its status depends only on the S and V codes
            ' above.
            ts.status = Status(found)
        End Sub

        ''' <summary>Every edit code: columns ErrorNumber, ErrorType (S, V or Q) and ErrorMessage.</summary>
        Public Shared Function Legend() As DataTable
            Dim table As New DataTable("ErrorLegend")
            table.Columns.Add("ErrorNumber", GetType(String))
            table.Columns.Add("ErrorType", GetType(String))
            table.Columns.Add("ErrorMessage", GetType(String))
            ' Rows follow the order of Codes, one row per code.
            For i As Integer = 0 To Codes.GetUpperBound(0)
                ' Only the first letter of the type is kept: "Syntax" becomes "S", matching the
                ' prefixes Join selects on.
                table.Rows.Add(Codes(i, 0), Codes(i, 1).Substring(0, 1), Codes(i, 2))
            Next
            Return table
        End Function

        ' Adds the code when one of the (value, allowed characters) pairs has a value that is not
        ' one of its allowed characters (" " allows a blank).
        Private Shared Sub Code(ByVal found As List(Of String), ByVal errorNumber As String, ByVal ParamArray pairs() As String)
            ' pairs alternate value, allowed characters; Step 2 visits each value with its list at
            ' i + 1.
            For i As Integer = 0 To pairs.Length - 1 Step 2
                ' PadRight(1) turns "" into " ", so a blank value passes only where the allowed
                ' list holds a space.
                Dim value As String = pairs(i).PadRight(1)
                ' A value of two or more characters always fails; a single character passes only
                ' when it occurs in the allowed list.
                If value.Length <> 1 OrElse Not pairs(i + 1).Contains(value) Then
                    found.Add(errorNumber)
                    ' Stopping at the first failing pair keeps one code per call, however many
                    ' pairs fail.
                    Exit Sub
                End If
            Next
        End Sub

        Private Shared Function IsDate8(ByVal value As String) As Boolean
            Dim d As Date
            ' Exactly eight characters, year first, with no separators: "20160229" passes, while
            ' "20161301" and "2016021" fail.
            Return Date.TryParseExact(value, "yyyyMMdd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d)
        End Function

        Private Shared Function Blank(ByVal ParamArray values() As String) As Boolean
            For Each value As String In values
                ' Spaces count as blank.
                If value.Trim = "" Then
                    Return True
                End If
            Next
            Return False
        End Function

        ' The codes found of one type (S, V or Q), separated by single spaces.
        Private Shared Function Join(ByVal found As List(Of String), ByVal type As String) As String
            Dim lstCodes As New List(Of String)
            For Each strCode As String In found
                ' Selection is by the first letter, so "S" takes S010 to S145 but no V or Q codes.
                If strCode.StartsWith(type) Then
                    lstCodes.Add(strCode)
                End If
            Next
            ' With no matching codes String.Join gives "".
            Return String.Join(" ", lstCodes)
        End Function

        Private Shared Function Status(ByVal found As List(Of String)) As String
            ' Status is returned as the number's text, "1" or "2", the form the Status column and
            ' classLoan.status use.
            If Join(found, "S") <> "" OrElse Join(found, "V") <> "" Then
                Return CStr(CInt(Utilities.rowStatus.Error))
            End If
            Return CStr(CInt(Utilities.rowStatus.Complete))
        End Function

    End Class
End Namespace
