Namespace Global.COMMON

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Public Class frmImport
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

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.lblTxtRespId = New System.Windows.Forms.Label()
            Me.lblRespID = New System.Windows.Forms.Label()
            Me.lblTxtAgency = New System.Windows.Forms.Label()
            Me.lblAgency = New System.Windows.Forms.Label()
            Me.lblTxtYear = New System.Windows.Forms.Label()
            Me.lblYear = New System.Windows.Forms.Label()
            Me.lblTxtName = New System.Windows.Forms.Label()
            Me.lblName = New System.Windows.Forms.Label()
            Me.grpCurSub = New System.Windows.Forms.GroupBox()
            Me.txtFile = New System.Windows.Forms.TextBox()
            Me.btnBrowse = New System.Windows.Forms.Button()
            Me.grpTgtFile = New System.Windows.Forms.GroupBox()
            Me.chkPrtAuditTrail = New System.Windows.Forms.CheckBox()
            Me.grpAuditTrail = New System.Windows.Forms.GroupBox()
            Me.grpImportOptions = New System.Windows.Forms.GroupBox()
            Me.btnBegin = New System.Windows.Forms.Button()
            Me.btnCancel = New System.Windows.Forms.Button()
            Me.btnHelp = New System.Windows.Forms.Button()
            Me.grpCurSub.SuspendLayout()
            Me.grpTgtFile.SuspendLayout()
            Me.grpAuditTrail.SuspendLayout()
            Me.grpImportOptions.SuspendLayout()
            Me.SuspendLayout()
            '
            'lblTxtRespId
            '
            Me.lblTxtRespId.AutoSize = True
            Me.lblTxtRespId.Location = New System.Drawing.Point(4, 26)
            Me.lblTxtRespId.Size = New System.Drawing.Size(90, 13)
            Me.lblTxtRespId.TabIndex = 0
            Me.lblTxtRespId.Text = "Respondent ID:"
            Me.lblTxtRespId.Name = "lblTxtRespId"
            '
            'lblRespID
            '
            Me.lblRespID.AutoEllipsis = True
            Me.lblRespID.Location = New System.Drawing.Point(106, 26)
            Me.lblRespID.Size = New System.Drawing.Size(198, 13)
            Me.lblRespID.TabIndex = 1
            Me.lblRespID.Text = ""
            Me.lblRespID.Name = "lblRespID"
            '
            'lblTxtAgency
            '
            Me.lblTxtAgency.AutoSize = True
            Me.lblTxtAgency.Location = New System.Drawing.Point(47, 49)
            Me.lblTxtAgency.Size = New System.Drawing.Size(90, 13)
            Me.lblTxtAgency.TabIndex = 2
            Me.lblTxtAgency.Text = "Agency:"
            Me.lblTxtAgency.Name = "lblTxtAgency"
            '
            'lblAgency
            '
            Me.lblAgency.AutoEllipsis = True
            Me.lblAgency.Location = New System.Drawing.Point(106, 49)
            Me.lblAgency.Size = New System.Drawing.Size(198, 13)
            Me.lblAgency.TabIndex = 3
            Me.lblAgency.Text = ""
            Me.lblAgency.Name = "lblAgency"
            '
            'lblTxtYear
            '
            Me.lblTxtYear.AutoSize = True
            Me.lblTxtYear.Location = New System.Drawing.Point(17, 72)
            Me.lblTxtYear.Size = New System.Drawing.Size(90, 13)
            Me.lblTxtYear.TabIndex = 4
            Me.lblTxtYear.Text = "Activity Year:"
            Me.lblTxtYear.Name = "lblTxtYear"
            '
            'lblYear
            '
            Me.lblYear.AutoEllipsis = True
            Me.lblYear.Location = New System.Drawing.Point(106, 72)
            Me.lblYear.Size = New System.Drawing.Size(198, 13)
            Me.lblYear.TabIndex = 5
            Me.lblYear.Text = ""
            Me.lblYear.Name = "lblYear"
            '
            'lblTxtName
            '
            Me.lblTxtName.AutoSize = True
            Me.lblTxtName.Location = New System.Drawing.Point(57, 95)
            Me.lblTxtName.Size = New System.Drawing.Size(90, 13)
            Me.lblTxtName.TabIndex = 6
            Me.lblTxtName.Text = "Name:"
            Me.lblTxtName.Name = "lblTxtName"
            '
            'lblName
            '
            Me.lblName.AutoEllipsis = True
            Me.lblName.Location = New System.Drawing.Point(106, 95)
            Me.lblName.Size = New System.Drawing.Size(198, 13)
            Me.lblName.TabIndex = 7
            Me.lblName.Text = ""
            Me.lblName.Name = "lblName"
            '
            'grpCurSub
            '
            Me.grpCurSub.Controls.Add(Me.lblTxtRespId)
            Me.grpCurSub.Controls.Add(Me.lblRespID)
            Me.grpCurSub.Controls.Add(Me.lblTxtAgency)
            Me.grpCurSub.Controls.Add(Me.lblAgency)
            Me.grpCurSub.Controls.Add(Me.lblTxtYear)
            Me.grpCurSub.Controls.Add(Me.lblYear)
            Me.grpCurSub.Controls.Add(Me.lblTxtName)
            Me.grpCurSub.Controls.Add(Me.lblName)
            Me.grpCurSub.Location = New System.Drawing.Point(9, 20)
            Me.grpCurSub.Size = New System.Drawing.Size(314, 119)
            Me.grpCurSub.TabIndex = 0
            Me.grpCurSub.TabStop = False
            Me.grpCurSub.Text = "Current Submission"
            Me.grpCurSub.Name = "grpCurSub"
            '
            'txtFile
            '
            Me.txtFile.Location = New System.Drawing.Point(10, 21)
            Me.txtFile.Size = New System.Drawing.Size(220, 20)
            Me.txtFile.TabIndex = 0
            Me.txtFile.Name = "txtFile"
            '
            'btnBrowse
            '
            Me.btnBrowse.Location = New System.Drawing.Point(236, 19)
            Me.btnBrowse.Size = New System.Drawing.Size(70, 23)
            Me.btnBrowse.TabIndex = 1
            Me.btnBrowse.Text = "B&rowse"
            Me.btnBrowse.UseVisualStyleBackColor = True
            Me.btnBrowse.Name = "btnBrowse"
            '
            'grpTgtFile
            '
            Me.grpTgtFile.Controls.Add(Me.txtFile)
            Me.grpTgtFile.Controls.Add(Me.btnBrowse)
            Me.grpTgtFile.Location = New System.Drawing.Point(9, 145)
            Me.grpTgtFile.Size = New System.Drawing.Size(314, 54)
            Me.grpTgtFile.TabIndex = 1
            Me.grpTgtFile.TabStop = False
            Me.grpTgtFile.Text = "Source File"
            Me.grpTgtFile.Name = "grpTgtFile"
            '
            'chkPrtAuditTrail
            '
            Me.chkPrtAuditTrail.AutoSize = True
            Me.chkPrtAuditTrail.Location = New System.Drawing.Point(9, 16)
            Me.chkPrtAuditTrail.Size = New System.Drawing.Size(105, 17)
            Me.chkPrtAuditTrail.TabIndex = 0
            Me.chkPrtAuditTrail.Text = "Print audit trail"
            Me.chkPrtAuditTrail.UseVisualStyleBackColor = True
            Me.chkPrtAuditTrail.Name = "chkPrtAuditTrail"
            '
            'grpAuditTrail
            '
            Me.grpAuditTrail.Controls.Add(Me.chkPrtAuditTrail)
            Me.grpAuditTrail.Location = New System.Drawing.Point(9, 372)
            Me.grpAuditTrail.Size = New System.Drawing.Size(153, 45)
            Me.grpAuditTrail.TabIndex = 2
            Me.grpAuditTrail.TabStop = False
            Me.grpAuditTrail.Text = "Audit Trail"
            Me.grpAuditTrail.Name = "grpAuditTrail"
            '
            'grpImportOptions
            '
            Me.grpImportOptions.Controls.Add(Me.grpCurSub)
            Me.grpImportOptions.Controls.Add(Me.grpTgtFile)
            Me.grpImportOptions.Controls.Add(Me.grpAuditTrail)
            Me.grpImportOptions.Location = New System.Drawing.Point(12, 12)
            Me.grpImportOptions.Size = New System.Drawing.Size(335, 425)
            Me.grpImportOptions.TabIndex = 0
            Me.grpImportOptions.TabStop = False
            Me.grpImportOptions.Text = "Import Options"
            Me.grpImportOptions.Name = "grpImportOptions"
            '
            'btnBegin
            '
            Me.btnBegin.Location = New System.Drawing.Point(359, 20)
            Me.btnBegin.Size = New System.Drawing.Size(97, 30)
            Me.btnBegin.TabIndex = 1
            Me.btnBegin.Text = "&Begin"
            Me.btnBegin.UseVisualStyleBackColor = True
            Me.btnBegin.Name = "btnBegin"
            '
            'btnCancel
            '
            Me.btnCancel.Location = New System.Drawing.Point(359, 56)
            Me.btnCancel.Size = New System.Drawing.Size(97, 30)
            Me.btnCancel.TabIndex = 2
            Me.btnCancel.Text = "&Cancel"
            Me.btnCancel.UseVisualStyleBackColor = True
            Me.btnCancel.Name = "btnCancel"
            '
            'btnHelp
            '
            Me.btnHelp.Location = New System.Drawing.Point(359, 92)
            Me.btnHelp.Size = New System.Drawing.Size(97, 30)
            Me.btnHelp.TabIndex = 3
            Me.btnHelp.Text = "&Help"
            Me.btnHelp.UseVisualStyleBackColor = True
            Me.btnHelp.Name = "btnHelp"
            '
            'frmImport
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(468, 447)
            Me.Controls.Add(Me.grpImportOptions)
            Me.Controls.Add(Me.btnBegin)
            Me.Controls.Add(Me.btnCancel)
            Me.Controls.Add(Me.btnHelp)
            Me.AcceptButton = Me.btnBegin
            Me.CancelButton = Me.btnCancel
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Name = "frmImport"
            Me.Text = "Import"
            Me.grpCurSub.ResumeLayout(False)
            Me.grpCurSub.PerformLayout()
            Me.grpTgtFile.ResumeLayout(False)
            Me.grpTgtFile.PerformLayout()
            Me.grpAuditTrail.ResumeLayout(False)
            Me.grpAuditTrail.PerformLayout()
            Me.grpImportOptions.ResumeLayout(False)
            Me.grpImportOptions.PerformLayout()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub

        Friend WithEvents lblTxtRespId As System.Windows.Forms.Label
        Friend WithEvents lblRespID As System.Windows.Forms.Label
        Friend WithEvents lblTxtAgency As System.Windows.Forms.Label
        Friend WithEvents lblAgency As System.Windows.Forms.Label
        Friend WithEvents lblTxtYear As System.Windows.Forms.Label
        Friend WithEvents lblYear As System.Windows.Forms.Label
        Friend WithEvents lblTxtName As System.Windows.Forms.Label
        Friend WithEvents lblName As System.Windows.Forms.Label
        Friend WithEvents grpCurSub As System.Windows.Forms.GroupBox
        Friend WithEvents txtFile As System.Windows.Forms.TextBox
        Friend WithEvents btnBrowse As System.Windows.Forms.Button
        Friend WithEvents grpTgtFile As System.Windows.Forms.GroupBox
        Friend WithEvents chkPrtAuditTrail As System.Windows.Forms.CheckBox
        Friend WithEvents grpAuditTrail As System.Windows.Forms.GroupBox
        Friend WithEvents grpImportOptions As System.Windows.Forms.GroupBox
        Friend WithEvents btnBegin As System.Windows.Forms.Button
        Friend WithEvents btnCancel As System.Windows.Forms.Button
        Friend WithEvents btnHelp As System.Windows.Forms.Button
    End Class
End Namespace
