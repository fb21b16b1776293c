Option Explicit On
Option Strict On
''' <summary>
''' Totals, success note and end line sit in GroupFooter1, not the page footer, so they print once
''' after the detail rows rather than on every page.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptUtilsAuditTrail
    Inherits GrapeCity.ActiveReports.SectionReport

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True. InitializeComponent never
        ' creates a container here, so components stays Nothing and this block is skipped.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base SectionReport releases its own resources on both the disposing and finalizer
        ' paths.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptUtilsAuditTrail))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.lblDetailRecord = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblSuccessNote = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblRecordChange = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblRecordFound = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.ReportInfo1 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.lblTs = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblRecordType = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.lblReportName = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblDate = New GrapeCity.ActiveReports.SectionReportModel.Label()
        CType(Me.lblDetailRecord, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSuccessNote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRecordChange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRecordFound, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRecordType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDate, System.ComponentModel.ISupportInitialize).BeginInit()
        'PageHeader1
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line1, Me.ReportInfo1, Me.lblTs, Me.lblRecordType, Me.Line2, Me.lblReportName, Me.lblDate})
        Me.PageHeader1.Height = 0.8541667!
        Me.PageHeader1.Name = "PageHeader1"
        'Detail1
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.lblDetailRecord})
        Me.Detail1.Height = 0.1875!
        Me.Detail1.Name = "Detail1"
        'PageFooter1
        Me.PageFooter1.Height = 0.02083333!
        Me.PageFooter1.Name = "PageFooter1"
        'lblDetailRecord
        Me.lblDetailRecord.DataField = "DetailRec"
        Me.lblDetailRecord.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDetailRecord.HyperLink = Nothing
        Me.lblDetailRecord.Location = CType(resources.GetObject("lblDetailRecord.Location"), System.Drawing.PointF)
        Me.lblDetailRecord.Name = "lblDetailRecord"
        Me.lblDetailRecord.Size = New System.Drawing.SizeF(6.375!, 0.1875!)
        Me.lblDetailRecord.Text = ""
        'GroupHeader1
        Me.GroupHeader1.Height = 0.0!
        Me.GroupHeader1.Name = "GroupHeader1"
        'GroupFooter1
        Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label2, Me.lblSuccessNote, Me.lblRecordChange, Me.lblRecordFound, Me.Line3})
        Me.GroupFooter1.Height = 1.020833!
        Me.GroupFooter1.Name = "GroupFooter1"
        'Label2
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(3.625!, 0.1875!)
        Me.Label2.Text = "***  END OF AUDIT TRAIL REPORT  ***"
        'lblSuccessNote
        Me.lblSuccessNote.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSuccessNote.HyperLink = Nothing
        Me.lblSuccessNote.Location = CType(resources.GetObject("lblSuccessNote.Location"), System.Drawing.PointF)
        Me.lblSuccessNote.Name = "lblSuccessNote"
        Me.lblSuccessNote.Size = New System.Drawing.SizeF(3.0!, 0.1875!)
        Me.lblSuccessNote.Text = ""
        'lblRecordChange
        Me.lblRecordChange.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecordChange.HyperLink = Nothing
        Me.lblRecordChange.Location = CType(resources.GetObject("lblRecordChange.Location"), System.Drawing.PointF)
        Me.lblRecordChange.Name = "lblRecordChange"
        Me.lblRecordChange.Size = New System.Drawing.SizeF(3.5!, 0.1875!)
        Me.lblRecordChange.Text = ""
        'lblRecordFound
        Me.lblRecordFound.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecordFound.HyperLink = Nothing
        Me.lblRecordFound.Location = CType(resources.GetObject("lblRecordFound.Location"), System.Drawing.PointF)
        Me.lblRecordFound.Name = "lblRecordFound"
        Me.lblRecordFound.Size = New System.Drawing.SizeF(3.5!, 0.1875!)
        Me.lblRecordFound.Text = ""
        'Line3
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 0.0625!
        Me.Line3.X2 = 6.458333!
        Me.Line3.Y1 = 0.02083333!
        Me.Line3.Y2 = 0.02083333!
        'Line1
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.0625!
        Me.Line1.X2 = 6.458333!
        Me.Line1.Y1 = 0.40625!
        Me.Line1.Y2 = 0.40625!
        'ReportInfo1
        Me.ReportInfo1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReportInfo1.FormatString = "Page {PageNumber}  of {PageCount}"
        Me.ReportInfo1.Location = CType(resources.GetObject("ReportInfo1.Location"), System.Drawing.PointF)
        Me.ReportInfo1.Name = "ReportInfo1"
        Me.ReportInfo1.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        'lblTs
        Me.lblTs.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTs.HyperLink = Nothing
        Me.lblTs.Location = CType(resources.GetObject("lblTs.Location"), System.Drawing.PointF)
        Me.lblTs.Name = "lblTs"
        Me.lblTs.Size = New System.Drawing.SizeF(6.375!, 0.1875!)
        Me.lblTs.Text = ""
        'lblRecordType
        Me.lblRecordType.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecordType.HyperLink = Nothing
        Me.lblRecordType.Location = CType(resources.GetObject("lblRecordType.Location"), System.Drawing.PointF)
        Me.lblRecordType.Name = "lblRecordType"
        Me.lblRecordType.Size = New System.Drawing.SizeF(6.375!, 0.1875!)
        Me.lblRecordType.Text = ""
        'Line2
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 0.0625!
        Me.Line2.X2 = 6.458333!
        Me.Line2.Y1 = 0.8437501!
        Me.Line2.Y2 = 0.8437501!
        'lblReportName
        Me.lblReportName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportName.HyperLink = Nothing
        Me.lblReportName.Location = CType(resources.GetObject("lblReportName.Location"), System.Drawing.PointF)
        Me.lblReportName.Name = "lblReportName"
        Me.lblReportName.Size = New System.Drawing.SizeF(4.1875!, 0.1875!)
        Me.lblReportName.Text = ""
        'lblDate
        Me.lblDate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.HyperLink = Nothing
        Me.lblDate.Location = CType(resources.GetObject("lblDate.Location"), System.Drawing.PointF)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.SizeF(2.0625!, 0.1875!)
        Me.lblDate.Text = ""
        'rptUtilsAuditTrail
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        CType(Me.lblDetailRecord, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSuccessNote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRecordChange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRecordFound, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRecordType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDate, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    ''' <summary>
    ''' PageHeader1 repeats on every page. It holds the title, date, record type and timestamp
    ''' labels and the page counter, with Line2 at 0.84375 inch, just inside its 0.8541667-inch
    ''' height.
    ''' </summary>
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    ''' <summary>
    ''' PageFooter1 is 0.02083333 inch tall and has no controls, so it costs almost no space per
    ''' page.
    ''' </summary>
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    ''' <summary>
    ''' These are Friend so other code in the assembly can fill the header and footer labels, whose
    ''' Text starts empty. Only lblDetailRecord is bound, to the DetailRec field.
    ''' </summary>
    Friend WithEvents lblDetailRecord As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' GroupHeader1 has zero height and no controls, so it takes no room; it is paired with
    ''' GroupFooter1.
    ''' </summary>
    Friend WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    ''' <summary>
    ''' GroupFooter1 is 1.020833 inches tall, with Line3 at its top edge and the end label, success
    ''' note and counts below it.
    ''' </summary>
    Friend WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblSuccessNote As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblRecordChange As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblRecordFound As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' ReportInfo1 fills its text from FormatString, giving for example "Page 2  of 5"; no code
    ''' sets its Text.
    ''' </summary>
    Friend WithEvents ReportInfo1 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Friend WithEvents lblTs As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblRecordType As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents lblReportName As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblDate As GrapeCity.ActiveReports.SectionReportModel.Label

    Public Sub New()

        'The InitializeComponent() call is required for the End User Designer.
        Me.InitializeComponent()

        ' These run after InitializeComponent, so they replace any page settings made there.
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Portrait
        Me.PageSettings.Margins.Left = 0.75F
        ' Printable width is 8.5 - 0.75 - 0.25 = 7.5 inches. The widest controls end at 6.458333,
        ' so they fit within it.
        Me.PageSettings.Margins.Right = 0.25F          '.5 good with word, bad with PDF
        ' Top and bottom margins of 0.25 leave 10.5 of the 11 inches, and the page header uses
        ' about 0.854 inch of that on each page.
        Me.PageSettings.Margins.Top = 0.25F
        Me.PageSettings.Margins.Bottom = 0.25F

    End Sub

    ''' <summary>
    ''' This handler is empty, so the footer renders with nothing in it.
    ''' </summary>
    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format

    End Sub
End Class
