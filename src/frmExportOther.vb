' A dialog that exports the current submission to a file in one of four layouts. Each radio
' button's CheckedChanged handler records a text flag that picks the help topic, and shows the
' ASCII options group only for the ASCII layout. Begin turns the checked button into a layout code
' and passes it, with the path, separators and transmittal choice, to classExportHMDA.Export. Load
' fills in the default path and the transmittal labels.
Imports COMMON

Public Class FrmExportOther
    Inherits COMMON.frmExport
    ''' <summary>
    ''' Layout code set by btnBegin_Click: 1 standard, 2 ASCII, 3 public, 4 action-taken date, or -1
    ''' when no option is checked.
    ''' </summary>
    Private ExTo As Integer = Nothing
    ''' <summary>
    ''' Stays Nothing until an option changes, so help then falls through to Case Else.
    ''' </summary>
    Private OptionFlag As String

    Private Sub optAscRec_CheckedChanged(ByVal sender As Object, _
      ByVal e As System.EventArgs) Handles optAscRec.CheckedChanged
        grpASCIIOptions.Show()
        OptionFlag = "ascii"
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim OpenFileDlg As New OpenFileDialog()
        Dim res As DialogResult = Nothing

        ' Default name is the import/export folder, then "H", then the trimmed export file name,
        ' matching the Load handler.
        OpenFileDlg.FileName = classDESApp.strImExDir & "H" & classDESApp.submission.ExportFilename.ToString.Trim
        OpenFileDlg.Title = "HMDA File"
        OpenFileDlg.AddExtension = False
        OpenFileDlg.Filter = "HMDA Data File (*.DAT)|*.DAT|All files (*.*)|*.*"
        ' These two settings let the open dialog accept a file that does not exist yet, so it
        ' works as a picker for the output file.
        OpenFileDlg.ValidateNames = False
        OpenFileDlg.CheckFileExists = False
        OpenFileDlg.RestoreDirectory = True

        ' Start browsing in the folder of the path already typed, if there is one.
        If (txtFile.Text <> Nothing) Then
            OpenFileDlg.InitialDirectory = System.IO.Path.GetDirectoryName(txtFile.Text)
        Else
            OpenFileDlg.InitialDirectory = classDESApp.strImExDir
        End If

        res = OpenFileDlg.ShowDialog()
        If res <> Windows.Forms.DialogResult.Cancel Then
            Me.txtFile.Text = OpenFileDlg.FileName.ToString()
        End If

        ' Adds .DAT when the name has no extension, even after Cancel, e.g. "C:\out\H123" becomes
        ' "C:\out\H123.DAT".
        If System.IO.Path.GetExtension(txtFile.Text) = Nothing Then txtFile.Text = txtFile.Text & ".DAT"
    End Sub

    Private Sub optPublic_CheckedChanged(ByVal sender As Object, _
      ByVal e As System.EventArgs) Handles optPublic.CheckedChanged
        grpASCIIOptions.Hide()
        OptionFlag = "public"
    End Sub

    Private Sub optActionTakenDate_CheckedChanged(ByVal sender As Object, _
      ByVal e As System.EventArgs) Handles optActionTakenDate.CheckedChanged
        grpASCIIOptions.Hide()
        OptionFlag = "date"
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub optStdRec_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optStdRec.CheckedChanged
        grpASCIIOptions.Hide()
        OptionFlag = "standard"
    End Sub

    Private Sub btnBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBegin.Click
        Dim strFile As String = ""

        strFile = txtFile.Text.ToString
        ExTo = -1

        Dim mySelectedCase As Boolean = True

        ' Select Case True: the first Case whose Checked value equals True wins, and ExTo stays -1
        ' if none does.
        Select Case mySelectedCase
            Case optStdRec.Checked : ExTo = 1
            Case optAscRec.Checked : ExTo = 2
            Case optPublic.Checked : ExTo = 3
            Case optActionTakenDate.Checked : ExTo = 4
        End Select

        ' Any dot in the path counts as an extension here.
        If strFile.LastIndexOf(".") = -1 Then strFile &= ".DAT"
        ' The form closes only when Export returns True, so on False the user can change the
        ' settings and try again.
        If classExportHMDA.Export(ExTo, strFile, 3, txtFldSep.Text.ToString, txtTextDelim.Text.ToString, chkIncTransmittal.Checked) Then
            Me.Close()
        End If

    End Sub

    Private Sub FrmExportOther_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim trans As classTransmittal = classDESApp.submission.Transmittal
        Dim agency As String

        txtFile.Text = classDESApp.strImExDir & "H" & classDESApp.submission.ExportFilename.ToString.Trim
        lblRespID.Text = trans.RID
        agency = ""
        ' Only a numeric agency code gets " - " and its AgencyCD enum name, e.g. "7" shows as "7 -
        ' " followed by the name of member 7.
        If Integer.TryParse(trans.agencyCode, 0) Then agency = " - " & CType(trans.agencyCode, classTransmittal.AgencyCD).ToString()
        lblAgency.Text = trans.agencyCode.ToString & agency
        lblYear.Text = trans.year
        lblName.Text = trans.institutionName

    End Sub
    ''' <summary>
    ''' The base handler runs first, then the topic matching the last option the user changed is
    ''' opened.
    ''' </summary>
    Protected Overrides Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.btnHelp_Click(sender, e)
        Select Case OptionFlag
            Case "standard"
                Help.ShowHelp(Me, Application.StartupPath & "\HMDADES.chm", HelpNavigator.Topic, _
                              "hmdades\Exporting_for_Other_PurposeStandard_HMDA.htm")
            Case "ascii"
                Help.ShowHelp(Me, Application.StartupPath & "\HMDADES.chm", HelpNavigator.Topic, _
                              "hmdades\Exporting_for_Other_PurposeASII_Format.htm")
            Case "public"
                Help.ShowHelp(Me, Application.StartupPath & "\HMDADES.chm", HelpNavigator.Topic, _
                              "hmdades\Exporting_for_Other_Purpose_-_-_Public_File.htm")
            Case "date"
                Help.ShowHelp(Me, Application.StartupPath & "\HMDADES.chm", HelpNavigator.Topic, _
                              "hmdades\Exporting_for_Other_Purpose_-_-_Action_Taken_Date.htm")
            Case Else
                Help.ShowHelp(Me, Application.StartupPath & "\HMDADES.chm", HelpNavigator.Topic, _
                "hmdades\Exporting_for_Other_Purpose_-_-_Standard_HMDA.htm")
        End Select
    End Sub

End Class
