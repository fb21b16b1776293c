<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class rptIRS
    Inherits GrapeCity.ActiveReports.SectionReport

    'Required by the ActiveReports Designer
    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptIRS))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblDate = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblTime = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblHeader = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.ReportInfo1 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.lblName = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblAddress = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblCityStateZip = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblYear = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblAgency = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblRID = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblContactName = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblContactPhone = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblContactFax = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.lblMSAColHeader = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblMsaName = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label21 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label22 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label23 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label28 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label29 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label30 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label31 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label32 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtHiddenMSA = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.txtLarSum = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAmountSum = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtConvSum = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtFHASum = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtVASum = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtFSASum = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtFamilySum = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtManufactureSum = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtMultiFamSum = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtPurchaseSum = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtImprovementSum = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtRefinanceSum = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label34 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.PdfExport1 = New GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport()
        Me.GroupHeader2 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.GroupFooter2 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.TextBox1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtMSAName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtMSACode = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox13 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox14 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.lblContactName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblContactPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblContactFax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMSAColHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMsaName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHiddenMSA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLarSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmountSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConvSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFHASum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVASum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFSASum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFamilySum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtManufactureSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMultiFamSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPurchaseSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImprovementSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefinanceSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMSAName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMSACode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.lblDate, Me.Label3, Me.lblTime, Me.lblHeader, Me.ReportInfo1, Me.lblName, Me.lblAddress, Me.lblCityStateZip, Me.lblYear, Me.lblAgency, Me.lblRID, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.Label17, Me.lblContactName, Me.lblContactPhone, Me.lblContactFax, Me.Line1})
        Me.PageHeader1.Height = 1.510417!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(0.3125!, 0.1875!)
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
        Me.Label3.Size = New System.Drawing.SizeF(0.3125!, 0.1875!)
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
        'ReportInfo1
        '
        Me.ReportInfo1.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Right
        Me.ReportInfo1.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.ReportInfo1.FormatString = "Page {PageNumber}  of {PageCount}"
        Me.ReportInfo1.Location = CType(resources.GetObject("ReportInfo1.Location"), System.Drawing.PointF)
        Me.ReportInfo1.Name = "ReportInfo1"
        Me.ReportInfo1.Size = New System.Drawing.SizeF(1.0625!, 0.1875!)
        Me.ReportInfo1.WrapMode = GrapeCity.ActiveReports.Document.Section.WrapMode.NoWrap
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblName.HyperLink = Nothing
        Me.lblName.Location = CType(resources.GetObject("lblName.Location"), System.Drawing.PointF)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.SizeF(4.5!, 0.1875!)
        Me.lblName.Text = "Inst"
        '
        'lblAddress
        '
        Me.lblAddress.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblAddress.HyperLink = Nothing
        Me.lblAddress.Location = CType(resources.GetObject("lblAddress.Location"), System.Drawing.PointF)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.SizeF(4.125!, 0.1875!)
        Me.lblAddress.Text = "Address"
        '
        'lblCityStateZip
        '
        Me.lblCityStateZip.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.lblCityStateZip.HyperLink = Nothing
        Me.lblCityStateZip.Location = CType(resources.GetObject("lblCityStateZip.Location"), System.Drawing.PointF)
        Me.lblCityStateZip.Name = "lblCityStateZip"
        Me.lblCityStateZip.Size = New System.Drawing.SizeF(4.125!, 0.1875!)
        Me.lblCityStateZip.Text = "Zip"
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
        Me.Label13.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.Label13.Text = "Agency:"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label14.HyperLink = Nothing
        Me.Label14.Location = CType(resources.GetObject("Label14.Location"), System.Drawing.PointF)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.Label14.Text = "Activity Year:"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.HyperLink = Nothing
        Me.Label15.Location = CType(resources.GetObject("Label15.Location"), System.Drawing.PointF)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.SizeF(0.5!, 0.1875!)
        Me.Label15.Text = "Contact:"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.HyperLink = Nothing
        Me.Label16.Location = CType(resources.GetObject("Label16.Location"), System.Drawing.PointF)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.SizeF(0.5!, 0.1875!)
        Me.Label16.Text = "Phone:"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.HyperLink = Nothing
        Me.Label17.Location = CType(resources.GetObject("Label17.Location"), System.Drawing.PointF)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.SizeF(0.5!, 0.1875!)
        Me.Label17.Text = "Fax:"
        '
        'lblContactName
        '
        Me.lblContactName.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactName.HyperLink = Nothing
        Me.lblContactName.Location = CType(resources.GetObject("lblContactName.Location"), System.Drawing.PointF)
        Me.lblContactName.Name = "lblContactName"
        Me.lblContactName.Size = New System.Drawing.SizeF(1.9375!, 0.1875!)
        Me.lblContactName.Text = "contact"
        '
        'lblContactPhone
        '
        Me.lblContactPhone.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactPhone.HyperLink = Nothing
        Me.lblContactPhone.Location = CType(resources.GetObject("lblContactPhone.Location"), System.Drawing.PointF)
        Me.lblContactPhone.Name = "lblContactPhone"
        Me.lblContactPhone.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.lblContactPhone.Text = "Phone"
        '
        'lblContactFax
        '
        Me.lblContactFax.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactFax.HyperLink = Nothing
        Me.lblContactFax.Location = CType(resources.GetObject("lblContactFax.Location"), System.Drawing.PointF)
        Me.lblContactFax.Name = "lblContactFax"
        Me.lblContactFax.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.lblContactFax.Text = "Fax"
        '
        'Line1
        '
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.0625!
        Me.Line1.X2 = 9.427084!
        Me.Line1.Y1 = 1.479167!
        Me.Line1.Y2 = 1.479167!
        '
        'Detail1
        '
        Me.Detail1.Height = 0.09375!
        Me.Detail1.Name = "Detail1"
        Me.Detail1.Visible = False
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.02083333!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.lblMSAColHeader, Me.lblMsaName, Me.Label21, Me.Label22, Me.Label23, Me.Label24, Me.Label25, Me.Label26, Me.Label27, Me.Label28, Me.Label29, Me.Label30, Me.Label31, Me.Label32, Me.txtHiddenMSA, Me.Line3})
        Me.GroupHeader1.Height = 0.5104167!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'lblMSAColHeader
        '
        Me.lblMSAColHeader.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMSAColHeader.HyperLink = Nothing
        Me.lblMSAColHeader.Location = CType(resources.GetObject("lblMSAColHeader.Location"), System.Drawing.PointF)
        Me.lblMSAColHeader.Name = "lblMSAColHeader"
        Me.lblMSAColHeader.Size = New System.Drawing.SizeF(0.3125!, 0.3125!)
        Me.lblMSAColHeader.Text = "MSA/MD"
        '
        'lblMsaName
        '
        Me.lblMsaName.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsaName.HyperLink = Nothing
        Me.lblMsaName.Location = CType(resources.GetObject("lblMsaName.Location"), System.Drawing.PointF)
        Me.lblMsaName.Name = "lblMsaName"
        Me.lblMsaName.Size = New System.Drawing.SizeF(1.25!, 0.1875!)
        Me.lblMsaName.Text = "MSA/MD NAME"
        '
        'Label21
        '
        Me.Label21.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label21.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.HyperLink = Nothing
        Me.Label21.Location = CType(resources.GetObject("Label21.Location"), System.Drawing.PointF)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.SizeF(0.375!, 0.3125!)
        Me.Label21.Text = "Total LARs"
        '
        'Label22
        '
        Me.Label22.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label22.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.HyperLink = Nothing
        Me.Label22.Location = CType(resources.GetObject("Label22.Location"), System.Drawing.PointF)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.SizeF(0.5625!, 0.4375!)
        Me.Label22.Text = "TOTAL AMOUNT ($000's)"
        '
        'Label23
        '
        Me.Label23.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label23.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.HyperLink = Nothing
        Me.Label23.Location = CType(resources.GetObject("Label23.Location"), System.Drawing.PointF)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.SizeF(0.375!, 0.1875!)
        Me.Label23.Text = "CONV"
        '
        'Label24
        '
        Me.Label24.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label24.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.HyperLink = Nothing
        Me.Label24.Location = CType(resources.GetObject("Label24.Location"), System.Drawing.PointF)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.SizeF(0.3125!, 0.1875!)
        Me.Label24.Text = "FHA"
        '
        'Label25
        '
        Me.Label25.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label25.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.HyperLink = Nothing
        Me.Label25.Location = CType(resources.GetObject("Label25.Location"), System.Drawing.PointF)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.Label25.Text = "VA"
        '
        'Label26
        '
        Me.Label26.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label26.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.HyperLink = Nothing
        Me.Label26.Location = CType(resources.GetObject("Label26.Location"), System.Drawing.PointF)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.SizeF(0.3125!, 0.3125!)
        Me.Label26.Text = "FSA/RHS"
        '
        'Label27
        '
        Me.Label27.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label27.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.HyperLink = Nothing
        Me.Label27.Location = CType(resources.GetObject("Label27.Location"), System.Drawing.PointF)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.SizeF(0.5!, 0.3125!)
        Me.Label27.Text = "1 TO 4 FAMILY"
        '
        'Label28
        '
        Me.Label28.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label28.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.HyperLink = Nothing
        Me.Label28.Location = CType(resources.GetObject("Label28.Location"), System.Drawing.PointF)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.SizeF(1.0625!, 0.3125!)
        Me.Label28.Text = "MANUFACTURED HOUSING"
        '
        'Label29
        '
        Me.Label29.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label29.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.HyperLink = Nothing
        Me.Label29.Location = CType(resources.GetObject("Label29.Location"), System.Drawing.PointF)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.SizeF(0.5!, 0.3125!)
        Me.Label29.Text = "MULTI FAMILY"
        '
        'Label30
        '
        Me.Label30.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label30.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.HyperLink = Nothing
        Me.Label30.Location = CType(resources.GetObject("Label30.Location"), System.Drawing.PointF)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.SizeF(0.6875!, 0.3125!)
        Me.Label30.Text = "HOME PURCHASE"
        '
        'Label31
        '
        Me.Label31.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label31.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.HyperLink = Nothing
        Me.Label31.Location = CType(resources.GetObject("Label31.Location"), System.Drawing.PointF)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.SizeF(0.9375!, 0.3125!)
        Me.Label31.Text = "HOME IMPROVEMENT"
        '
        'Label32
        '
        Me.Label32.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.Label32.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.HyperLink = Nothing
        Me.Label32.Location = CType(resources.GetObject("Label32.Location"), System.Drawing.PointF)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.Label32.Text = "REFINANCE"
        '
        'txtHiddenMSA
        '
        Me.txtHiddenMSA.DataField = "MSA_Code"
        Me.txtHiddenMSA.DistinctField = Nothing
        Me.txtHiddenMSA.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtHiddenMSA.Location = CType(resources.GetObject("txtHiddenMSA.Location"), System.Drawing.PointF)
        Me.txtHiddenMSA.Name = "txtHiddenMSA"
        Me.txtHiddenMSA.OutputFormat = Nothing
        Me.txtHiddenMSA.Size = New System.Drawing.SizeF(1.0!, 0.1979167!)
        Me.txtHiddenMSA.Text = "HiddenMSA"
        Me.txtHiddenMSA.Visible = False
        '
        'Line3
        '
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 0.0625!
        Me.Line3.X2 = 9.458334!
        Me.Line3.Y1 = 0.5!
        Me.Line3.Y2 = 0.5!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtLarSum, Me.txtAmountSum, Me.txtConvSum, Me.txtFHASum, Me.txtVASum, Me.txtFSASum, Me.txtFamilySum, Me.txtManufactureSum, Me.txtMultiFamSum, Me.txtPurchaseSum, Me.txtImprovementSum, Me.txtRefinanceSum, Me.Label34, Me.Line2, Me.Label2, Me.Label4, Me.Label5})
        Me.GroupFooter1.Height = 1.052083!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'txtLarSum
        '
        Me.txtLarSum.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtLarSum.DataField = "TotalLars"
        Me.txtLarSum.DistinctField = Nothing
        Me.txtLarSum.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLarSum.Location = CType(resources.GetObject("txtLarSum.Location"), System.Drawing.PointF)
        Me.txtLarSum.Name = "txtLarSum"
        Me.txtLarSum.OutputFormat = Nothing
        Me.txtLarSum.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtLarSum.SummaryGroup = "GroupHeader1"
        Me.txtLarSum.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.txtLarSum.Text = Nothing
        '
        'txtAmountSum
        '
        Me.txtAmountSum.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtAmountSum.DataField = "SumAmount"
        Me.txtAmountSum.DistinctField = Nothing
        Me.txtAmountSum.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmountSum.Location = CType(resources.GetObject("txtAmountSum.Location"), System.Drawing.PointF)
        Me.txtAmountSum.Name = "txtAmountSum"
        Me.txtAmountSum.OutputFormat = Nothing
        Me.txtAmountSum.Size = New System.Drawing.SizeF(0.5625!, 0.1875!)
        Me.txtAmountSum.SummaryGroup = "GroupHeader1"
        Me.txtAmountSum.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.txtAmountSum.Text = Nothing
        '
        'txtConvSum
        '
        Me.txtConvSum.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtConvSum.DataField = "Conv"
        Me.txtConvSum.DistinctField = Nothing
        Me.txtConvSum.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConvSum.Location = CType(resources.GetObject("txtConvSum.Location"), System.Drawing.PointF)
        Me.txtConvSum.Name = "txtConvSum"
        Me.txtConvSum.OutputFormat = Nothing
        Me.txtConvSum.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.txtConvSum.SummaryGroup = "GroupHeader1"
        Me.txtConvSum.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.txtConvSum.Text = "Conv"
        '
        'txtFHASum
        '
        Me.txtFHASum.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtFHASum.DataField = "Fha"
        Me.txtFHASum.DistinctField = Nothing
        Me.txtFHASum.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFHASum.Location = CType(resources.GetObject("txtFHASum.Location"), System.Drawing.PointF)
        Me.txtFHASum.Name = "txtFHASum"
        Me.txtFHASum.OutputFormat = Nothing
        Me.txtFHASum.Size = New System.Drawing.SizeF(0.375!, 0.1875!)
        Me.txtFHASum.SummaryGroup = "GroupHeader1"
        Me.txtFHASum.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.txtFHASum.Text = "Fha"
        '
        'txtVASum
        '
        Me.txtVASum.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtVASum.DataField = "VA"
        Me.txtVASum.DistinctField = Nothing
        Me.txtVASum.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVASum.Location = CType(resources.GetObject("txtVASum.Location"), System.Drawing.PointF)
        Me.txtVASum.Name = "txtVASum"
        Me.txtVASum.OutputFormat = Nothing
        Me.txtVASum.Size = New System.Drawing.SizeF(0.375!, 0.1875!)
        Me.txtVASum.SummaryGroup = "GroupHeader1"
        Me.txtVASum.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.txtVASum.Text = "VA"
        '
        'txtFSASum
        '
        Me.txtFSASum.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtFSASum.DataField = "FSA"
        Me.txtFSASum.DistinctField = Nothing
        Me.txtFSASum.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFSASum.Location = CType(resources.GetObject("txtFSASum.Location"), System.Drawing.PointF)
        Me.txtFSASum.Name = "txtFSASum"
        Me.txtFSASum.OutputFormat = Nothing
        Me.txtFSASum.Size = New System.Drawing.SizeF(0.3125!, 0.1875!)
        Me.txtFSASum.SummaryGroup = "GroupHeader1"
        Me.txtFSASum.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.txtFSASum.Text = "FSA"
        '
        'txtFamilySum
        '
        Me.txtFamilySum.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtFamilySum.DataField = "Fam"
        Me.txtFamilySum.DistinctField = Nothing
        Me.txtFamilySum.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFamilySum.Location = CType(resources.GetObject("txtFamilySum.Location"), System.Drawing.PointF)
        Me.txtFamilySum.Name = "txtFamilySum"
        Me.txtFamilySum.OutputFormat = Nothing
        Me.txtFamilySum.Size = New System.Drawing.SizeF(0.5!, 0.1875!)
        Me.txtFamilySum.SummaryGroup = "GroupHeader1"
        Me.txtFamilySum.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.txtFamilySum.Text = "Family"
        '
        'txtManufactureSum
        '
        Me.txtManufactureSum.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtManufactureSum.DataField = "Manufactured"
        Me.txtManufactureSum.DistinctField = Nothing
        Me.txtManufactureSum.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtManufactureSum.Location = CType(resources.GetObject("txtManufactureSum.Location"), System.Drawing.PointF)
        Me.txtManufactureSum.Name = "txtManufactureSum"
        Me.txtManufactureSum.OutputFormat = Nothing
        Me.txtManufactureSum.Size = New System.Drawing.SizeF(1.0625!, 0.1875!)
        Me.txtManufactureSum.SummaryGroup = "GroupHeader1"
        Me.txtManufactureSum.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.txtManufactureSum.Text = "Manufacture"
        '
        'txtMultiFamSum
        '
        Me.txtMultiFamSum.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtMultiFamSum.DataField = "MultiFam"
        Me.txtMultiFamSum.DistinctField = Nothing
        Me.txtMultiFamSum.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMultiFamSum.Location = CType(resources.GetObject("txtMultiFamSum.Location"), System.Drawing.PointF)
        Me.txtMultiFamSum.Name = "txtMultiFamSum"
        Me.txtMultiFamSum.OutputFormat = Nothing
        Me.txtMultiFamSum.Size = New System.Drawing.SizeF(0.5!, 0.1875!)
        Me.txtMultiFamSum.SummaryGroup = "GroupHeader1"
        Me.txtMultiFamSum.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.txtMultiFamSum.Text = "MultiFam"
        '
        'txtPurchaseSum
        '
        Me.txtPurchaseSum.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtPurchaseSum.DataField = "Purchase"
        Me.txtPurchaseSum.DistinctField = Nothing
        Me.txtPurchaseSum.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPurchaseSum.Location = CType(resources.GetObject("txtPurchaseSum.Location"), System.Drawing.PointF)
        Me.txtPurchaseSum.Name = "txtPurchaseSum"
        Me.txtPurchaseSum.OutputFormat = Nothing
        Me.txtPurchaseSum.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.txtPurchaseSum.SummaryGroup = "GroupHeader1"
        Me.txtPurchaseSum.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.txtPurchaseSum.Text = "Purchase"
        '
        'txtImprovementSum
        '
        Me.txtImprovementSum.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtImprovementSum.DataField = "Improvement"
        Me.txtImprovementSum.DistinctField = Nothing
        Me.txtImprovementSum.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImprovementSum.Location = CType(resources.GetObject("txtImprovementSum.Location"), System.Drawing.PointF)
        Me.txtImprovementSum.Name = "txtImprovementSum"
        Me.txtImprovementSum.OutputFormat = Nothing
        Me.txtImprovementSum.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.txtImprovementSum.SummaryGroup = "GroupHeader1"
        Me.txtImprovementSum.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.txtImprovementSum.Text = "Improvement"
        '
        'txtRefinanceSum
        '
        Me.txtRefinanceSum.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.txtRefinanceSum.DataField = "Refinance"
        Me.txtRefinanceSum.DistinctField = Nothing
        Me.txtRefinanceSum.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefinanceSum.Location = CType(resources.GetObject("txtRefinanceSum.Location"), System.Drawing.PointF)
        Me.txtRefinanceSum.Name = "txtRefinanceSum"
        Me.txtRefinanceSum.OutputFormat = Nothing
        Me.txtRefinanceSum.Size = New System.Drawing.SizeF(0.6875!, 0.1875!)
        Me.txtRefinanceSum.SummaryGroup = "GroupHeader1"
        Me.txtRefinanceSum.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.txtRefinanceSum.Text = "Refinance"
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label34.HyperLink = Nothing
        Me.Label34.Location = CType(resources.GetObject("Label34.Location"), System.Drawing.PointF)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.SizeF(0.6875!, 0.1875!)
        Me.Label34.Text = "TOTALS:"
        '
        'Line2
        '
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 0.0!
        Me.Line2.X2 = 9.395834!
        Me.Line2.Y1 = 0.0!
        Me.Line2.Y2 = 0.0!
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(0.375!, 0.1875!)
        Me.Label2.Text = "NOTE:"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.Label4.HyperLink = Nothing
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.SizeF(7.875!, 0.3125!)
        Me.Label4.Text = resources.GetString("Label4.Text")
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.HyperLink = Nothing
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.SizeF(3.0625!, 0.1875!)
        Me.Label5.Text = "***  End of Institution Register Summary Report"
        '
        'PdfExport1
        '
        Me.PdfExport1.Security.Permissions = CType(((((((GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowPrint Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowModifyContents) _
            Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowCopy) _
            Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowModifyAnnotations) _
            Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowFillIn) _
            Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowAccessibleReaders) _
            Or GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions.AllowAssembly), GrapeCity.ActiveReports.Export.Pdf.Section.PdfPermissions)
        '
        'GroupHeader2
        '
        Me.GroupHeader2.DataField = "MSA_Code"
        Me.GroupHeader2.Height = 0.1041667!
        Me.GroupHeader2.Name = "GroupHeader2"
        '
        'GroupFooter2
        '
        Me.GroupFooter2.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBox1, Me.txtMSAName, Me.TextBox3, Me.TextBox4, Me.TextBox5, Me.TextBox6, Me.TextBox7, Me.txtMSACode, Me.TextBox9, Me.TextBox10, Me.TextBox11, Me.TextBox12, Me.TextBox13, Me.TextBox14})
        Me.GroupFooter2.Height = 0.2291667!
        Me.GroupFooter2.Name = "GroupFooter2"
        '
        'TextBox1
        '
        Me.TextBox1.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.TextBox1.DataField = "FSA"
        Me.TextBox1.DistinctField = Nothing
        Me.TextBox1.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = CType(resources.GetObject("TextBox1.Location"), System.Drawing.PointF)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.OutputFormat = Nothing
        Me.TextBox1.Size = New System.Drawing.SizeF(0.3125!, 0.1875!)
        Me.TextBox1.SummaryGroup = "GroupHeader2"
        Me.TextBox1.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.TextBox1.Text = "FSA"
        '
        'txtMSAName
        '
        Me.txtMSAName.DataField = "MSA_Name"
        Me.txtMSAName.DistinctField = Nothing
        Me.txtMSAName.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMSAName.Location = CType(resources.GetObject("txtMSAName.Location"), System.Drawing.PointF)
        Me.txtMSAName.Name = "txtMSAName"
        Me.txtMSAName.OutputFormat = Nothing
        Me.txtMSAName.Size = New System.Drawing.SizeF(1.375!, 0.1875!)
        Me.txtMSAName.Text = Nothing
        '
        'TextBox3
        '
        Me.TextBox3.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.TextBox3.DataField = "TotalLars"
        Me.TextBox3.DistinctField = Nothing
        Me.TextBox3.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = CType(resources.GetObject("TextBox3.Location"), System.Drawing.PointF)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.OutputFormat = Nothing
        Me.TextBox3.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.TextBox3.SummaryGroup = "GroupHeader2"
        Me.TextBox3.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.TextBox3.Text = Nothing
        '
        'TextBox4
        '
        Me.TextBox4.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.TextBox4.DataField = "SumAmount"
        Me.TextBox4.DistinctField = Nothing
        Me.TextBox4.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = CType(resources.GetObject("TextBox4.Location"), System.Drawing.PointF)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.OutputFormat = Nothing
        Me.TextBox4.Size = New System.Drawing.SizeF(0.5625!, 0.1875!)
        Me.TextBox4.SummaryGroup = "GroupHeader2"
        Me.TextBox4.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.TextBox4.Text = Nothing
        '
        'TextBox5
        '
        Me.TextBox5.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.TextBox5.DataField = "conv"
        Me.TextBox5.DistinctField = Nothing
        Me.TextBox5.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = CType(resources.GetObject("TextBox5.Location"), System.Drawing.PointF)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.OutputFormat = Nothing
        Me.TextBox5.Size = New System.Drawing.SizeF(0.4375!, 0.1875!)
        Me.TextBox5.SummaryGroup = "GroupHeader2"
        Me.TextBox5.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.TextBox5.Text = "Conv"
        '
        'TextBox6
        '
        Me.TextBox6.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.TextBox6.DataField = "FHA"
        Me.TextBox6.DistinctField = Nothing
        Me.TextBox6.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = CType(resources.GetObject("TextBox6.Location"), System.Drawing.PointF)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.OutputFormat = Nothing
        Me.TextBox6.Size = New System.Drawing.SizeF(0.375!, 0.1875!)
        Me.TextBox6.SummaryGroup = "GroupHeader2"
        Me.TextBox6.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.TextBox6.Text = "Fha"
        '
        'TextBox7
        '
        Me.TextBox7.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.TextBox7.DataField = "VA"
        Me.TextBox7.DistinctField = Nothing
        Me.TextBox7.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.Location = CType(resources.GetObject("TextBox7.Location"), System.Drawing.PointF)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.OutputFormat = Nothing
        Me.TextBox7.Size = New System.Drawing.SizeF(0.375!, 0.1875!)
        Me.TextBox7.SummaryGroup = "GroupHeader2"
        Me.TextBox7.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.TextBox7.Text = "VA"
        '
        'txtMSACode
        '
        Me.txtMSACode.DataField = "MSA_Code"
        Me.txtMSACode.DistinctField = Nothing
        Me.txtMSACode.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMSACode.Location = CType(resources.GetObject("txtMSACode.Location"), System.Drawing.PointF)
        Me.txtMSACode.Name = "txtMSACode"
        Me.txtMSACode.OutputFormat = Nothing
        Me.txtMSACode.Size = New System.Drawing.SizeF(0.375!, 0.1875!)
        Me.txtMSACode.SummaryGroup = "GroupHeader1"
        Me.txtMSACode.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.Group
        Me.txtMSACode.Text = "MSA"
        '
        'TextBox9
        '
        Me.TextBox9.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.TextBox9.DataField = "Fam"
        Me.TextBox9.DistinctField = Nothing
        Me.TextBox9.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.Location = CType(resources.GetObject("TextBox9.Location"), System.Drawing.PointF)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.OutputFormat = Nothing
        Me.TextBox9.Size = New System.Drawing.SizeF(0.5!, 0.1875!)
        Me.TextBox9.SummaryGroup = "GroupHeader2"
        Me.TextBox9.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.TextBox9.Text = "Family"
        '
        'TextBox10
        '
        Me.TextBox10.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.TextBox10.DataField = "Manufactured"
        Me.TextBox10.DistinctField = Nothing
        Me.TextBox10.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.Location = CType(resources.GetObject("TextBox10.Location"), System.Drawing.PointF)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.OutputFormat = Nothing
        Me.TextBox10.Size = New System.Drawing.SizeF(1.0625!, 0.1875!)
        Me.TextBox10.SummaryGroup = "GroupHeader2"
        Me.TextBox10.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.TextBox10.Text = "Manufacture"
        '
        'TextBox11
        '
        Me.TextBox11.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.TextBox11.DataField = "MultiFam"
        Me.TextBox11.DistinctField = Nothing
        Me.TextBox11.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.Location = CType(resources.GetObject("TextBox11.Location"), System.Drawing.PointF)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.OutputFormat = Nothing
        Me.TextBox11.Size = New System.Drawing.SizeF(0.5!, 0.1875!)
        Me.TextBox11.SummaryGroup = "GroupHeader2"
        Me.TextBox11.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.TextBox11.Text = "MultiFam"
        '
        'TextBox12
        '
        Me.TextBox12.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.TextBox12.DataField = "Purchase"
        Me.TextBox12.DistinctField = Nothing
        Me.TextBox12.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox12.Location = CType(resources.GetObject("TextBox12.Location"), System.Drawing.PointF)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.OutputFormat = Nothing
        Me.TextBox12.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.TextBox12.SummaryGroup = "GroupHeader2"
        Me.TextBox12.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.TextBox12.Text = "Purchase"
        '
        'TextBox13
        '
        Me.TextBox13.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.TextBox13.DataField = "Improvement"
        Me.TextBox13.DistinctField = Nothing
        Me.TextBox13.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.Location = CType(resources.GetObject("TextBox13.Location"), System.Drawing.PointF)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.OutputFormat = Nothing
        Me.TextBox13.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.TextBox13.SummaryGroup = "GroupHeader2"
        Me.TextBox13.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.TextBox13.Text = "Improvement"
        '
        'TextBox14
        '
        Me.TextBox14.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.TextBox14.DataField = "Refinance"
        Me.TextBox14.DistinctField = Nothing
        Me.TextBox14.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox14.Location = CType(resources.GetObject("TextBox14.Location"), System.Drawing.PointF)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.OutputFormat = Nothing
        Me.TextBox14.Size = New System.Drawing.SizeF(0.6875!, 0.1875!)
        Me.TextBox14.SummaryGroup = "GroupHeader2"
        Me.TextBox14.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.TextBox14.Text = "Refinance"
        '
        'rptIRS
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 9.458333!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.GroupHeader2)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter2)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.lblContactName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblContactPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblContactFax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMSAColHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMsaName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHiddenMSA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLarSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmountSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConvSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFHASum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVASum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFSASum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFamilySum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtManufactureSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMultiFamSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPurchaseSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImprovementSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRefinanceSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMSAName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMSACode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox14, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblDate As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblTime As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblHeader As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents ReportInfo1 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Friend WithEvents lblName As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblAddress As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblCityStateZip As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblYear As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblAgency As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblRID As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblContactName As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblContactPhone As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblContactFax As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents lblMSAColHeader As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblMsaName As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label21 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label22 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label23 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label29 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label30 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label31 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label32 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtLarSum As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAmountSum As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtConvSum As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtFHASum As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtVASum As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtFSASum As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtFamilySum As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtManufactureSum As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtMultiFamSum As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPurchaseSum As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtImprovementSum As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtRefinanceSum As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label34 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtHiddenMSA As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents PdfExport1 As GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport
    Friend WithEvents GroupHeader2 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooter2 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents TextBox1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtMSAName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtMSACode As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox13 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents TextBox14 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
