''' <summary>
''' Lets the user pick a path for an .ENC submission file and then runs classExportHMDA.Export on
''' it. On load, the form reads the shared COMMON.classDESApp.submission transmittal to fill its
''' labels. It also proposes a default path in the strEncSubDir folder. Browse can replace that
''' path, and Begin adds a default extension before passing the path on.
''' </summary>
Public Class frmExportHMDA

    Private Sub frmExportHMDA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim transmission As New COMMON.classTransmittal

        transmission = COMMON.classDESApp.submission.Transmittal

        Me.txtFile.Text = COMMON.classDESApp.strEncSubDir & "H" & COMMON.classDESApp.submission.ExportEncFilename.ToString.Trim
        Me.lblRespID.Text = transmission.RID

        Dim strAgencyCodeDesc As String = ""
        Dim strAgencyVal As String = transmission.agencyCode
        ' Only a numeric agency code gets a name suffix: it is cast to the AgencyCD enum, so a
        ' defined code shows as "code - MemberName", an undefined number is shown twice, and a
        ' non-numeric code is shown as stored.
        If Integer.TryParse(strAgencyVal, Nothing) Then
            strAgencyCodeDesc = " - " & CType(transmission.agencyCode, COMMON.classTransmittal.AgencyCD).ToString
        End If
        Me.lblAgency.Text = transmission.agencyCode.ToString & strAgencyCodeDesc
        Me.lblYear.Text = transmission.year
        Me.lblName.Text = transmission.institutionName
    End Sub

    Private Sub btnBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBegin.Click
        'Called when user clicks Begin/Export button
        Dim strFileName As String = ""
        strFileName = Me.txtFile.Text.ToString
        ' A dot anywhere in the path, including in a folder name, counts as an extension here, so
        ' no .ENC is added in that case.
        If strFileName.LastIndexOf(".") = -1 Then strFileName = strFileName & ".ENC"

        ' "temp" is appended after the extension, so a typed "C:\Sub\H123" reaches Export as
        ' "C:\Sub\H123.ENCtemp"; the form closes only on a True result, so a failed export leaves
        ' it open for another try.
        If classExportHMDA.Export(-1, strFileName & "temp", 1, "", "", False) Then Me.Close()

    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        'Called when user clicks on Browse button to select a file
        Dim filebrowse As New OpenFileDialog
        Dim dres As New System.Windows.Forms.DialogResult

        filebrowse.FileName = "H" & COMMON.classDESApp.submission.ExportEncFilename.ToString.Trim
        filebrowse.Title = "HMDA Submission File"
        filebrowse.AddExtension = False
        filebrowse.Filter = "HMDA Submission File (*.ENC)|*.ENC|All files (*.*)|*.*"
        filebrowse.ValidateNames = False
        filebrowse.CheckFileExists = False
        filebrowse.RestoreDirectory = True
        ' In VB, comparing a String to Nothing treats Nothing as empty, so this tests for
        ' non-empty text; a bare file name with no folder yields an empty initial directory.
        If Me.txtFile.Text <> Nothing Then
            filebrowse.InitialDirectory = IO.Path.GetDirectoryName(Me.txtFile.Text)
        Else
            filebrowse.InitialDirectory = COMMON.classDESApp.strEncSubDir
        End If
        dres = filebrowse.ShowDialog
        If dres <> DialogResult.Cancel Then Me.txtFile.Text = filebrowse.FileName.ToString
        ' This runs even after Cancel, so a typed name with no extension also gets .ENC.
        If IO.Path.GetExtension(Me.txtFile.Text) = Nothing Then Me.txtFile.Text = Me.txtFile.Text & ".ENC"
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'called when user clicks Cancel button, closes export form
        Me.Close()

    End Sub

    Protected Overrides Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.btnHelp_Click(sender, e)
        'No need to pass control here because the MyBase statement effectively handles it
        Dim hlpname As String = "hmdades\Exporting_to_Regulatory_Agency_via_Postal_Service.htm"

        Dim hlpPath As String = Application.StartupPath & "\HMDADES.chm"
        Help.ShowHelp(Me, hlpPath, HelpNavigator.Topic, hlpname)
    End Sub

    ''' <summary>
    ''' Opens the question-and-answer topic from the same help file; nothing is sent.
    ''' </summary>
    Private Sub btnMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMail.Click
        Dim hlpname As String = "hmdades\Questions___Answers.htm"

        Dim hlpPath As String = Application.StartupPath & "\HMDADES.chm"
        Help.ShowHelp(Me, hlpPath, HelpNavigator.Topic, hlpname)
    End Sub
End Class
