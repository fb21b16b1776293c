' Collects the settings for importing an external HMDA data file and passes them to
' frmImportStatus. On load, the form fills in a default path under classDESApp.strImExDir and
' shows the active submission's transmittal details. Begin copies the path, import style,
' duplicate behavior and audit-trail flag into frmImportStatus setters. It then opens that form
' modally, but only if the file exists.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window
Imports System.IO

Imports COMMON


Public Class frmImportExternal
    Inherits frmImport


    ''' <summary>
    ''' The duplicate-handling choices apply only to normal imports, so Overwrite hides them.
    ''' </summary>
    Private Sub optNormal_CheckedChanged(sender As Object, e As System.EventArgs) Handles optNormal.CheckedChanged
        grpDupeHandling.Show()
    End Sub

    Private Sub optOverwrite_CheckedChanged(sender As Object, e As System.EventArgs) Handles optOverwrite.CheckedChanged
        grpDupeHandling.Hide()
    End Sub

    Private Sub btnBegin_Click(sender As System.Object, e As System.EventArgs) Handles btnBegin.Click

        frmImportStatus.setsFilePath = (txtFile.Text).ToString
        ' Select Case True takes the first checked option; if none is checked, the setter is not
        ' called and frmImportStatus keeps its earlier value.
        Select Case True
            Case optNormal.Checked
                frmImportStatus.setimportStyle = classImportHMDA.ImportStyle.Normal
            Case optOverwrite.Checked
                frmImportStatus.setimportStyle = classImportHMDA.ImportStyle.Overwrite
        End Select
        frmImportStatus.setbBranchImport = False

        Select Case True
            Case optDecideOnLine.Checked
                frmImportStatus.setduplicateBehavior = classImportHMDA.ImportDuplicateBehavior.DecideAll
            Case optReplaceAll.Checked
                frmImportStatus.setduplicateBehavior = classImportHMDA.ImportDuplicateBehavior.ReplaceAll
            Case optIgnoreAll.Checked
                frmImportStatus.setduplicateBehavior = classImportHMDA.ImportDuplicateBehavior.IgnoreAll
        End Select
        frmImportStatus.setbAuditTrail = chkPrtAuditTrail.Checked

        ' The settings are assigned before this check, so they stay on frmImportStatus even when
        ' the file is missing and the user retries.
        If File.Exists(txtFile.Text.ToString) = True Then
            frmImportStatus.ShowDialog(Me)
            ' Closes this form only after the status dialog returns.
            Me.Close()
        Else
            MessageBox.Show(txtFile.Text.ToString & " DOES NOT EXIST  ", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub frmImportExternal_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' Have to build transmittal variable because of the shared SubID Module in the Files Window
        Dim it As New classTransmittal
        ' The new instance is replaced by a reference to the submission's transmittal, which may
        ' be Nothing.
        it = classDESApp.submission.Transmittal

        'Looks for HMDA.dat file in Directory
        txtFile.Text = classDESApp.strImExDir & "HMDA.DAT"

        If it IsNot Nothing Then
            lblRespID.Text = it.RID
            ' Shows the numeric agency code followed by its AgencyCD enum name.
            lblAgency.Text = it.agencyCode.ToString & " - " & CType(it.agencyCode, classTransmittal.AgencyCD).ToString
            lblYear.Text = it.year
            lblName.Text = it.institutionName

        Else
            lblRespID.Text = "No Active Submission Loaded..."
            lblAgency.Text = ""
            lblYear.Text = ""
            lblName.Text = ""
        End If

    End Sub

    Private Sub btnBrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnBrowse.Click

        Dim FileAdd As New OpenFileDialog
        Dim Reponse As DialogResult = Nothing

        FileAdd.FileName = classDESApp.strImExDir & "HMDA.DAT"
        FileAdd.Title = "HMDA File"
        FileAdd.AddExtension = False
        FileAdd.Filter = "HMDA Data File (*.DAT)|*.DAT|" &
            "All files (*.*)|*.*"
        FileAdd.ValidateNames = False
        ' A name that does not exist yet may be picked here; existence is checked only when Begin
        ' is clicked.
        FileAdd.CheckFileExists = False
        FileAdd.RestoreDirectory = True

        ' An empty text box falls back to the import/export directory.
        If Not txtFile.Text = Nothing Then
            FileAdd.InitialDirectory = IO.Path.GetDirectoryName(txtFile.Text)
        Else
            FileAdd.InitialDirectory = classDESApp.strImExDir
        End If

        Reponse = FileAdd.ShowDialog()
        ' Cancel keeps the previous path.
        If Reponse <> Windows.Forms.DialogResult.Cancel Then
            txtFile.Text = FileAdd.FileName.ToString
        End If

        ' This runs even after Cancel, e.g. a typed "C:\data\HMDA" becomes "C:\data\HMDA.DAT".
        If IO.Path.GetExtension(txtFile.Text) = Nothing Then
            txtFile.Text = txtFile.Text & ".DAT"
        End If

    End Sub

    Protected Overrides Sub btnHelp_Click(sender As Object, e As EventArgs)
        MyBase.btnHelp_Click(sender, e)
        ' The base handler runs first, then the topic opens from the help file beside the
        ' executable.
        Help.ShowHelp(Me, Application.StartupPath & "\HMDADES.chm", HelpNavigator.Topic, "hmdades\Importing_from_External_File.htm")
    End Sub

End Class
