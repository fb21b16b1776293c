''' <summary>
''' Follows the same flow as the submission dialog, but for a plain .DAT data file in the strImExDir
''' folder. Load fills the transmittal labels and a default path, Browse may replace it, and Begin
''' passes the chosen path on with only a default extension added. The form stays open when Export
''' returns False.
''' </summary>
Public Class frmExportHome

    Private Sub frmExportHome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim transmission As New COMMON.classTransmittal

        transmission = COMMON.classDESApp.submission.Transmittal

        Me.txtFile.Text = COMMON.classDESApp.strImExDir & "H" & COMMON.classDESApp.submission.ExportFilename.ToString.Trim
        Me.lblRespID.Text = transmission.RID

        Dim strAgencyCodeDesc As String = ""
        Dim strAgencyVal As String = transmission.agencyCode
        ' As in the submission dialog, a numeric agency code is shown with its AgencyCD member
        ' name; any other value appears as stored.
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
        ' No "temp" suffix is added here, so a typed "C:\Out\H123" reaches Export exactly as
        ' "C:\Out\H123.DAT".
        If strFileName.LastIndexOf(".") = -1 Then strFileName = strFileName & ".DAT"
        If classExportHMDA.Export(-1, strFileName, 4, "", "", False) Then Me.Close()

    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        'Called when user clicks on Browse button to select a file
        Dim filebrowse As New OpenFileDialog
        Dim dres As New System.Windows.Forms.DialogResult

        filebrowse.FileName = "H" & COMMON.classDESApp.submission.ExportFilename.ToString.Trim
        filebrowse.Title = "HMDA File"
        filebrowse.AddExtension = False
        filebrowse.Filter = "HMDA Data File (*.DAT)|*.DAT|All files (*.*)|*.*"
        filebrowse.ValidateNames = False
        filebrowse.CheckFileExists = False
        filebrowse.RestoreDirectory = True
        ' Browsing starts in the folder of the current text; an empty box falls back to
        ' strImExDir.
        If Me.txtFile.Text <> Nothing Then
            filebrowse.InitialDirectory = IO.Path.GetDirectoryName(Me.txtFile.Text)
        Else
            filebrowse.InitialDirectory = COMMON.classDESApp.strImExDir
        End If
        dres = filebrowse.ShowDialog
        If dres <> DialogResult.Cancel Then Me.txtFile.Text = filebrowse.FileName.ToString
        ' GetExtension returns an empty string when there is no extension, which equals Nothing in
        ' this comparison, so .DAT is added; this runs whether or not the dialog was cancelled.
        If IO.Path.GetExtension(Me.txtFile.Text) = Nothing Then Me.txtFile.Text = Me.txtFile.Text & ".DAT"
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'Called when user clicks on Cancel button, closes export form
        Me.Close()
    End Sub

    ''' <summary>
    ''' There is no Handles clause, so the click is wired by the base form; the base handler runs
    ''' first, then this topic opens from HMDADES.chm in the executable's folder.
    ''' </summary>
    Protected Overrides Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MyBase.btnHelp_Click(sender, e)
        'No need to pass control here because the MyBase statement effectively handles it
        Dim hlpname As String = "hmdades\Exporting_to_Home_Office.htm"

        Dim hlpPath As String = Application.StartupPath & "\HMDADES.chm"
        Help.ShowHelp(Me, hlpPath, HelpNavigator.Topic, hlpname)
    End Sub

End Class
