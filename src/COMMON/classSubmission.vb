Imports System.IO
Imports System.Data.SqlServerCe

Namespace Global.COMMON

    ''' <summary>
    ''' The submission that is open: one database per transmittal sheet, data/RID-Agency-Year.sdf.
    ''' </summary>
    Partial Public Class classSubmission

        ''' <summary>The order in which GetLoanNumberList returns the loans.</summary>
        Public Enum enumLoanSortOrder
            EntryOrder = 0
            LoanNumberOrder = 1
            ActionTakenDate = 2
        End Enum

        ''' <summary>Columns of the LAR table and the classLoan fields they hold.</summary>
        Friend Shared ReadOnly LarColumns As String(,) = {
            {"LoanNumber", "loanNumber"}, {"AppReceivedDate", "loanDate"}, {"LoanType", "loanType"},
            {"PropertyType", "loanPropertyType"}, {"LoanPurpose", "loanPurpose"}, {"OwnerOccupancy", "loanOccupancy"},
            {"LoanAmount", "loanAmount"}, {"Preapproval", "loanPreApproval"}, {"ActionType", "actionTakenType"},
            {"ActionDate", "actionTakenDate"}, {"MSA_Code", "msa"}, {"State_Code", "state"}, {"County_Code", "county"},
            {"Tract_Code", "tract"}, {"AppEthnicity", "appEthnicity"}, {"CoAppEthnicity", "coAppEthnicity"},
            {"AppRace1", "appRace1"}, {"AppRace2", "appRace2"}, {"AppRace3", "appRace3"}, {"AppRace4", "appRace4"},
            {"AppRace5", "appRace5"}, {"CoAppRace1", "coAppRace1"}, {"CoAppRace2", "coAppRace2"},
            {"CoAppRace3", "coAppRace3"}, {"CoAppRace4", "coAppRace4"}, {"CoAppRace5", "coAppRace5"},
            {"AppSex", "appSex"}, {"CoAppSex", "coAppSex"}, {"ApplicantIncome", "annualIncome"},
            {"PurchaserType", "purchaserType"}, {"DenialReason1", "denialReason1"}, {"DenialReason2", "denialReason2"},
            {"DenialReason3", "denialReason3"}, {"RateSpread", "rateSpread"}, {"HOEPAStatus", "hoepa"},
            {"lienStatus", "lienStatus"}, {"SyntaxEditCodes", "syntaxEdits"}, {"QualityEditCodes", "qualityEdits"},
            {"ValidityEditCodes", "validityEdits"}, {"LocalEditCodes", "localEdits"}, {"Status", "status"}}

        ''' <summary>Columns of the Transmittal table and the classTransmittal fields they hold.</summary>
        Friend Shared ReadOnly TransmittalColumns As String(,) = {
            {"RespID", "RID"}, {"AgcyCode", "agencyCode"}, {"actvYear", "year"}, {"TaxID", "taxID"},
            {"InstName", "institutionName"}, {"InstAddress", "streetAddress"}, {"InstCity", "city"},
            {"InstState", "state"}, {"InstZip", "zipCode"}, {"ParentName", "parentName"},
            {"ParentAddress", "parentAddress"}, {"ParentCity", "parentCity"}, {"ParentState", "parentState"},
            {"ParentZip", "parentZip"}, {"ContactName", "contactName"}, {"ContactPhone", "contactPhone"},
            {"ContactFax", "contactFax"}, {"ContactEmail", "contactEmail"}, {"SyntaxEditCodes", "syntaxEdits"},
            {"QualityEditCodes", "qualityEdits"}, {"ValidityEditCodes", "validityEdits"},
            {"LocalEditCodes", "localEdits"}, {"Status", "status"}}

        Private mTransmittal As classTransmittal
        Private mFilename As String = ""

        Public sortOrder As enumLoanSortOrder = enumLoanSortOrder.EntryOrder

        ''' <summary>
        ''' The transmittal sheet of the open submission, its numLARs the loans on file now; Nothing
        ''' when none is open.
        ''' </summary>
        Public ReadOnly Property Transmittal As classTransmittal
            Get
                If mTransmittal IsNot Nothing Then
                    Using cn As SqlCeConnection = Connect()
                        mTransmittal.numLARs = Convert.ToInt32(New SqlCeCommand("Select Count(*) from LAR", cn).ExecuteScalar())
                    End Using
                End If
                Return mTransmittal
            End Get
        End Property

        ''' <summary>Full path of the open submission's database.</summary>
        Public ReadOnly Property Filename As String
            Get
                Return mFilename
            End Get
        End Property

        ''' <summary>Full path of the census database.</summary>
        Public ReadOnly Property CensusFilename As String
            Get
                Return Path.Combine(classDESApp.DataDir, "CENSUS.sdf")
            End Get
        End Property

        ''' <summary>Name of the plain export file of the open submission.</summary>
        Public ReadOnly Property ExportFilename As String
            Get
                Return mTransmittal.RID.Trim & ".DAT"
            End Get
        End Property

        ''' <summary>Name of the encrypted export file of the open submission.</summary>
        Public ReadOnly Property ExportEncFilename As String
            Get
                Return mTransmittal.RID.Trim & ".ENC"
            End Get
        End Property

        ''' <summary>Opens the connection to the submission's database.</summary>
        Friend Function Connect() As SqlCeConnection
            Dim cn As New SqlCeConnection("Data Source=" & mFilename & ";Max Database Size = 4000;")
            cn.Open()
            Return cn
        End Function

        ''' <summary>
        ''' Opens the submission of that name. When it can't be read, Transmittal stays Nothing and
        ''' the error is logged.
        ''' </summary>
        Public Sub Load(ByVal name As String)
            UnloadSubmission()
            Try
                Dim file As String = Path.Combine(classDESApp.DataDir, name & ".sdf")
                If Not IO.File.Exists(file) Then
                    Throw New FileNotFoundException("No database " & file)
                End If
                mFilename = file
                Using cn As SqlCeConnection = Connect()
                    Dim cmd As New SqlCeCommand("Select * from Transmittal", cn)
                    Dim reader As SqlCeDataReader = cmd.ExecuteReader()
                    If Not reader.Read() Then
                        Throw New InvalidDataException("No transmittal sheet in " & name)
                    End If
                    Dim ts As New classTransmittal
                    Fill(ts, TransmittalColumns, reader)
                    reader.Close()
                    mTransmittal = ts
                End Using
            Catch ex As Exception
                UnloadSubmission()
                LogError("Unable to load submission " & name & " - " & ex.Message)
            End Try
        End Sub

        ''' <summary>Closes the open submission.</summary>
        Public Sub UnloadSubmission()
            mTransmittal = Nothing
            mFilename = ""
        End Sub

        ''' <summary>Loan numbers of the open submission in the sort order; filter is an extra condition.</summary>
        Public Function GetLoanNumberList(ByVal filter As String) As List(Of String)
            Return LoanNumbers(filter)
        End Function

        ''' <summary>Loan numbers of the incomplete loans (status 3).</summary>
        Public Function GetIncompleteLoanList(ByVal filter As String) As List(Of String)
            Dim condition As String = "Status = '" & CInt(Utilities.rowStatus.Incomplete) & "'"
            If filter <> "" Then condition &= " and (" & filter & ")"
            Return LoanNumbers(condition)
        End Function

        Private Function LoanNumbers(ByVal filter As String) As List(Of String)
            Dim list As New List(Of String)
            If mTransmittal Is Nothing Then
                Return list
            End If
            Dim sql As String = "Select LoanNumber from LAR"
            If filter <> "" Then sql &= " where " & filter
            Select Case sortOrder
                Case enumLoanSortOrder.LoanNumberOrder
                    sql &= " order by LoanNumber"
                Case enumLoanSortOrder.ActionTakenDate
                    sql &= " order by ActionDate, EntryOrder"
                Case Else
                    sql &= " order by EntryOrder"
            End Select
            Using cn As SqlCeConnection = Connect()
                Dim reader As SqlCeDataReader = New SqlCeCommand(sql, cn).ExecuteReader()
                While reader.Read()
                    list.Add(CStr(reader("LoanNumber")))
                End While
                reader.Close()
            End Using
            Return list
        End Function

        ''' <summary>The stored loan of that number; Nothing when it can't be read.</summary>
        Public Function GetLoan(ByVal loanNumber As String, ByVal filter As String) As classLoan
            Try
                Using cn As SqlCeConnection = Connect()
                    Dim sql As String = "Select * from LAR where LoanNumber = ?"
                    If filter <> "" Then sql &= " and (" & filter & ")"
                    Dim cmd As New SqlCeCommand(sql, cn)
                    cmd.Parameters.AddWithValue("LoanNumber", loanNumber)
                    Dim reader As SqlCeDataReader = cmd.ExecuteReader()
                    If Not reader.Read() Then
                        Return Nothing
                    End If
                    Dim loan As New classLoan
                    Fill(loan, LarColumns, reader)
                    reader.Close()
                    Return loan
                End Using
            Catch ex As Exception
                LogError("Unable to read loan " & loanNumber & " - " & ex.Message)
                Return Nothing
            End Try
        End Function

        ''' <summary>Copies the columns of the reader's row into the fields of target.</summary>
        Friend Shared Sub Fill(ByVal target As Object, ByVal columns As String(,), ByVal reader As SqlCeDataReader)
            For i As Integer = 0 To columns.GetUpperBound(0)
                Dim value As Object = reader(columns(i, 0))
                If IsDBNull(value) Then
                    value = ""
                End If
                target.GetType().GetField(columns(i, 1)).SetValue(target, CStr(value))
            Next
        End Sub

        ''' <summary>
        ''' Appends a dated line to error.log in the program folder, the file that frmMain's View
        ''' Error Log opens.
        ''' </summary>
        Public Shared Sub LogError(ByVal msg As String, Optional ByVal detail As String = "")
            Dim line As String = Date.Now.ToString("MM/dd/yyyy HH:mm:ss") & " - " & msg
            If detail <> "" Then line &= " (" & detail & ")"
            File.AppendAllText(Path.Combine(Application.StartupPath, "error.log"), line & Environment.NewLine)
        End Sub

    End Class
End Namespace
