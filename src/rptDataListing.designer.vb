<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptDataListing
    Inherits GrapeCity.ActiveReports.SectionReport

    'Required by the ActiveReports Designer
    Private components As System.ComponentModel.IContainer

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblDate As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblTime As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblHeader As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblName As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblAddress As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblCityStateZip As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblYear As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblAgency As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblRID As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents ReportInfo1 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Friend WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label21 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label22 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label29 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label30 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label31 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtLoanNum As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtDateReceived As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtActionDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtLoanType As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPropertyType As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPurpose As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtOccupation As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtLoanAmount As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPreapprove As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtActionType As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtMsaCode As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtStateCode As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtCountyCode As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtTractCode As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAppEthnic As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtCoapEthnic As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAppRace As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtCoapRace As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtAppSex As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtCoApSex As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtIncome As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPurchaseType As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtDenial As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtHoepa As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtLienStatus As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtRateSpread As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label23 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label32 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtStatus As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents PdfExport1 As GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport
    Friend WithEvents lblOrderby As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblRecordby As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblTakenDateFrom As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblTakenDateTo As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblReceivedDateTo As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblReceivedDateFrom As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblLoanBegin As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents lblLoanEnd As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents RtfExport1 As GrapeCity.ActiveReports.Export.Word.Section.RtfExport
    Friend WithEvents lblNumLoans As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label33 As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
