' Sets up an ActiveReports report that prints landscape with fixed margins. Of its section Format
' handlers, only the second group footer does any work. It fills the MSA name box for the group's
' MSA code by scanning the Msa table in the SQL Server Compact census database named by
' classDESApp.submission.CensusFilename. A code of "NA" first gets a placeholder name, which a
' matching table row would still replace.
Imports System.Data.SqlServerCe
Imports COMMON

Public Class rptIRS

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format

    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format

    End Sub

    Private Sub GroupFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter1.Format

    End Sub

    Public Sub New()
        InitializeComponent()
        ' print horizontally
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape

        Me.PageSettings.Margins.Left = 0.75!
        Me.PageSettings.Margins.Right = 0.25!
        Me.PageSettings.Margins.Top = 0.5!
        Me.PageSettings.Margins.Bottom = 0.5!

    End Sub

    Private Sub GroupFooter2_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter2.Format

        If txtMSACode.Text = "NA" Then
            txtMSAName.Text = "[Unknown MSA/MD]"
        End If

        ' A new connection is opened and closed on every format of this footer, so once per group.
        Dim connection As SqlCeConnection = New SqlCeConnection("Data Source=" + classDESApp.submission.CensusFilename + ";Max Database Size = 4000;")
        Dim command As SqlCeCommand = New SqlCeCommand()
        command.Connection = connection

        connection.Open()

        Dim MsaCode As String = ""
        Dim MsaName As String = ""

        command.CommandType = CommandType.Text
        command.CommandText = "select * from Msa"

        Dim reader As SqlCeDataReader = command.ExecuteReader()

        ' The first matching row wins. If no trimmed code matches, the name box keeps whatever
        ' text it already had.
        While reader.Read()
            MsaCode = Trim(reader(0))
            MsaName = Trim(reader(1))
            If MsaCode = txtMSACode.Text Then
                txtMSAName.Text = MsaName
                Exit While
            End If
        End While

        ' These closes run only if no exception is raised earlier.
        reader.Close()
        connection.Close()

    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format

    End Sub

    Private Sub GroupHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupHeader1.Format

    End Sub
End Class
