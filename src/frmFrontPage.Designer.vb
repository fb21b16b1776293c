<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFrontPage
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFrontPage))
        Me.btnAppExit = New System.Windows.Forms.Button()
        Me.btnAppHelp = New System.Windows.Forms.Button()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.btnBatchEdit = New System.Windows.Forms.Button()
        Me.btnSubStatus = New System.Windows.Forms.Button()
        Me.btnIRS = New System.Windows.Forms.Button()
        Me.btnDataListingReport = New System.Windows.Forms.Button()
        Me.btnDeleteLAR = New System.Windows.Forms.Button()
        Me.btnUpdateLAR = New System.Windows.Forms.Button()
        Me.btnErrorReport = New System.Windows.Forms.Button()
        Me.btnAddLAR = New System.Windows.Forms.Button()
        Me.btnUpdateTS = New System.Windows.Forms.Button()
        Me.lblLARdescription = New System.Windows.Forms.Label()
        Me.picUtilityHeader = New System.Windows.Forms.PictureBox()
        Me.picReportHeader = New System.Windows.Forms.PictureBox()
        Me.picLARHeader = New System.Windows.Forms.PictureBox()
        Me.picTSHeader = New System.Windows.Forms.PictureBox()
        Me.picVerticalCurve = New System.Windows.Forms.PictureBox()
        Me.picAgencyInfo = New System.Windows.Forms.PictureBox()
        Me.picMainBanner = New System.Windows.Forms.PictureBox()
        Me.btnGoToSubWindow = New System.Windows.Forms.Button()
        Me.btnImport = New System.Windows.Forms.Button()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.btnAddTS = New System.Windows.Forms.Button()
        Me.btnDeleteTS = New System.Windows.Forms.Button()
        CType(Me.picUtilityHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picReportHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLARHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTSHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVerticalCurve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAgencyInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMainBanner, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAppExit
        '
        Me.btnAppExit.FlatAppearance.BorderSize = 0
        Me.btnAppExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnAppExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAppExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAppExit.Image = CType(resources.GetObject("btnAppExit.Image"), System.Drawing.Image)
        Me.btnAppExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAppExit.Location = New System.Drawing.Point(627, 403)
        Me.btnAppExit.Name = "btnAppExit"
        Me.btnAppExit.Size = New System.Drawing.Size(86, 24)
        Me.btnAppExit.TabIndex = 60
        Me.btnAppExit.TabStop = False
        Me.btnAppExit.Text = "Exit"
        Me.btnAppExit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAppExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnAppHelp
        '
        Me.btnAppHelp.FlatAppearance.BorderSize = 0
        Me.btnAppHelp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnAppHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAppHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAppHelp.Image = CType(resources.GetObject("btnAppHelp.Image"), System.Drawing.Image)
        Me.btnAppHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAppHelp.Location = New System.Drawing.Point(627, 373)
        Me.btnAppHelp.Name = "btnAppHelp"
        Me.btnAppHelp.Size = New System.Drawing.Size(86, 24)
        Me.btnAppHelp.TabIndex = 59
        Me.btnAppHelp.TabStop = False
        Me.btnAppHelp.Text = "Help"
        Me.btnAppHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAppHelp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnExport
        '
        Me.btnExport.FlatAppearance.BorderSize = 0
        Me.btnExport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnExport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExport.Image = CType(resources.GetObject("btnExport.Image"), System.Drawing.Image)
        Me.btnExport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExport.Location = New System.Drawing.Point(307, 403)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(144, 24)
        Me.btnExport.TabIndex = 58
        Me.btnExport.TabStop = False
        Me.btnExport.Text = "Submit or Export"
        Me.btnExport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnBatchEdit
        '
        Me.btnBatchEdit.FlatAppearance.BorderSize = 0
        Me.btnBatchEdit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnBatchEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBatchEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBatchEdit.Image = CType(resources.GetObject("btnBatchEdit.Image"), System.Drawing.Image)
        Me.btnBatchEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBatchEdit.Location = New System.Drawing.Point(307, 343)
        Me.btnBatchEdit.Name = "btnBatchEdit"
        Me.btnBatchEdit.Size = New System.Drawing.Size(104, 24)
        Me.btnBatchEdit.TabIndex = 56
        Me.btnBatchEdit.TabStop = False
        Me.btnBatchEdit.Text = "Batch Edit"
        Me.btnBatchEdit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBatchEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnSubStatus
        '
        Me.btnSubStatus.FlatAppearance.BorderSize = 0
        Me.btnSubStatus.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnSubStatus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSubStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubStatus.Image = CType(resources.GetObject("btnSubStatus.Image"), System.Drawing.Image)
        Me.btnSubStatus.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSubStatus.Location = New System.Drawing.Point(307, 244)
        Me.btnSubStatus.Name = "btnSubStatus"
        Me.btnSubStatus.Size = New System.Drawing.Size(144, 24)
        Me.btnSubStatus.TabIndex = 55
        Me.btnSubStatus.TabStop = False
        Me.btnSubStatus.Text = "Submission Status"
        Me.btnSubStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSubStatus.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnIRS
        '
        Me.btnIRS.FlatAppearance.BorderSize = 0
        Me.btnIRS.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnIRS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIRS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIRS.Image = CType(resources.GetObject("btnIRS.Image"), System.Drawing.Image)
        Me.btnIRS.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnIRS.Location = New System.Drawing.Point(307, 214)
        Me.btnIRS.Name = "btnIRS"
        Me.btnIRS.Size = New System.Drawing.Size(200, 24)
        Me.btnIRS.TabIndex = 54
        Me.btnIRS.TabStop = False
        Me.btnIRS.Text = "Institution Register Summary"
        Me.btnIRS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnIRS.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnDataListingReport
        '
        Me.btnDataListingReport.FlatAppearance.BorderSize = 0
        Me.btnDataListingReport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnDataListingReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDataListingReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDataListingReport.Image = CType(resources.GetObject("btnDataListingReport.Image"), System.Drawing.Image)
        Me.btnDataListingReport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataListingReport.Location = New System.Drawing.Point(307, 184)
        Me.btnDataListingReport.Name = "btnDataListingReport"
        Me.btnDataListingReport.Size = New System.Drawing.Size(152, 24)
        Me.btnDataListingReport.TabIndex = 53
        Me.btnDataListingReport.TabStop = False
        Me.btnDataListingReport.Text = "Data Listing Report"
        Me.btnDataListingReport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDataListingReport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnDeleteLAR
        '
        Me.btnDeleteLAR.FlatAppearance.BorderSize = 0
        Me.btnDeleteLAR.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnDeleteLAR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteLAR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteLAR.Image = CType(resources.GetObject("btnDeleteLAR.Image"), System.Drawing.Image)
        Me.btnDeleteLAR.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteLAR.Location = New System.Drawing.Point(27, 403)
        Me.btnDeleteLAR.Name = "btnDeleteLAR"
        Me.btnDeleteLAR.Size = New System.Drawing.Size(88, 24)
        Me.btnDeleteLAR.TabIndex = 52
        Me.btnDeleteLAR.TabStop = False
        Me.btnDeleteLAR.Text = "Delete"
        Me.btnDeleteLAR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteLAR.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnUpdateLAR
        '
        Me.btnUpdateLAR.FlatAppearance.BorderSize = 0
        Me.btnUpdateLAR.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnUpdateLAR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpdateLAR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateLAR.Image = CType(resources.GetObject("btnUpdateLAR.Image"), System.Drawing.Image)
        Me.btnUpdateLAR.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpdateLAR.Location = New System.Drawing.Point(27, 373)
        Me.btnUpdateLAR.Name = "btnUpdateLAR"
        Me.btnUpdateLAR.Size = New System.Drawing.Size(88, 24)
        Me.btnUpdateLAR.TabIndex = 51
        Me.btnUpdateLAR.TabStop = False
        Me.btnUpdateLAR.Text = "Update"
        Me.btnUpdateLAR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpdateLAR.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnErrorReport
        '
        Me.btnErrorReport.FlatAppearance.BorderSize = 0
        Me.btnErrorReport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnErrorReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnErrorReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnErrorReport.Image = CType(resources.GetObject("btnErrorReport.Image"), System.Drawing.Image)
        Me.btnErrorReport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnErrorReport.Location = New System.Drawing.Point(307, 154)
        Me.btnErrorReport.Name = "btnErrorReport"
        Me.btnErrorReport.Size = New System.Drawing.Size(112, 24)
        Me.btnErrorReport.TabIndex = 50
        Me.btnErrorReport.TabStop = False
        Me.btnErrorReport.Text = "Error Report"
        Me.btnErrorReport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnErrorReport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnAddLAR
        '
        Me.btnAddLAR.FlatAppearance.BorderSize = 0
        Me.btnAddLAR.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnAddLAR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddLAR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddLAR.Image = CType(resources.GetObject("btnAddLAR.Image"), System.Drawing.Image)
        Me.btnAddLAR.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddLAR.Location = New System.Drawing.Point(27, 343)
        Me.btnAddLAR.Name = "btnAddLAR"
        Me.btnAddLAR.Size = New System.Drawing.Size(72, 24)
        Me.btnAddLAR.TabIndex = 49
        Me.btnAddLAR.TabStop = False
        Me.btnAddLAR.Text = "Add"
        Me.btnAddLAR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddLAR.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnUpdateTS
        '
        Me.btnUpdateTS.FlatAppearance.BorderSize = 0
        Me.btnUpdateTS.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnUpdateTS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpdateTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateTS.Image = CType(resources.GetObject("btnUpdateTS.Image"), System.Drawing.Image)
        Me.btnUpdateTS.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpdateTS.Location = New System.Drawing.Point(27, 184)
        Me.btnUpdateTS.Name = "btnUpdateTS"
        Me.btnUpdateTS.Size = New System.Drawing.Size(88, 24)
        Me.btnUpdateTS.TabIndex = 47
        Me.btnUpdateTS.TabStop = False
        Me.btnUpdateTS.Text = "Update"
        Me.btnUpdateTS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpdateTS.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'lblLARdescription
        '
        Me.lblLARdescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLARdescription.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblLARdescription.Location = New System.Drawing.Point(8, 328)
        Me.lblLARdescription.Name = "lblLARdescription"
        Me.lblLARdescription.Size = New System.Drawing.Size(168, 23)
        Me.lblLARdescription.TabIndex = 45
        Me.lblLARdescription.Text = "(Loan / Application Register)"
        '
        'picUtilityHeader
        '
        Me.picUtilityHeader.Image = CType(resources.GetObject("picUtilityHeader.Image"), System.Drawing.Image)
        Me.picUtilityHeader.Location = New System.Drawing.Point(291, 301)
        Me.picUtilityHeader.Name = "picUtilityHeader"
        Me.picUtilityHeader.Size = New System.Drawing.Size(200, 29)
        Me.picUtilityHeader.TabIndex = 44
        Me.picUtilityHeader.TabStop = False
        '
        'picReportHeader
        '
        Me.picReportHeader.Image = CType(resources.GetObject("picReportHeader.Image"), System.Drawing.Image)
        Me.picReportHeader.Location = New System.Drawing.Point(291, 124)
        Me.picReportHeader.Name = "picReportHeader"
        Me.picReportHeader.Size = New System.Drawing.Size(192, 24)
        Me.picReportHeader.TabIndex = 43
        Me.picReportHeader.TabStop = False
        '
        'picLARHeader
        '
        Me.picLARHeader.Image = CType(resources.GetObject("picLARHeader.Image"), System.Drawing.Image)
        Me.picLARHeader.Location = New System.Drawing.Point(11, 301)
        Me.picLARHeader.Name = "picLARHeader"
        Me.picLARHeader.Size = New System.Drawing.Size(184, 29)
        Me.picLARHeader.TabIndex = 42
        Me.picLARHeader.TabStop = False
        '
        'picTSHeader
        '
        Me.picTSHeader.Image = CType(resources.GetObject("picTSHeader.Image"), System.Drawing.Image)
        Me.picTSHeader.Location = New System.Drawing.Point(11, 124)
        Me.picTSHeader.Name = "picTSHeader"
        Me.picTSHeader.Size = New System.Drawing.Size(184, 24)
        Me.picTSHeader.TabIndex = 41
        Me.picTSHeader.TabStop = False
        '
        'picVerticalCurve
        '
        Me.picVerticalCurve.Image = CType(resources.GetObject("picVerticalCurve.Image"), System.Drawing.Image)
        Me.picVerticalCurve.Location = New System.Drawing.Point(547, 116)
        Me.picVerticalCurve.Name = "picVerticalCurve"
        Me.picVerticalCurve.Size = New System.Drawing.Size(72, 368)
        Me.picVerticalCurve.TabIndex = 40
        Me.picVerticalCurve.TabStop = False
        '
        'picAgencyInfo
        '
        Me.picAgencyInfo.Image = Global.HMDA.My.Resources.Resources.hmda_omb_numbers
        Me.picAgencyInfo.Location = New System.Drawing.Point(627, 156)
        Me.picAgencyInfo.Name = "picAgencyInfo"
        Me.picAgencyInfo.Size = New System.Drawing.Size(144, 168)
        Me.picAgencyInfo.TabIndex = 39
        Me.picAgencyInfo.TabStop = False
        '
        'picMainBanner
        '
        Me.picMainBanner.Image = Global.HMDA.My.Resources.Resources.banner
        Me.picMainBanner.Location = New System.Drawing.Point(0, 0)
        Me.picMainBanner.Name = "picMainBanner"
        Me.picMainBanner.Size = New System.Drawing.Size(784, 110)
        Me.picMainBanner.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMainBanner.TabIndex = 38
        Me.picMainBanner.TabStop = False
        '
        'btnGoToSubWindow
        '
        Me.btnGoToSubWindow.FlatAppearance.BorderSize = 0
        Me.btnGoToSubWindow.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnGoToSubWindow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGoToSubWindow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGoToSubWindow.Image = CType(resources.GetObject("btnGoToSubWindow.Image"), System.Drawing.Image)
        Me.btnGoToSubWindow.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGoToSubWindow.Location = New System.Drawing.Point(627, 343)
        Me.btnGoToSubWindow.Name = "btnGoToSubWindow"
        Me.btnGoToSubWindow.Size = New System.Drawing.Size(144, 24)
        Me.btnGoToSubWindow.TabIndex = 61
        Me.btnGoToSubWindow.TabStop = False
        Me.btnGoToSubWindow.Text = "Submission Window"
        Me.btnGoToSubWindow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGoToSubWindow.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnImport
        '
        Me.btnImport.FlatAppearance.BorderSize = 0
        Me.btnImport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnImport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImport.Image = CType(resources.GetObject("btnImport.Image"), System.Drawing.Image)
        Me.btnImport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImport.Location = New System.Drawing.Point(307, 373)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(81, 24)
        Me.btnImport.TabIndex = 62
        Me.btnImport.TabStop = False
        Me.btnImport.Text = "Import"
        Me.btnImport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "HMDADES.chm"
        '
        'btnAddTS
        '
        Me.btnAddTS.FlatAppearance.BorderSize = 0
        Me.btnAddTS.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnAddTS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddTS.Image = CType(resources.GetObject("btnAddTS.Image"), System.Drawing.Image)
        Me.btnAddTS.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddTS.Location = New System.Drawing.Point(27, 154)
        Me.btnAddTS.Name = "btnAddTS"
        Me.btnAddTS.Size = New System.Drawing.Size(88, 24)
        Me.btnAddTS.TabIndex = 63
        Me.btnAddTS.TabStop = False
        Me.btnAddTS.Text = "Add"
        Me.btnAddTS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddTS.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnDeleteTS
        '
        Me.btnDeleteTS.FlatAppearance.BorderSize = 0
        Me.btnDeleteTS.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnDeleteTS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteTS.Image = CType(resources.GetObject("btnDeleteTS.Image"), System.Drawing.Image)
        Me.btnDeleteTS.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteTS.Location = New System.Drawing.Point(27, 214)
        Me.btnDeleteTS.Name = "btnDeleteTS"
        Me.btnDeleteTS.Size = New System.Drawing.Size(88, 24)
        Me.btnDeleteTS.TabIndex = 64
        Me.btnDeleteTS.TabStop = False
        Me.btnDeleteTS.Text = "Delete"
        Me.btnDeleteTS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteTS.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'frmFrontPage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(799, 500)
        Me.Controls.Add(Me.picUtilityHeader)
        Me.Controls.Add(Me.btnDeleteTS)
        Me.Controls.Add(Me.btnAddTS)
        Me.Controls.Add(Me.picLARHeader)
        Me.Controls.Add(Me.btnImport)
        Me.Controls.Add(Me.btnGoToSubWindow)
        Me.Controls.Add(Me.btnAppExit)
        Me.Controls.Add(Me.btnAppHelp)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.btnBatchEdit)
        Me.Controls.Add(Me.btnSubStatus)
        Me.Controls.Add(Me.btnIRS)
        Me.Controls.Add(Me.btnDataListingReport)
        Me.Controls.Add(Me.btnDeleteLAR)
        Me.Controls.Add(Me.btnUpdateLAR)
        Me.Controls.Add(Me.btnErrorReport)
        Me.Controls.Add(Me.btnAddLAR)
        Me.Controls.Add(Me.btnUpdateTS)
        Me.Controls.Add(Me.lblLARdescription)
        Me.Controls.Add(Me.picReportHeader)
        Me.Controls.Add(Me.picTSHeader)
        Me.Controls.Add(Me.picVerticalCurve)
        Me.Controls.Add(Me.picAgencyInfo)
        Me.Controls.Add(Me.picMainBanner)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Name = "frmFrontPage"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Text = "frmFrontPage"
        CType(Me.picUtilityHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picReportHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLARHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTSHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVerticalCurve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAgencyInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMainBanner, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAppExit As System.Windows.Forms.Button
    Friend WithEvents btnAppHelp As System.Windows.Forms.Button
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnBatchEdit As System.Windows.Forms.Button
    Friend WithEvents btnSubStatus As System.Windows.Forms.Button
    Friend WithEvents btnIRS As System.Windows.Forms.Button
    Friend WithEvents btnDataListingReport As System.Windows.Forms.Button
    Friend WithEvents btnDeleteLAR As System.Windows.Forms.Button
    Friend WithEvents btnUpdateLAR As System.Windows.Forms.Button
    Friend WithEvents btnErrorReport As System.Windows.Forms.Button
    Friend WithEvents btnAddLAR As System.Windows.Forms.Button
    Friend WithEvents btnUpdateTS As System.Windows.Forms.Button
    Friend WithEvents lblLARdescription As System.Windows.Forms.Label
    Friend WithEvents picUtilityHeader As System.Windows.Forms.PictureBox
    Friend WithEvents picReportHeader As System.Windows.Forms.PictureBox
    Friend WithEvents picLARHeader As System.Windows.Forms.PictureBox
    Friend WithEvents picTSHeader As System.Windows.Forms.PictureBox
    Friend WithEvents picVerticalCurve As System.Windows.Forms.PictureBox
    Friend WithEvents picAgencyInfo As System.Windows.Forms.PictureBox
    Friend WithEvents picMainBanner As System.Windows.Forms.PictureBox
    Friend WithEvents btnGoToSubWindow As System.Windows.Forms.Button
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents btnAddTS As System.Windows.Forms.Button
    Friend WithEvents btnDeleteTS As System.Windows.Forms.Button
End Class
