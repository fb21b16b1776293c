''' <summary>
''' Shows transmittal details and the name of the file an Internet submission will produce, then
''' exports to a path built by the application rather than chosen by the user. The displayed name
''' and the exported path are built separately from the same shared submission data, so a change to
''' one should be matched in the other.
''' </summary>
Public Class frmExportInternet

    Private Sub frmExportInternet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strFileName As String
        Dim transmission As New COMMON.classTransmittal, strMaillist As Object
        transmission = COMMON.classDESApp.submission.Transmittal
        strFileName = COMMON.classDESApp.strEncSubDir & "H" & COMMON.classDESApp.submission.ExportFilename.ToString.Trim
        strMaillist = ""

        Me.lblRespID.Text = transmission.RID
        Dim strAgencyCodeDesc As String = ""
        Dim strAgencyVal As String = transmission.agencyCode
        If Integer.TryParse(strAgencyVal, Nothing) Then
            strAgencyCodeDesc = " - " & CType(transmission.agencyCode, COMMON.classTransmittal.AgencyCD).ToString
        End If
        Me.lblAgency.Text = transmission.agencyCode.ToString & strAgencyCodeDesc
        Me.lblYear.Text = transmission.year
        Me.lblName.Text = transmission.institutionName


        strMaillist += "The name of the submission file that will be created is:" & Environment.NewLine & Environment.NewLine

        ' Drops the last four characters and adds ".enc", so a name ending "H123.DAT" is shown as
        ' "H123.enc"; a full path shorter than four characters would make Substring throw.
        strMaillist += strFileName.Substring(0, strFileName.Length - 4) & ".enc" & Environment.NewLine & Environment.NewLine

        strMaillist += "NOTE: Attach ONLY the encrypted file to an e-mail message." & Environment.NewLine

        Me.txtExportLoc.Text = strMaillist
        ' Puts the caret at the start with nothing selected, so the message is not highlighted
        ' when the form opens.
        Me.txtExportLoc.Select(0, 0)

    End Sub

    Private Sub btnBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBegin.Click
        ' This path ignores any user input; "temp" is appended before Export, and the window
        ' closes only when Export returns True.
        Dim sfileName As String = COMMON.classDESApp.strEncSubDir & "H" & COMMON.classDESApp.submission.ExportFilename.ToString.Trim
        'If the export was successful, close the export window. If not, don't so the users can try again.
        If classExportHMDA.Export(-1, sfileName & "temp", 2, "", "", False) Then Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Protected Overrides Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.btnHelp_Click(sender, e)
        'No need to pass control here because the MyBase statement effectively handles it

        Dim hlpname As String = "hmdades\Exporting_to_Regulatory_Agency_via_Internet_e.htm"
        Dim hlpPath As String = Application.StartupPath & "\HMDADES.chm"
        Help.ShowHelp(Me, hlpPath, HelpNavigator.Topic, hlpname)
    End Sub
End Class
