<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptLoanScreenPrint
    Inherits GrapeCity.ActiveReports.SectionReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents dateInfo As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtRID As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtYear As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtLoanNumber As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtLoanAmount As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtActionTaken As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtActionDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtMSAMD As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtState As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtCounty As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtTract As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtMSAlbl As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtStateLbl As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtCountyLbl As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtTractLbl As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtLoanDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtLoanType As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtPropertyType As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label22 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label21 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtLoanPurpose As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label23 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtOccupancy As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtPreapproval As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtAppRace2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAppRace3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAppRace4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAppRace5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label29 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label30 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label31 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label32 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label33 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtCoAppRace1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtCoAppRace2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtCoAppRace3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtCoAppRace4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtCoAppRace5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label34 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label35 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label36 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtAppSex As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtCoAppSex As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtGrossAnnInc As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label37 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label38 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label39 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label40 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtAppEth As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtCoAppEth As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label41 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label42 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtAppRace1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPurchaserType As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtDenialReason1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtDenialReason2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtDenialReason3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label43 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtRateSpread As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtHoepaStatus As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtLienStatus As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label44 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtAgency As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label45 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtStatus As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private _reportType As String
    Public WriteOnly Property ReportType() As String
        Set(ByVal value As String)
            _reportType = value
        End Set
    End Property

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptLoanScreenPrint))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.dateInfo = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtRID = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtYear = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtLoanNumber = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtLoanAmount = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtActionTaken = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtActionDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtMSAMD = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtState = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtCounty = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtTract = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtMSAlbl = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtStateLbl = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtCountyLbl = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtTractLbl = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtLoanDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtLoanType = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtPropertyType = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label22 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label21 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtLoanPurpose = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label23 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtOccupancy = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtPreapproval = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label28 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtAppRace2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAppRace3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAppRace4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAppRace5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label29 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label30 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label31 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label32 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label33 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtCoAppRace1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtCoAppRace2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtCoAppRace3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtCoAppRace4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtCoAppRace5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label34 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label35 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label36 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtAppSex = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtCoAppSex = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtGrossAnnInc = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label37 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label38 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label39 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label40 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtAppEth = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtCoAppEth = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label41 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label42 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtAppRace1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtPurchaserType = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtDenialReason1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtDenialReason2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtDenialReason3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label43 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtRateSpread = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtHoepaStatus = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtLienStatus = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label44 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtAgency = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label45 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtStatus = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLoanNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLoanAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActionTaken, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActionDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMSAMD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtState, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCounty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTract, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMSAlbl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStateLbl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCountyLbl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTractLbl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLoanDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLoanType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPropertyType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLoanPurpose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOccupancy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPreapproval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAppRace2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAppRace3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAppRace4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAppRace5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCoAppRace1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCoAppRace2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCoAppRace3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCoAppRace4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCoAppRace5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAppSex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCoAppSex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrossAnnInc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAppEth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCoAppEth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAppRace1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPurchaserType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDenialReason1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDenialReason2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDenialReason3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRateSpread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHoepaStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLienStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAgency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.Label2, Me.dateInfo})
        Me.PageHeader1.Height = 0.7187499!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(1.96875!, 0.1979167!)
        Me.Label1.Text = "HMDA Data Entry System"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(3.25!, 0.1875!)
        Me.Label2.Text = "Loan/Application Register Screen Print"
        '
        'dateInfo
        '
        Me.dateInfo.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.dateInfo.FormatString = "{RunDateTime:M/d/yyyy h:mm tt}"
        Me.dateInfo.Location = CType(resources.GetObject("dateInfo.Location"), System.Drawing.PointF)
        Me.dateInfo.Name = "dateInfo"
        Me.dateInfo.Size = New System.Drawing.SizeF(2.0!, 0.1875!)
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label4, Me.Label7, Me.Label9, Me.Label10, Me.Label11, Me.Label12, Me.Label14, Me.Label16, Me.Label17, Me.txtRID, Me.txtYear, Me.txtLoanNumber, Me.txtLoanAmount, Me.txtActionTaken, Me.txtActionDate, Me.txtMSAMD, Me.txtState, Me.txtCounty, Me.txtTract, Me.txtMSAlbl, Me.txtStateLbl, Me.txtCountyLbl, Me.txtTractLbl, Me.Label3, Me.txtLoanDate, Me.Label13, Me.txtLoanType, Me.Label18, Me.txtPropertyType, Me.Label22, Me.Label21, Me.txtLoanPurpose, Me.Label23, Me.txtOccupancy, Me.Label25, Me.txtPreapproval, Me.Label26, Me.Label27, Me.Label28, Me.txtAppRace2, Me.txtAppRace3, Me.txtAppRace4, Me.txtAppRace5, Me.Label29, Me.Label30, Me.Label31, Me.Label32, Me.Label33, Me.txtCoAppRace1, Me.txtCoAppRace2, Me.txtCoAppRace3, Me.txtCoAppRace4, Me.txtCoAppRace5, Me.Label34, Me.Label35, Me.Label36, Me.txtAppSex, Me.txtCoAppSex, Me.txtGrossAnnInc, Me.Label15, Me.Label37, Me.Label38, Me.Label39, Me.Label40, Me.txtAppEth, Me.txtCoAppEth, Me.Label41, Me.Label42, Me.txtAppRace1, Me.txtPurchaserType, Me.txtDenialReason1, Me.txtDenialReason2, Me.txtDenialReason3, Me.Label19, Me.Label20, Me.Label43, Me.txtRateSpread, Me.txtHoepaStatus, Me.txtLienStatus, Me.Label24, Me.Label44, Me.txtAgency, Me.txtName, Me.Label45, Me.Label5, Me.txtStatus})
        Me.Detail1.Height = 8.364584!
        Me.Detail1.Name = "Detail1"
        '
        'Label4
        '
        Me.Label4.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.HyperLink = Nothing
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        Me.Label4.Text = "Respondent ID:"
        '
        'Label7
        '
        Me.Label7.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7.HyperLink = Nothing
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.PointF)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        Me.Label7.Text = "Name:"
        '
        'Label9
        '
        Me.Label9.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.HyperLink = Nothing
        Me.Label9.Location = CType(resources.GetObject("Label9.Location"), System.Drawing.PointF)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        Me.Label9.Text = "Loan Number:"
        '
        'Label10
        '
        Me.Label10.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.HyperLink = Nothing
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.PointF)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        Me.Label10.Text = "Loan Amount:"
        '
        'Label11
        '
        Me.Label11.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label11.HyperLink = Nothing
        Me.Label11.Location = CType(resources.GetObject("Label11.Location"), System.Drawing.PointF)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.Label11.Text = "Action Taken Type:"
        '
        'Label12
        '
        Me.Label12.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.HyperLink = Nothing
        Me.Label12.Location = CType(resources.GetObject("Label12.Location"), System.Drawing.PointF)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.Label12.Text = "Action Taken Date:"
        '
        'Label14
        '
        Me.Label14.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label14.HyperLink = Nothing
        Me.Label14.Location = CType(resources.GetObject("Label14.Location"), System.Drawing.PointF)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.SizeF(1.13!, 0.1875!)
        Me.Label14.Text = "MSA/MD:"
        '
        'Label16
        '
        Me.Label16.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.HyperLink = Nothing
        Me.Label16.Location = CType(resources.GetObject("Label16.Location"), System.Drawing.PointF)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.SizeF(1.13!, 0.1875!)
        Me.Label16.Text = "County:"
        '
        'Label17
        '
        Me.Label17.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label17.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label17.HyperLink = Nothing
        Me.Label17.Location = CType(resources.GetObject("Label17.Location"), System.Drawing.PointF)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.SizeF(1.13!, 0.1875!)
        Me.Label17.Text = "Tract:"
        '
        'txtRID
        '
        Me.txtRID.DistinctField = Nothing
        Me.txtRID.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtRID.Location = CType(resources.GetObject("txtRID.Location"), System.Drawing.PointF)
        Me.txtRID.Name = "txtRID"
        Me.txtRID.OutputFormat = Nothing
        Me.txtRID.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtRID.Text = "TextBox1"
        '
        'txtYear
        '
        Me.txtYear.DistinctField = Nothing
        Me.txtYear.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtYear.Location = CType(resources.GetObject("txtYear.Location"), System.Drawing.PointF)
        Me.txtYear.Name = "txtYear"
        Me.txtYear.OutputFormat = Nothing
        Me.txtYear.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtYear.Text = "TextBox1"
        '
        'txtLoanNumber
        '
        Me.txtLoanNumber.DistinctField = Nothing
        Me.txtLoanNumber.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtLoanNumber.Location = CType(resources.GetObject("txtLoanNumber.Location"), System.Drawing.PointF)
        Me.txtLoanNumber.Name = "txtLoanNumber"
        Me.txtLoanNumber.OutputFormat = Nothing
        Me.txtLoanNumber.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtLoanNumber.Text = "TextBox1"
        '
        'txtLoanAmount
        '
        Me.txtLoanAmount.DistinctField = Nothing
        Me.txtLoanAmount.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtLoanAmount.Location = CType(resources.GetObject("txtLoanAmount.Location"), System.Drawing.PointF)
        Me.txtLoanAmount.Name = "txtLoanAmount"
        Me.txtLoanAmount.OutputFormat = Nothing
        Me.txtLoanAmount.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtLoanAmount.Text = "TextBox1"
        '
        'txtActionTaken
        '
        Me.txtActionTaken.DistinctField = Nothing
        Me.txtActionTaken.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtActionTaken.Location = CType(resources.GetObject("txtActionTaken.Location"), System.Drawing.PointF)
        Me.txtActionTaken.Name = "txtActionTaken"
        Me.txtActionTaken.OutputFormat = Nothing
        Me.txtActionTaken.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtActionTaken.Text = "TextBox1"
        '
        'txtActionDate
        '
        Me.txtActionDate.DistinctField = Nothing
        Me.txtActionDate.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtActionDate.Location = CType(resources.GetObject("txtActionDate.Location"), System.Drawing.PointF)
        Me.txtActionDate.Name = "txtActionDate"
        Me.txtActionDate.OutputFormat = Nothing
        Me.txtActionDate.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtActionDate.Text = "TextBox1"
        '
        'txtMSAMD
        '
        Me.txtMSAMD.DistinctField = Nothing
        Me.txtMSAMD.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtMSAMD.Location = CType(resources.GetObject("txtMSAMD.Location"), System.Drawing.PointF)
        Me.txtMSAMD.Name = "txtMSAMD"
        Me.txtMSAMD.OutputFormat = Nothing
        Me.txtMSAMD.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.txtMSAMD.Text = "TextBox1"
        '
        'txtState
        '
        Me.txtState.DistinctField = Nothing
        Me.txtState.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtState.Location = CType(resources.GetObject("txtState.Location"), System.Drawing.PointF)
        Me.txtState.Name = "txtState"
        Me.txtState.OutputFormat = Nothing
        Me.txtState.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.txtState.Text = "TextBox1"
        '
        'txtCounty
        '
        Me.txtCounty.DistinctField = Nothing
        Me.txtCounty.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtCounty.Location = CType(resources.GetObject("txtCounty.Location"), System.Drawing.PointF)
        Me.txtCounty.Name = "txtCounty"
        Me.txtCounty.OutputFormat = Nothing
        Me.txtCounty.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.txtCounty.Text = "TextBox1"
        '
        'txtTract
        '
        Me.txtTract.DistinctField = Nothing
        Me.txtTract.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtTract.Location = CType(resources.GetObject("txtTract.Location"), System.Drawing.PointF)
        Me.txtTract.Name = "txtTract"
        Me.txtTract.OutputFormat = Nothing
        Me.txtTract.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.txtTract.Text = "TextBox1"
        '
        'txtMSAlbl
        '
        Me.txtMSAlbl.DistinctField = Nothing
        Me.txtMSAlbl.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtMSAlbl.Location = CType(resources.GetObject("txtMSAlbl.Location"), System.Drawing.PointF)
        Me.txtMSAlbl.Name = "txtMSAlbl"
        Me.txtMSAlbl.OutputFormat = Nothing
        Me.txtMSAlbl.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtMSAlbl.Text = "TextBox16"
        '
        'txtStateLbl
        '
        Me.txtStateLbl.DistinctField = Nothing
        Me.txtStateLbl.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtStateLbl.Location = CType(resources.GetObject("txtStateLbl.Location"), System.Drawing.PointF)
        Me.txtStateLbl.Name = "txtStateLbl"
        Me.txtStateLbl.OutputFormat = Nothing
        Me.txtStateLbl.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtStateLbl.Text = "TextBox16"
        '
        'txtCountyLbl
        '
        Me.txtCountyLbl.DistinctField = Nothing
        Me.txtCountyLbl.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtCountyLbl.Location = CType(resources.GetObject("txtCountyLbl.Location"), System.Drawing.PointF)
        Me.txtCountyLbl.Name = "txtCountyLbl"
        Me.txtCountyLbl.OutputFormat = Nothing
        Me.txtCountyLbl.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtCountyLbl.Text = "TextBox16"
        '
        'txtTractLbl
        '
        Me.txtTractLbl.DistinctField = Nothing
        Me.txtTractLbl.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtTractLbl.Location = CType(resources.GetObject("txtTractLbl.Location"), System.Drawing.PointF)
        Me.txtTractLbl.Name = "txtTractLbl"
        Me.txtTractLbl.OutputFormat = Nothing
        Me.txtTractLbl.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtTractLbl.Text = "TextBox16"
        '
        'Label3
        '
        Me.Label3.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        Me.Label3.Text = "Application Date:"
        '
        'txtLoanDate
        '
        Me.txtLoanDate.DistinctField = Nothing
        Me.txtLoanDate.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtLoanDate.Location = CType(resources.GetObject("txtLoanDate.Location"), System.Drawing.PointF)
        Me.txtLoanDate.Name = "txtLoanDate"
        Me.txtLoanDate.OutputFormat = Nothing
        Me.txtLoanDate.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtLoanDate.Text = "TextBox1"
        '
        'Label13
        '
        Me.Label13.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label13.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.HyperLink = Nothing
        Me.Label13.Location = CType(resources.GetObject("Label13.Location"), System.Drawing.PointF)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        Me.Label13.Text = "Loan Type:"
        '
        'txtLoanType
        '
        Me.txtLoanType.DistinctField = Nothing
        Me.txtLoanType.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtLoanType.Location = CType(resources.GetObject("txtLoanType.Location"), System.Drawing.PointF)
        Me.txtLoanType.Name = "txtLoanType"
        Me.txtLoanType.OutputFormat = Nothing
        Me.txtLoanType.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtLoanType.Text = "TextBox1"
        '
        'Label18
        '
        Me.Label18.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label18.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label18.HyperLink = Nothing
        Me.Label18.Location = CType(resources.GetObject("Label18.Location"), System.Drawing.PointF)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        Me.Label18.Text = "Property Type:"
        '
        'txtPropertyType
        '
        Me.txtPropertyType.DistinctField = Nothing
        Me.txtPropertyType.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtPropertyType.Location = CType(resources.GetObject("txtPropertyType.Location"), System.Drawing.PointF)
        Me.txtPropertyType.Name = "txtPropertyType"
        Me.txtPropertyType.OutputFormat = Nothing
        Me.txtPropertyType.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtPropertyType.Text = "TextBox1"
        '
        'Label22
        '
        Me.Label22.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label22.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label22.HyperLink = Nothing
        Me.Label22.Location = CType(resources.GetObject("Label22.Location"), System.Drawing.PointF)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.SizeF(1.13!, 0.1875!)
        Me.Label22.Text = "State:"
        '
        'Label21
        '
        Me.Label21.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label21.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label21.HyperLink = Nothing
        Me.Label21.Location = CType(resources.GetObject("Label21.Location"), System.Drawing.PointF)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        Me.Label21.Text = "Loan Purpose:"
        '
        'txtLoanPurpose
        '
        Me.txtLoanPurpose.DistinctField = Nothing
        Me.txtLoanPurpose.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtLoanPurpose.Location = CType(resources.GetObject("txtLoanPurpose.Location"), System.Drawing.PointF)
        Me.txtLoanPurpose.Name = "txtLoanPurpose"
        Me.txtLoanPurpose.OutputFormat = Nothing
        Me.txtLoanPurpose.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtLoanPurpose.Text = "TextBox1"
        '
        'Label23
        '
        Me.Label23.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label23.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label23.HyperLink = Nothing
        Me.Label23.Location = CType(resources.GetObject("Label23.Location"), System.Drawing.PointF)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        Me.Label23.Text = "Occupancy:"
        '
        'txtOccupancy
        '
        Me.txtOccupancy.DistinctField = Nothing
        Me.txtOccupancy.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtOccupancy.Location = CType(resources.GetObject("txtOccupancy.Location"), System.Drawing.PointF)
        Me.txtOccupancy.Name = "txtOccupancy"
        Me.txtOccupancy.OutputFormat = Nothing
        Me.txtOccupancy.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtOccupancy.Text = "TextBox1"
        '
        'Label25
        '
        Me.Label25.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label25.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label25.HyperLink = Nothing
        Me.Label25.Location = CType(resources.GetObject("Label25.Location"), System.Drawing.PointF)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        Me.Label25.Text = "Preapproval:"
        '
        'txtPreapproval
        '
        Me.txtPreapproval.DistinctField = Nothing
        Me.txtPreapproval.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtPreapproval.Location = CType(resources.GetObject("txtPreapproval.Location"), System.Drawing.PointF)
        Me.txtPreapproval.Name = "txtPreapproval"
        Me.txtPreapproval.OutputFormat = Nothing
        Me.txtPreapproval.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtPreapproval.Text = "TextBox1"
        '
        'Label26
        '
        Me.Label26.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label26.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label26.HyperLink = Nothing
        Me.Label26.Location = CType(resources.GetObject("Label26.Location"), System.Drawing.PointF)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.Label26.Text = "Appl Race 3:"
        '
        'Label27
        '
        Me.Label27.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label27.BackColor = System.Drawing.SystemColors.Window
        Me.Label27.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label27.HyperLink = Nothing
        Me.Label27.Location = CType(resources.GetObject("Label27.Location"), System.Drawing.PointF)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.Label27.Text = "Appl Race 4:"
        '
        'Label28
        '
        Me.Label28.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label28.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label28.HyperLink = Nothing
        Me.Label28.Location = CType(resources.GetObject("Label28.Location"), System.Drawing.PointF)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.Label28.Text = "Appl Race 5:"
        '
        'txtAppRace2
        '
        Me.txtAppRace2.DistinctField = Nothing
        Me.txtAppRace2.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtAppRace2.Location = CType(resources.GetObject("txtAppRace2.Location"), System.Drawing.PointF)
        Me.txtAppRace2.Name = "txtAppRace2"
        Me.txtAppRace2.OutputFormat = Nothing
        Me.txtAppRace2.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtAppRace2.Text = "TextBox1"
        '
        'txtAppRace3
        '
        Me.txtAppRace3.DistinctField = Nothing
        Me.txtAppRace3.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtAppRace3.Location = CType(resources.GetObject("txtAppRace3.Location"), System.Drawing.PointF)
        Me.txtAppRace3.Name = "txtAppRace3"
        Me.txtAppRace3.OutputFormat = Nothing
        Me.txtAppRace3.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtAppRace3.Text = "TextBox1"
        '
        'txtAppRace4
        '
        Me.txtAppRace4.DistinctField = Nothing
        Me.txtAppRace4.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtAppRace4.Location = CType(resources.GetObject("txtAppRace4.Location"), System.Drawing.PointF)
        Me.txtAppRace4.Name = "txtAppRace4"
        Me.txtAppRace4.OutputFormat = Nothing
        Me.txtAppRace4.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtAppRace4.Text = "TextBox1"
        '
        'txtAppRace5
        '
        Me.txtAppRace5.DistinctField = Nothing
        Me.txtAppRace5.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtAppRace5.Location = CType(resources.GetObject("txtAppRace5.Location"), System.Drawing.PointF)
        Me.txtAppRace5.Name = "txtAppRace5"
        Me.txtAppRace5.OutputFormat = Nothing
        Me.txtAppRace5.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtAppRace5.Text = "TextBox1"
        '
        'Label29
        '
        Me.Label29.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label29.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label29.HyperLink = Nothing
        Me.Label29.Location = CType(resources.GetObject("Label29.Location"), System.Drawing.PointF)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.Label29.Text = "Co-App Race1:"
        '
        'Label30
        '
        Me.Label30.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label30.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label30.HyperLink = Nothing
        Me.Label30.Location = CType(resources.GetObject("Label30.Location"), System.Drawing.PointF)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.Label30.Text = "Co-App Race2:"
        '
        'Label31
        '
        Me.Label31.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label31.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label31.HyperLink = Nothing
        Me.Label31.Location = CType(resources.GetObject("Label31.Location"), System.Drawing.PointF)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.Label31.Text = "Co-App Race3:"
        '
        'Label32
        '
        Me.Label32.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label32.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label32.HyperLink = Nothing
        Me.Label32.Location = CType(resources.GetObject("Label32.Location"), System.Drawing.PointF)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.Label32.Text = "Co-App Race4:"
        '
        'Label33
        '
        Me.Label33.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label33.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label33.HyperLink = Nothing
        Me.Label33.Location = CType(resources.GetObject("Label33.Location"), System.Drawing.PointF)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.Label33.Text = "Co-App Race5:"
        '
        'txtCoAppRace1
        '
        Me.txtCoAppRace1.DistinctField = Nothing
        Me.txtCoAppRace1.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtCoAppRace1.Location = CType(resources.GetObject("txtCoAppRace1.Location"), System.Drawing.PointF)
        Me.txtCoAppRace1.Name = "txtCoAppRace1"
        Me.txtCoAppRace1.OutputFormat = Nothing
        Me.txtCoAppRace1.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtCoAppRace1.Text = "TextBox1"
        '
        'txtCoAppRace2
        '
        Me.txtCoAppRace2.DistinctField = Nothing
        Me.txtCoAppRace2.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtCoAppRace2.Location = CType(resources.GetObject("txtCoAppRace2.Location"), System.Drawing.PointF)
        Me.txtCoAppRace2.Name = "txtCoAppRace2"
        Me.txtCoAppRace2.OutputFormat = Nothing
        Me.txtCoAppRace2.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtCoAppRace2.Text = "TextBox1"
        '
        'txtCoAppRace3
        '
        Me.txtCoAppRace3.DistinctField = Nothing
        Me.txtCoAppRace3.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtCoAppRace3.Location = CType(resources.GetObject("txtCoAppRace3.Location"), System.Drawing.PointF)
        Me.txtCoAppRace3.Name = "txtCoAppRace3"
        Me.txtCoAppRace3.OutputFormat = Nothing
        Me.txtCoAppRace3.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtCoAppRace3.Text = "TextBox1"
        '
        'txtCoAppRace4
        '
        Me.txtCoAppRace4.DistinctField = Nothing
        Me.txtCoAppRace4.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtCoAppRace4.Location = CType(resources.GetObject("txtCoAppRace4.Location"), System.Drawing.PointF)
        Me.txtCoAppRace4.Name = "txtCoAppRace4"
        Me.txtCoAppRace4.OutputFormat = Nothing
        Me.txtCoAppRace4.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtCoAppRace4.Text = "TextBox1"
        '
        'txtCoAppRace5
        '
        Me.txtCoAppRace5.CanShrink = True
        Me.txtCoAppRace5.DistinctField = Nothing
        Me.txtCoAppRace5.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtCoAppRace5.Location = CType(resources.GetObject("txtCoAppRace5.Location"), System.Drawing.PointF)
        Me.txtCoAppRace5.Name = "txtCoAppRace5"
        Me.txtCoAppRace5.OutputFormat = Nothing
        Me.txtCoAppRace5.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtCoAppRace5.Text = "TextBox1"
        '
        'Label34
        '
        Me.Label34.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label34.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label34.HyperLink = Nothing
        Me.Label34.Location = CType(resources.GetObject("Label34.Location"), System.Drawing.PointF)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.Label34.Text = "Appl Sex:"
        '
        'Label35
        '
        Me.Label35.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label35.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label35.HyperLink = Nothing
        Me.Label35.Location = CType(resources.GetObject("Label35.Location"), System.Drawing.PointF)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.Label35.Text = "Co-Appl Sex:"
        '
        'Label36
        '
        Me.Label36.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label36.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label36.HyperLink = Nothing
        Me.Label36.Location = CType(resources.GetObject("Label36.Location"), System.Drawing.PointF)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.Label36.Text = "Gross Annual Income:"
        '
        'txtAppSex
        '
        Me.txtAppSex.DistinctField = Nothing
        Me.txtAppSex.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtAppSex.Location = CType(resources.GetObject("txtAppSex.Location"), System.Drawing.PointF)
        Me.txtAppSex.Name = "txtAppSex"
        Me.txtAppSex.OutputFormat = Nothing
        Me.txtAppSex.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtAppSex.Text = "TextBox1"
        '
        'txtCoAppSex
        '
        Me.txtCoAppSex.DistinctField = Nothing
        Me.txtCoAppSex.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtCoAppSex.Location = CType(resources.GetObject("txtCoAppSex.Location"), System.Drawing.PointF)
        Me.txtCoAppSex.Name = "txtCoAppSex"
        Me.txtCoAppSex.OutputFormat = Nothing
        Me.txtCoAppSex.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtCoAppSex.Text = "TextBox1"
        '
        'txtGrossAnnInc
        '
        Me.txtGrossAnnInc.DistinctField = Nothing
        Me.txtGrossAnnInc.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtGrossAnnInc.Location = CType(resources.GetObject("txtGrossAnnInc.Location"), System.Drawing.PointF)
        Me.txtGrossAnnInc.Name = "txtGrossAnnInc"
        Me.txtGrossAnnInc.OutputFormat = Nothing
        Me.txtGrossAnnInc.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtGrossAnnInc.Text = "TextBox1"
        '
        'Label15
        '
        Me.Label15.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label15.HyperLink = Nothing
        Me.Label15.Location = CType(resources.GetObject("Label15.Location"), System.Drawing.PointF)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.Label15.Text = "Purchaser Type:"
        '
        'Label37
        '
        Me.Label37.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label37.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label37.HyperLink = Nothing
        Me.Label37.Location = CType(resources.GetObject("Label37.Location"), System.Drawing.PointF)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.Label37.Text = "Denial Reason 1:"
        '
        'Label38
        '
        Me.Label38.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label38.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label38.HyperLink = Nothing
        Me.Label38.Location = CType(resources.GetObject("Label38.Location"), System.Drawing.PointF)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.Label38.Text = "Denial Reason 2:"
        '
        'Label39
        '
        Me.Label39.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label39.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label39.HyperLink = Nothing
        Me.Label39.Location = CType(resources.GetObject("Label39.Location"), System.Drawing.PointF)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.Label39.Text = "Denial Reason 3:"
        '
        'Label40
        '
        Me.Label40.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label40.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label40.HyperLink = Nothing
        Me.Label40.Location = CType(resources.GetObject("Label40.Location"), System.Drawing.PointF)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        Me.Label40.Text = "Appl Ethinicity:"
        '
        'txtAppEth
        '
        Me.txtAppEth.DistinctField = Nothing
        Me.txtAppEth.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtAppEth.Location = CType(resources.GetObject("txtAppEth.Location"), System.Drawing.PointF)
        Me.txtAppEth.Name = "txtAppEth"
        Me.txtAppEth.OutputFormat = Nothing
        Me.txtAppEth.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtAppEth.Text = "TextBox1"
        '
        'txtCoAppEth
        '
        Me.txtCoAppEth.DistinctField = Nothing
        Me.txtCoAppEth.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtCoAppEth.Location = CType(resources.GetObject("txtCoAppEth.Location"), System.Drawing.PointF)
        Me.txtCoAppEth.Name = "txtCoAppEth"
        Me.txtCoAppEth.OutputFormat = Nothing
        Me.txtCoAppEth.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtCoAppEth.Text = "TextBox1"
        '
        'Label41
        '
        Me.Label41.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label41.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label41.HyperLink = Nothing
        Me.Label41.Location = CType(resources.GetObject("Label41.Location"), System.Drawing.PointF)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.Label41.Text = "Co-App Ethinicity:"
        '
        'Label42
        '
        Me.Label42.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label42.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label42.HyperLink = Nothing
        Me.Label42.Location = CType(resources.GetObject("Label42.Location"), System.Drawing.PointF)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.Label42.Text = "Appl Race1:"
        '
        'txtAppRace1
        '
        Me.txtAppRace1.DistinctField = Nothing
        Me.txtAppRace1.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtAppRace1.Location = CType(resources.GetObject("txtAppRace1.Location"), System.Drawing.PointF)
        Me.txtAppRace1.Name = "txtAppRace1"
        Me.txtAppRace1.OutputFormat = Nothing
        Me.txtAppRace1.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtAppRace1.Text = "TextBox1"
        '
        'txtPurchaserType
        '
        Me.txtPurchaserType.DistinctField = Nothing
        Me.txtPurchaserType.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtPurchaserType.Location = CType(resources.GetObject("txtPurchaserType.Location"), System.Drawing.PointF)
        Me.txtPurchaserType.Name = "txtPurchaserType"
        Me.txtPurchaserType.OutputFormat = Nothing
        Me.txtPurchaserType.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtPurchaserType.Text = "TextBox1"
        '
        'txtDenialReason1
        '
        Me.txtDenialReason1.DistinctField = Nothing
        Me.txtDenialReason1.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtDenialReason1.Location = CType(resources.GetObject("txtDenialReason1.Location"), System.Drawing.PointF)
        Me.txtDenialReason1.Name = "txtDenialReason1"
        Me.txtDenialReason1.OutputFormat = Nothing
        Me.txtDenialReason1.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtDenialReason1.Text = "TextBox1"
        '
        'txtDenialReason2
        '
        Me.txtDenialReason2.DistinctField = Nothing
        Me.txtDenialReason2.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtDenialReason2.Location = CType(resources.GetObject("txtDenialReason2.Location"), System.Drawing.PointF)
        Me.txtDenialReason2.Name = "txtDenialReason2"
        Me.txtDenialReason2.OutputFormat = Nothing
        Me.txtDenialReason2.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtDenialReason2.Text = "TextBox1"
        '
        'txtDenialReason3
        '
        Me.txtDenialReason3.DistinctField = Nothing
        Me.txtDenialReason3.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtDenialReason3.Location = CType(resources.GetObject("txtDenialReason3.Location"), System.Drawing.PointF)
        Me.txtDenialReason3.Name = "txtDenialReason3"
        Me.txtDenialReason3.OutputFormat = Nothing
        Me.txtDenialReason3.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtDenialReason3.Text = "TextBox1"
        '
        'Label19
        '
        Me.Label19.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label19.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label19.HyperLink = Nothing
        Me.Label19.Location = CType(resources.GetObject("Label19.Location"), System.Drawing.PointF)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.Label19.Text = "Rate Spread:"
        '
        'Label20
        '
        Me.Label20.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label20.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label20.HyperLink = Nothing
        Me.Label20.Location = CType(resources.GetObject("Label20.Location"), System.Drawing.PointF)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.Label20.Text = "HOEPA Status:"
        '
        'Label43
        '
        Me.Label43.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label43.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label43.HyperLink = Nothing
        Me.Label43.Location = CType(resources.GetObject("Label43.Location"), System.Drawing.PointF)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.Label43.Text = "Lien Status:"
        '
        'txtRateSpread
        '
        Me.txtRateSpread.DistinctField = Nothing
        Me.txtRateSpread.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtRateSpread.Location = CType(resources.GetObject("txtRateSpread.Location"), System.Drawing.PointF)
        Me.txtRateSpread.Name = "txtRateSpread"
        Me.txtRateSpread.OutputFormat = Nothing
        Me.txtRateSpread.Size = New System.Drawing.SizeF(4.1875!, 0.1875!)
        Me.txtRateSpread.Text = "TextBox1"
        '
        'txtHoepaStatus
        '
        Me.txtHoepaStatus.DistinctField = Nothing
        Me.txtHoepaStatus.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtHoepaStatus.Location = CType(resources.GetObject("txtHoepaStatus.Location"), System.Drawing.PointF)
        Me.txtHoepaStatus.Name = "txtHoepaStatus"
        Me.txtHoepaStatus.OutputFormat = Nothing
        Me.txtHoepaStatus.Size = New System.Drawing.SizeF(4.1875!, 0.1875!)
        Me.txtHoepaStatus.Text = "TextBox1"
        '
        'txtLienStatus
        '
        Me.txtLienStatus.DistinctField = Nothing
        Me.txtLienStatus.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtLienStatus.Location = CType(resources.GetObject("txtLienStatus.Location"), System.Drawing.PointF)
        Me.txtLienStatus.Name = "txtLienStatus"
        Me.txtLienStatus.OutputFormat = Nothing
        Me.txtLienStatus.Size = New System.Drawing.SizeF(4.1875!, 0.1875!)
        Me.txtLienStatus.Text = "TextBox1"
        '
        'Label24
        '
        Me.Label24.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label24.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label24.HyperLink = Nothing
        Me.Label24.Location = CType(resources.GetObject("Label24.Location"), System.Drawing.PointF)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.Label24.Text = "Appl Race2:"
        '
        'Label44
        '
        Me.Label44.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label44.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label44.HyperLink = Nothing
        Me.Label44.Location = CType(resources.GetObject("Label44.Location"), System.Drawing.PointF)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        Me.Label44.Text = "Agency:"
        '
        'txtAgency
        '
        Me.txtAgency.DistinctField = Nothing
        Me.txtAgency.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtAgency.Location = CType(resources.GetObject("txtAgency.Location"), System.Drawing.PointF)
        Me.txtAgency.Name = "txtAgency"
        Me.txtAgency.OutputFormat = Nothing
        Me.txtAgency.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtAgency.Text = "TextBox1"
        '
        'txtName
        '
        Me.txtName.DistinctField = Nothing
        Me.txtName.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtName.Location = CType(resources.GetObject("txtName.Location"), System.Drawing.PointF)
        Me.txtName.Name = "txtName"
        Me.txtName.OutputFormat = Nothing
        Me.txtName.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtName.Text = "TextBox1"
        '
        'Label45
        '
        Me.Label45.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label45.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label45.HyperLink = Nothing
        Me.Label45.Location = CType(resources.GetObject("Label45.Location"), System.Drawing.PointF)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        Me.Label45.Text = "Year:"
        '
        'Label5
        '
        Me.Label5.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.HyperLink = Nothing
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.SizeF(1.13!, 0.19!)
        Me.Label5.Text = "Status:"
        '
        'txtStatus
        '
        Me.txtStatus.DistinctField = Nothing
        Me.txtStatus.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.txtStatus.Location = CType(resources.GetObject("txtStatus.Location"), System.Drawing.PointF)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.OutputFormat = Nothing
        Me.txtStatus.Size = New System.Drawing.SizeF(4.19!, 0.19!)
        Me.txtStatus.Text = "TextBox1"
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.0!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'rptLoanScreenPrint
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 6.458333!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLoanNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLoanAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActionTaken, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActionDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMSAMD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtState, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCounty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTract, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMSAlbl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStateLbl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCountyLbl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTractLbl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLoanDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLoanType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPropertyType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLoanPurpose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOccupancy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPreapproval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAppRace2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAppRace3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAppRace4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAppRace5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCoAppRace1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCoAppRace2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCoAppRace3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCoAppRace4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCoAppRace5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAppSex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCoAppSex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrossAnnInc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAppEth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCoAppEth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAppRace1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPurchaserType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDenialReason1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDenialReason2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDenialReason3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRateSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHoepaStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLienStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAgency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

End Class
