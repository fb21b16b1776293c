''' <summary>
''' The layout of the data listing report (landscape): page header with the institution and the
''' column captions, one detail line per LAR bound to the columns of ClassReport.getDataListingData's
''' table "LoanData" (the LAR column names), the selection labels in the group header, and the
''' page number in the page footer. Positions are in inches.
''' </summary>
Partial Class rptDataListing

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblDate = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblTime = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblHeader = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblName = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblAddress = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblCityStateZip = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblRID = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblAgency = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblYear = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label33 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblNumLoans = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label()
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
        Me.lblOrderby = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblRecordby = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblTakenDateFrom = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblTakenDateTo = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblReceivedDateFrom = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblReceivedDateTo = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblLoanBegin = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.lblLoanEnd = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtLoanNum = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtDateReceived = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtActionDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtLoanType = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtPropertyType = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtPurpose = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtOccupation = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtLoanAmount = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtPreapprove = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtActionType = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtMsaCode = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtStateCode = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtCountyCode = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtTractCode = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAppEthnic = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtCoapEthnic = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAppRace = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtCoapRace = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtAppSex = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtCoApSex = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtIncome = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtPurchaseType = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtDenial = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtHoepa = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtLienStatus = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtRateSpread = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtStatus = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.ReportInfo1 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.PdfExport1 = New GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport()
        Me.RtfExport1 = New GrapeCity.ActiveReports.Export.Word.Section.RtfExport()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.lblDate, Me.Label3, Me.lblTime, Me.lblHeader, Me.lblName, Me.lblAddress, Me.lblCityStateZip, Me.Label14, Me.lblRID, Me.Label13, Me.lblAgency, Me.Label12, Me.lblYear, Me.Label33, Me.lblNumLoans, Me.Line1, Me.Label2, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Label15, Me.Label16, Me.Label17, Me.Label18, Me.Label19, Me.Label20, Me.Label21, Me.Label22, Me.Label23, Me.Label24, Me.Label25, Me.Label26, Me.Label27, Me.Label28, Me.Label29, Me.Label30, Me.Label31, Me.Label32, Me.Line2})
        Me.PageHeader1.Height = 1.5!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label1.Location = New System.Drawing.PointF(0.1!, 0.05!)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(0.45!, 0.18!)
        Me.Label1.Text = "Date:"
        '
        'lblDate
        '
        Me.lblDate.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDate.Location = New System.Drawing.PointF(0.55!, 0.05!)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.SizeF(1.0!, 0.18!)
        Me.lblDate.Text = ""
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label3.Location = New System.Drawing.PointF(0.1!, 0.23!)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(0.45!, 0.18!)
        Me.Label3.Text = "Time:"
        '
        'lblTime
        '
        Me.lblTime.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTime.Location = New System.Drawing.PointF(0.55!, 0.23!)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.SizeF(1.0!, 0.18!)
        Me.lblTime.Text = ""
        '
        'lblHeader
        '
        Me.lblHeader.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblHeader.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.lblHeader.Location = New System.Drawing.PointF(3.5!, 0.05!)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.SizeF(4.0!, 0.36!)
        Me.lblHeader.Text = ""
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblName.Location = New System.Drawing.PointF(0.1!, 0.5!)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.SizeF(4.5!, 0.18!)
        Me.lblName.Text = ""
        '
        'lblAddress
        '
        Me.lblAddress.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblAddress.Location = New System.Drawing.PointF(0.1!, 0.68!)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.SizeF(4.5!, 0.18!)
        Me.lblAddress.Text = ""
        '
        'lblCityStateZip
        '
        Me.lblCityStateZip.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblCityStateZip.Location = New System.Drawing.PointF(0.1!, 0.86!)
        Me.lblCityStateZip.Name = "lblCityStateZip"
        Me.lblCityStateZip.Size = New System.Drawing.SizeF(4.5!, 0.18!)
        Me.lblCityStateZip.Text = ""
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label14.Location = New System.Drawing.PointF(5.0!, 0.5!)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.SizeF(1.2!, 0.18!)
        Me.Label14.Text = "Respondent ID:"
        '
        'lblRID
        '
        Me.lblRID.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRID.Location = New System.Drawing.PointF(6.2!, 0.5!)
        Me.lblRID.Name = "lblRID"
        Me.lblRID.Size = New System.Drawing.SizeF(1.4!, 0.18!)
        Me.lblRID.Text = ""
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label13.Location = New System.Drawing.PointF(5.0!, 0.68!)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.SizeF(1.2!, 0.18!)
        Me.Label13.Text = "Agency:"
        '
        'lblAgency
        '
        Me.lblAgency.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblAgency.Location = New System.Drawing.PointF(6.2!, 0.68!)
        Me.lblAgency.Name = "lblAgency"
        Me.lblAgency.Size = New System.Drawing.SizeF(1.4!, 0.18!)
        Me.lblAgency.Text = ""
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label12.Location = New System.Drawing.PointF(5.0!, 0.86!)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.SizeF(1.2!, 0.18!)
        Me.Label12.Text = "Activity Year:"
        '
        'lblYear
        '
        Me.lblYear.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblYear.Location = New System.Drawing.PointF(6.2!, 0.86!)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.SizeF(1.4!, 0.18!)
        Me.lblYear.Text = ""
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label33.Location = New System.Drawing.PointF(7.8!, 0.5!)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.SizeF(1.3!, 0.18!)
        Me.Label33.Text = "Number of LARs:"
        '
        'lblNumLoans
        '
        Me.lblNumLoans.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNumLoans.Location = New System.Drawing.PointF(9.1!, 0.5!)
        Me.lblNumLoans.Name = "lblNumLoans"
        Me.lblNumLoans.Size = New System.Drawing.SizeF(1.2!, 0.18!)
        Me.lblNumLoans.Text = ""
        '
        'Line1
        '
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.05!
        Me.Line1.X2 = 10.9!
        Me.Line1.Y1 = 1.1!
        Me.Line1.Y2 = 1.1!
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.PointF(0.05!, 1.13!)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(1.4!, 0.3!)
        Me.Label2.Text = "Loan/Application Number"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.PointF(1.45!, 1.13!)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.SizeF(0.6!, 0.3!)
        Me.Label4.Text = "Date Received"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.PointF(2.05!, 1.13!)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.SizeF(0.6!, 0.3!)
        Me.Label5.Text = "Action Date"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.PointF(2.65!, 1.13!)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.SizeF(0.3!, 0.3!)
        Me.Label6.Text = "Loan Type"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.PointF(2.95!, 1.13!)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.SizeF(0.3!, 0.3!)
        Me.Label7.Text = "Prop Type"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.PointF(3.25!, 1.13!)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.SizeF(0.3!, 0.3!)
        Me.Label8.Text = "Loan Purp"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.PointF(3.55!, 1.13!)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.SizeF(0.3!, 0.3!)
        Me.Label9.Text = "Owner Occ"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold)
        Me.Label10.Location = New System.Drawing.PointF(3.85!, 1.13!)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.SizeF(0.45!, 0.3!)
        Me.Label10.Text = "Loan Amount"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold)
        Me.Label11.Location = New System.Drawing.PointF(4.3!, 1.13!)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.SizeF(0.3!, 0.3!)
        Me.Label11.Text = "Pre- appr"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold)
        Me.Label15.Location = New System.Drawing.PointF(4.6!, 1.13!)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.SizeF(0.35!, 0.3!)
        Me.Label15.Text = "Action Type"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold)
        Me.Label16.Location = New System.Drawing.PointF(4.95!, 1.13!)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.SizeF(0.45!, 0.3!)
        Me.Label16.Text = "MSA/ MD"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold)
        Me.Label17.Location = New System.Drawing.PointF(5.4!, 1.13!)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.SizeF(0.3!, 0.3!)
        Me.Label17.Text = "State"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold)
        Me.Label18.Location = New System.Drawing.PointF(5.7!, 1.13!)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.SizeF(0.35!, 0.3!)
        Me.Label18.Text = "County"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold)
        Me.Label19.Location = New System.Drawing.PointF(6.05!, 1.13!)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.SizeF(0.55!, 0.3!)
        Me.Label19.Text = "Census Tract"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold)
        Me.Label20.Location = New System.Drawing.PointF(6.6!, 1.13!)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.SizeF(0.3!, 0.3!)
        Me.Label20.Text = "App Eth"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold)
        Me.Label21.Location = New System.Drawing.PointF(6.9!, 1.13!)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.SizeF(0.3!, 0.3!)
        Me.Label21.Text = "Co- App Eth"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold)
        Me.Label22.Location = New System.Drawing.PointF(7.2!, 1.13!)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.SizeF(0.3!, 0.3!)
        Me.Label22.Text = "App Race"
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold)
        Me.Label23.Location = New System.Drawing.PointF(7.5!, 1.13!)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.SizeF(0.3!, 0.3!)
        Me.Label23.Text = "Co- App Race"
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold)
        Me.Label24.Location = New System.Drawing.PointF(7.8!, 1.13!)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.SizeF(0.3!, 0.3!)
        Me.Label24.Text = "App Sex"
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold)
        Me.Label25.Location = New System.Drawing.PointF(8.1!, 1.13!)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.SizeF(0.3!, 0.3!)
        Me.Label25.Text = "Co- App Sex"
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold)
        Me.Label26.Location = New System.Drawing.PointF(8.4!, 1.13!)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.SizeF(0.4!, 0.3!)
        Me.Label26.Text = "Income"
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold)
        Me.Label27.Location = New System.Drawing.PointF(8.8!, 1.13!)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.SizeF(0.3!, 0.3!)
        Me.Label27.Text = "Purch Type"
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold)
        Me.Label28.Location = New System.Drawing.PointF(9.1!, 1.13!)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.SizeF(0.35!, 0.3!)
        Me.Label28.Text = "Denial"
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold)
        Me.Label29.Location = New System.Drawing.PointF(9.45!, 1.13!)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.SizeF(0.35!, 0.3!)
        Me.Label29.Text = "HOEPA"
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold)
        Me.Label30.Location = New System.Drawing.PointF(9.8!, 1.13!)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.SizeF(0.3!, 0.3!)
        Me.Label30.Text = "Lien Status"
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold)
        Me.Label31.Location = New System.Drawing.PointF(10.1!, 1.13!)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.SizeF(0.45!, 0.3!)
        Me.Label31.Text = "Rate Spread"
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Arial", 6.5!, System.Drawing.FontStyle.Bold)
        Me.Label32.Location = New System.Drawing.PointF(10.55!, 1.13!)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.SizeF(0.35!, 0.3!)
        Me.Label32.Text = "Edit Status"
        '
        'Line2
        '
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 0.05!
        Me.Line2.X2 = 10.9!
        Me.Line2.Y1 = 1.46!
        Me.Line2.Y2 = 1.46!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.lblOrderby, Me.lblRecordby, Me.lblTakenDateFrom, Me.lblTakenDateTo, Me.lblReceivedDateFrom, Me.lblReceivedDateTo, Me.lblLoanBegin, Me.lblLoanEnd})
        Me.GroupHeader1.Height = 0.2!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'lblOrderby
        '
        Me.lblOrderby.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblOrderby.Location = New System.Drawing.PointF(0.1!, 0.0!)
        Me.lblOrderby.Name = "lblOrderby"
        Me.lblOrderby.Size = New System.Drawing.SizeF(1.3!, 0.18!)
        Me.lblOrderby.Text = ""
        '
        'lblRecordby
        '
        Me.lblRecordby.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRecordby.Location = New System.Drawing.PointF(1.45!, 0.0!)
        Me.lblRecordby.Name = "lblRecordby"
        Me.lblRecordby.Size = New System.Drawing.SizeF(1.3!, 0.18!)
        Me.lblRecordby.Text = ""
        '
        'lblTakenDateFrom
        '
        Me.lblTakenDateFrom.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblTakenDateFrom.Location = New System.Drawing.PointF(2.8!, 0.0!)
        Me.lblTakenDateFrom.Name = "lblTakenDateFrom"
        Me.lblTakenDateFrom.Size = New System.Drawing.SizeF(1.3!, 0.18!)
        Me.lblTakenDateFrom.Text = ""
        '
        'lblTakenDateTo
        '
        Me.lblTakenDateTo.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblTakenDateTo.Location = New System.Drawing.PointF(4.15!, 0.0!)
        Me.lblTakenDateTo.Name = "lblTakenDateTo"
        Me.lblTakenDateTo.Size = New System.Drawing.SizeF(1.3!, 0.18!)
        Me.lblTakenDateTo.Text = ""
        '
        'lblReceivedDateFrom
        '
        Me.lblReceivedDateFrom.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblReceivedDateFrom.Location = New System.Drawing.PointF(5.5!, 0.0!)
        Me.lblReceivedDateFrom.Name = "lblReceivedDateFrom"
        Me.lblReceivedDateFrom.Size = New System.Drawing.SizeF(1.3!, 0.18!)
        Me.lblReceivedDateFrom.Text = ""
        '
        'lblReceivedDateTo
        '
        Me.lblReceivedDateTo.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblReceivedDateTo.Location = New System.Drawing.PointF(6.85!, 0.0!)
        Me.lblReceivedDateTo.Name = "lblReceivedDateTo"
        Me.lblReceivedDateTo.Size = New System.Drawing.SizeF(1.3!, 0.18!)
        Me.lblReceivedDateTo.Text = ""
        '
        'lblLoanBegin
        '
        Me.lblLoanBegin.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLoanBegin.Location = New System.Drawing.PointF(8.2!, 0.0!)
        Me.lblLoanBegin.Name = "lblLoanBegin"
        Me.lblLoanBegin.Size = New System.Drawing.SizeF(1.3!, 0.18!)
        Me.lblLoanBegin.Text = ""
        '
        'lblLoanEnd
        '
        Me.lblLoanEnd.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLoanEnd.Location = New System.Drawing.PointF(9.55!, 0.0!)
        Me.lblLoanEnd.Name = "lblLoanEnd"
        Me.lblLoanEnd.Size = New System.Drawing.SizeF(1.3!, 0.18!)
        Me.lblLoanEnd.Text = ""
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtLoanNum, Me.txtDateReceived, Me.txtActionDate, Me.txtLoanType, Me.txtPropertyType, Me.txtPurpose, Me.txtOccupation, Me.txtLoanAmount, Me.txtPreapprove, Me.txtActionType, Me.txtMsaCode, Me.txtStateCode, Me.txtCountyCode, Me.txtTractCode, Me.txtAppEthnic, Me.txtCoapEthnic, Me.txtAppRace, Me.txtCoapRace, Me.txtAppSex, Me.txtCoApSex, Me.txtIncome, Me.txtPurchaseType, Me.txtDenial, Me.txtHoepa, Me.txtLienStatus, Me.txtRateSpread, Me.txtStatus})
        Me.Detail1.Height = 0.17!
        Me.Detail1.Name = "Detail1"
        '
        'txtLoanNum
        '
        Me.txtLoanNum.DataField = "LoanNumber"
        Me.txtLoanNum.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtLoanNum.Location = New System.Drawing.PointF(0.05!, 0.0!)
        Me.txtLoanNum.Name = "txtLoanNum"
        Me.txtLoanNum.Size = New System.Drawing.SizeF(1.4!, 0.17!)
        Me.txtLoanNum.Text = Nothing
        '
        'txtDateReceived
        '
        Me.txtDateReceived.DataField = "AppReceivedDate"
        Me.txtDateReceived.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtDateReceived.Location = New System.Drawing.PointF(1.45!, 0.0!)
        Me.txtDateReceived.Name = "txtDateReceived"
        Me.txtDateReceived.Size = New System.Drawing.SizeF(0.6!, 0.17!)
        Me.txtDateReceived.Text = Nothing
        '
        'txtActionDate
        '
        Me.txtActionDate.DataField = "ActionDate"
        Me.txtActionDate.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtActionDate.Location = New System.Drawing.PointF(2.05!, 0.0!)
        Me.txtActionDate.Name = "txtActionDate"
        Me.txtActionDate.Size = New System.Drawing.SizeF(0.6!, 0.17!)
        Me.txtActionDate.Text = Nothing
        '
        'txtLoanType
        '
        Me.txtLoanType.DataField = "LoanType"
        Me.txtLoanType.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtLoanType.Location = New System.Drawing.PointF(2.65!, 0.0!)
        Me.txtLoanType.Name = "txtLoanType"
        Me.txtLoanType.Size = New System.Drawing.SizeF(0.3!, 0.17!)
        Me.txtLoanType.Text = Nothing
        '
        'txtPropertyType
        '
        Me.txtPropertyType.DataField = "PropertyType"
        Me.txtPropertyType.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtPropertyType.Location = New System.Drawing.PointF(2.95!, 0.0!)
        Me.txtPropertyType.Name = "txtPropertyType"
        Me.txtPropertyType.Size = New System.Drawing.SizeF(0.3!, 0.17!)
        Me.txtPropertyType.Text = Nothing
        '
        'txtPurpose
        '
        Me.txtPurpose.DataField = "LoanPurpose"
        Me.txtPurpose.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtPurpose.Location = New System.Drawing.PointF(3.25!, 0.0!)
        Me.txtPurpose.Name = "txtPurpose"
        Me.txtPurpose.Size = New System.Drawing.SizeF(0.3!, 0.17!)
        Me.txtPurpose.Text = Nothing
        '
        'txtOccupation
        '
        Me.txtOccupation.DataField = "OwnerOccupancy"
        Me.txtOccupation.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtOccupation.Location = New System.Drawing.PointF(3.55!, 0.0!)
        Me.txtOccupation.Name = "txtOccupation"
        Me.txtOccupation.Size = New System.Drawing.SizeF(0.3!, 0.17!)
        Me.txtOccupation.Text = Nothing
        '
        'txtLoanAmount
        '
        Me.txtLoanAmount.DataField = "LoanAmount"
        Me.txtLoanAmount.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtLoanAmount.Location = New System.Drawing.PointF(3.85!, 0.0!)
        Me.txtLoanAmount.Name = "txtLoanAmount"
        Me.txtLoanAmount.Size = New System.Drawing.SizeF(0.45!, 0.17!)
        Me.txtLoanAmount.Text = Nothing
        '
        'txtPreapprove
        '
        Me.txtPreapprove.DataField = "Preapproval"
        Me.txtPreapprove.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtPreapprove.Location = New System.Drawing.PointF(4.3!, 0.0!)
        Me.txtPreapprove.Name = "txtPreapprove"
        Me.txtPreapprove.Size = New System.Drawing.SizeF(0.3!, 0.17!)
        Me.txtPreapprove.Text = Nothing
        '
        'txtActionType
        '
        Me.txtActionType.DataField = "ActionType"
        Me.txtActionType.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtActionType.Location = New System.Drawing.PointF(4.6!, 0.0!)
        Me.txtActionType.Name = "txtActionType"
        Me.txtActionType.Size = New System.Drawing.SizeF(0.35!, 0.17!)
        Me.txtActionType.Text = Nothing
        '
        'txtMsaCode
        '
        Me.txtMsaCode.DataField = "MSA_Code"
        Me.txtMsaCode.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtMsaCode.Location = New System.Drawing.PointF(4.95!, 0.0!)
        Me.txtMsaCode.Name = "txtMsaCode"
        Me.txtMsaCode.Size = New System.Drawing.SizeF(0.45!, 0.17!)
        Me.txtMsaCode.Text = Nothing
        '
        'txtStateCode
        '
        Me.txtStateCode.DataField = "State_Code"
        Me.txtStateCode.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtStateCode.Location = New System.Drawing.PointF(5.4!, 0.0!)
        Me.txtStateCode.Name = "txtStateCode"
        Me.txtStateCode.Size = New System.Drawing.SizeF(0.3!, 0.17!)
        Me.txtStateCode.Text = Nothing
        '
        'txtCountyCode
        '
        Me.txtCountyCode.DataField = "County_Code"
        Me.txtCountyCode.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtCountyCode.Location = New System.Drawing.PointF(5.7!, 0.0!)
        Me.txtCountyCode.Name = "txtCountyCode"
        Me.txtCountyCode.Size = New System.Drawing.SizeF(0.35!, 0.17!)
        Me.txtCountyCode.Text = Nothing
        '
        'txtTractCode
        '
        Me.txtTractCode.DataField = "Tract_Code"
        Me.txtTractCode.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtTractCode.Location = New System.Drawing.PointF(6.05!, 0.0!)
        Me.txtTractCode.Name = "txtTractCode"
        Me.txtTractCode.Size = New System.Drawing.SizeF(0.55!, 0.17!)
        Me.txtTractCode.Text = Nothing
        '
        'txtAppEthnic
        '
        Me.txtAppEthnic.DataField = "AppEthnicity"
        Me.txtAppEthnic.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtAppEthnic.Location = New System.Drawing.PointF(6.6!, 0.0!)
        Me.txtAppEthnic.Name = "txtAppEthnic"
        Me.txtAppEthnic.Size = New System.Drawing.SizeF(0.3!, 0.17!)
        Me.txtAppEthnic.Text = Nothing
        '
        'txtCoapEthnic
        '
        Me.txtCoapEthnic.DataField = "CoAppEthnicity"
        Me.txtCoapEthnic.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtCoapEthnic.Location = New System.Drawing.PointF(6.9!, 0.0!)
        Me.txtCoapEthnic.Name = "txtCoapEthnic"
        Me.txtCoapEthnic.Size = New System.Drawing.SizeF(0.3!, 0.17!)
        Me.txtCoapEthnic.Text = Nothing
        '
        'txtAppRace
        '
        Me.txtAppRace.DataField = "AppRace1"
        Me.txtAppRace.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtAppRace.Location = New System.Drawing.PointF(7.2!, 0.0!)
        Me.txtAppRace.Name = "txtAppRace"
        Me.txtAppRace.Size = New System.Drawing.SizeF(0.3!, 0.17!)
        Me.txtAppRace.Text = Nothing
        '
        'txtCoapRace
        '
        Me.txtCoapRace.DataField = "CoAppRace1"
        Me.txtCoapRace.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtCoapRace.Location = New System.Drawing.PointF(7.5!, 0.0!)
        Me.txtCoapRace.Name = "txtCoapRace"
        Me.txtCoapRace.Size = New System.Drawing.SizeF(0.3!, 0.17!)
        Me.txtCoapRace.Text = Nothing
        '
        'txtAppSex
        '
        Me.txtAppSex.DataField = "AppSex"
        Me.txtAppSex.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtAppSex.Location = New System.Drawing.PointF(7.8!, 0.0!)
        Me.txtAppSex.Name = "txtAppSex"
        Me.txtAppSex.Size = New System.Drawing.SizeF(0.3!, 0.17!)
        Me.txtAppSex.Text = Nothing
        '
        'txtCoApSex
        '
        Me.txtCoApSex.DataField = "CoAppSex"
        Me.txtCoApSex.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtCoApSex.Location = New System.Drawing.PointF(8.1!, 0.0!)
        Me.txtCoApSex.Name = "txtCoApSex"
        Me.txtCoApSex.Size = New System.Drawing.SizeF(0.3!, 0.17!)
        Me.txtCoApSex.Text = Nothing
        '
        'txtIncome
        '
        Me.txtIncome.DataField = "ApplicantIncome"
        Me.txtIncome.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtIncome.Location = New System.Drawing.PointF(8.4!, 0.0!)
        Me.txtIncome.Name = "txtIncome"
        Me.txtIncome.Size = New System.Drawing.SizeF(0.4!, 0.17!)
        Me.txtIncome.Text = Nothing
        '
        'txtPurchaseType
        '
        Me.txtPurchaseType.DataField = "PurchaserType"
        Me.txtPurchaseType.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtPurchaseType.Location = New System.Drawing.PointF(8.8!, 0.0!)
        Me.txtPurchaseType.Name = "txtPurchaseType"
        Me.txtPurchaseType.Size = New System.Drawing.SizeF(0.3!, 0.17!)
        Me.txtPurchaseType.Text = Nothing
        '
        'txtDenial
        '
        Me.txtDenial.DataField = "DenialReason1"
        Me.txtDenial.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtDenial.Location = New System.Drawing.PointF(9.1!, 0.0!)
        Me.txtDenial.Name = "txtDenial"
        Me.txtDenial.Size = New System.Drawing.SizeF(0.35!, 0.17!)
        Me.txtDenial.Text = Nothing
        '
        'txtHoepa
        '
        Me.txtHoepa.DataField = "HOEPAStatus"
        Me.txtHoepa.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtHoepa.Location = New System.Drawing.PointF(9.45!, 0.0!)
        Me.txtHoepa.Name = "txtHoepa"
        Me.txtHoepa.Size = New System.Drawing.SizeF(0.35!, 0.17!)
        Me.txtHoepa.Text = Nothing
        '
        'txtLienStatus
        '
        Me.txtLienStatus.DataField = "lienStatus"
        Me.txtLienStatus.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtLienStatus.Location = New System.Drawing.PointF(9.8!, 0.0!)
        Me.txtLienStatus.Name = "txtLienStatus"
        Me.txtLienStatus.Size = New System.Drawing.SizeF(0.3!, 0.17!)
        Me.txtLienStatus.Text = Nothing
        '
        'txtRateSpread
        '
        Me.txtRateSpread.DataField = "RateSpread"
        Me.txtRateSpread.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtRateSpread.Location = New System.Drawing.PointF(10.1!, 0.0!)
        Me.txtRateSpread.Name = "txtRateSpread"
        Me.txtRateSpread.Size = New System.Drawing.SizeF(0.45!, 0.17!)
        Me.txtRateSpread.Text = Nothing
        '
        'txtStatus
        '
        Me.txtStatus.DataField = "Status"
        Me.txtStatus.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.txtStatus.Location = New System.Drawing.PointF(10.55!, 0.0!)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Size = New System.Drawing.SizeF(0.35!, 0.17!)
        Me.txtStatus.Text = Nothing
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0.0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.ReportInfo1})
        Me.PageFooter1.Height = 0.25!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'ReportInfo1
        '
        Me.ReportInfo1.Alignment = GrapeCity.ActiveReports.Document.Section.TextAlignment.Center
        Me.ReportInfo1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.ReportInfo1.FormatString = "Page {PageNumber} of {PageCount}"
        Me.ReportInfo1.Location = New System.Drawing.PointF(4.5!, 0.03!)
        Me.ReportInfo1.Name = "ReportInfo1"
        Me.ReportInfo1.Size = New System.Drawing.SizeF(2.0!, 0.18!)
        '
        'rptDataListing
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 11.0!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
    End Sub

End Class
