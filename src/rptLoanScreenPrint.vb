''' <summary>
''' Report that, when it starts, sets page margins to one on the left, right and top and zero at the
''' bottom; detail-section formatting adds no custom work.
''' </summary>
Public Class rptLoanScreenPrint

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format

    End Sub

    Private Sub rptPageSettings_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Me.PageSettings.Margins.Bottom = 0
        Me.PageSettings.Margins.Left = 1
        Me.PageSettings.Margins.Right = 1
        Me.PageSettings.Margins.Top = 1
    End Sub
    
    
End Class
