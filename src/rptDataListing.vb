' An ActiveReports section report that sets landscape layout with narrow margins once it is built,
' then rewrites the status text box of each detail record into a short code before that record is
' rendered.
Partial Public Class rptDataListing
    Inherits GrapeCity.ActiveReports.SectionReport

    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter

    ''' <summary>
    ''' Page settings are applied after InitializeComponent, so they replace any orientation or
    ''' margins set by the designer.
    ''' </summary>
    Public Sub New()

        ' This call is required by the ActiveReports designer.
        InitializeComponent()

        ' Changing orientation to landscape
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape

        ' Shrinking size of margins
        Me.PageSettings.Margins.Left = 0
        Me.PageSettings.Margins.Right = 0
        Me.PageSettings.Margins.Top = 0.25F
        Me.PageSettings.Margins.Bottom = 0.25F

    End Sub
    ''' <summary>
    ''' Runs once per detail record. Only "1" and "3" keep a code ("E" and "I"). Any other value,
    ''' including "2", "4" and empty, is shown blank.
    ''' </summary>
    Private Sub Detail1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Select Case txtStatus.Text
            Case "1"
                txtStatus.Text = "E"
            Case "2"
                txtStatus.Text = ""
            Case "3"
                txtStatus.Text = "I"
            Case "4"
                txtStatus.Text = ""
            Case Else
                txtStatus.Text = ""
        End Select

    End Sub
    Private Sub GroupHeader1_Format(ByVal sender As Object, ByVal e As EventArgs) Handles GroupHeader1.Format

    End Sub


    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeader1.Format

    End Sub


End Class
