' Sets the report's pages to portrait, with a left margin three times the others, after the
' designer builds it.
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.Document.Drawing

Public Class rptYearEndAuditTrail
    Public Sub New()
        MyBase.New()

        'This call is required by the ActiveReports designer.
        InitializeComponent()

        ' Runs after InitializeComponent, so these settings replace any the designer assigned.
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Portrait
        Me.PageSettings.Margins.Left = 0.75
        Me.PageSettings.Margins.Right = 0.25
        Me.PageSettings.Margins.Top = 0.25
        Me.PageSettings.Margins.Bottom = 0.25
    End Sub

End Class
