<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDataListingReport
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblDescTitle = New System.Windows.Forms.Label()
        Me.lblDescText = New System.Windows.Forms.Label()
        Me.lblWait = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.grpTransmittal = New System.Windows.Forms.GroupBox()
        Me.chkPrintTS = New System.Windows.Forms.CheckBox()
        Me.grpReporttype = New System.Windows.Forms.GroupBox()
        Me.optPublicRelease = New System.Windows.Forms.RadioButton()
        Me.optLegalListing = New System.Windows.Forms.RadioButton()
        Me.grpValues = New System.Windows.Forms.GroupBox()
        Me.txtNewBranch = New System.Windows.Forms.TextBox()
        Me.txtOldBranch = New System.Windows.Forms.TextBox()
        Me.lblEndDate = New System.Windows.Forms.Label()
        Me.lblBeginDate = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtEndValue = New System.Windows.Forms.TextBox()
        Me.txtBeginValue = New System.Windows.Forms.TextBox()
        Me.grpSelectBy = New System.Windows.Forms.GroupBox()
        Me.optReceiveDateRange = New System.Windows.Forms.RadioButton()
        Me.optLoanRange = New System.Windows.Forms.RadioButton()
        Me.optTakenDateRange = New System.Windows.Forms.RadioButton()
        Me.optAll = New System.Windows.Forms.RadioButton()
        Me.grpSort = New System.Windows.Forms.GroupBox()
        Me.optActionDate = New System.Windows.Forms.RadioButton()
        Me.optPropLocation = New System.Windows.Forms.RadioButton()
        Me.optLoanNumber = New System.Windows.Forms.RadioButton()
        Me.optAsEntered = New System.Windows.Forms.RadioButton()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSetup = New System.Windows.Forms.Button()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.printSetup = New System.Windows.Forms.PrintDialog()
        Me.lblProgress = New System.Windows.Forms.Label()
        Me.pgbDataListing = New System.Windows.Forms.ProgressBar()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.BackgroundDatalisting = New System.ComponentModel.BackgroundWorker()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grpTransmittal.SuspendLayout()
        Me.grpReporttype.SuspendLayout()
        Me.grpValues.SuspendLayout()
        Me.grpSelectBy.SuspendLayout()
        Me.grpSort.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.lblDescTitle)
        Me.Panel2.Controls.Add(Me.lblDescText)
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(8, 296)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(556, 127)
        Me.Panel2.TabIndex = 24
        '
        'lblDescTitle
        '
        Me.lblDescTitle.AutoSize = True
        Me.lblDescTitle.Location = New System.Drawing.Point(-1, 4)
        Me.lblDescTitle.Name = "lblDescTitle"
        Me.lblDescTitle.Size = New System.Drawing.Size(63, 13)
        Me.lblDescTitle.TabIndex = 1
        Me.lblDescTitle.Text = "Description:"
        '
        'lblDescText
        '
        Me.lblDescText.AutoSize = True
        Me.lblDescText.Location = New System.Drawing.Point(58, 4)
        Me.lblDescText.Name = "lblDescText"
        Me.lblDescText.Size = New System.Drawing.Size(39, 13)
        Me.lblDescText.TabIndex = 0
        Me.lblDescText.Text = "Label1"
        '
        'lblWait
        '
        Me.lblWait.AutoSize = True
        Me.lblWait.Location = New System.Drawing.Point(199, 315)
        Me.lblWait.Name = "lblWait"
        Me.lblWait.Size = New System.Drawing.Size(79, 13)
        Me.lblWait.TabIndex = 2
        Me.lblWait.Text = "Please wait . . ."
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(457, 284)
        Me.Panel1.TabIndex = 23
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.grpTransmittal)
        Me.GroupBox1.Controls.Add(Me.grpReporttype)
        Me.GroupBox1.Controls.Add(Me.grpValues)
        Me.GroupBox1.Controls.Add(Me.grpSelectBy)
        Me.GroupBox1.Controls.Add(Me.grpSort)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(7, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(443, 276)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Data Listing Report Options"
        '
        'grpTransmittal
        '
        Me.grpTransmittal.Controls.Add(Me.chkPrintTS)
        Me.grpTransmittal.Location = New System.Drawing.Point(58, 73)
        Me.grpTransmittal.Name = "grpTransmittal"
        Me.grpTransmittal.Size = New System.Drawing.Size(167, 35)
        Me.grpTransmittal.TabIndex = 5
        Me.grpTransmittal.TabStop = False
        Me.grpTransmittal.Text = "Transmittal Sheet"
        '
        'chkPrintTS
        '
        Me.chkPrintTS.AutoSize = True
        Me.chkPrintTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrintTS.Location = New System.Drawing.Point(7, 15)
        Me.chkPrintTS.Name = "chkPrintTS"
        Me.chkPrintTS.Size = New System.Drawing.Size(138, 17)
        Me.chkPrintTS.TabIndex = 0
        Me.chkPrintTS.Text = "Print Transmittal Sheet?"
        Me.chkPrintTS.UseVisualStyleBackColor = True
        '
        'grpReporttype
        '
        Me.grpReporttype.Controls.Add(Me.optPublicRelease)
        Me.grpReporttype.Controls.Add(Me.optLegalListing)
        Me.grpReporttype.Location = New System.Drawing.Point(58, 19)
        Me.grpReporttype.Name = "grpReporttype"
        Me.grpReporttype.Size = New System.Drawing.Size(166, 52)
        Me.grpReporttype.TabIndex = 4
        Me.grpReporttype.TabStop = False
        Me.grpReporttype.Text = "Report Type"
        '
        'optPublicRelease
        '
        Me.optPublicRelease.AutoSize = True
        Me.optPublicRelease.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPublicRelease.Location = New System.Drawing.Point(8, 33)
        Me.optPublicRelease.Name = "optPublicRelease"
        Me.optPublicRelease.Size = New System.Drawing.Size(96, 17)
        Me.optPublicRelease.TabIndex = 1
        Me.optPublicRelease.Text = "Public Release"
        Me.optPublicRelease.UseVisualStyleBackColor = True
        '
        'optLegalListing
        '
        Me.optLegalListing.AutoSize = True
        Me.optLegalListing.Checked = True
        Me.optLegalListing.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLegalListing.Location = New System.Drawing.Point(8, 16)
        Me.optLegalListing.Name = "optLegalListing"
        Me.optLegalListing.Size = New System.Drawing.Size(84, 17)
        Me.optLegalListing.TabIndex = 0
        Me.optLegalListing.TabStop = True
        Me.optLegalListing.Text = "Legal Listing"
        Me.optLegalListing.UseVisualStyleBackColor = True
        '
        'grpValues
        '
        Me.grpValues.Controls.Add(Me.txtNewBranch)
        Me.grpValues.Controls.Add(Me.txtOldBranch)
        Me.grpValues.Controls.Add(Me.lblEndDate)
        Me.grpValues.Controls.Add(Me.lblBeginDate)
        Me.grpValues.Controls.Add(Me.Label2)
        Me.grpValues.Controls.Add(Me.Label1)
        Me.grpValues.Controls.Add(Me.txtEndValue)
        Me.grpValues.Controls.Add(Me.txtBeginValue)
        Me.grpValues.Location = New System.Drawing.Point(55, 202)
        Me.grpValues.Name = "grpValues"
        Me.grpValues.Size = New System.Drawing.Size(338, 70)
        Me.grpValues.TabIndex = 3
        Me.grpValues.TabStop = False
        Me.grpValues.Text = "Values"
        Me.grpValues.Visible = False
        '
        'txtNewBranch
        '
        Me.txtNewBranch.BackColor = System.Drawing.SystemColors.Control
        Me.txtNewBranch.Location = New System.Drawing.Point(66, 43)
        Me.txtNewBranch.Name = "txtNewBranch"
        Me.txtNewBranch.ReadOnly = True
        Me.txtNewBranch.Size = New System.Drawing.Size(58, 20)
        Me.txtNewBranch.TabIndex = 8
        Me.txtNewBranch.Visible = False
        '
        'txtOldBranch
        '
        Me.txtOldBranch.Location = New System.Drawing.Point(66, 16)
        Me.txtOldBranch.Name = "txtOldBranch"
        Me.txtOldBranch.ReadOnly = True
        Me.txtOldBranch.Size = New System.Drawing.Size(58, 20)
        Me.txtOldBranch.TabIndex = 7
        Me.txtOldBranch.Visible = False
        '
        'lblEndDate
        '
        Me.lblEndDate.AutoSize = True
        Me.lblEndDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndDate.Location = New System.Drawing.Point(259, 46)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(73, 13)
        Me.lblEndDate.TabIndex = 5
        Me.lblEndDate.Text = "(mm/dd/ccyy)"
        '
        'lblBeginDate
        '
        Me.lblBeginDate.AutoSize = True
        Me.lblBeginDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBeginDate.Location = New System.Drawing.Point(259, 19)
        Me.lblBeginDate.Name = "lblBeginDate"
        Me.lblBeginDate.Size = New System.Drawing.Size(73, 13)
        Me.lblBeginDate.TabIndex = 4
        Me.lblBeginDate.Text = "(mm/dd/ccyy)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "End Value"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Begin Value"
        '
        'txtEndValue
        '
        Me.txtEndValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndValue.Location = New System.Drawing.Point(130, 43)
        Me.txtEndValue.MaxLength = 30
        Me.txtEndValue.Name = "txtEndValue"
        Me.txtEndValue.Size = New System.Drawing.Size(123, 20)
        Me.txtEndValue.TabIndex = 1
        '
        'txtBeginValue
        '
        Me.txtBeginValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBeginValue.Location = New System.Drawing.Point(130, 16)
        Me.txtBeginValue.MaxLength = 30
        Me.txtBeginValue.Name = "txtBeginValue"
        Me.txtBeginValue.Size = New System.Drawing.Size(123, 20)
        Me.txtBeginValue.TabIndex = 0
        '
        'grpSelectBy
        '
        Me.grpSelectBy.Controls.Add(Me.optReceiveDateRange)
        Me.grpSelectBy.Controls.Add(Me.optLoanRange)
        Me.grpSelectBy.Controls.Add(Me.optTakenDateRange)
        Me.grpSelectBy.Controls.Add(Me.optAll)
        Me.grpSelectBy.Location = New System.Drawing.Point(58, 110)
        Me.grpSelectBy.Name = "grpSelectBy"
        Me.grpSelectBy.Size = New System.Drawing.Size(335, 91)
        Me.grpSelectBy.TabIndex = 2
        Me.grpSelectBy.TabStop = False
        Me.grpSelectBy.Text = "Select Loan Records By"
        '
        'optReceiveDateRange
        '
        Me.optReceiveDateRange.AutoSize = True
        Me.optReceiveDateRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optReceiveDateRange.Location = New System.Drawing.Point(7, 52)
        Me.optReceiveDateRange.Name = "optReceiveDateRange"
        Me.optReceiveDateRange.Size = New System.Drawing.Size(187, 17)
        Me.optReceiveDateRange.TabIndex = 3
        Me.optReceiveDateRange.Text = "Application Received Date Range"
        Me.optReceiveDateRange.UseVisualStyleBackColor = True
        '
        'optLoanRange
        '
        Me.optLoanRange.AutoSize = True
        Me.optLoanRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLoanRange.Location = New System.Drawing.Point(7, 71)
        Me.optLoanRange.Name = "optLoanRange"
        Me.optLoanRange.Size = New System.Drawing.Size(124, 17)
        Me.optLoanRange.TabIndex = 2
        Me.optLoanRange.Text = "Loan Number Range"
        Me.optLoanRange.UseVisualStyleBackColor = True
        '
        'optTakenDateRange
        '
        Me.optTakenDateRange.AutoSize = True
        Me.optTakenDateRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTakenDateRange.Location = New System.Drawing.Point(7, 33)
        Me.optTakenDateRange.Name = "optTakenDateRange"
        Me.optTakenDateRange.Size = New System.Drawing.Size(150, 17)
        Me.optTakenDateRange.TabIndex = 1
        Me.optTakenDateRange.Text = "Action Taken Date Range"
        Me.optTakenDateRange.UseVisualStyleBackColor = True
        '
        'optAll
        '
        Me.optAll.AutoSize = True
        Me.optAll.Checked = True
        Me.optAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAll.Location = New System.Drawing.Point(7, 16)
        Me.optAll.Name = "optAll"
        Me.optAll.Size = New System.Drawing.Size(36, 17)
        Me.optAll.TabIndex = 0
        Me.optAll.TabStop = True
        Me.optAll.Text = "All"
        Me.optAll.UseVisualStyleBackColor = True
        '
        'grpSort
        '
        Me.grpSort.Controls.Add(Me.optActionDate)
        Me.grpSort.Controls.Add(Me.optPropLocation)
        Me.grpSort.Controls.Add(Me.optLoanNumber)
        Me.grpSort.Controls.Add(Me.optAsEntered)
        Me.grpSort.Location = New System.Drawing.Point(230, 18)
        Me.grpSort.Name = "grpSort"
        Me.grpSort.Size = New System.Drawing.Size(164, 91)
        Me.grpSort.TabIndex = 1
        Me.grpSort.TabStop = False
        Me.grpSort.Text = "Sort Order"
        '
        'optActionDate
        '
        Me.optActionDate.AutoSize = True
        Me.optActionDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optActionDate.Location = New System.Drawing.Point(14, 67)
        Me.optActionDate.Name = "optActionDate"
        Me.optActionDate.Size = New System.Drawing.Size(115, 17)
        Me.optActionDate.TabIndex = 3
        Me.optActionDate.Text = "Action Taken Date"
        Me.optActionDate.UseVisualStyleBackColor = True
        '
        'optPropLocation
        '
        Me.optPropLocation.AutoSize = True
        Me.optPropLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPropLocation.Location = New System.Drawing.Point(14, 50)
        Me.optPropLocation.Name = "optPropLocation"
        Me.optPropLocation.Size = New System.Drawing.Size(108, 17)
        Me.optPropLocation.TabIndex = 2
        Me.optPropLocation.Text = "Property Location"
        Me.optPropLocation.UseVisualStyleBackColor = True
        '
        'optLoanNumber
        '
        Me.optLoanNumber.AutoSize = True
        Me.optLoanNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLoanNumber.Location = New System.Drawing.Point(14, 33)
        Me.optLoanNumber.Name = "optLoanNumber"
        Me.optLoanNumber.Size = New System.Drawing.Size(89, 17)
        Me.optLoanNumber.TabIndex = 1
        Me.optLoanNumber.Text = "Loan Number"
        Me.optLoanNumber.UseVisualStyleBackColor = True
        '
        'optAsEntered
        '
        Me.optAsEntered.AutoSize = True
        Me.optAsEntered.Checked = True
        Me.optAsEntered.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAsEntered.Location = New System.Drawing.Point(14, 16)
        Me.optAsEntered.Name = "optAsEntered"
        Me.optAsEntered.Size = New System.Drawing.Size(78, 17)
        Me.optAsEntered.TabIndex = 0
        Me.optAsEntered.TabStop = True
        Me.optAsEntered.Text = "Entry Order"
        Me.optAsEntered.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(471, 194)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(93, 38)
        Me.btnHelp.TabIndex = 22
        Me.btnHelp.Text = "&Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(471, 150)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(93, 38)
        Me.btnCancel.TabIndex = 21
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSetup
        '
        Me.btnSetup.Enabled = False
        Me.btnSetup.Location = New System.Drawing.Point(471, 241)
        Me.btnSetup.Name = "btnSetup"
        Me.btnSetup.Size = New System.Drawing.Size(93, 38)
        Me.btnSetup.TabIndex = 20
        Me.btnSetup.Text = "Printer S&etup (Disabled)"
        Me.btnSetup.UseVisualStyleBackColor = True
        Me.btnSetup.Visible = False
        '
        'btnExport
        '
        Me.btnExport.Location = New System.Drawing.Point(471, 105)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(93, 38)
        Me.btnExport.TabIndex = 19
        Me.btnExport.Text = "Expor&t Report"
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'btnPreview
        '
        Me.btnPreview.Location = New System.Drawing.Point(471, 61)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(93, 38)
        Me.btnPreview.TabIndex = 18
        Me.btnPreview.Text = "P&review"
        Me.btnPreview.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(471, 17)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(93, 38)
        Me.btnPrint.TabIndex = 17
        Me.btnPrint.Text = "&Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'printSetup
        '
        Me.printSetup.UseEXDialog = True
        '
        'lblProgress
        '
        Me.lblProgress.AutoSize = True
        Me.lblProgress.BackColor = System.Drawing.Color.Transparent
        Me.lblProgress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgress.Location = New System.Drawing.Point(225, 342)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(21, 13)
        Me.lblProgress.TabIndex = 27
        Me.lblProgress.Text = "0%"
        Me.lblProgress.Visible = False
        '
        'pgbDataListing
        '
        Me.pgbDataListing.Location = New System.Drawing.Point(85, 331)
        Me.pgbDataListing.Name = "pgbDataListing"
        Me.pgbDataListing.Size = New System.Drawing.Size(311, 33)
        Me.pgbDataListing.TabIndex = 26
        '
        'btnStop
        '
        Me.btnStop.Location = New System.Drawing.Point(155, 370)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(167, 23)
        Me.btnStop.TabIndex = 25
        Me.btnStop.Text = "Cancel Report"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'BackgroundDatalisting
        '
        Me.BackgroundDatalisting.WorkerReportsProgress = True
        Me.BackgroundDatalisting.WorkerSupportsCancellation = True
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "HMDADES.chm"
        '
        'frmDataListingReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(569, 428)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblWait)
        Me.Controls.Add(Me.lblProgress)
        Me.Controls.Add(Me.pgbDataListing)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSetup)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.btnPreview)
        Me.Controls.Add(Me.btnPrint)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Name = "frmDataListingReport"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Data Listing Report"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.grpTransmittal.ResumeLayout(False)
        Me.grpTransmittal.PerformLayout()
        Me.grpReporttype.ResumeLayout(False)
        Me.grpReporttype.PerformLayout()
        Me.grpValues.ResumeLayout(False)
        Me.grpValues.PerformLayout()
        Me.grpSelectBy.ResumeLayout(False)
        Me.grpSelectBy.PerformLayout()
        Me.grpSort.ResumeLayout(False)
        Me.grpSort.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblDescTitle As System.Windows.Forms.Label
    Friend WithEvents lblDescText As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents grpValues As System.Windows.Forms.GroupBox
    Friend WithEvents lblEndDate As System.Windows.Forms.Label
    Friend WithEvents lblBeginDate As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtEndValue As System.Windows.Forms.TextBox
    Friend WithEvents grpSelectBy As System.Windows.Forms.GroupBox
    Friend WithEvents optLoanRange As System.Windows.Forms.RadioButton
    Friend WithEvents optTakenDateRange As System.Windows.Forms.RadioButton
    Friend WithEvents optAll As System.Windows.Forms.RadioButton
    Friend WithEvents grpSort As System.Windows.Forms.GroupBox
    Friend WithEvents optActionDate As System.Windows.Forms.RadioButton
    Friend WithEvents optPropLocation As System.Windows.Forms.RadioButton
    Friend WithEvents optLoanNumber As System.Windows.Forms.RadioButton
    Friend WithEvents optAsEntered As System.Windows.Forms.RadioButton
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSetup As System.Windows.Forms.Button
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents optReceiveDateRange As System.Windows.Forms.RadioButton
    Friend WithEvents grpTransmittal As System.Windows.Forms.GroupBox
    Friend WithEvents grpReporttype As System.Windows.Forms.GroupBox
    Friend WithEvents optPublicRelease As System.Windows.Forms.RadioButton
    Friend WithEvents optLegalListing As System.Windows.Forms.RadioButton
    Friend WithEvents chkPrintTS As System.Windows.Forms.CheckBox
    Friend WithEvents printSetup As System.Windows.Forms.PrintDialog
    Friend WithEvents txtNewBranch As System.Windows.Forms.TextBox
    Friend WithEvents txtOldBranch As System.Windows.Forms.TextBox
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents pgbDataListing As System.Windows.Forms.ProgressBar
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents BackgroundDatalisting As System.ComponentModel.BackgroundWorker
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents lblWait As System.Windows.Forms.Label
    Friend WithEvents txtBeginValue As System.Windows.Forms.TextBox
End Class
