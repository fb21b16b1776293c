Partial Public Class rptBatchEdit
  Inherits GrapeCity.ActiveReports.SectionReport
  
  'Required by the designer
  Private components As System.ComponentModel.IContainer
  
  'NOTE: The following procedure is required by the designer
  'It can be modified using the designer.  Do not modify it
  'using the code editor.

  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptBatchEdit))
    Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
    Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.lblInstitution = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.lblRID = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.lblDate = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.lblTime = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.ReportInfo1 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
    Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
    Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.lblTsV = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.lblTsQ = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.lblLARV = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.lblLarQ = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.lblTotalLar = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.lblTotalVremain = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
    Me.lblTsS = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.lblLARS = New GrapeCity.ActiveReports.SectionReportModel.Label()
    CType(Me.lblInstitution,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.lblRID,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.Label5,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.Label6,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.Label1,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.lblDate,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.Label3,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.lblTime,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.ReportInfo1,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.Label2,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.Label4,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.Label7,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.lblTsV,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.lblTsQ,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.Label10,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.Label8,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.Label9,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.lblLARV,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.lblLarQ,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.Label13,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.Label11,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.lblTotalLar,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.lblTotalVremain,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.Label15,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.lblTsS,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.Label14,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.Label12,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.lblLARS,System.ComponentModel.ISupportInitialize).BeginInit
    Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line1, Me.lblInstitution, Me.lblRID, Me.Label5, Me.Label6, Me.Label1, Me.lblDate, Me.Label3, Me.lblTime, Me.ReportInfo1})
    Me.PageHeader1.Height = 0.90625!
    Me.PageHeader1.Name = "PageHeader1"
    '
    'Line1
    '
    Me.Line1.LineWeight = 1.0!
    Me.Line1.Name = "Line1"
    Me.Line1.X1 = 0.1875!
    Me.Line1.X2 = 6.5625!
    Me.Line1.Y1 = 0.875!
    Me.Line1.Y2 = 0.875!
    '
    'lblInstitution
    '
    Me.lblInstitution.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.lblInstitution.HyperLink = Nothing
    Me.lblInstitution.Location = CType(resources.GetObject("lblInstitution.Location"),System.Drawing.PointF)
    Me.lblInstitution.Name = "lblInstitution"
    Me.lblInstitution.Size = New System.Drawing.SizeF(6.375!, 0.1875!)
    Me.lblInstitution.Text = "Institution"
    '
    'lblRID
    '
    Me.lblRID.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.lblRID.HyperLink = Nothing
    Me.lblRID.Location = CType(resources.GetObject("lblRID.Location"),System.Drawing.PointF)
    Me.lblRID.Name = "lblRID"
    Me.lblRID.Size = New System.Drawing.SizeF(2.0625!, 0.1875!)
    Me.lblRID.Text = "RID"
    '
    'Label5
    '
    Me.Label5.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
    Me.Label5.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label5.HyperLink = Nothing
    Me.Label5.Location = CType(resources.GetObject("Label5.Location"),System.Drawing.PointF)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.SizeF(2.75!, 0.1875!)
    Me.Label5.Text = "BATCH EDIT STATUS REPORT"
    '
    'Label6
    '
    Me.Label6.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
    Me.Label6.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label6.HyperLink = Nothing
    Me.Label6.Location = CType(resources.GetObject("Label6.Location"),System.Drawing.PointF)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.SizeF(2.75!, 0.1875!)
    Me.Label6.Text = "HOME MORTGAGE DISCLOSURE ACT"
    '
    'Label1
    '
    Me.Label1.Font = New System.Drawing.Font("Times New Roman", 8.0!)
    Me.Label1.HyperLink = Nothing
    Me.Label1.Location = CType(resources.GetObject("Label1.Location"),System.Drawing.PointF)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.SizeF(0.375!, 0.1875!)
    Me.Label1.Text = "Date:"
    '
    'lblDate
    '
    Me.lblDate.Font = New System.Drawing.Font("Times New Roman", 8.0!)
    Me.lblDate.HyperLink = Nothing
    Me.lblDate.Location = CType(resources.GetObject("lblDate.Location"),System.Drawing.PointF)
    Me.lblDate.Name = "lblDate"
    Me.lblDate.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
    Me.lblDate.Text = ""
    '
    'Label3
    '
    Me.Label3.Font = New System.Drawing.Font("Times New Roman", 8.0!)
    Me.Label3.HyperLink = Nothing
    Me.Label3.Location = CType(resources.GetObject("Label3.Location"),System.Drawing.PointF)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.SizeF(0.375!, 0.1875!)
    Me.Label3.Text = "Time:"
    '
    'lblTime
    '
    Me.lblTime.Font = New System.Drawing.Font("Times New Roman", 8.0!)
    Me.lblTime.HyperLink = Nothing
    Me.lblTime.Location = CType(resources.GetObject("lblTime.Location"),System.Drawing.PointF)
    Me.lblTime.Name = "lblTime"
    Me.lblTime.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
    Me.lblTime.Text = ""
    '
    'ReportInfo1
    '
    Me.ReportInfo1.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
    Me.ReportInfo1.Font = New System.Drawing.Font("Times New Roman", 8.0!)
    Me.ReportInfo1.FormatString = "Page {PageNumber} of {PageCount}"
    Me.ReportInfo1.Location = CType(resources.GetObject("ReportInfo1.Location"),System.Drawing.PointF)
    Me.ReportInfo1.Name = "ReportInfo1"
    Me.ReportInfo1.Size = New System.Drawing.SizeF(1.0625!, 0.1875!)
    Me.ReportInfo1.WrapMode = GrapeCity.ActiveReports.Document.Section.WrapMode.WordWrap
    '
    'Detail1
    '
    Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label2, Me.Label4, Me.Label7, Me.lblTsV, Me.lblTsQ, Me.Label10, Me.Label8, Me.Label9, Me.lblLARV, Me.lblLarQ, Me.Label13, Me.Label11, Me.lblTotalLar, Me.lblTotalVremain, Me.Label15, Me.lblTsS, Me.Label14, Me.Label12, Me.lblLARS})
    Me.Detail1.Height = 3.104167!
    Me.Detail1.Name = "Detail1"
    '
    'Label2
    '
    Me.Label2.Font = New System.Drawing.Font("Arial", 10.0!)
    Me.Label2.HyperLink = Nothing
    Me.Label2.Location = CType(resources.GetObject("Label2.Location"),System.Drawing.PointF)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
    Me.Label2.Text = "Edit Results:"
    '
    'Label4
    '
    Me.Label4.Font = New System.Drawing.Font("Arial", 10.0!)
    Me.Label4.HyperLink = Nothing
    Me.Label4.Location = CType(resources.GetObject("Label4.Location"),System.Drawing.PointF)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
    Me.Label4.Text = "Transmittal"
    '
    'Label7
    '
    Me.Label7.Font = New System.Drawing.Font("Arial", 10.0!)
    Me.Label7.HyperLink = Nothing
    Me.Label7.Location = CType(resources.GetObject("Label7.Location"),System.Drawing.PointF)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.SizeF(1.4375!, 0.1875!)
    Me.Label7.Text = "Validity Errors ..........."
    '
    'lblTsV
    '
    Me.lblTsV.Font = New System.Drawing.Font("Arial", 10.0!)
    Me.lblTsV.HyperLink = Nothing
    Me.lblTsV.Location = CType(resources.GetObject("lblTsV.Location"),System.Drawing.PointF)
    Me.lblTsV.Name = "lblTsV"
    Me.lblTsV.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
    Me.lblTsV.Text = ""
    '
    'lblTsQ
    '
    Me.lblTsQ.Font = New System.Drawing.Font("Arial", 10.0!)
    Me.lblTsQ.HyperLink = Nothing
    Me.lblTsQ.Location = CType(resources.GetObject("lblTsQ.Location"),System.Drawing.PointF)
    Me.lblTsQ.Name = "lblTsQ"
    Me.lblTsQ.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
    Me.lblTsQ.Text = ""
    '
    'Label10
    '
    Me.Label10.Font = New System.Drawing.Font("Arial", 10.0!)
    Me.Label10.HyperLink = Nothing
    Me.Label10.Location = CType(resources.GetObject("Label10.Location"),System.Drawing.PointF)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.SizeF(1.4375!, 0.1875!)
    Me.Label10.Text = "Quality Edits .........."
    '
    'Label8
    '
    Me.Label8.Font = New System.Drawing.Font("Arial", 10.0!)
    Me.Label8.HyperLink = Nothing
    Me.Label8.Location = CType(resources.GetObject("Label8.Location"),System.Drawing.PointF)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
    Me.Label8.Text = "LARs"
    '
    'Label9
    '
    Me.Label9.Font = New System.Drawing.Font("Arial", 10.0!)
    Me.Label9.HyperLink = Nothing
    Me.Label9.Location = CType(resources.GetObject("Label9.Location"),System.Drawing.PointF)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.SizeF(1.4375!, 0.1875!)
    Me.Label9.Text = "Validity Errors ..........."
    '
    'lblLARV
    '
    Me.lblLARV.Font = New System.Drawing.Font("Arial", 10.0!)
    Me.lblLARV.HyperLink = Nothing
    Me.lblLARV.Location = CType(resources.GetObject("lblLARV.Location"),System.Drawing.PointF)
    Me.lblLARV.Name = "lblLARV"
    Me.lblLARV.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
    Me.lblLARV.Text = ""
    '
    'lblLarQ
    '
    Me.lblLarQ.Font = New System.Drawing.Font("Arial", 10.0!)
    Me.lblLarQ.HyperLink = Nothing
    Me.lblLarQ.Location = CType(resources.GetObject("lblLarQ.Location"),System.Drawing.PointF)
    Me.lblLarQ.Name = "lblLarQ"
    Me.lblLarQ.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
    Me.lblLarQ.Text = ""
    '
    'Label13
    '
    Me.Label13.Font = New System.Drawing.Font("Arial", 10.0!)
    Me.Label13.HyperLink = Nothing
    Me.Label13.Location = CType(resources.GetObject("Label13.Location"),System.Drawing.PointF)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.SizeF(1.4375!, 0.1875!)
    Me.Label13.Text = "Quality Edits .........."
    '
    'Label11
    '
    Me.Label11.Font = New System.Drawing.Font("Arial", 10.0!)
    Me.Label11.HyperLink = Nothing
    Me.Label11.Location = CType(resources.GetObject("Label11.Location"),System.Drawing.PointF)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.SizeF(2.4375!, 0.1875!)
    Me.Label11.Text = "Total LAR records on database ........."
    '
    'lblTotalLar
    '
    Me.lblTotalLar.Font = New System.Drawing.Font("Arial", 10.0!)
    Me.lblTotalLar.HyperLink = Nothing
    Me.lblTotalLar.Location = CType(resources.GetObject("lblTotalLar.Location"),System.Drawing.PointF)
    Me.lblTotalLar.Name = "lblTotalLar"
    Me.lblTotalLar.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
    Me.lblTotalLar.Text = ""
    '
    'lblTotalVremain
    '
    Me.lblTotalVremain.Font = New System.Drawing.Font("Arial", 10.0!)
    Me.lblTotalVremain.HyperLink = Nothing
    Me.lblTotalVremain.Location = CType(resources.GetObject("lblTotalVremain.Location"),System.Drawing.PointF)
    Me.lblTotalVremain.Name = "lblTotalVremain"
    Me.lblTotalVremain.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
    Me.lblTotalVremain.Text = ""
    '
    'Label15
    '
    Me.Label15.Font = New System.Drawing.Font("Arial", 10.0!)
    Me.Label15.HyperLink = Nothing
    Me.Label15.Location = CType(resources.GetObject("Label15.Location"),System.Drawing.PointF)
    Me.Label15.Name = "Label15"
    Me.Label15.Size = New System.Drawing.SizeF(3.1875!, 0.1875!)
    Me.Label15.Text = "LAR records with validity errors remaining ........."
    '
    'PageFooter1
    '
    Me.PageFooter1.Height = 0.03125!
    Me.PageFooter1.Name = "PageFooter1"
    '
    'lblTsS
    '
    Me.lblTsS.Font = New System.Drawing.Font("Arial", 10.0!)
    Me.lblTsS.HyperLink = Nothing
    Me.lblTsS.Location = CType(resources.GetObject("lblTsS.Location"),System.Drawing.PointF)
    Me.lblTsS.Name = "lblTsS"
    Me.lblTsS.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
    Me.lblTsS.Text = ""
    '
    'Label14
    '
    Me.Label14.Font = New System.Drawing.Font("Arial", 10.0!)
    Me.Label14.HyperLink = Nothing
    Me.Label14.Location = CType(resources.GetObject("Label14.Location"),System.Drawing.PointF)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.SizeF(1.4375!, 0.1875!)
    Me.Label14.Text = "Syntax Errors .........."
    '
    'Label12
    '
    Me.Label12.Font = New System.Drawing.Font("Arial", 10.0!)
    Me.Label12.HyperLink = Nothing
    Me.Label12.Location = CType(resources.GetObject("Label12.Location"),System.Drawing.PointF)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.SizeF(1.4375!, 0.1875!)
    Me.Label12.Text = "Syntax Errors .........."
    '
    'lblLARS
    '
    Me.lblLARS.Font = New System.Drawing.Font("Arial", 10.0!)
    Me.lblLARS.HyperLink = Nothing
    Me.lblLARS.Location = CType(resources.GetObject("lblLARS.Location"),System.Drawing.PointF)
    Me.lblLARS.Name = "lblLARS"
    Me.lblLARS.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
    Me.lblLARS.Text = ""
    '
    'rptBatchEdit
    '
    Me.PageSettings.PaperHeight = 11.0!
    Me.PageSettings.PaperWidth = 8.5!
    Me.PrintWidth = 6.6875!
    Me.Sections.Add(Me.PageHeader1)
    Me.Sections.Add(Me.Detail1)
    Me.Sections.Add(Me.PageFooter1)
    CType(Me.lblInstitution,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.lblRID,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.Label5,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.Label6,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.Label1,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.lblDate,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.Label3,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.lblTime,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.ReportInfo1,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.Label2,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.Label4,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.Label7,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.lblTsV,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.lblTsQ,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.Label10,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.Label8,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.Label9,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.lblLARV,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.lblLarQ,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.Label13,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.Label11,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.lblTotalLar,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.lblTotalVremain,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.Label15,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.lblTsS,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.Label14,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.Label12,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.lblLARS,System.ComponentModel.ISupportInitialize).EndInit
  End Sub
  Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
  Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
  Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
  Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents lblInstitution As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblRID As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblDate As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblTime As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents ReportInfo1 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
  Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblTsV As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblTsQ As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblLARV As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblLarQ As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblTotalLar As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblTotalVremain As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblTsS As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblLARS As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
