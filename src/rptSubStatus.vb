Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section

''' <summary>
''' Control locations are read from the resource file by "Name.Location" keys, so renaming a control
''' also needs its resource entry renamed.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptSubStatus
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Every control field stays Nothing until InitializeComponent runs, so it must come first.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Component overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is never assigned in InitializeComponent, so this Nothing check is what keeps
        ' Dispose from throwing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths so the report's own resources are released even when
        ' components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the report designer
    'It can be modified using the report designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptSubStatus))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblDate = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblTime = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblHeader = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblName = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblAddress = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblCityStateZip = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblYear = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblAgency = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblRID = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtInComplete = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtError = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtComplete = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtExport = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCityStateZip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAgency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInComplete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtError, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComplete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.lblDate, Me.Label3, Me.lblTime, Me.lblHeader, Me.lblName, Me.lblAddress, Me.lblCityStateZip, Me.lblYear, Me.lblAgency, Me.lblRID, Me.Label12, Me.Label13, Me.Label14, Me.Line1})
        Me.PageHeader1.Height = 1.510417!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(0.375!, 0.1875!)
        Me.Label1.Text = "Date:"
        '
        'lblDate
        '
        Me.lblDate.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblDate.HyperLink = Nothing
        Me.lblDate.Location = CType(resources.GetObject("lblDate.Location"), System.Drawing.PointF)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblDate.Text = ""
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(0.375!, 0.1875!)
        Me.Label3.Text = "Time:"
        '
        'lblTime
        '
        Me.lblTime.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblTime.HyperLink = Nothing
        Me.lblTime.Location = CType(resources.GetObject("lblTime.Location"), System.Drawing.PointF)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblTime.Text = ""
        '
        'lblHeader
        '
        Me.lblHeader.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.lblHeader.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblHeader.HyperLink = Nothing
        Me.lblHeader.Location = CType(resources.GetObject("lblHeader.Location"), System.Drawing.PointF)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.SizeF(3.0!, 0.8125!)
        Me.lblHeader.Text = ""
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblName.HyperLink = Nothing
        Me.lblName.Location = CType(resources.GetObject("lblName.Location"), System.Drawing.PointF)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.SizeF(4.125!, 0.1875!)
        Me.lblName.Text = ""
        '
        'lblAddress
        '
        Me.lblAddress.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblAddress.HyperLink = Nothing
        Me.lblAddress.Location = CType(resources.GetObject("lblAddress.Location"), System.Drawing.PointF)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.SizeF(4.125!, 0.1875!)
        Me.lblAddress.Text = ""
        '
        'lblCityStateZip
        '
        Me.lblCityStateZip.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblCityStateZip.HyperLink = Nothing
        Me.lblCityStateZip.Location = CType(resources.GetObject("lblCityStateZip.Location"), System.Drawing.PointF)
        Me.lblCityStateZip.Name = "lblCityStateZip"
        Me.lblCityStateZip.Size = New System.Drawing.SizeF(4.125!, 0.1875!)
        Me.lblCityStateZip.Text = ""
        '
        'lblYear
        '
        Me.lblYear.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblYear.HyperLink = Nothing
        Me.lblYear.Location = CType(resources.GetObject("lblYear.Location"), System.Drawing.PointF)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblYear.Text = ""
        '
        'lblAgency
        '
        Me.lblAgency.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblAgency.HyperLink = Nothing
        Me.lblAgency.Location = CType(resources.GetObject("lblAgency.Location"), System.Drawing.PointF)
        Me.lblAgency.Name = "lblAgency"
        Me.lblAgency.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblAgency.Text = ""
        '
        'lblRID
        '
        Me.lblRID.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblRID.HyperLink = Nothing
        Me.lblRID.Location = CType(resources.GetObject("lblRID.Location"), System.Drawing.PointF)
        Me.lblRID.Name = "lblRID"
        Me.lblRID.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.lblRID.Text = ""
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label12.HyperLink = Nothing
        Me.Label12.Location = CType(resources.GetObject("Label12.Location"), System.Drawing.PointF)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.Label12.Text = "Respondent ID:"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label13.HyperLink = Nothing
        Me.Label13.Location = CType(resources.GetObject("Label13.Location"), System.Drawing.PointF)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.Label13.Text = "Agency:"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label14.HyperLink = Nothing
        Me.Label14.Location = CType(resources.GetObject("Label14.Location"), System.Drawing.PointF)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.SizeF(0.6875!, 0.1875!)
        Me.Label14.Text = "Activity Year:"
        '
        'Line1
        '
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.0208334!
        Me.Line1.X2 = 7.364583!
        Me.Line1.Y1 = 1.5!
        Me.Line1.Y2 = 1.5!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label15, Me.Label16, Me.Label17, Me.Label18, Me.Label19, Me.txtInComplete, Me.txtError, Me.txtComplete, Me.txtExport, Me.txtTotal, Me.Line2})
        Me.Detail1.Height = 2.572917!
        Me.Detail1.Name = "Detail1"
        '
        'Label15
        '
        Me.Label15.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.HyperLink = Nothing
        Me.Label15.Location = CType(resources.GetObject("Label15.Location"), System.Drawing.PointF)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.Label15.Text = "Incomplete:"
        '
        'Label16
        '
        Me.Label16.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.HyperLink = Nothing
        Me.Label16.Location = CType(resources.GetObject("Label16.Location"), System.Drawing.PointF)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.Label16.Text = "Error(s):"
        '
        'Label17
        '
        Me.Label17.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.Label17.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.HyperLink = Nothing
        Me.Label17.Location = CType(resources.GetObject("Label17.Location"), System.Drawing.PointF)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.Label17.Text = "Complete:"
        '
        'Label18
        '
        Me.Label18.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.Label18.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.HyperLink = Nothing
        Me.Label18.Location = CType(resources.GetObject("Label18.Location"), System.Drawing.PointF)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.Label18.Text = "Exported:"
        '
        'Label19
        '
        Me.Label19.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.Label19.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.HyperLink = Nothing
        Me.Label19.Location = CType(resources.GetObject("Label19.Location"), System.Drawing.PointF)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.Label19.Text = "Total:"
        '
        'txtInComplete
        '
        Me.txtInComplete.DistinctField = Nothing
        Me.txtInComplete.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInComplete.Location = CType(resources.GetObject("txtInComplete.Location"), System.Drawing.PointF)
        Me.txtInComplete.Name = "txtInComplete"
        Me.txtInComplete.OutputFormat = Nothing
        Me.txtInComplete.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.txtInComplete.Text = Nothing
        '
        'txtError
        '
        Me.txtError.DistinctField = Nothing
        Me.txtError.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtError.Location = CType(resources.GetObject("txtError.Location"), System.Drawing.PointF)
        Me.txtError.Name = "txtError"
        Me.txtError.OutputFormat = Nothing
        Me.txtError.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.txtError.Text = Nothing
        '
        'txtComplete
        '
        Me.txtComplete.DistinctField = Nothing
        Me.txtComplete.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComplete.Location = CType(resources.GetObject("txtComplete.Location"), System.Drawing.PointF)
        Me.txtComplete.Name = "txtComplete"
        Me.txtComplete.OutputFormat = Nothing
        Me.txtComplete.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.txtComplete.Text = Nothing
        '
        'txtExport
        '
        Me.txtExport.DistinctField = Nothing
        Me.txtExport.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExport.Location = CType(resources.GetObject("txtExport.Location"), System.Drawing.PointF)
        Me.txtExport.Name = "txtExport"
        Me.txtExport.OutputFormat = Nothing
        Me.txtExport.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.txtExport.Text = Nothing
        '
        'txtTotal
        '
        Me.txtTotal.DistinctField = Nothing
        Me.txtTotal.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal.Location = CType(resources.GetObject("txtTotal.Location"), System.Drawing.PointF)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.OutputFormat = Nothing
        Me.txtTotal.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.txtTotal.Text = Nothing
        '
        'Line2
        '
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 2.010417!
        Me.Line2.X2 = 4.4375!
        Me.Line2.Y1 = 1.333333!
        Me.Line2.Y2 = 1.333333!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label20})
        Me.PageFooter1.Height = 0.25!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.HyperLink = Nothing
        Me.Label20.Location = CType(resources.GetObject("Label20.Location"), System.Drawing.PointF)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.SizeF(2.25!, 0.1875!)
        Me.Label20.Text = "*** End of Report"
        '
        'rptSubStatus
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCityStateZip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAgency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInComplete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtError, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComplete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    ''' <summary>
    ''' WithEvents is required for the Handles clause on PageHeader1_Format.
    ''' </summary>
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    ''' <summary>
    ''' Detail1 is 2.572917 inches tall and holds five bold, right-aligned captions, five text boxes
    ''' and Line2. The text boxes start with Text set to Nothing and have no data field, so their
    ''' values must be assigned from outside this class.
    ''' </summary>
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    ''' <summary>
    ''' The footer is 0.25 inches tall and holds only Label20. As a page footer it prints at the
    ''' foot of each page, not just the last one.
    ''' </summary>
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    ''' <summary>
    ''' The header labels start with empty text. Friend lets code in the same assembly set them
    ''' before the report runs.
    ''' </summary>
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblDate As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblTime As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' lblHeader is the one centered header label. It is 3.0 by 0.8125 inches, tall enough for
    ''' several lines, and its font uses character set 238 where the detail fonts use 0.
    ''' </summary>
    Friend WithEvents lblHeader As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblName As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblAddress As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblCityStateZip As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblYear As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblAgency As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblRID As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' The captions Label12 to Label14 have fixed text, and their widths of 0.75, 0.625 and 0.6875
    ''' inches are sized to that text.
    ''' </summary>
    Friend WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Line1 runs from X 0.0208334 to 7.364583 at Y 1.5. That places a rule just above the header's
    ''' 1.510417 bottom edge, across nearly the full 8.5 inch page width.
    ''' </summary>
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' The five text boxes share one 0.75 by 0.1875 size and a regular 8.25 point font, unlike
    ''' their bold captions.
    ''' </summary>
    Friend WithEvents txtInComplete As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtError As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtComplete As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtExport As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Line2 spans 2.010417 to 4.4375, about 2.43 inches, at Y 1.333333 inside the detail section.
    ''' </summary>
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label

    ''' <summary>
    ''' ActiveReports raises this each time the page header is formatted. With an empty body, the
    ''' header prints the labels exactly as they were set before the run.
    ''' </summary>
    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format

    End Sub
End Class
