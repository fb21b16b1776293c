' Gathers the settings for importing a branch-site HMDA file and hands them to frmImportStatus,
' which does the import. The Begin handler copies the file path, import style, duplicate behavior
' and audit-trail choice into frmImportStatus through its set members, so those values must be
' assigned before its ShowDialog call. Browse fills the path box, and the style radio buttons show
' or hide the duplicate options. Load shows the active submission's transmittal details.
Imports COMMON
Imports System.IO
Public Class frmImportBranch

    Private Sub btnBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBegin.Click

        frmImportStatus.setsFilePath = txtFile.Text.ToString
        frmImportStatus.setbBranchImport = True
        Dim s As Boolean = True
        ' Select Case True: the first Case whose radio button is checked is applied, and if none
        ' is checked the previous setting is kept.
        Select Case s
            Case optNormal.Checked
                frmImportStatus.setimportStyle = classImportHMDA.ImportStyle.Normal
            Case optOverwrite.Checked
                frmImportStatus.setimportStyle = classImportHMDA.ImportStyle.Overwrite
        End Select
        ' This choice is passed on even when Overwrite is selected and the duplicate group is
        ' hidden.
        Select Case s
            Case optDecideOnLine.Checked
                frmImportStatus.setduplicateBehavior = classImportHMDA.ImportDuplicateBehavior.DecideAll
            Case optReplaceAll.Checked
                frmImportStatus.setduplicateBehavior = classImportHMDA.ImportDuplicateBehavior.ReplaceAll
            Case optIgnoreAll.Checked
                frmImportStatus.setduplicateBehavior = classImportHMDA.ImportDuplicateBehavior.IgnoreAll
        End Select


        frmImportStatus.setbAuditTrail = chkPrtAuditTrail.Checked
        ' The status form opens only for an existing file; otherwise a warning is shown and this
        ' form stays open so the path can be corrected.
        If File.Exists(txtFile.Text.ToString) Then
            frmImportStatus.ShowDialog()
            ' Runs after the modal status form returns.
            Me.Close()
        Else
            MessageBox.Show(txtFile.Text.ToString + " DOES NOT EXIST  ", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click


        Dim browse As New OpenFileDialog
        Dim result As New DialogResult
        browse.FileName = classDESApp.strImExDir + "HMDA.DAT"
        browse.Title = "HMDA File"
        browse.AddExtension = False
        browse.Filter = "HMDA Data File (*.DAT)|*.DAT|All files (*.*)|*.*"
        browse.ValidateNames = False
        browse.CheckFileExists = False
        browse.RestoreDirectory = True
        'This will cause errors the first time it is used, if it is, allow default directory
        If txtFile.Text <> vbNullString Then
            browse.InitialDirectory = Path.GetDirectoryName(txtFile.Text)
        Else
            browse.InitialDirectory = classDESApp.strImExDir
        End If
        result = browse.ShowDialog()
        ' if the user cancels, keep the original file name they chose.
        If result <> DialogResult.Cancel Then
            txtFile.Text = browse.FileName.ToString
        End If

        ' This runs after a cancelled dialog too, so a typed "C:\imp\HMDA" becomes
        ' "C:\imp\HMDA.DAT".
        If Path.GetExtension(txtFile.Text) = vbNullString Then
            txtFile.Text = txtFile.Text + ".DAT"

        End If

    End Sub

    Private Sub optNormal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optNormal.CheckedChanged
        grpDupeHandling.Show()
    End Sub

    Private Sub optOverwrite_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOverwrite.CheckedChanged
        grpDupeHandling.Hide()
    End Sub

    Private Sub frmImportBranch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim tr As New classTransmittal
        tr = classDESApp.submission.Transmittal
        txtFile.Text = classDESApp.strImExDir + "HMDA.DAT"
        If tr IsNot Nothing Then
            lblRespID.Text = tr.RID
            ' Shows the numeric code followed by the AgencyCD member name with that value.
            lblAgency.Text = tr.agencyCode.ToString + " - " + CType(CInt(tr.agencyCode), classTransmittal.AgencyCD).ToString
            lblYear.Text = tr.year
            lblName.Text = tr.institutionName
        Else
            lblRespID.Text = "No Active Submission Loaded..."
            lblAgency.Text = ""
            lblYear.Text = ""
            lblName.Text = ""
        End If

    End Sub
    Protected Overrides Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The base handler runs first, then the topic for this form opens from the help file in
        ' the startup folder.
        MyBase.btnHelp_Click(sender, e)
        Help.ShowHelp(Me, Application.StartupPath + "\HMDADES.chm", HelpNavigator.Topic, "hmdades\Importing_from_Branch_Site.htm")
    End Sub

End Class
