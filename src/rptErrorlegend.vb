''' <summary>
''' Prints an error legend as an ActiveReports section report, with one detail line per data row
''' showing its error number, type and message. Column captions and a rule line repeat in every page
''' header. The constructor first runs InitializeComponent, which builds the controls and adds the
''' sections in print order, and then sets the document name, orientation and margins.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptErrorlegend
    Inherits GrapeCity.ActiveReports.SectionReport

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' components is disposed only when disposing is True; the base class is disposed either way.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptErrorlegend))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.lblHeader = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.txtErrNum = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtErrType = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtErrMessage = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErrNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErrType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErrMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.lblHeader, Me.Label4, Me.Label3, Me.Label2, Me.Line1})
        Me.PageHeader1.Height = 1.166667!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'lblHeader
        '
        Me.lblHeader.Height = 0.75!
        Me.lblHeader.HyperLink = Nothing
        Me.lblHeader.Left = 2.625!
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Style = "font-family: Times New Roman; font-size: 8pt; font-weight: bold; text-align: cen" &
    "ter; ddo-char-set: 0"
        Me.lblHeader.Text = ""
        Me.lblHeader.Top = 0.0625!
        Me.lblHeader.Width = 2.5625!
        '
        'Label4
        '
        Me.Label4.Height = 0.1979167!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 1.3125!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; ddo-char-set" &
    ": 0"
        Me.Label4.Text = "Error Message"
        Me.Label4.Top = 0.9375!
        Me.Label4.Width = 1.0!
        '
        'Label3
        '
        Me.Label3.Height = 0.3125!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.75!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; ddo-char-set" &
    ": 0"
        Me.Label3.Text = "Error Type"
        Me.Label3.Top = 0.8125!
        Me.Label3.Width = 0.375!
        '
        'Label2
        '
        Me.Label2.Height = 0.3125!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.0625!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; ddo-char-set" &
    ": 0"
        Me.Label2.Text = "Error Number"
        Me.Label2.Top = 0.8125!
        Me.Label2.Width = 0.5625!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.05208334!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 1.114583!
        Me.Line1.Width = 7.3125!
        Me.Line1.X1 = 0.05208334!
        Me.Line1.X2 = 7.364583!
        Me.Line1.Y1 = 1.114583!
        Me.Line1.Y2 = 1.114583!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtErrNum, Me.txtErrType, Me.txtErrMessage})
        Me.Detail1.Height = 0.1770833!
        Me.Detail1.Name = "Detail1"
        '
        'txtErrNum
        '
        Me.txtErrNum.DataField = "ErrorNumber"
        Me.txtErrNum.Height = 0.1875!
        Me.txtErrNum.Left = 0.0625!
        Me.txtErrNum.Name = "txtErrNum"
        Me.txtErrNum.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
        Me.txtErrNum.Text = "TextBox1"
        Me.txtErrNum.Top = 0.0!
        Me.txtErrNum.Width = 0.5625!
        '
        'txtErrType
        '
        Me.txtErrType.DataField = "ErrorType"
        Me.txtErrType.Height = 0.1875!
        Me.txtErrType.Left = 0.75!
        Me.txtErrType.Name = "txtErrType"
        Me.txtErrType.Style = "font-family: Times New Roman; font-size: 8.25pt; text-align: center; ddo-char-se" &
    "t: 0"
        Me.txtErrType.Text = "TextBox2"
        Me.txtErrType.Top = 0.0!
        Me.txtErrType.Width = 0.25!
        '
        'txtErrMessage
        '
        Me.txtErrMessage.DataField = "ErrorMessage"
        Me.txtErrMessage.Height = 0.1875!
        Me.txtErrMessage.Left = 1.3125!
        Me.txtErrMessage.Name = "txtErrMessage"
        Me.txtErrMessage.Style = "font-family: Times New Roman; font-size: 8.25pt; ddo-char-set: 0"
        Me.txtErrMessage.Text = "TextBox3"
        Me.txtErrMessage.Top = 0.0!
        Me.txtErrMessage.Width = 6.0625!
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.5104167!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Height = 0.0!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label5})
        Me.GroupFooter1.Height = 0.3020833!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0.0625!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-family: Times New Roman; font-size: 8.25pt; font-weight: bold; ddo-char-set" &
    ": 0"
        Me.Label5.Text = "*** End of Error Legend Report"
        Me.Label5.Top = 0.0625!
        Me.Label5.Width = 2.625!
        '
        'rptErrorlegend
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.4375!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErrNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErrType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErrMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    ''' <summary>
    ''' Starts with empty text and is a 0.75-inch-tall centred label; because it is Friend, code
    ''' elsewhere in the assembly can fill it.
    ''' </summary>
    Friend WithEvents lblHeader As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Has zero height and no controls, so it prints nothing; it only pairs with GroupFooter1.
    ''' </summary>
    Friend WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    ''' <summary>
    ''' No grouping field is set, so the group spans all rows and GroupFooter1 prints its closing
    ''' line once, after the last row.
    ''' </summary>
    Friend WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Runs from x 0.052 to 7.365 inches, a width of 7.3125, which stays inside the 7.4375-inch
    ''' print width.
    ''' </summary>
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' Each of these three boxes shows the field named in its DataField, so the data source must
    ''' supply ErrorNumber, ErrorType and ErrorMessage fields.
    ''' </summary>
    Friend WithEvents txtErrNum As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtErrType As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtErrMessage As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label

    Public Sub New()
        MyBase.New()

        '
        ' Required for ActiveReports Designer support
        '
        InitializeComponent()

        Document.Name = "Error Legend Report"
        PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Portrait
        ' Left 0.5 plus right 0.25 plus PrintWidth 7.4375 makes 8.1875 inches, within the 8.5-inch
        ' paper; margins and layout adding up past 8.5 would overflow the page.
        PageSettings.Margins.Left = 0.5
        PageSettings.Margins.Right = 0.25
        PageSettings.Margins.Top = 0.5
        PageSettings.Margins.Bottom = 0.5
    End Sub

End Class
