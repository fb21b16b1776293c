Imports System.Data.SqlServerCe

Namespace Global.COMMON

    ''' <summary>
    ''' Legacy record of one LAR as database maintenance (classBackupMaintenance) repairs it: the
    ''' applicant and co-applicant codes, the county, purchaser type, action date and state.
    ''' </summary>
    Public Class classLAR

        Public Race1 As String = ""
        Public Race2 As String = ""
        Public Race3 As String = ""
        Public CoRace1 As String = ""
        Public CoRace2 As String = ""
        Public CoRace3 As String = ""
        ''' <summary>Applicant and co-applicant ethnicity.</summary>
        Public AppE As String = ""
        Public CoE As String = ""
        Public Sex As String = ""
        Public CoSex As String = ""
        Public County As String = ""
        ''' <summary>Purchaser type.</summary>
        Public PurchS As String = ""
        ''' <summary>Action date as stored (yyyymmdd) and as a number.</summary>
        Public strActDate As String = ""
        Public intActDate As Integer
        ''' <summary>State code as stored and as a number.</summary>
        Public StateBr_ST As String = ""
        Public intStateBr As Integer

        ''' <summary>Sets the state from its code.</summary>
        Public WriteOnly Property setStateBr() As String
            Set(ByVal value As String)
                StateBr_ST = value
                intStateBr = CInt(Val(value))
            End Set
        End Property

        ''' <summary>Fills the record from the current row of a reader over the LAR table.</summary>
        Public Sub RecreateFromDataReader(ByVal reader As SqlCeDataReader)
            Race1 = Column(reader, "AppRace1")
            Race2 = Column(reader, "AppRace2")
            Race3 = Column(reader, "AppRace3")
            CoRace1 = Column(reader, "CoAppRace1")
            CoRace2 = Column(reader, "CoAppRace2")
            CoRace3 = Column(reader, "CoAppRace3")
            AppE = Column(reader, "AppEthnicity")
            CoE = Column(reader, "CoAppEthnicity")
            Sex = Column(reader, "AppSex")
            CoSex = Column(reader, "CoAppSex")
            County = Column(reader, "County_Code")
            PurchS = Column(reader, "PurchaserType")
            strActDate = Column(reader, "ActionDate")
            intActDate = CInt(Val(strActDate))
            setStateBr = Column(reader, "State_Code")
        End Sub

        Private Shared Function Column(ByVal reader As SqlCeDataReader, ByVal name As String) As String
            Dim value As Object = reader(name)
            If IsDBNull(value) Then
                Return ""
            End If
            Return CStr(value)
        End Function

    End Class
End Namespace
