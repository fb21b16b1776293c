<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmErrReport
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
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSetup = New System.Windows.Forms.Button()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.pnlDescription = New System.Windows.Forms.Panel()
        Me.lblDescText = New System.Windows.Forms.Label()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.lblProgress = New System.Windows.Forms.Label()
        Me.pgbError = New System.Windows.Forms.ProgressBar()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.grpOptions = New System.Windows.Forms.GroupBox()
        Me.grpSort = New System.Windows.Forms.GroupBox()
        Me.optLoanNum = New System.Windows.Forms.RadioButton()
        Me.optEntry = New System.Windows.Forms.RadioButton()
        Me.grpMessageType = New System.Windows.Forms.GroupBox()
        Me.optQuality = New System.Windows.Forms.RadioButton()
        Me.optValidity = New System.Windows.Forms.RadioButton()
        Me.optAll = New System.Windows.Forms.RadioButton()
        Me.grpReportType = New System.Windows.Forms.GroupBox()
        Me.chkLegend = New System.Windows.Forms.CheckBox()
        Me.optErrNumAndLeg = New System.Windows.Forms.RadioButton()
        Me.optErrMessages = New System.Windows.Forms.RadioButton()
        Me.pnlOptions = New System.Windows.Forms.Panel()
        Me.printSetup = New System.Windows.Forms.PrintDialog()
        Me.BackgroundError = New System.ComponentModel.BackgroundWorker()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.lblWait = New System.Windows.Forms.Label()
        Me.pnlDescription.SuspendLayout
        Me.grpOptions.SuspendLayout
        Me.grpSort.SuspendLayout
        Me.grpMessageType.SuspendLayout
        Me.grpReportType.SuspendLayout
        Me.SuspendLayout
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(412, 185)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(93, 38)
        Me.btnHelp.TabIndex = 17
        Me.btnHelp.Text = "&Help"
        Me.btnHelp.UseVisualStyleBackColor = true
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(412, 141)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(93, 38)
        Me.btnCancel.TabIndex = 16
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = true
        '
        'btnSetup
        '
        Me.btnSetup.Enabled = false
        Me.btnSetup.Location = New System.Drawing.Point(411, 246)
        Me.btnSetup.Name = "btnSetup"
        Me.btnSetup.Size = New System.Drawing.Size(93, 38)
        Me.btnSetup.TabIndex = 15
        Me.btnSetup.Text = "Printer S&etup (Invisible)"
        Me.btnSetup.UseVisualStyleBackColor = true
        Me.btnSetup.Visible = false
        '
        'btnExport
        '
        Me.btnExport.Location = New System.Drawing.Point(412, 95)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(93, 38)
        Me.btnExport.TabIndex = 14
        Me.btnExport.Text = "Expor&t Report"
        Me.btnExport.UseVisualStyleBackColor = true
        '
        'btnPreview
        '
        Me.btnPreview.Location = New System.Drawing.Point(412, 51)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(93, 38)
        Me.btnPreview.TabIndex = 13
        Me.btnPreview.Text = "P&review"
        Me.btnPreview.UseVisualStyleBackColor = true
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(412, 7)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(93, 38)
        Me.btnPrint.TabIndex = 12
        Me.btnPrint.Text = "&Print"
        Me.btnPrint.UseVisualStyleBackColor = true
        '
        'pnlDescription
        '
        Me.pnlDescription.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlDescription.Controls.Add(Me.lblDescText)
        Me.pnlDescription.Controls.Add(Me.lblDescription)
        Me.pnlDescription.Location = New System.Drawing.Point(12, 290)
        Me.pnlDescription.Name = "pnlDescription"
        Me.pnlDescription.Size = New System.Drawing.Size(393, 134)
        Me.pnlDescription.TabIndex = 11
        '
        'lblDescText
        '
        Me.lblDescText.AutoSize = true
        Me.lblDescText.Location = New System.Drawing.Point(70, 4)
        Me.lblDescText.Name = "lblDescText"
        Me.lblDescText.Size = New System.Drawing.Size(34, 13)
        Me.lblDescText.TabIndex = 1
        Me.lblDescText.Text = "[Text]"
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = true
        Me.lblDescription.Location = New System.Drawing.Point(6, 4)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(63, 13)
        Me.lblDescription.TabIndex = 0
        Me.lblDescription.Text = "Description:"
        '
        'lblProgress
        '
        Me.lblProgress.AutoSize = true
        Me.lblProgress.BackColor = System.Drawing.Color.Transparent
        Me.lblProgress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblProgress.Location = New System.Drawing.Point(198, 325)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(21, 13)
        Me.lblProgress.TabIndex = 30
        Me.lblProgress.Text = "0%"
        Me.lblProgress.Visible = false
        '
        'pgbError
        '
        Me.pgbError.Location = New System.Drawing.Point(58, 314)
        Me.pgbError.Name = "pgbError"
        Me.pgbError.Size = New System.Drawing.Size(311, 33)
        Me.pgbError.TabIndex = 29
        '
        'btnStop
        '
        Me.btnStop.Location = New System.Drawing.Point(128, 353)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(167, 23)
        Me.btnStop.TabIndex = 28
        Me.btnStop.Text = "Cancel Report"
        Me.btnStop.UseVisualStyleBackColor = true
        '
        'grpOptions
        '
        Me.grpOptions.Controls.Add(Me.grpSort)
        Me.grpOptions.Controls.Add(Me.grpMessageType)
        Me.grpOptions.Controls.Add(Me.grpReportType)
        Me.grpOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.grpOptions.Location = New System.Drawing.Point(20, 13)
        Me.grpOptions.Name = "grpOptions"
        Me.grpOptions.Size = New System.Drawing.Size(376, 266)
        Me.grpOptions.TabIndex = 9
        Me.grpOptions.TabStop = false
        Me.grpOptions.Text = "Error Report Options"
        '
        'grpSort
        '
        Me.grpSort.Controls.Add(Me.optLoanNum)
        Me.grpSort.Controls.Add(Me.optEntry)
        Me.grpSort.Location = New System.Drawing.Point(86, 192)
        Me.grpSort.Name = "grpSort"
        Me.grpSort.Size = New System.Drawing.Size(175, 60)
        Me.grpSort.TabIndex = 2
        Me.grpSort.TabStop = false
        Me.grpSort.Text = "Sort Order"
        '
        'optLoanNum
        '
        Me.optLoanNum.AutoSize = true
        Me.optLoanNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optLoanNum.Location = New System.Drawing.Point(7, 37)
        Me.optLoanNum.Name = "optLoanNum"
        Me.optLoanNum.Size = New System.Drawing.Size(142, 17)
        Me.optLoanNum.TabIndex = 1
        Me.optLoanNum.Text = "App/Loan Number Order"
        Me.optLoanNum.UseVisualStyleBackColor = true
        '
        'optEntry
        '
        Me.optEntry.AutoSize = true
        Me.optEntry.Checked = true
        Me.optEntry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optEntry.Location = New System.Drawing.Point(7, 20)
        Me.optEntry.Name = "optEntry"
        Me.optEntry.Size = New System.Drawing.Size(78, 17)
        Me.optEntry.TabIndex = 0
        Me.optEntry.TabStop = true
        Me.optEntry.Text = "Entry Order"
        Me.optEntry.UseVisualStyleBackColor = true
        '
        'grpMessageType
        '
        Me.grpMessageType.Controls.Add(Me.optQuality)
        Me.grpMessageType.Controls.Add(Me.optValidity)
        Me.grpMessageType.Controls.Add(Me.optAll)
        Me.grpMessageType.Location = New System.Drawing.Point(86, 102)
        Me.grpMessageType.Name = "grpMessageType"
        Me.grpMessageType.Size = New System.Drawing.Size(175, 77)
        Me.grpMessageType.TabIndex = 2
        Me.grpMessageType.TabStop = false
        Me.grpMessageType.Text = "Report Type"
        '
        'optQuality
        '
        Me.optQuality.AutoSize = true
        Me.optQuality.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optQuality.Location = New System.Drawing.Point(7, 54)
        Me.optQuality.Name = "optQuality"
        Me.optQuality.Size = New System.Drawing.Size(81, 17)
        Me.optQuality.TabIndex = 2
        Me.optQuality.Text = "Quality Only"
        Me.optQuality.UseVisualStyleBackColor = true
        '
        'optValidity
        '
        Me.optValidity.AutoSize = true
        Me.optValidity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optValidity.Location = New System.Drawing.Point(7, 37)
        Me.optValidity.Name = "optValidity"
        Me.optValidity.Size = New System.Drawing.Size(82, 17)
        Me.optValidity.TabIndex = 1
        Me.optValidity.Text = "Validity Only"
        Me.optValidity.UseVisualStyleBackColor = true
        '
        'optAll
        '
        Me.optAll.AutoSize = true
        Me.optAll.Checked = true
        Me.optAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optAll.Location = New System.Drawing.Point(7, 20)
        Me.optAll.Name = "optAll"
        Me.optAll.Size = New System.Drawing.Size(36, 17)
        Me.optAll.TabIndex = 0
        Me.optAll.TabStop = true
        Me.optAll.Text = "All"
        Me.optAll.UseVisualStyleBackColor = true
        '
        'grpReportType
        '
        Me.grpReportType.Controls.Add(Me.chkLegend)
        Me.grpReportType.Controls.Add(Me.optErrNumAndLeg)
        Me.grpReportType.Controls.Add(Me.optErrMessages)
        Me.grpReportType.Location = New System.Drawing.Point(86, 19)
        Me.grpReportType.Name = "grpReportType"
        Me.grpReportType.Size = New System.Drawing.Size(175, 77)
        Me.grpReportType.TabIndex = 1
        Me.grpReportType.TabStop = false
        Me.grpReportType.Text = "Report Type"
        '
        'chkLegend
        '
        Me.chkLegend.AutoSize = true
        Me.chkLegend.Checked = true
        Me.chkLegend.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLegend.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.chkLegend.Location = New System.Drawing.Point(27, 54)
        Me.chkLegend.Name = "chkLegend"
        Me.chkLegend.Size = New System.Drawing.Size(122, 17)
        Me.chkLegend.TabIndex = 2
        Me.chkLegend.Text = "Error Legend Report"
        Me.chkLegend.UseVisualStyleBackColor = true
        Me.chkLegend.Visible = false
        '
        'optErrNumAndLeg
        '
        Me.optErrNumAndLeg.AutoSize = true
        Me.optErrNumAndLeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optErrNumAndLeg.Location = New System.Drawing.Point(7, 37)
        Me.optErrNumAndLeg.Name = "optErrNumAndLeg"
        Me.optErrNumAndLeg.Size = New System.Drawing.Size(114, 17)
        Me.optErrNumAndLeg.TabIndex = 1
        Me.optErrNumAndLeg.Text = "Error Numbers only"
        Me.optErrNumAndLeg.UseVisualStyleBackColor = true
        '
        'optErrMessages
        '
        Me.optErrMessages.AutoSize = true
        Me.optErrMessages.Checked = true
        Me.optErrMessages.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optErrMessages.Location = New System.Drawing.Point(7, 20)
        Me.optErrMessages.Name = "optErrMessages"
        Me.optErrMessages.Size = New System.Drawing.Size(159, 17)
        Me.optErrMessages.TabIndex = 0
        Me.optErrMessages.TabStop = true
        Me.optErrMessages.Text = "Error Number and Messages"
        Me.optErrMessages.UseVisualStyleBackColor = true
        '
        'pnlOptions
        '
        Me.pnlOptions.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.pnlOptions.Location = New System.Drawing.Point(12, 7)
        Me.pnlOptions.Name = "pnlOptions"
        Me.pnlOptions.Size = New System.Drawing.Size(393, 277)
        Me.pnlOptions.TabIndex = 10
        '
        'printSetup
        '
        Me.printSetup.UseEXDialog = true
        '
        'BackgroundError
        '
        Me.BackgroundError.WorkerReportsProgress = true
        Me.BackgroundError.WorkerSupportsCancellation = true
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "HMDADES.chm"
        '
        'lblWait
        '
        Me.lblWait.AutoSize = true
        Me.lblWait.Location = New System.Drawing.Point(176, 294)
        Me.lblWait.Name = "lblWait"
        Me.lblWait.Size = New System.Drawing.Size(79, 13)
        Me.lblWait.TabIndex = 31
        Me.lblWait.Text = "Please wait . . ."
        '
        'frmErrReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = true
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(514, 428)
        Me.ControlBox = false
        Me.Controls.Add(Me.lblWait)
        Me.Controls.Add(Me.lblProgress)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.pgbError)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.btnSetup)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.btnPreview)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.pnlDescription)
        Me.Controls.Add(Me.grpOptions)
        Me.Controls.Add(Me.pnlOptions)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Name = "frmErrReport"
        Me.HelpProvider1.SetShowHelp(Me, true)
        Me.ShowIcon = false
        Me.ShowInTaskbar = false
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Error Report"
        Me.pnlDescription.ResumeLayout(false)
        Me.pnlDescription.PerformLayout
        Me.grpOptions.ResumeLayout(false)
        Me.grpSort.ResumeLayout(false)
        Me.grpSort.PerformLayout
        Me.grpMessageType.ResumeLayout(false)
        Me.grpMessageType.PerformLayout
        Me.grpReportType.ResumeLayout(false)
        Me.grpReportType.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSetup As System.Windows.Forms.Button
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents pnlDescription As System.Windows.Forms.Panel
    Friend WithEvents lblDescText As System.Windows.Forms.Label
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents grpOptions As System.Windows.Forms.GroupBox
    Friend WithEvents grpSort As System.Windows.Forms.GroupBox
    Friend WithEvents optLoanNum As System.Windows.Forms.RadioButton
    Friend WithEvents optEntry As System.Windows.Forms.RadioButton
    Friend WithEvents grpMessageType As System.Windows.Forms.GroupBox
    Friend WithEvents optQuality As System.Windows.Forms.RadioButton
    Friend WithEvents optValidity As System.Windows.Forms.RadioButton
    Friend WithEvents optAll As System.Windows.Forms.RadioButton
    Friend WithEvents grpReportType As System.Windows.Forms.GroupBox
    Friend WithEvents chkLegend As System.Windows.Forms.CheckBox
    Friend WithEvents optErrNumAndLeg As System.Windows.Forms.RadioButton
    Friend WithEvents optErrMessages As System.Windows.Forms.RadioButton
    Friend WithEvents pnlOptions As System.Windows.Forms.Panel
    Friend WithEvents printSetup As System.Windows.Forms.PrintDialog
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents pgbError As System.Windows.Forms.ProgressBar
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents BackgroundError As System.ComponentModel.BackgroundWorker
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents lblWait As System.Windows.Forms.Label
End Class
