Public Class frmConfigOptions

    Private Sub frmConfigOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'set new rate spread options
        chkUpdateRS.Checked = My.Settings.UpdateRateSpread
    End Sub

    ''' <summary>
    ''' Set before calling the base so the new value is in place when it saves.
    ''' </summary>
    Protected Overrides Function saveConfig() As Boolean

        'save new rate spread config
        My.Settings.UpdateRateSpread = chkUpdateRS.Checked

        'save config
        Return MyBase.saveConfig
    End Function

    ''' <summary>
    ''' Click is not raised when Load sets Checked, so loading the saved value never marks the form
    ''' changed.
    ''' </summary>
    Private Sub chkUpdateRS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUpdateRS.Click
        frmChanged = True
    End Sub
End Class
