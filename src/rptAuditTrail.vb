''' <summary>
''' Summary description for rptAuditTrail.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Public Class rptAuditTrail
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Builds the whole layout through InitializeComponent, so a report made this way already holds
    ''' its page header, detail and page footer sections before it runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        ' InitializeComponent never assigns components, so it can still be Nothing here; the
        ' check avoids a NullReferenceException.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs whether or not disposing is set, so the report's own resources
        ' are always released.
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptAuditTrail))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.riDate = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.riPage = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.lblTitle = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.txtAudit = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.rTxtListing = New GrapeCity.ActiveReports.SectionReportModel.RichTextBox()
        CType(Me.riDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.riPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAudit, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.riDate, Me.Line1, Me.Line2, Me.riPage, Me.lblTitle, Me.Line3, Me.rTxtListing})
        Me.PageHeader1.Height = 0.8020833!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'riDate
        '
        Me.riDate.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.riDate.FormatString = Nothing
        Me.riDate.Location = CType(resources.GetObject("riDate.Location"), System.Drawing.PointF)
        Me.riDate.Name = "riDate"
        Me.riDate.Size = New System.Drawing.SizeF(2.9375!, 0.1875!)
        '
        'Line1
        '
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.05208333!
        Me.Line1.X2 = 6.40625!
        Me.Line1.Y1 = 0.53125!
        Me.Line1.Y2 = 0.53125!
        '
        'Line2
        '
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 0.0625!
        Me.Line2.X2 = 6.416667!
        Me.Line2.Y1 = 0.0625!
        Me.Line2.Y2 = 0.0625!
        '
        'riPage
        '
        Me.riPage.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.riPage.FormatString = Nothing
        Me.riPage.Location = CType(resources.GetObject("riPage.Location"), System.Drawing.PointF)
        Me.riPage.Name = "riPage"
        Me.riPage.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblTitle.HyperLink = Nothing
        Me.lblTitle.Location = CType(resources.GetObject("lblTitle.Location"), System.Drawing.PointF)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.SizeF(2.3125!, 0.1875!)
        Me.lblTitle.Text = "HMDA Import Audit Trail Report"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtAudit})
        Me.Detail1.Height = 0.1770833!
        Me.Detail1.Name = "Detail1"
        '
        'txtAudit
        '
        Me.txtAudit.DataField = "Audit"
        Me.txtAudit.DistinctField = Nothing
        Me.txtAudit.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtAudit.Location = CType(resources.GetObject("txtAudit.Location"), System.Drawing.PointF)
        Me.txtAudit.Name = "txtAudit"
        Me.txtAudit.OutputFormat = Nothing
        Me.txtAudit.Size = New System.Drawing.SizeF(6.25!, 0.1875!)
        Me.txtAudit.Text = Nothing
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.25!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'Line3
        '
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 0.0625!
        Me.Line3.X2 = 6.416667!
        Me.Line3.Y1 = 0.78125!
        Me.Line3.Y2 = 0.78125!
        '
        'rTxtListing
        '
        Me.rTxtListing.AutoReplaceFields = True
        Me.rTxtListing.BackColor = System.Drawing.Color.Transparent
        Me.rTxtListing.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.rTxtListing.ForeColor = System.Drawing.Color.Black
        Me.rTxtListing.Location = CType(resources.GetObject("rTxtListing.Location"), System.Drawing.PointF)
        Me.rTxtListing.Name = "rTxtListing"
        Me.rTxtListing.RTF = resources.GetString("rTxtListing.RTF")
        Me.rTxtListing.SelectedText = ""
        Me.rTxtListing.SelectionAlignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Left
        Me.rTxtListing.SelectionBackColor = System.Drawing.Color.Empty
        Me.rTxtListing.SelectionBullet = False
        Me.rTxtListing.SelectionCharOffset = 0.0!
        Me.rTxtListing.SelectionColor = System.Drawing.Color.Empty
        Me.rTxtListing.SelectionFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.rTxtListing.SelectionHangingIndent = 0.0!
        Me.rTxtListing.SelectionIndent = 0.0!
        Me.rTxtListing.SelectionLength = 0
        Me.rTxtListing.SelectionRightIndent = 0.0!
        Me.rTxtListing.SelectionStart = 0
        Me.rTxtListing.Size = New System.Drawing.SizeF(6.3125!, 0.1875!)
        '
        'rptAuditTrail
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        CType(Me.riDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAudit, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    ''' <summary>
    ''' InitializeComponent adds these three sections in header, detail, footer order; the header
    ''' holds seven controls and the footer none.
    ''' </summary>
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    ''' <summary>
    ''' riDate and riPage have no format string, and their positions are read from the class
    ''' resources rather than set in code.
    ''' </summary>
    Friend WithEvents riDate As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    ''' <summary>
    ''' The three rules sit at 0.0625, 0.53125 and 0.78125 inches down the header; Line3 at 0.78125
    ''' stays inside the header's 0.8020833 height.
    ''' </summary>
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents riPage As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Friend WithEvents lblTitle As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' The data source must expose a field named Audit for each detail row to print its entry.
    ''' </summary>
    Friend WithEvents txtAudit As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' Its text is RTF loaded from the class resources, and AutoReplaceFields lets field names in
    ''' that text be filled in when the report renders.
    ''' </summary>
    Friend WithEvents rTxtListing As GrapeCity.ActiveReports.SectionReportModel.RichTextBox

End Class
