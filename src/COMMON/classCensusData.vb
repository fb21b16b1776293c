Imports System.IO
Imports System.Data.SqlServerCe

Namespace Global.COMMON

    ''' <summary>
    ''' Names of the census codes (state, county, MSA/MD, tract) of the program's year, read from
    ''' the census database, and the kind of list frmProbLocation shows.
    ''' </summary>
    Public Class classCensusData

        ''' <summary>The kinds of location frmProbLocation lists.</summary>
        Public Enum locationType
            MSA
            county
            state
        End Enum

        ''' <summary>What frmProbLocation lists when it opens; the caller sets it first.</summary>
        Public Shared locType As locationType = locationType.MSA

        ''' <summary>
        ''' True when a file can be created and deleted in the program folder and in each of its
        ''' subfolders.
        ''' </summary>
        Public Shared Function TestAccess() As Boolean
            Try
                Dim folders As New List(Of String)
                folders.Add(Application.StartupPath)
                folders.AddRange(Directory.GetDirectories(Application.StartupPath, "*", SearchOption.AllDirectories))
                For Each folder As String In folders
                    Dim probe As String = Path.Combine(folder, "~access" & Guid.NewGuid().ToString("N") & ".tmp")
                    File.WriteAllText(probe, "")
                    File.Delete(probe)
                Next
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>Name of the state; "" when it is not on file.</summary>
        Public Shared Function GetStateName(ByVal state As String) As String
            Return Lookup("Select State_Name from State where Year = ? and State_Code = ?", state)
        End Function

        ''' <summary>
        ''' "countyName;msaCode;msaName" of the county, msaCode "00000" when the county is in no
        ''' MSA/MD; "" when the county is not on file.
        ''' </summary>
        Public Shared Function GetCountyandMSA(ByVal state As String, ByVal county As String) As String
            Using cn As SqlCeConnection = Connect()
                Dim cmd As New SqlCeCommand("Select County_Name, MSA_Code, MSA_Name from StateCountyMSANames " &
                                            "where Year = ? and State_Code = ? and County_Code = ? and MSA_Code <> '0'", cn)
                cmd.Parameters.AddWithValue("Year", classDESApp.validYears)
                cmd.Parameters.AddWithValue("State_Code", state)
                cmd.Parameters.AddWithValue("County_Code", county)
                Dim reader As SqlCeDataReader = cmd.ExecuteReader()
                Dim result As String = ""
                If reader.Read() Then
                    result = AsText(reader("County_Name")) & ";" & AsText(reader("MSA_Code")) & ";" & AsText(reader("MSA_Name"))
                End If
                reader.Close()
                Return result
            End Using
        End Function

        ''' <summary>Name of the MSA/MD; "" when it is not on file.</summary>
        Public Shared Function GetMSAName(ByVal msa As String) As String
            Return Lookup("Select MSA_Name from MSA where Year = ? and MSA_Code = ?", msa)
        End Function

        ''' <summary>
        ''' The tract as it is on file for that MSA/MD ("NA" = not in one), state and county; ""
        ''' when it is not on file.
        ''' </summary>
        Public Shared Function GetTractName(ByVal msa As String, ByVal state As String, ByVal county As String, ByVal tract As String) As String
            If msa = "NA" Then msa = "00000"
            Return Lookup("Select Tract_Code from Census where Year = ? and MSA_Code = ? and State_Code = ? " &
                          "and County_Code = ? and Tract_Code = ?", msa, state, county, tract)
        End Function

        ''' <summary>Opens the census database.</summary>
        Friend Shared Function Connect() As SqlCeConnection
            Dim cn As New SqlCeConnection("Data Source=" & classDESApp.submission.CensusFilename & ";Max Database Size = 4000;")
            cn.Open()
            Return cn
        End Function

        ''' <summary>A column value as text ("" for NULL).</summary>
        Friend Shared Function AsText(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then
                Return ""
            End If
            Return CStr(value).Trim
        End Function

        ' First column of the first row of a query of the program's year (the first ?), with the
        ' values for the other ?s; "" when there is no row.
        Private Shared Function Lookup(ByVal sql As String, ByVal ParamArray values() As String) As String
            Using cn As SqlCeConnection = Connect()
                Dim cmd As New SqlCeCommand(sql, cn)
                cmd.Parameters.AddWithValue("Year", classDESApp.validYears)
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("p" & i, values(i))
                Next
                Return AsText(cmd.ExecuteScalar())
            End Using
        End Function

    End Class
End Namespace
