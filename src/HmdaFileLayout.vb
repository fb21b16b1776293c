''' <summary>
''' The standard HMDA file that export writes and import reads back: fixed-width text lines, first
''' the transmittal record (record id "1"), then one LAR record (record id "2") per loan.
''' </summary>
Friend Module HmdaFileLayout

    ''' <summary>Transmittal record after the record id: classTransmittal field (or "" for the timestamp and amended flag, "#" for the LAR count) and width.</summary>
    Private ReadOnly TransmittalFields As Object(,) = {
        {"RID", 10}, {"agencyCode", 1}, {"", 12}, {"", 1}, {"year", 4}, {"taxID", 10}, {"#", 7},
        {"institutionName", 30}, {"streetAddress", 40}, {"city", 25}, {"state", 2}, {"zipCode", 10},
        {"parentName", 30}, {"parentAddress", 40}, {"parentCity", 25}, {"parentState", 2}, {"parentZip", 10},
        {"contactName", 30}, {"contactPhone", 12}, {"contactFax", 12}, {"contactEmail", 66}}

    ''' <summary>LAR record after the record id, respondent id and agency code: classLoan field and width.</summary>
    Private ReadOnly LarFields As Object(,) = {
        {"loanNumber", 25}, {"loanDate", 8}, {"loanType", 1}, {"loanPropertyType", 1}, {"loanPurpose", 1},
        {"loanOccupancy", 1}, {"loanAmount", 5}, {"loanPreApproval", 1}, {"actionTakenType", 1},
        {"actionTakenDate", 8}, {"msa", 5}, {"state", 2}, {"county", 3}, {"tract", 7}, {"appEthnicity", 1},
        {"coAppEthnicity", 1}, {"appRace1", 1}, {"appRace2", 1}, {"appRace3", 1}, {"appRace4", 1}, {"appRace5", 1},
        {"coAppRace1", 1}, {"coAppRace2", 1}, {"coAppRace3", 1}, {"coAppRace4", 1}, {"coAppRace5", 1},
        {"appSex", 1}, {"coAppSex", 1}, {"annualIncome", 4}, {"purchaserType", 1}, {"denialReason1", 1},
        {"denialReason2", 1}, {"denialReason3", 1}, {"rateSpread", 5}, {"hoepa", 1}, {"lienStatus", 1}}

    ''' <summary>The transmittal record of ts for a file of larCount loans written at stamp.</summary>
    Friend Function TransmittalRecord(ByVal ts As classTransmittal, ByVal larCount As Integer, ByVal stamp As Date) As String
        Dim line As New Text.StringBuilder("1")
        For i As Integer = 0 To TransmittalFields.GetUpperBound(0)
            Dim name As String = TransmittalFields(i, 0), width As Integer = TransmittalFields(i, 1)
            Dim value As String
            Select Case name
                Case ""
                    If width = 12 Then
                        value = stamp.ToString("yyyyMMddHHmm")
                    Else
                        value = ""
                    End If
                Case "#"
                    value = larCount.ToString("0000000")
                Case Else
                    value = CStr(GetType(classTransmittal).GetField(name).GetValue(ts))
            End Select
            line.Append(Fixed(value, width))
        Next
        Return line.ToString
    End Function

    ''' <summary>The LAR record of one loan of the transmittal ts.</summary>
    Friend Function LarRecord(ByVal ts As classTransmittal, ByVal loan As classLoan) As String
        Dim line As New Text.StringBuilder("2")
        line.Append(Fixed(ts.RID, 10)).Append(Fixed(ts.agencyCode, 1))
        For i As Integer = 0 To LarFields.GetUpperBound(0)
            line.Append(Fixed(CStr(GetType(classLoan).GetField(LarFields(i, 0)).GetValue(loan)), LarFields(i, 1)))
        Next
        Return line.ToString
    End Function

    ''' <summary>Reads a transmittal record; Nothing when the line is not one.</summary>
    Friend Function ReadTransmittal(ByVal line As String) As classTransmittal
        If line Is Nothing OrElse Not line.StartsWith("1") OrElse line.Length < 76 Then
            Return Nothing
        End If
        Dim ts As New classTransmittal
        Dim pos As Integer = 1
        For i As Integer = 0 To TransmittalFields.GetUpperBound(0)
            Dim name As String = TransmittalFields(i, 0), width As Integer = TransmittalFields(i, 1)
            Dim value As String = Field(line, pos, width)
            If name = "#" Then
                Integer.TryParse(value, ts.numLARs)
            ElseIf name <> "" Then
                GetType(classTransmittal).GetField(name).SetValue(ts, value)
            End If
            pos += width
        Next
        Return ts
    End Function

    ''' <summary>Reads a LAR record (110 characters at least); Nothing when the line is not one. rid and agency get the record's respondent.</summary>
    Friend Function ReadLar(ByVal line As String, ByRef rid As String, ByRef agency As String) As classLoan
        If line Is Nothing OrElse Not line.StartsWith("2") OrElse line.Length < 110 Then
            Return Nothing
        End If
        rid = Field(line, 1, 10)
        agency = Field(line, 11, 1)
        Dim loan As New classLoan
        Dim pos As Integer = 12
        For i As Integer = 0 To LarFields.GetUpperBound(0)
            ' A one-character code keeps its blank (" " is how an empty code is stored).
            Dim value As String
            If LarFields(i, 1) = 1 AndAlso pos < line.Length Then
                value = line.Substring(pos, 1)
            Else
                value = Field(line, pos, LarFields(i, 1))
            End If
            GetType(classLoan).GetField(LarFields(i, 0)).SetValue(loan, value)
            pos += LarFields(i, 1)
        Next
        Return loan
    End Function

    ''' <summary>value cut or padded with spaces to width.</summary>
    Private Function Fixed(ByVal value As String, ByVal width As Integer) As String
        If value Is Nothing Then
            value = ""
        End If
        If value.Length > width Then
            Return value.Substring(0, width)
        End If
        Return value.PadRight(width)
    End Function

    ''' <summary>The trimmed text at pos of that width ("" past the end of the line).</summary>
    Private Function Field(ByVal line As String, ByVal pos As Integer, ByVal width As Integer) As String
        If pos >= line.Length Then
            Return ""
        End If
        Return line.Substring(pos, Math.Min(width, line.Length - pos)).Trim
    End Function

End Module
