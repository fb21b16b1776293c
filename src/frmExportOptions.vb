''' <summary>
''' Lets the user choose an export route and opens the matching export dialog. On load,
''' COMMON.classDESApp.blnBranch decides which options are usable: when it is False, HMDA, e-mail
''' and web service are enabled, home is disabled and web service is preselected; when it is True,
''' those three are disabled, home is enabled and other is preselected. OK hides this form and the
''' front page and disables the main menu while the chosen dialog runs modally, then restores them
''' and closes. The web service route skips that hiding and just shows its dialog before closing.
''' </summary>
Public Class frmExportOptions

    Private Sub frmExport_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        ' Focus is set here rather than in Load because a control can take focus only once the
        ' form is visible.
        btnOk.Focus()
    End Sub

    Private Sub frmExportOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Code added for detecting Home office and branch
        If COMMON.classDESApp.blnBranch = False Then

            optHMDA.Enabled = True
            optEmail.Enabled = True
            optWebService.Enabled = True
            optHome.Enabled = False
            optWebService.Checked = True


        Else

            optHMDA.Enabled = False
            optEmail.Enabled = False
            optWebService.Enabled = False
            optHome.Enabled = True
            optOther.Checked = True

        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        ' Runs the first case whose Checked is True; if no option is checked, no case runs and the
        ' form stays open.
        Select Case True
            Case optHMDA.Checked
                Me.Hide()
                frmExportHMDA.StartPosition = FormStartPosition.CenterParent
                frmFrontPage.Hide()
                frmMain.msMainMenu.Enabled = False
                frmExportHMDA.ShowDialog(Me)
                ' Runs only after the export dialog has closed, because ShowDialog blocks until
                ' then.
                frmFrontPage.Show()
                frmMain.msMainMenu.Enabled = True
                Me.Close()

            Case optEmail.Checked
                Me.Hide()
                frmExportInternet.StartPosition = FormStartPosition.CenterParent
                frmFrontPage.Hide()
                frmMain.msMainMenu.Enabled = False
                frmExportInternet.ShowDialog(Me)
                frmFrontPage.Show()
                frmMain.msMainMenu.Enabled = True
                Me.Close()

            Case optOther.Checked
                Me.Hide()
                frmExportOther.StartPosition = FormStartPosition.CenterParent
                frmFrontPage.Hide()
                frmMain.msMainMenu.Enabled = False
                frmExportOther.ShowDialog(Me)
                frmFrontPage.Show()
                frmMain.msMainMenu.Enabled = True
                Me.Close()

            Case optHome.Checked
                Me.Hide()
                frmExportHome.StartPosition = FormStartPosition.CenterParent
                frmFrontPage.Hide()
                frmMain.msMainMenu.Enabled = False
                frmExportHome.ShowDialog(Me)
                frmFrontPage.Show()
                frmMain.msMainMenu.Enabled = True
                Me.Close()

            Case optWebService.Checked
                ' Shown without an owner.
                frmExportWebServiceInfo.ShowDialog()
                Me.Close()

        End Select

    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click

        ' The help file is expected beside the executable and opens at the exporting topic.
        Help.ShowHelp(Me, Application.StartupPath + "\HMDADES.chm", HelpNavigator.Topic, "hmdades\Exporting.htm")

    End Sub


End Class
