Imports System.Data.SqlServerCe

Namespace Global.COMMON

    ''' <summary>
    ''' Picks a property location from the census data of the program's year: an MSA/MD (of the
    ''' State when one is given), a county of the State (of the MSA when one is given) or a state,
    ''' as classCensusData.locType says. It ends with OK and the chosen lstLocation item, Cancel,
    ''' or Abort when there is nothing to list.
    ''' Item layouts: MSA/MD "NA" or "ccccc  name"; county "ccc  mmmmm  county,  MSA name" or
    ''' "ccc  NA     county" (code at 0, MSA at 5, county name at 12); state "ss  name".
    ''' </summary>
    Public Class frmProbLocation

        ''' <summary>State code the list is limited to; "" for none.</summary>
        Public Property State As String = ""
        ''' <summary>MSA/MD code ("NA" = not in one) the county list is limited to; "" for none.</summary>
        Public Property MSA As String = ""

        Public Sub New()
            InitializeComponent()
        End Sub

        Private Sub frmProbLocation_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
            lstLocation.Items.Clear()
            Using cn As SqlCeConnection = classCensusData.Connect()
                Select Case classCensusData.locType
                    Case classCensusData.locationType.MSA
                        Me.Text = "MSA/MD"
                        ListMSAs(cn)
                    Case classCensusData.locationType.county
                        Me.Text = "County"
                        ListCounties(cn)
                    Case classCensusData.locationType.state
                        Me.Text = "State"
                        ListStates(cn)
                End Select
            End Using
            If lstLocation.Items.Count = 0 Then
                Me.DialogResult = DialogResult.Abort
            Else
                lstLocation.SelectedIndex = 0
            End If
        End Sub

        Private Sub ListMSAs(ByVal cn As SqlCeConnection)
            Dim cmd As SqlCeCommand
            If State = "" Then
                cmd = New SqlCeCommand("Select MSA_Code, MSA_Name from MSA where Year = ? order by MSA_Code", cn)
                cmd.Parameters.AddWithValue("Year", classDESApp.validYears)
            Else
                cmd = New SqlCeCommand("Select distinct MSA_Code, MSA_Name from StateCountyMSANames " &
                                       "where Year = ? and State_Code = ? and MSA_Code <> '00000' and MSA_Code <> '0' order by MSA_Code", cn)
                cmd.Parameters.AddWithValue("Year", classDESApp.validYears)
                cmd.Parameters.AddWithValue("State_Code", State)
            End If
            Dim reader As SqlCeDataReader = cmd.ExecuteReader()
            While reader.Read()
                If lstLocation.Items.Count = 0 Then lstLocation.Items.Add("NA")
                lstLocation.Items.Add(classCensusData.AsText(reader("MSA_Code")).PadRight(5) & "  " &
                                      classCensusData.AsText(reader("MSA_Name")))
            End While
            reader.Close()
        End Sub

        Private Sub ListCounties(ByVal cn As SqlCeConnection)
            Dim sql As String = "Select County_Code, MSA_Code, County_Name, MSA_Name from StateCountyMSANames " &
                                "where Year = ? and State_Code = ? and MSA_Code <> '0'"
            If MSA <> "" Then sql &= " and MSA_Code = ?"
            Dim cmd As New SqlCeCommand(sql & " order by County_Code", cn)
            cmd.Parameters.AddWithValue("Year", classDESApp.validYears)
            cmd.Parameters.AddWithValue("State_Code", State)
            If MSA = "NA" Then
                cmd.Parameters.AddWithValue("MSA_Code", "00000")
            ElseIf MSA <> "" Then
                cmd.Parameters.AddWithValue("MSA_Code", MSA)
            End If
            Dim reader As SqlCeDataReader = cmd.ExecuteReader()
            While reader.Read()
                Dim msaCode As String = classCensusData.AsText(reader("MSA_Code"))
                Dim item As String = classCensusData.AsText(reader("County_Code")).PadRight(3) & "  "
                If msaCode = "00000" Then
                    item &= "NA     " & classCensusData.AsText(reader("County_Name"))
                Else
                    item &= msaCode.PadRight(5) & "  " & classCensusData.AsText(reader("County_Name")) &
                            ",  " & classCensusData.AsText(reader("MSA_Name"))
                End If
                lstLocation.Items.Add(item)
            End While
            reader.Close()
        End Sub

        Private Sub ListStates(ByVal cn As SqlCeConnection)
            Dim cmd As New SqlCeCommand("Select State_Code, State_Name from State where Year = ? order by State_Code", cn)
            cmd.Parameters.AddWithValue("Year", classDESApp.validYears)
            Dim reader As SqlCeDataReader = cmd.ExecuteReader()
            While reader.Read()
                lstLocation.Items.Add(classCensusData.AsText(reader("State_Code")).PadRight(2) & "  " &
                                      classCensusData.AsText(reader("State_Name")))
            End While
            reader.Close()
        End Sub

    End Class
End Namespace
