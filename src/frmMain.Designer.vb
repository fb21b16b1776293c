<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.msMainMenu = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewSubmissionAddTransmittalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenSubmissionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteSubmissionTransmittalSheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubmissionViaWebToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToRegulatoryAgencyViaPostalServiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToRegulatoryAgencyViaInternetEmailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ForOtherPurposesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToHomeOfficeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.miImportExternalFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.miImportBranchSite = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransmittalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateTSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LARToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddLARToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateLARToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteLARToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.BatchEditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BatchMSAMDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.GlobalModifyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YearEndToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoveLARsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.EncryptionUtilityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupMaintenanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.RateSreafasdfaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportRSMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BatchRSCalcMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.HMDAConfigurationOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewErrorLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ErrorReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataListingReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InstitutionRegisterSummaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.SubmissionStatusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HowToUseHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.QAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProcessFlowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutCRAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlInstInfo = New System.Windows.Forms.Panel()
        Me.lblLARCountTxt = New System.Windows.Forms.Label()
        Me.lblLARCount = New System.Windows.Forms.Label()
        Me.lblSortBy = New System.Windows.Forms.Label()
        Me.lblSortLabel = New System.Windows.Forms.Label()
        Me.lblRecNumber = New System.Windows.Forms.Label()
        Me.lblRecNumLabel = New System.Windows.Forms.Label()
        Me.lblNameTxt = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblYearTxt = New System.Windows.Forms.Label()
        Me.lblYear = New System.Windows.Forms.Label()
        Me.lblAgencyTxt = New System.Windows.Forms.Label()
        Me.lblAgency = New System.Windows.Forms.Label()
        Me.lblRIDTxt = New System.Windows.Forms.Label()
        Me.lblRID = New System.Windows.Forms.Label()
        Me.printSetup = New System.Windows.Forms.PrintDialog()
        Me.msMainMenu.SuspendLayout()
        Me.pnlInstInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'msMainMenu
        '
        Me.msMainMenu.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.msMainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.UtilitiesToolStripMenuItem, Me.ReportToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.msMainMenu.Location = New System.Drawing.Point(0, 0)
        Me.msMainMenu.Name = "msMainMenu"
        Me.msMainMenu.Size = New System.Drawing.Size(794, 24)
        Me.msMainMenu.TabIndex = 2
        Me.msMainMenu.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewSubmissionAddTransmittalToolStripMenuItem, Me.OpenSubmissionToolStripMenuItem, Me.DeleteSubmissionTransmittalSheetToolStripMenuItem, Me.ToolStripSeparator1, Me.ExToolStripMenuItem, Me.ImportToolStripMenuItem, Me.ToolStripSeparator2, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'NewSubmissionAddTransmittalToolStripMenuItem
        '
        Me.NewSubmissionAddTransmittalToolStripMenuItem.Name = "NewSubmissionAddTransmittalToolStripMenuItem"
        Me.NewSubmissionAddTransmittalToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.NewSubmissionAddTransmittalToolStripMenuItem.Text = "&New Submission / Add Transmittal Sheet"
        '
        'OpenSubmissionToolStripMenuItem
        '
        Me.OpenSubmissionToolStripMenuItem.Name = "OpenSubmissionToolStripMenuItem"
        Me.OpenSubmissionToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.OpenSubmissionToolStripMenuItem.Text = "&Open Submission Window"
        '
        'DeleteSubmissionTransmittalSheetToolStripMenuItem
        '
        Me.DeleteSubmissionTransmittalSheetToolStripMenuItem.Name = "DeleteSubmissionTransmittalSheetToolStripMenuItem"
        Me.DeleteSubmissionTransmittalSheetToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.DeleteSubmissionTransmittalSheetToolStripMenuItem.Text = "&Delete Submission / Transmittal Sheet"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(264, 6)
        '
        'ExToolStripMenuItem
        '
        Me.ExToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SubmissionViaWebToolStripMenuItem, Me.ToRegulatoryAgencyViaPostalServiceToolStripMenuItem, Me.ToRegulatoryAgencyViaInternetEmailToolStripMenuItem, Me.ForOtherPurposesToolStripMenuItem, Me.ToHomeOfficeToolStripMenuItem})
        Me.ExToolStripMenuItem.Name = "ExToolStripMenuItem"
        Me.ExToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.ExToolStripMenuItem.Text = "Submit or &Export"
        '
        'SubmissionViaWebToolStripMenuItem
        '
        Me.SubmissionViaWebToolStripMenuItem.Name = "SubmissionViaWebToolStripMenuItem"
        Me.SubmissionViaWebToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.SubmissionViaWebToolStripMenuItem.Text = "Submission via &Web"
        '
        'ToRegulatoryAgencyViaPostalServiceToolStripMenuItem
        '
        Me.ToRegulatoryAgencyViaPostalServiceToolStripMenuItem.Name = "ToRegulatoryAgencyViaPostalServiceToolStripMenuItem"
        Me.ToRegulatoryAgencyViaPostalServiceToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.ToRegulatoryAgencyViaPostalServiceToolStripMenuItem.Text = "Export to Regulatory Agency via &Postal Service"
        '
        'ToRegulatoryAgencyViaInternetEmailToolStripMenuItem
        '
        Me.ToRegulatoryAgencyViaInternetEmailToolStripMenuItem.Name = "ToRegulatoryAgencyViaInternetEmailToolStripMenuItem"
        Me.ToRegulatoryAgencyViaInternetEmailToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.ToRegulatoryAgencyViaInternetEmailToolStripMenuItem.Text = "Export to Regulatory Agency via Internet &e-mail"
        '
        'ForOtherPurposesToolStripMenuItem
        '
        Me.ForOtherPurposesToolStripMenuItem.Name = "ForOtherPurposesToolStripMenuItem"
        Me.ForOtherPurposesToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.ForOtherPurposesToolStripMenuItem.Text = "Export for &Other Purposes"
        '
        'ToHomeOfficeToolStripMenuItem
        '
        Me.ToHomeOfficeToolStripMenuItem.Enabled = False
        Me.ToHomeOfficeToolStripMenuItem.Name = "ToHomeOfficeToolStripMenuItem"
        Me.ToHomeOfficeToolStripMenuItem.Size = New System.Drawing.Size(297, 22)
        Me.ToHomeOfficeToolStripMenuItem.Text = "Export to &Home Office"
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miImportExternalFile, Me.miImportBranchSite})
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.ImportToolStripMenuItem.Text = "&Import"
        '
        'miImportExternalFile
        '
        Me.miImportExternalFile.Name = "miImportExternalFile"
        Me.miImportExternalFile.Size = New System.Drawing.Size(157, 22)
        Me.miImportExternalFile.Text = "From &External File"
        '
        'miImportBranchSite
        '
        Me.miImportBranchSite.Name = "miImportBranchSite"
        Me.miImportBranchSite.Size = New System.Drawing.Size(157, 22)
        Me.miImportBranchSite.Text = "From &Branch Site"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(264, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TransmittalToolStripMenuItem, Me.LARToolStripMenuItem, Me.ToolStripSeparator7, Me.BatchEditToolStripMenuItem, Me.BatchMSAMDToolStripMenuItem, Me.ToolStripSeparator18, Me.GlobalModifyToolStripMenuItem, Me.YearEndToolStripMenuItem, Me.MoveLARsToolStripMenuItem})
        Me.EditToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.EditToolStripMenuItem.Text = "&Edit"
        '
        'TransmittalToolStripMenuItem
        '
        Me.TransmittalToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UpdateTSToolStripMenuItem})
        Me.TransmittalToolStripMenuItem.Name = "TransmittalToolStripMenuItem"
        Me.TransmittalToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.TransmittalToolStripMenuItem.Text = "&Transmittal"
        '
        'UpdateTSToolStripMenuItem
        '
        Me.UpdateTSToolStripMenuItem.Name = "UpdateTSToolStripMenuItem"
        Me.UpdateTSToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.UpdateTSToolStripMenuItem.Text = "&Update"
        '
        'LARToolStripMenuItem
        '
        Me.LARToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddLARToolStripMenuItem, Me.UpdateLARToolStripMenuItem, Me.DeleteLARToolStripMenuItem})
        Me.LARToolStripMenuItem.Name = "LARToolStripMenuItem"
        Me.LARToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.LARToolStripMenuItem.Text = "&Loan Application Register"
        '
        'AddLARToolStripMenuItem
        '
        Me.AddLARToolStripMenuItem.Name = "AddLARToolStripMenuItem"
        Me.AddLARToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.AddLARToolStripMenuItem.Text = "&Add"
        '
        'UpdateLARToolStripMenuItem
        '
        Me.UpdateLARToolStripMenuItem.Name = "UpdateLARToolStripMenuItem"
        Me.UpdateLARToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.UpdateLARToolStripMenuItem.Text = "&Update"
        '
        'DeleteLARToolStripMenuItem
        '
        Me.DeleteLARToolStripMenuItem.Name = "DeleteLARToolStripMenuItem"
        Me.DeleteLARToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.DeleteLARToolStripMenuItem.Text = "&Delete"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(192, 6)
        '
        'BatchEditToolStripMenuItem
        '
        Me.BatchEditToolStripMenuItem.Name = "BatchEditToolStripMenuItem"
        Me.BatchEditToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.BatchEditToolStripMenuItem.Text = "&Batch Edit"
        '
        'BatchMSAMDToolStripMenuItem
        '
        Me.BatchMSAMDToolStripMenuItem.Name = "BatchMSAMDToolStripMenuItem"
        Me.BatchMSAMDToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.BatchMSAMDToolStripMenuItem.Text = "Batch &MSA/MD Change"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(192, 6)
        '
        'GlobalModifyToolStripMenuItem
        '
        Me.GlobalModifyToolStripMenuItem.Name = "GlobalModifyToolStripMenuItem"
        Me.GlobalModifyToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.GlobalModifyToolStripMenuItem.Text = "Global &Modify"
        '
        'YearEndToolStripMenuItem
        '
        Me.YearEndToolStripMenuItem.Enabled = False
        Me.YearEndToolStripMenuItem.Name = "YearEndToolStripMenuItem"
        Me.YearEndToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.YearEndToolStripMenuItem.Text = "&Year-End"
        '
        'MoveLARsToolStripMenuItem
        '
        Me.MoveLARsToolStripMenuItem.Name = "MoveLARsToolStripMenuItem"
        Me.MoveLARsToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.MoveLARsToolStripMenuItem.Text = "M&ove LARs"
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator9, Me.EncryptionUtilityToolStripMenuItem, Me.BackupMaintenanceToolStripMenuItem, Me.ToolStripSeparator4, Me.RateSreafasdfaToolStripMenuItem, Me.ToolStripSeparator11, Me.HMDAConfigurationOptionsToolStripMenuItem, Me.ViewErrorLogToolStripMenuItem})
        Me.UtilitiesToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
        Me.UtilitiesToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.UtilitiesToolStripMenuItem.Text = "&Utilities"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(207, 6)
        '
        'EncryptionUtilityToolStripMenuItem
        '
        Me.EncryptionUtilityToolStripMenuItem.Name = "EncryptionUtilityToolStripMenuItem"
        Me.EncryptionUtilityToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.EncryptionUtilityToolStripMenuItem.Text = "&Encryption Utility"
        '
        'BackupMaintenanceToolStripMenuItem
        '
        Me.BackupMaintenanceToolStripMenuItem.Name = "BackupMaintenanceToolStripMenuItem"
        Me.BackupMaintenanceToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.BackupMaintenanceToolStripMenuItem.Text = "&Backup and Restore"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(207, 6)
        '
        'RateSreafasdfaToolStripMenuItem
        '
        Me.RateSreafasdfaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportRSMenuItem, Me.BatchRSCalcMenuItem})
        Me.RateSreafasdfaToolStripMenuItem.Name = "RateSreafasdfaToolStripMenuItem"
        Me.RateSreafasdfaToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.RateSreafasdfaToolStripMenuItem.Text = "&Rate Spread"
        '
        'ImportRSMenuItem
        '
        Me.ImportRSMenuItem.Name = "ImportRSMenuItem"
        Me.ImportRSMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.ImportRSMenuItem.Text = "&Import Rate Tables"
        '
        'BatchRSCalcMenuItem
        '
        Me.BatchRSCalcMenuItem.Name = "BatchRSCalcMenuItem"
        Me.BatchRSCalcMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.BatchRSCalcMenuItem.Text = "&Batch Rate Spread Calculator"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(207, 6)
        '
        'HMDAConfigurationOptionsToolStripMenuItem
        '
        Me.HMDAConfigurationOptionsToolStripMenuItem.Name = "HMDAConfigurationOptionsToolStripMenuItem"
        Me.HMDAConfigurationOptionsToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.HMDAConfigurationOptionsToolStripMenuItem.Text = "HMDA &Configuration Options"
        '
        'ViewErrorLogToolStripMenuItem
        '
        Me.ViewErrorLogToolStripMenuItem.Name = "ViewErrorLogToolStripMenuItem"
        Me.ViewErrorLogToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ViewErrorLogToolStripMenuItem.Text = "View E&rror Log"
        '
        'ReportToolStripMenuItem
        '
        Me.ReportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ErrorReportToolStripMenuItem, Me.DataListingReportToolStripMenuItem, Me.InstitutionRegisterSummaryToolStripMenuItem, Me.ToolStripSeparator15, Me.SubmissionStatusToolStripMenuItem})
        Me.ReportToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.ReportToolStripMenuItem.Name = "ReportToolStripMenuItem"
        Me.ReportToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.ReportToolStripMenuItem.Text = "&Reports"
        '
        'ErrorReportToolStripMenuItem
        '
        Me.ErrorReportToolStripMenuItem.Name = "ErrorReportToolStripMenuItem"
        Me.ErrorReportToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.ErrorReportToolStripMenuItem.Text = "&Error Report"
        '
        'DataListingReportToolStripMenuItem
        '
        Me.DataListingReportToolStripMenuItem.Name = "DataListingReportToolStripMenuItem"
        Me.DataListingReportToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.DataListingReportToolStripMenuItem.Text = "&Data Listing Report"
        '
        'InstitutionRegisterSummaryToolStripMenuItem
        '
        Me.InstitutionRegisterSummaryToolStripMenuItem.Name = "InstitutionRegisterSummaryToolStripMenuItem"
        Me.InstitutionRegisterSummaryToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.InstitutionRegisterSummaryToolStripMenuItem.Text = "&Institution Register Summary"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(204, 6)
        '
        'SubmissionStatusToolStripMenuItem
        '
        Me.SubmissionStatusToolStripMenuItem.Name = "SubmissionStatusToolStripMenuItem"
        Me.SubmissionStatusToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.SubmissionStatusToolStripMenuItem.Text = "Submission &Status..."
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.HowToUseHelpToolStripMenuItem, Me.ToolStripSeparator16, Me.QAToolStripMenuItem, Me.ProcessFlowToolStripMenuItem, Me.ToolStripSeparator17, Me.AboutCRAToolStripMenuItem})
        Me.HelpToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ContentsToolStripMenuItem.Text = "&Contents"
        '
        'HowToUseHelpToolStripMenuItem
        '
        Me.HowToUseHelpToolStripMenuItem.Name = "HowToUseHelpToolStripMenuItem"
        Me.HowToUseHelpToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.HowToUseHelpToolStripMenuItem.Text = "&How to use help"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(148, 6)
        '
        'QAToolStripMenuItem
        '
        Me.QAToolStripMenuItem.Name = "QAToolStripMenuItem"
        Me.QAToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.QAToolStripMenuItem.Text = "&Q && A"
        '
        'ProcessFlowToolStripMenuItem
        '
        Me.ProcessFlowToolStripMenuItem.Name = "ProcessFlowToolStripMenuItem"
        Me.ProcessFlowToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ProcessFlowToolStripMenuItem.Text = "&Process Flow"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(148, 6)
        '
        'AboutCRAToolStripMenuItem
        '
        Me.AboutCRAToolStripMenuItem.Name = "AboutCRAToolStripMenuItem"
        Me.AboutCRAToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.AboutCRAToolStripMenuItem.Text = "&About HMDA"
        '
        'pnlInstInfo
        '
        Me.pnlInstInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlInstInfo.AutoSize = True
        Me.pnlInstInfo.BackColor = System.Drawing.Color.White
        Me.pnlInstInfo.Controls.Add(Me.lblLARCountTxt)
        Me.pnlInstInfo.Controls.Add(Me.lblLARCount)
        Me.pnlInstInfo.Controls.Add(Me.lblSortBy)
        Me.pnlInstInfo.Controls.Add(Me.lblSortLabel)
        Me.pnlInstInfo.Controls.Add(Me.lblRecNumber)
        Me.pnlInstInfo.Controls.Add(Me.lblRecNumLabel)
        Me.pnlInstInfo.Controls.Add(Me.lblNameTxt)
        Me.pnlInstInfo.Controls.Add(Me.lblName)
        Me.pnlInstInfo.Controls.Add(Me.lblYearTxt)
        Me.pnlInstInfo.Controls.Add(Me.lblYear)
        Me.pnlInstInfo.Controls.Add(Me.lblAgencyTxt)
        Me.pnlInstInfo.Controls.Add(Me.lblAgency)
        Me.pnlInstInfo.Controls.Add(Me.lblRIDTxt)
        Me.pnlInstInfo.Controls.Add(Me.lblRID)
        Me.pnlInstInfo.Location = New System.Drawing.Point(2, 532)
        Me.pnlInstInfo.Name = "pnlInstInfo"
        Me.pnlInstInfo.Size = New System.Drawing.Size(790, 42)
        Me.pnlInstInfo.TabIndex = 3
        '
        'lblLARCountTxt
        '
        Me.lblLARCountTxt.AutoEllipsis = True
        Me.lblLARCountTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLARCountTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblLARCountTxt.Location = New System.Drawing.Point(397, 20)
        Me.lblLARCountTxt.MinimumSize = New System.Drawing.Size(76, 15)
        Me.lblLARCountTxt.Name = "lblLARCountTxt"
        Me.lblLARCountTxt.Size = New System.Drawing.Size(76, 15)
        Me.lblLARCountTxt.TabIndex = 13
        Me.lblLARCountTxt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLARCount
        '
        Me.lblLARCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblLARCount.Location = New System.Drawing.Point(397, 6)
        Me.lblLARCount.Name = "lblLARCount"
        Me.lblLARCount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblLARCount.Size = New System.Drawing.Size(76, 13)
        Me.lblLARCount.TabIndex = 12
        Me.lblLARCount.Text = "LAR Count"
        Me.lblLARCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSortBy
        '
        Me.lblSortBy.AutoEllipsis = True
        Me.lblSortBy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSortBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblSortBy.Location = New System.Drawing.Point(624, 20)
        Me.lblSortBy.MinimumSize = New System.Drawing.Size(150, 15)
        Me.lblSortBy.Name = "lblSortBy"
        Me.lblSortBy.Size = New System.Drawing.Size(150, 15)
        Me.lblSortBy.TabIndex = 11
        Me.lblSortBy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSortBy.Visible = False
        '
        'lblSortLabel
        '
        Me.lblSortLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblSortLabel.Location = New System.Drawing.Point(624, 6)
        Me.lblSortLabel.Name = "lblSortLabel"
        Me.lblSortLabel.Size = New System.Drawing.Size(150, 13)
        Me.lblSortLabel.TabIndex = 10
        Me.lblSortLabel.Text = "Sort by:"
        Me.lblSortLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSortLabel.Visible = False
        '
        'lblRecNumber
        '
        Me.lblRecNumber.AutoEllipsis = True
        Me.lblRecNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRecNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblRecNumber.Location = New System.Drawing.Point(522, 20)
        Me.lblRecNumber.MinimumSize = New System.Drawing.Size(96, 15)
        Me.lblRecNumber.Name = "lblRecNumber"
        Me.lblRecNumber.Size = New System.Drawing.Size(96, 15)
        Me.lblRecNumber.TabIndex = 9
        Me.lblRecNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRecNumber.Visible = False
        '
        'lblRecNumLabel
        '
        Me.lblRecNumLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblRecNumLabel.Location = New System.Drawing.Point(522, 6)
        Me.lblRecNumLabel.Name = "lblRecNumLabel"
        Me.lblRecNumLabel.Size = New System.Drawing.Size(96, 13)
        Me.lblRecNumLabel.TabIndex = 8
        Me.lblRecNumLabel.Text = "Record #:"
        Me.lblRecNumLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRecNumLabel.Visible = False
        '
        'lblNameTxt
        '
        Me.lblNameTxt.AutoEllipsis = True
        Me.lblNameTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNameTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblNameTxt.Location = New System.Drawing.Point(206, 20)
        Me.lblNameTxt.MinimumSize = New System.Drawing.Size(150, 15)
        Me.lblNameTxt.Name = "lblNameTxt"
        Me.lblNameTxt.Size = New System.Drawing.Size(185, 15)
        Me.lblNameTxt.TabIndex = 7
        Me.lblNameTxt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(203, 6)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(185, 13)
        Me.lblName.TabIndex = 6
        Me.lblName.Text = "Respondent Name"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYearTxt
        '
        Me.lblYearTxt.AutoEllipsis = True
        Me.lblYearTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblYearTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblYearTxt.Location = New System.Drawing.Point(150, 20)
        Me.lblYearTxt.MinimumSize = New System.Drawing.Size(50, 15)
        Me.lblYearTxt.Name = "lblYearTxt"
        Me.lblYearTxt.Size = New System.Drawing.Size(50, 15)
        Me.lblYearTxt.TabIndex = 5
        Me.lblYearTxt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYear
        '
        Me.lblYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblYear.Location = New System.Drawing.Point(150, 6)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(50, 13)
        Me.lblYear.TabIndex = 4
        Me.lblYear.Text = "Year"
        Me.lblYear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAgencyTxt
        '
        Me.lblAgencyTxt.AutoEllipsis = True
        Me.lblAgencyTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAgencyTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblAgencyTxt.Location = New System.Drawing.Point(94, 20)
        Me.lblAgencyTxt.MinimumSize = New System.Drawing.Size(40, 15)
        Me.lblAgencyTxt.Name = "lblAgencyTxt"
        Me.lblAgencyTxt.Size = New System.Drawing.Size(50, 15)
        Me.lblAgencyTxt.TabIndex = 3
        Me.lblAgencyTxt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAgency
        '
        Me.lblAgency.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblAgency.Location = New System.Drawing.Point(94, 6)
        Me.lblAgency.Name = "lblAgency"
        Me.lblAgency.Size = New System.Drawing.Size(50, 13)
        Me.lblAgency.TabIndex = 2
        Me.lblAgency.Text = "Agency"
        Me.lblAgency.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRIDTxt
        '
        Me.lblRIDTxt.AutoEllipsis = True
        Me.lblRIDTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRIDTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblRIDTxt.Location = New System.Drawing.Point(3, 20)
        Me.lblRIDTxt.MinimumSize = New System.Drawing.Size(85, 15)
        Me.lblRIDTxt.Name = "lblRIDTxt"
        Me.lblRIDTxt.Size = New System.Drawing.Size(85, 15)
        Me.lblRIDTxt.TabIndex = 1
        Me.lblRIDTxt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRID
        '
        Me.lblRID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblRID.Location = New System.Drawing.Point(3, 6)
        Me.lblRID.Name = "lblRID"
        Me.lblRID.Size = New System.Drawing.Size(85, 13)
        Me.lblRID.TabIndex = 0
        Me.lblRID.Text = "Respondent ID"
        Me.lblRID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'printSetup
        '
        Me.printSetup.UseEXDialog = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(794, 575)
        Me.Controls.Add(Me.msMainMenu)
        Me.Controls.Add(Me.pnlInstInfo)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.msMainMenu
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HMDA Data Entry Software 2016"
        Me.msMainMenu.ResumeLayout(False)
        Me.msMainMenu.PerformLayout()
        Me.pnlInstInfo.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents msMainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtilitiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlInstInfo As System.Windows.Forms.Panel
    Friend WithEvents lblYearTxt As System.Windows.Forms.Label
    Friend WithEvents lblYear As System.Windows.Forms.Label
    Friend WithEvents lblAgencyTxt As System.Windows.Forms.Label
    Friend WithEvents lblAgency As System.Windows.Forms.Label
    Friend WithEvents lblRIDTxt As System.Windows.Forms.Label
    Friend WithEvents lblRID As System.Windows.Forms.Label
    Friend WithEvents OpenSubmissionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblNameTxt As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents ImportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BatchEditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HowToUseHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EncryptionUtilityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BackupMaintenanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HMDAConfigurationOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ErrorReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataListingReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InstitutionRegisterSummaryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SubmissionStatusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProcessFlowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutCRAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ForOtherPurposesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToRegulatoryAgencyViaPostalServiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToRegulatoryAgencyViaInternetEmailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToHomeOfficeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblRecNumber As System.Windows.Forms.Label
    Friend WithEvents lblRecNumLabel As System.Windows.Forms.Label
    Friend WithEvents lblSortBy As System.Windows.Forms.Label
    Friend WithEvents lblSortLabel As System.Windows.Forms.Label
    Friend WithEvents lblLARCountTxt As System.Windows.Forms.Label
    Friend WithEvents lblLARCount As System.Windows.Forms.Label
    Friend WithEvents BatchMSAMDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents YearEndToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MoveLARsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GlobalModifyToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LARToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AddLARToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UpdateLARToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DeleteLARToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents miImportExternalFile As ToolStripMenuItem
    Friend WithEvents miImportBranchSite As ToolStripMenuItem
    Friend WithEvents printSetup As PrintDialog
    Friend WithEvents TransmittalToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UpdateTSToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NewSubmissionAddTransmittalToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DeleteSubmissionTransmittalSheetToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SubmissionViaWebToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents RateSreafasdfaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ImportRSMenuItem As ToolStripMenuItem
    Friend WithEvents BatchRSCalcMenuItem As ToolStripMenuItem
    Friend WithEvents ViewErrorLogToolStripMenuItem As ToolStripMenuItem
End Class
