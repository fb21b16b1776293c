''' <summary>
''' Sets up the report by running its designer initialization first, then naming its document and
''' setting portrait pages with 0.5 margins on all four sides.
''' </summary>
Public Class rptBatchEdit
  Sub New()
    MyBase.New()
    InitializeComponent()
    Me.Document.Name = "Batch Edit Results"

    Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Portrait
    Me.PageSettings.Margins.Left = 0.5
    Me.PageSettings.Margins.Right = 0.5
    Me.PageSettings.Margins.Top = 0.5
    Me.PageSettings.Margins.Bottom = 0.5
  End Sub


End Class
