''' <summary>
''' Lets the user pick a fixed-rate and a variable-rate CSV file, then passes both paths to
''' classRateSpread.Import. Both browse buttons share one open-file dialog, so the filter and
''' directory settings applied on Load cover either pick. Begin refuses to run until both paths are
''' non-blank, and only after a successful import does it query the latest maturity date and close
''' the form.
''' </summary>
Public Class frmRateImport

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseFixed.Click
        If ofdInputFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtFixedFilename.Text = ofdInputFile.FileName
        End If
    End Sub

    Private Sub btnBrowseVariable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseVariable.Click
        If ofdInputFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtAdjustableFilename.Text = ofdInputFile.FileName
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBegin.Click
        'Make sure we have a file
        If txtFixedFilename.Text.Trim = "" Then
            MessageBox.Show("Please select a file for the fixed rate table.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtFixedFilename.Focus()
            Exit Sub
        End If
        If txtAdjustableFilename.Text.Trim = "" Then
            MessageBox.Show("Please select a file for the variable rate table.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtAdjustableFilename.Focus()
            Exit Sub
        End If

        Try
            classRateSpread.Import(txtFixedFilename.Text, txtAdjustableFilename.Text)
        Catch ex As Exception
            MessageBox.Show("An error occured importing the rate table files.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try

        MessageBox.Show("Rate tables imported successfully. The latest maturity date on file is" & Environment.NewLine & classRateSpread.GetLatestDateOnFile().ToShortDateString() & ".")
        Me.Close()

    End Sub

    Private Sub frmRateImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtFixedFilename.Text = ""
        txtAdjustableFilename.Text = ""

        'ofdInputFile
        ofdInputFile.InitialDirectory = "c:\"
        ofdInputFile.Filter = "csv files (*.csv)|*.csv|All files (*.*)|*.*"
        ofdInputFile.FilterIndex = 1
        ' Filter index 1 selects the CSV entry, and RestoreDirectory puts the working directory
        ' back after each dialog closes.
        ofdInputFile.RestoreDirectory = True
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Help.ShowHelp(Me, Application.StartupPath & "\BRSCHelp.chm", HelpNavigator.Topic, "BRSCHelpImport_Rate_Spread.htm")
    End Sub
End Class
