<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMoveLar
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
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnBegin = New System.Windows.Forms.Button()
        Me.pnlDescription = New System.Windows.Forms.Panel()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.lblDescriptionCaption = New System.Windows.Forms.Label()
        Me.pnlMoveLar = New System.Windows.Forms.Panel()
        Me.grbMoveLars = New System.Windows.Forms.GroupBox()
        Me.grbIndividualLoan = New System.Windows.Forms.GroupBox()
        Me.txtNewBranch = New System.Windows.Forms.TextBox()
        Me.txtOldBranch = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblOldLoanNum = New System.Windows.Forms.Label()
        Me.txtNewLoanNumber = New System.Windows.Forms.TextBox()
        Me.txtOldLoanNumber = New System.Windows.Forms.TextBox()
        Me.grbAllLoans = New System.Windows.Forms.GroupBox()
        Me.cboActionTakenYear = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grbSelectSubmission = New System.Windows.Forms.GroupBox()
        Me.cboSubmissionTo = New System.Windows.Forms.ComboBox()
        Me.cboSubmissionFrom = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.grbSelectRecords = New System.Windows.Forms.GroupBox()
        Me.radiobtnIndividualLoans = New System.Windows.Forms.RadioButton()
        Me.radiobtnAllLoans = New System.Windows.Forms.RadioButton()
        Me.pnlProgress = New System.Windows.Forms.Panel()
        Me.pgbMoveLar = New System.Windows.Forms.ProgressBar()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.BackgroundMoveLar = New System.ComponentModel.BackgroundWorker()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.pnlDescription.SuspendLayout()
        Me.pnlMoveLar.SuspendLayout()
        Me.grbMoveLars.SuspendLayout()
        Me.grbIndividualLoan.SuspendLayout()
        Me.grbAllLoans.SuspendLayout()
        Me.grbSelectSubmission.SuspendLayout()
        Me.grbSelectRecords.SuspendLayout()
        Me.pnlProgress.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnHelp
        '
        Me.HelpProvider1.SetHelpKeyword(Me.btnHelp, "Peer Reports")
        Me.HelpProvider1.SetHelpNavigator(Me.btnHelp, System.Windows.Forms.HelpNavigator.KeywordIndex)
        Me.btnHelp.Location = New System.Drawing.Point(348, 102)
        Me.btnHelp.Name = "btnHelp"
        Me.HelpProvider1.SetShowHelp(Me.btnHelp, True)
        Me.btnHelp.Size = New System.Drawing.Size(85, 23)
        Me.btnHelp.TabIndex = 13
        Me.btnHelp.Text = "&Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(348, 59)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(85, 23)
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnBegin
        '
        Me.btnBegin.Location = New System.Drawing.Point(348, 18)
        Me.btnBegin.Name = "btnBegin"
        Me.btnBegin.Size = New System.Drawing.Size(85, 23)
        Me.btnBegin.TabIndex = 10
        Me.btnBegin.Text = "&Begin"
        Me.btnBegin.UseVisualStyleBackColor = True
        '
        'pnlDescription
        '
        Me.pnlDescription.Controls.Add(Me.lblDescription)
        Me.pnlDescription.Controls.Add(Me.lblDescriptionCaption)
        Me.pnlDescription.Location = New System.Drawing.Point(12, 260)
        Me.pnlDescription.Name = "pnlDescription"
        Me.pnlDescription.Size = New System.Drawing.Size(326, 88)
        Me.pnlDescription.TabIndex = 9
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(67, 7)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(256, 78)
        Me.lblDescription.TabIndex = 1
        Me.lblDescription.Text = "This function will move all HMDA LAR records, containing the designated action ta" &
    "ken year (from the action taken date field), between the selected submissions."
        '
        'lblDescriptionCaption
        '
        Me.lblDescriptionCaption.AutoSize = True
        Me.lblDescriptionCaption.Location = New System.Drawing.Point(6, 6)
        Me.lblDescriptionCaption.Name = "lblDescriptionCaption"
        Me.lblDescriptionCaption.Size = New System.Drawing.Size(63, 13)
        Me.lblDescriptionCaption.TabIndex = 0
        Me.lblDescriptionCaption.Text = "Description:"
        '
        'pnlMoveLar
        '
        Me.pnlMoveLar.Controls.Add(Me.grbMoveLars)
        Me.pnlMoveLar.Location = New System.Drawing.Point(12, 12)
        Me.pnlMoveLar.Name = "pnlMoveLar"
        Me.pnlMoveLar.Size = New System.Drawing.Size(326, 242)
        Me.pnlMoveLar.TabIndex = 14
        '
        'grbMoveLars
        '
        Me.grbMoveLars.Controls.Add(Me.grbIndividualLoan)
        Me.grbMoveLars.Controls.Add(Me.grbAllLoans)
        Me.grbMoveLars.Controls.Add(Me.grbSelectSubmission)
        Me.grbMoveLars.Controls.Add(Me.grbSelectRecords)
        Me.grbMoveLars.Location = New System.Drawing.Point(3, 6)
        Me.grbMoveLars.Name = "grbMoveLars"
        Me.grbMoveLars.Size = New System.Drawing.Size(320, 233)
        Me.grbMoveLars.TabIndex = 0
        Me.grbMoveLars.TabStop = False
        Me.grbMoveLars.Text = "Move LARs"
        '
        'grbIndividualLoan
        '
        Me.grbIndividualLoan.Controls.Add(Me.txtNewBranch)
        Me.grbIndividualLoan.Controls.Add(Me.txtOldBranch)
        Me.grbIndividualLoan.Controls.Add(Me.Label4)
        Me.grbIndividualLoan.Controls.Add(Me.Label5)
        Me.grbIndividualLoan.Controls.Add(Me.lblOldLoanNum)
        Me.grbIndividualLoan.Controls.Add(Me.txtNewLoanNumber)
        Me.grbIndividualLoan.Controls.Add(Me.txtOldLoanNumber)
        Me.grbIndividualLoan.Location = New System.Drawing.Point(6, 157)
        Me.grbIndividualLoan.Name = "grbIndividualLoan"
        Me.grbIndividualLoan.Size = New System.Drawing.Size(304, 70)
        Me.grbIndividualLoan.TabIndex = 5
        Me.grbIndividualLoan.TabStop = False
        Me.grbIndividualLoan.Text = "Individual Loan"
        '
        'txtNewBranch
        '
        Me.txtNewBranch.BackColor = System.Drawing.SystemColors.Control
        Me.txtNewBranch.Location = New System.Drawing.Point(133, 40)
        Me.txtNewBranch.Name = "txtNewBranch"
        Me.txtNewBranch.ReadOnly = True
        Me.txtNewBranch.Size = New System.Drawing.Size(40, 20)
        Me.txtNewBranch.TabIndex = 6
        Me.txtNewBranch.Visible = False
        '
        'txtOldBranch
        '
        Me.txtOldBranch.Location = New System.Drawing.Point(134, 13)
        Me.txtOldBranch.Name = "txtOldBranch"
        Me.txtOldBranch.ReadOnly = True
        Me.txtOldBranch.Size = New System.Drawing.Size(40, 20)
        Me.txtOldBranch.TabIndex = 5
        Me.txtOldBranch.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "(Optional)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 42)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "New App/Loan Number"
        '
        'lblOldLoanNum
        '
        Me.lblOldLoanNum.AutoSize = True
        Me.lblOldLoanNum.Location = New System.Drawing.Point(7, 15)
        Me.lblOldLoanNum.Name = "lblOldLoanNum"
        Me.lblOldLoanNum.Size = New System.Drawing.Size(95, 13)
        Me.lblOldLoanNum.TabIndex = 2
        Me.lblOldLoanNum.Text = "App/Loan Number"
        '
        'txtNewLoanNumber
        '
        Me.txtNewLoanNumber.Location = New System.Drawing.Point(179, 40)
        Me.txtNewLoanNumber.Name = "txtNewLoanNumber"
        Me.txtNewLoanNumber.Size = New System.Drawing.Size(106, 20)
        Me.txtNewLoanNumber.TabIndex = 1
        '
        'txtOldLoanNumber
        '
        Me.txtOldLoanNumber.Location = New System.Drawing.Point(180, 13)
        Me.txtOldLoanNumber.Name = "txtOldLoanNumber"
        Me.txtOldLoanNumber.Size = New System.Drawing.Size(105, 20)
        Me.txtOldLoanNumber.TabIndex = 0
        '
        'grbAllLoans
        '
        Me.grbAllLoans.Controls.Add(Me.cboActionTakenYear)
        Me.grbAllLoans.Controls.Add(Me.Label1)
        Me.grbAllLoans.Location = New System.Drawing.Point(6, 156)
        Me.grbAllLoans.Name = "grbAllLoans"
        Me.grbAllLoans.Size = New System.Drawing.Size(304, 44)
        Me.grbAllLoans.TabIndex = 2
        Me.grbAllLoans.TabStop = False
        Me.grbAllLoans.Text = "All Loans"
        '
        'cboActionTakenYear
        '
        Me.cboActionTakenYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboActionTakenYear.FormattingEnabled = True
        Me.cboActionTakenYear.Location = New System.Drawing.Point(134, 15)
        Me.cboActionTakenYear.Name = "cboActionTakenYear"
        Me.cboActionTakenYear.Size = New System.Drawing.Size(151, 21)
        Me.cboActionTakenYear.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Action Taken Year"
        '
        'grbSelectSubmission
        '
        Me.grbSelectSubmission.Controls.Add(Me.cboSubmissionTo)
        Me.grbSelectSubmission.Controls.Add(Me.cboSubmissionFrom)
        Me.grbSelectSubmission.Controls.Add(Me.Label3)
        Me.grbSelectSubmission.Controls.Add(Me.Label2)
        Me.grbSelectSubmission.Location = New System.Drawing.Point(6, 69)
        Me.grbSelectSubmission.Name = "grbSelectSubmission"
        Me.grbSelectSubmission.Size = New System.Drawing.Size(304, 80)
        Me.grbSelectSubmission.TabIndex = 1
        Me.grbSelectSubmission.TabStop = False
        Me.grbSelectSubmission.Text = "Select Submission"
        '
        'cboSubmissionTo
        '
        Me.cboSubmissionTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubmissionTo.FormattingEnabled = True
        Me.cboSubmissionTo.Location = New System.Drawing.Point(133, 49)
        Me.cboSubmissionTo.Name = "cboSubmissionTo"
        Me.cboSubmissionTo.Size = New System.Drawing.Size(151, 21)
        Me.cboSubmissionTo.TabIndex = 4
        '
        'cboSubmissionFrom
        '
        Me.cboSubmissionFrom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubmissionFrom.FormattingEnabled = True
        Me.cboSubmissionFrom.Location = New System.Drawing.Point(134, 21)
        Me.cboSubmissionFrom.Name = "cboSubmissionFrom"
        Me.cboSubmissionFrom.Size = New System.Drawing.Size(151, 21)
        Me.cboSubmissionFrom.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "To Transmittal"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "From Transmittal"
        '
        'grbSelectRecords
        '
        Me.grbSelectRecords.Controls.Add(Me.radiobtnIndividualLoans)
        Me.grbSelectRecords.Controls.Add(Me.radiobtnAllLoans)
        Me.grbSelectRecords.Location = New System.Drawing.Point(6, 19)
        Me.grbSelectRecords.Name = "grbSelectRecords"
        Me.grbSelectRecords.Size = New System.Drawing.Size(304, 45)
        Me.grbSelectRecords.TabIndex = 0
        Me.grbSelectRecords.TabStop = False
        Me.grbSelectRecords.Text = "Select Records"
        '
        'radiobtnIndividualLoans
        '
        Me.radiobtnIndividualLoans.AutoSize = True
        Me.radiobtnIndividualLoans.Location = New System.Drawing.Point(178, 19)
        Me.radiobtnIndividualLoans.Name = "radiobtnIndividualLoans"
        Me.radiobtnIndividualLoans.Size = New System.Drawing.Size(102, 17)
        Me.radiobtnIndividualLoans.TabIndex = 1
        Me.radiobtnIndividualLoans.TabStop = True
        Me.radiobtnIndividualLoans.Text = "Individual Loans"
        Me.radiobtnIndividualLoans.UseVisualStyleBackColor = True
        '
        'radiobtnAllLoans
        '
        Me.radiobtnAllLoans.AutoSize = True
        Me.radiobtnAllLoans.Location = New System.Drawing.Point(33, 19)
        Me.radiobtnAllLoans.Name = "radiobtnAllLoans"
        Me.radiobtnAllLoans.Size = New System.Drawing.Size(68, 17)
        Me.radiobtnAllLoans.TabIndex = 0
        Me.radiobtnAllLoans.TabStop = True
        Me.radiobtnAllLoans.Text = "All Loans"
        Me.radiobtnAllLoans.UseVisualStyleBackColor = True
        '
        'pnlProgress
        '
        Me.pnlProgress.Controls.Add(Me.pgbMoveLar)
        Me.pnlProgress.Controls.Add(Me.btnStop)
        Me.pnlProgress.Location = New System.Drawing.Point(12, 260)
        Me.pnlProgress.Name = "pnlProgress"
        Me.pnlProgress.Size = New System.Drawing.Size(326, 74)
        Me.pnlProgress.TabIndex = 15
        Me.pnlProgress.Visible = False
        '
        'pgbMoveLar
        '
        Me.pgbMoveLar.Location = New System.Drawing.Point(6, 7)
        Me.pgbMoveLar.Name = "pgbMoveLar"
        Me.pgbMoveLar.Size = New System.Drawing.Size(311, 33)
        Me.pgbMoveLar.TabIndex = 1
        '
        'btnStop
        '
        Me.btnStop.Location = New System.Drawing.Point(89, 44)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(130, 23)
        Me.btnStop.TabIndex = 0
        Me.btnStop.Text = "&Cancel Move"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'BackgroundMoveLar
        '
        Me.BackgroundMoveLar.WorkerReportsProgress = True
        Me.BackgroundMoveLar.WorkerSupportsCancellation = True
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "HMDADES.chm"
        '
        'frmMoveLar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(453, 357)
        Me.Controls.Add(Me.pnlProgress)
        Me.Controls.Add(Me.pnlMoveLar)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnBegin)
        Me.Controls.Add(Me.pnlDescription)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.HelpProvider1.SetHelpString(Me, "")
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMoveLar"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Move LARs"
        Me.pnlDescription.ResumeLayout(False)
        Me.pnlDescription.PerformLayout()
        Me.pnlMoveLar.ResumeLayout(False)
        Me.grbMoveLars.ResumeLayout(False)
        Me.grbIndividualLoan.ResumeLayout(False)
        Me.grbIndividualLoan.PerformLayout()
        Me.grbAllLoans.ResumeLayout(False)
        Me.grbAllLoans.PerformLayout()
        Me.grbSelectSubmission.ResumeLayout(False)
        Me.grbSelectSubmission.PerformLayout()
        Me.grbSelectRecords.ResumeLayout(False)
        Me.grbSelectRecords.PerformLayout()
        Me.pnlProgress.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnBegin As System.Windows.Forms.Button
    Friend WithEvents pnlDescription As System.Windows.Forms.Panel
    Friend WithEvents pnlMoveLar As System.Windows.Forms.Panel
    Friend WithEvents grbMoveLars As System.Windows.Forms.GroupBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblDescriptionCaption As System.Windows.Forms.Label
    Friend WithEvents grbAllLoans As System.Windows.Forms.GroupBox
    Friend WithEvents grbSelectSubmission As System.Windows.Forms.GroupBox
    Friend WithEvents grbSelectRecords As System.Windows.Forms.GroupBox
    Friend WithEvents cboActionTakenYear As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents radiobtnIndividualLoans As System.Windows.Forms.RadioButton
    Friend WithEvents radiobtnAllLoans As System.Windows.Forms.RadioButton
    Friend WithEvents grbIndividualLoan As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblOldLoanNum As System.Windows.Forms.Label
    Friend WithEvents txtNewLoanNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtOldLoanNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtOldBranch As System.Windows.Forms.TextBox
    Friend WithEvents txtNewBranch As System.Windows.Forms.TextBox
    Friend WithEvents cboSubmissionTo As System.Windows.Forms.ComboBox
    Friend WithEvents cboSubmissionFrom As System.Windows.Forms.ComboBox
    Friend WithEvents pnlProgress As System.Windows.Forms.Panel
    Friend WithEvents pgbMoveLar As System.Windows.Forms.ProgressBar
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents BackgroundMoveLar As System.ComponentModel.BackgroundWorker
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
