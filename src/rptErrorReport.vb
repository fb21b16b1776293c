Imports GrapeCity.ActiveReports.Extensibility.Rendering
Imports System.Environment
Imports GrapeCity.ActiveReports

Public Class rptErrorReport
    Public Sub New()
        ' This call is required by the ActiveReports Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Document.Name = "Error Report"
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Portrait
        ' Half-inch side margins leave 7.5 of the 8.5-inch paper width, which still fits the
        ' 7.4375-inch print width.
        Me.PageSettings.Margins.Left = 0.5
        Me.PageSettings.Margins.Right = 0.5
        Me.PageSettings.Margins.Top = 0.5
        Me.PageSettings.Margins.Bottom = 0.5
    End Sub

    Private Sub GroupFooter1_Format(sender As Object, e As EventArgs) Handles GroupFooter1.Format

    End Sub
End Class
