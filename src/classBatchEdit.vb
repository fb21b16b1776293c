' Checks a loan's MSA, state, county and tract codes for a given year against lookup tables in a
' local SQL Server Compact census database. It then appends the codes of any failed checks to that
' loan's ValidityEditCodes in TempLar, using the caller's connection. The method builds the
' queries before opening the census connection and runs them afterwards. Any command whose
' CommandText is still empty is skipped. The tract query is built only after the state/county/MSA
' combination has been found, so it depends on that earlier result.
Imports System.Data.SqlServerCe

Imports COMMON

Public Class classBatchEdit
    Public Shared Sub CheckCensusData(ByVal msa As String, ByVal state As String, ByVal county As String, ByVal tract As String, ByVal year As String, ByVal cnEdits As SqlCeConnection, ByVal loanNumber As String)
        Dim strErrors As New Text.StringBuilder

        Dim cnCENSUS As New SqlCeConnection("Data Source=data\CENSUS.sdf ;Max Database Size = 4000;")
        ' Each command starts with an empty CommandText. The later `<> ""` checks rely on this to
        ' tell which lookups were set up.
        Dim cmdMSA As New SqlCeCommand, cmdSTATE As New SqlCeCommand, cmdCounty As New SqlCeCommand, cmdSCMSA As New SqlCeCommand, cmdCBSA As New SqlCeCommand, cmdCensus As New SqlCeCommand, cmdUpdate As New SqlCeCommand

        ' An MSA of "NA" skips the MSA table lookup here, and the combination check below handles
        ' it instead. An empty MSA is flagged V280 without any query.
        If msa <> "NA" And msa <> "" Then
            cmdMSA = cnCENSUS.CreateCommand
            cmdMSA.CommandText = "Select Count(1) from MSA Where Year = ? and MSA_Code = ?"
            cmdMSA.Parameters.AddWithValue("year", year)
            cmdMSA.Parameters.AddWithValue("msa_code", msa)
        ElseIf msa = "" Then
            strErrors.Append("V280, ")
        End If

        ' An empty or "NA" state gets V285 and no county lookup. An empty or "NA" county under a
        ' usable state gets V295.
        If state <> "" And state <> "NA" Then
            If state = "NA" Then
                state = "0"
            End If
            cmdSTATE = cnCENSUS.CreateCommand
            cmdSTATE.CommandText = "Select Count(1) from State Where Year = ? and State_Code = ?"
            cmdSTATE.Parameters.AddWithValue("year", year)
            cmdSTATE.Parameters.AddWithValue("state_code", state)
            If county <> "" And county <> "NA" Then
                If county = "NA" Then
                    county = "0"
                End If
                cmdCounty = cnCENSUS.CreateCommand
                cmdCounty.CommandText = "Select Count(1) from County Where Year = ? and State_Code = ? and County_Code = ?"
                cmdCounty.Parameters.AddWithValue("year", year)
                cmdCounty.Parameters.AddWithValue("state_code", state)
                cmdCounty.Parameters.AddWithValue("county_code", county)
            Else
                strErrors.Append("V295, ")
            End If
        Else
            strErrors.Append("V285, ")
        End If

        ' The combination lookup needs all three values to be non-empty. Only one of cmdCBSA or
        ' cmdSCMSA is built, so at most one tract query can follow.
        If msa <> "" And state <> "" And county <> "" Then
            If msa = "NA" Then
                'Some counties are identified as NA for MSA and need to be validated.
                msa = "0"
                ' The "NA" MSA is sent as MSA_Code "0". A failed match here reports V280, while
                ' the ordinary path below reports V290.
                cmdCBSA = cnCENSUS.CreateCommand
                cmdCBSA.CommandText = "Select Count(1) from StateCountyMSANames where year = ? and State_code = ? and County_Code = ? and MSA_Code = ?"
                cmdCBSA.Parameters.AddWithValue("year", year)
                cmdCBSA.Parameters.AddWithValue("state_code", state)
                cmdCBSA.Parameters.AddWithValue("county_code", county)
                cmdCBSA.Parameters.AddWithValue("msa_code", msa)
            Else
                cmdSCMSA = cnCENSUS.CreateCommand
                cmdSCMSA.CommandText = "Select Count(1) from StateCountyMSANames where year = ? and State_code = ? and County_Code = ? and MSA_Code = ?"
                cmdSCMSA.Parameters.AddWithValue("year", year)
                cmdSCMSA.Parameters.AddWithValue("state_code", state)
                cmdSCMSA.Parameters.AddWithValue("county_code", county)
                cmdSCMSA.Parameters.AddWithValue("msa_code", msa)
            End If
        End If

        ' The census connection is opened only now. Any exception from here on skips the TempLar
        ' update and is only logged.
        Try
            'Open CENSUS db connection
            cnCENSUS.Open()

            If cmdMSA.CommandText <> "" Then
                ' The Count(1) result is converted to Integer. Zero means no matching row for the
                ' year and code.
                Dim foundMSA As Integer = cmdMSA.ExecuteScalar
                If foundMSA = 0 Then
                    strErrors.Append("V280, ")
                End If
            End If

            If cmdSTATE.CommandText <> "" Then
                Dim foundState As Integer = cmdSTATE.ExecuteScalar
                If foundState = 0 Then
                    strErrors.Append("V285, ")
                End If
            End If

            If cmdCounty.CommandText <> "" Then
                Dim foundCounty As Integer = cmdCounty.ExecuteScalar
                If foundCounty = 0 Then
                    strErrors.Append("V295, ")
                End If
            End If

            If cmdSCMSA.CommandText <> "" Then
                Dim foundSCMSA As Integer = cmdSCMSA.ExecuteScalar
                If foundSCMSA = 0 Then
                    strErrors.Append("V290, ")
                ElseIf tract <> "" Then
                    If tract = "NA" Then tract = "0"

                    'Tract
                    cmdCensus = cnCENSUS.CreateCommand
                    cmdCensus.CommandText = "Select Count(1) from Census where year = ? and State_code = ? and County_Code = ? and MSA_Code = ? and Tract_Code = ?"
                    cmdCensus.Parameters.AddWithValue("year", year)
                    cmdCensus.Parameters.AddWithValue("state_code", state)
                    cmdCensus.Parameters.AddWithValue("county_code", county)
                    cmdCensus.Parameters.AddWithValue("msa_code", msa)
                    cmdCensus.Parameters.AddWithValue("tract_code", tract)
                Else
                    strErrors.Append("V300, ")
                End If
            End If

            If cmdCBSA.CommandText <> "" Then
                Dim foundCBSA As Integer = cmdCBSA.ExecuteScalar
                If foundCBSA = 0 Then
                    strErrors.Append("V280, ")
                ElseIf tract <> "" Then
                    If tract = "NA" Then tract = "0"

                    'Tract
                    cmdCensus = cnCENSUS.CreateCommand
                    cmdCensus.CommandText = "Select Count(1) from Census where year = ? and State_code = ? and County_Code = ? and MSA_Code = ? and Tract_Code = ?"
                    cmdCensus.Parameters.AddWithValue("year", year)
                    cmdCensus.Parameters.AddWithValue("state_code", state)
                    cmdCensus.Parameters.AddWithValue("county_code", county)
                    cmdCensus.Parameters.AddWithValue("msa_code", msa)
                    cmdCensus.Parameters.AddWithValue("tract_code", tract)
                Else
                    strErrors.Append("V300, ")
                End If
            End If

            'Because the Tract db collects all Tracts for each StateCountyMSA combo.
            If cmdCensus.CommandText <> "" Then
                Dim foundTract As Integer = cmdCensus.ExecuteScalar
                If foundTract = 0 Then
                    strErrors.Append("V300, ")
                End If
            End If

            'Lastly, update TempLar for census issues.
            cmdUpdate = cnEdits.CreateCommand
            ' Codes are appended to the existing value, with a trailing comma and space after
            ' each. For example, msa "" and county "" with a valid state gives "V280, V295, ". The
            ' update runs even when no code was found, appending an empty string.
            cmdUpdate.CommandText = "Update TempLar Set ValidityEditCodes = ValidityEditCodes + '" & strErrors.ToString & "' where LoanNumber = ?"
            cmdUpdate.Parameters.AddWithValue("loanNum", loanNumber)
            ' cnEdits is never opened here, so it must already be open when passed in. The scalar
            ' result of the update is ignored.
            cmdUpdate.ExecuteScalar()

        Catch ex As Exception
            ' The exception is logged and not rethrown, so the caller is not told that the check
            ' or the update failed.
            classSubmission.LogError("Batch Edit CheckCensusData failed. " & ex.Message)
        Finally
            'Close connection.
            cnCENSUS.Close()
        End Try


    End Sub

End Class
