<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptYearEndAuditTrail
    Inherits GrapeCity.ActiveReports.SectionReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
      Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptYearEndAuditTrail))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.ReportInfo1 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.lblReportName = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblDate = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblTS3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblTS2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblTS1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblBeforeMoved = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblMovedTo = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lbllblAfterMoved = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTS3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTS2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBeforeMoved, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMovedTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbllblAfterMoved, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.ReportInfo1, Me.lblReportName, Me.lblDate, Me.Line1, Me.Line2, Me.Label1, Me.lblTS3, Me.lblTS2, Me.lblTS1})
        Me.PageHeader1.Height = 1.520833!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Detail1
        '
        Me.Detail1.Height = 0.01041667!
        Me.Detail1.Name = "Detail1"
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.02083333!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'ReportInfo1
        '
        Me.ReportInfo1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReportInfo1.FormatString = "Page {PageNumber}  of {PageCount}"
        Me.ReportInfo1.Location = CType(resources.GetObject("ReportInfo1.Location"), System.Drawing.PointF)
        Me.ReportInfo1.Name = "ReportInfo1"
        Me.ReportInfo1.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        '
        'lblReportName
        '
        Me.lblReportName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportName.HyperLink = Nothing
        Me.lblReportName.Location = CType(resources.GetObject("lblReportName.Location"), System.Drawing.PointF)
        Me.lblReportName.Name = "lblReportName"
        Me.lblReportName.Size = New System.Drawing.SizeF(4.1875!, 0.1875!)
        Me.lblReportName.Text = ""
        '
        'lblDate
        '
        Me.lblDate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.HyperLink = Nothing
        Me.lblDate.Location = CType(resources.GetObject("lblDate.Location"), System.Drawing.PointF)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.SizeF(2.0625!, 0.1875!)
        Me.lblDate.Text = ""
        '
        'Line1
        '
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.0625!
        Me.Line1.X2 = 6.458333!
        Me.Line1.Y1 = 0.40625!
        Me.Line1.Y2 = 0.40625!
        '
        'Line2
        '
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 0.0625!
        Me.Line2.X2 = 6.458333!
        Me.Line2.Y1 = 1.5!
        Me.Line2.Y2 = 1.5!
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(2.0625!, 0.1875!)
        Me.Label1.Text = "*** NEW TRANSMITTAL CREATED ***"
        '
        'lblTS3
        '
        Me.lblTS3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTS3.HyperLink = Nothing
        Me.lblTS3.Location = CType(resources.GetObject("lblTS3.Location"), System.Drawing.PointF)
        Me.lblTS3.Name = "lblTS3"
        Me.lblTS3.Size = New System.Drawing.SizeF(6.375!, 0.1875!)
        Me.lblTS3.Text = ""
        '
        'lblTS2
        '
        Me.lblTS2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTS2.HyperLink = Nothing
        Me.lblTS2.Location = CType(resources.GetObject("lblTS2.Location"), System.Drawing.PointF)
        Me.lblTS2.Name = "lblTS2"
        Me.lblTS2.Size = New System.Drawing.SizeF(6.375!, 0.1875!)
        Me.lblTS2.Text = ""
        '
        'lblTS1
        '
        Me.lblTS1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTS1.HyperLink = Nothing
        Me.lblTS1.Location = CType(resources.GetObject("lblTS1.Location"), System.Drawing.PointF)
        Me.lblTS1.Name = "lblTS1"
        Me.lblTS1.Size = New System.Drawing.SizeF(6.375!, 0.1875!)
        Me.lblTS1.Text = ""
        '
        'lblBeforeMoved
        '
        Me.lblBeforeMoved.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBeforeMoved.HyperLink = Nothing
        Me.lblBeforeMoved.Location = CType(resources.GetObject("lblBeforeMoved.Location"), System.Drawing.PointF)
        Me.lblBeforeMoved.Name = "lblBeforeMoved"
        Me.lblBeforeMoved.Size = New System.Drawing.SizeF(6.375!, 0.1875!)
        Me.lblBeforeMoved.Text = ""
        '
        'lblMovedTo
        '
        Me.lblMovedTo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMovedTo.HyperLink = Nothing
        Me.lblMovedTo.Location = CType(resources.GetObject("lblMovedTo.Location"), System.Drawing.PointF)
        Me.lblMovedTo.Name = "lblMovedTo"
        Me.lblMovedTo.Size = New System.Drawing.SizeF(6.375!, 0.1875!)
        Me.lblMovedTo.Text = ""
        '
        'lbllblAfterMoved
        '
        Me.lbllblAfterMoved.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllblAfterMoved.HyperLink = Nothing
        Me.lbllblAfterMoved.Location = CType(resources.GetObject("lbllblAfterMoved.Location"), System.Drawing.PointF)
        Me.lbllblAfterMoved.Name = "lbllblAfterMoved"
        Me.lbllblAfterMoved.Size = New System.Drawing.SizeF(6.375!, 0.1875!)
        Me.lbllblAfterMoved.Text = ""
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(3.625!, 0.1875!)
        Me.Label2.Text = "***  END OF AUDIT TRAIL REPORT  ***"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Height = 0.01041667!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.lblBeforeMoved, Me.lblMovedTo, Me.lbllblAfterMoved, Me.Label2})
        Me.GroupFooter1.Height = 1.0625!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'rptYearEndAuditTrail
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTS3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTS2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBeforeMoved, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMovedTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbllblAfterMoved, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents ReportInfo1 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Friend WithEvents lblReportName As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblDate As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblTS3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblTS2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblTS1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblBeforeMoved As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblMovedTo As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lbllblAfterMoved As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
End Class
