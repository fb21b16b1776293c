Namespace Global.COMMON

    ''' <summary>
    ''' One loan/application record (LAR) as the entry screen shows and stores it.
    ''' </summary>
    Partial Public Class classLoan

        ''' <summary>
        ''' Each field holds the text as entered; Edits.CheckLoan checks its format, so codes are
        ''' single characters, and loanDate, loanAmount, msa, tract, annualIncome and rateSpread
        ''' take "NA" for not applicable.
        ''' </summary>
        Public loanNumber As String = ""
        Public loanDate As String = ""
        Public loanType As String = ""
        Public loanPropertyType As String = ""
        Public loanPurpose As String = ""
        Public loanOccupancy As String = ""
        ''' <summary>
        ''' In thousands of dollars; CheckLoan accepts exactly five digits or "NA".
        ''' </summary>
        Public loanAmount As String = ""
        Public loanPreApproval As String = ""
        Public actionTakenType As String = ""
        Public actionTakenDate As String = ""
        Public msa As String = ""
        Public state As String = ""
        Public county As String = ""
        Public tract As String = ""
        Public appEthnicity As String = ""
        Public coAppEthnicity As String = ""
        ''' <summary>
        ''' Race 1 must be filled; races 2 to 5 may stay "".
        ''' </summary>
        Public appRace1 As String = ""
        Public appRace2 As String = ""
        Public appRace3 As String = ""
        Public appRace4 As String = ""
        Public appRace5 As String = ""
        Public coAppRace1 As String = ""
        Public coAppRace2 As String = ""
        Public coAppRace3 As String = ""
        Public coAppRace4 As String = ""
        Public coAppRace5 As String = ""
        Public appSex As String = ""
        Public coAppSex As String = ""
        Public annualIncome As String = ""
        Public purchaserType As String = ""
        ''' <summary>
        ''' Denial reasons may be "" and are allowed only when actionTakenType is "3" or "7" (V260).
        ''' </summary>
        Public denialReason1 As String = ""
        Public denialReason2 As String = ""
        Public denialReason3 As String = ""
        Public rateSpread As String = ""
        Public hoepa As String = ""
        Public lienStatus As String = ""

        ' Edit codes found by the edit checks, each a list separated by spaces, and the status
        ' (1 error, 2 complete, 3 incomplete, 4 exported).
        Public syntaxEdits As String = ""
        Public validityEdits As String = ""
        Public qualityEdits As String = ""
        Public localEdits As String = ""
        ''' <summary>
        ''' A new loan starts as "3" (incomplete) until Edits.CheckLoan sets "1" or "2".
        ''' </summary>
        Public status As String = CStr(CInt(Utilities.rowStatus.Incomplete))

    End Class
End Namespace
