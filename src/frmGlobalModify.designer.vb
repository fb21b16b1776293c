<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGlobalModify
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
        Me.gbxStatus = New System.Windows.Forms.GroupBox
        Me.pgbmodify = New System.Windows.Forms.ProgressBar
        Me.btnStop = New System.Windows.Forms.Button
        Me.lblRecordChanged = New System.Windows.Forms.Label
        Me.lblRecordFound = New System.Windows.Forms.Label
        Me.lblChangeLAR = New System.Windows.Forms.Label
        Me.lblModifytext = New System.Windows.Forms.Label
        Me.gbxModify = New System.Windows.Forms.GroupBox
        Me.cboFieldType = New System.Windows.Forms.ComboBox
        Me.cboFromValue = New System.Windows.Forms.ComboBox
        Me.cboToValue = New System.Windows.Forms.ComboBox
        Me.txtFromValue = New System.Windows.Forms.TextBox
        Me.txtToValue = New System.Windows.Forms.TextBox
        Me.chkBlank = New System.Windows.Forms.CheckBox
        Me.chkAllRecord = New System.Windows.Forms.CheckBox
        Me.lblChangetoBlank = New System.Windows.Forms.Label
        Me.lblNewValue = New System.Windows.Forms.Label
        Me.lblChangeAll = New System.Windows.Forms.Label
        Me.lblOrEqualValue = New System.Windows.Forms.Label
        Me.lblSelectField = New System.Windows.Forms.Label
        Me.chkAuditTrail = New System.Windows.Forms.CheckBox
        Me.btnBegin = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.BackgroundModify = New System.ComponentModel.BackgroundWorker
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.gbxStatus.SuspendLayout()
        Me.gbxModify.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxStatus
        '
        Me.gbxStatus.Controls.Add(Me.pgbmodify)
        Me.gbxStatus.Controls.Add(Me.btnStop)
        Me.gbxStatus.Controls.Add(Me.lblRecordChanged)
        Me.gbxStatus.Controls.Add(Me.lblRecordFound)
        Me.gbxStatus.Controls.Add(Me.lblChangeLAR)
        Me.gbxStatus.Controls.Add(Me.lblModifytext)
        Me.gbxStatus.Location = New System.Drawing.Point(12, 12)
        Me.gbxStatus.Name = "gbxStatus"
        Me.gbxStatus.Size = New System.Drawing.Size(409, 223)
        Me.gbxStatus.TabIndex = 0
        Me.gbxStatus.TabStop = False
        Me.gbxStatus.Text = "Global Modify Status"
        '
        'pgbmodify
        '
        Me.pgbmodify.Location = New System.Drawing.Point(23, 144)
        Me.pgbmodify.Name = "pgbmodify"
        Me.pgbmodify.Size = New System.Drawing.Size(367, 33)
        Me.pgbmodify.TabIndex = 5
        '
        'btnStop
        '
        Me.btnStop.Location = New System.Drawing.Point(106, 181)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(186, 23)
        Me.btnStop.TabIndex = 4
        Me.btnStop.Text = "&Cancel Modify"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'lblRecordChanged
        '
        Me.lblRecordChanged.AutoSize = True
        Me.lblRecordChanged.Location = New System.Drawing.Point(20, 116)
        Me.lblRecordChanged.Name = "lblRecordChanged"
        Me.lblRecordChanged.Size = New System.Drawing.Size(79, 13)
        Me.lblRecordChanged.TabIndex = 3
        Me.lblRecordChanged.Text = "RecordChange"
        '
        'lblRecordFound
        '
        Me.lblRecordFound.AutoSize = True
        Me.lblRecordFound.Location = New System.Drawing.Point(20, 85)
        Me.lblRecordFound.Name = "lblRecordFound"
        Me.lblRecordFound.Size = New System.Drawing.Size(75, 13)
        Me.lblRecordFound.TabIndex = 2
        Me.lblRecordFound.Text = "Record found:"
        '
        'lblChangeLAR
        '
        Me.lblChangeLAR.AutoSize = True
        Me.lblChangeLAR.Location = New System.Drawing.Point(20, 55)
        Me.lblChangeLAR.Name = "lblChangeLAR"
        Me.lblChangeLAR.Size = New System.Drawing.Size(76, 13)
        Me.lblChangeLAR.TabIndex = 1
        Me.lblChangeLAR.Text = "Changing LAR"
        '
        'lblModifytext
        '
        Me.lblModifytext.AutoSize = True
        Me.lblModifytext.Location = New System.Drawing.Point(19, 30)
        Me.lblModifytext.Name = "lblModifytext"
        Me.lblModifytext.Size = New System.Drawing.Size(114, 13)
        Me.lblModifytext.TabIndex = 0
        Me.lblModifytext.Text = "Modifying LAR records"
        '
        'gbxModify
        '
        Me.gbxModify.Controls.Add(Me.cboFieldType)
        Me.gbxModify.Controls.Add(Me.cboFromValue)
        Me.gbxModify.Controls.Add(Me.cboToValue)
        Me.gbxModify.Controls.Add(Me.txtFromValue)
        Me.gbxModify.Controls.Add(Me.txtToValue)
        Me.gbxModify.Controls.Add(Me.chkBlank)
        Me.gbxModify.Controls.Add(Me.chkAllRecord)
        Me.gbxModify.Controls.Add(Me.lblChangetoBlank)
        Me.gbxModify.Controls.Add(Me.lblNewValue)
        Me.gbxModify.Controls.Add(Me.lblChangeAll)
        Me.gbxModify.Controls.Add(Me.lblOrEqualValue)
        Me.gbxModify.Controls.Add(Me.lblSelectField)
        Me.gbxModify.Controls.Add(Me.chkAuditTrail)
        Me.gbxModify.Location = New System.Drawing.Point(12, 12)
        Me.gbxModify.Name = "gbxModify"
        Me.gbxModify.Size = New System.Drawing.Size(459, 204)
        Me.gbxModify.TabIndex = 1
        Me.gbxModify.TabStop = False
        Me.gbxModify.Text = "Global Modify"
        '
        'cboFieldType
        '
        Me.cboFieldType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFieldType.FormattingEnabled = True
        Me.cboFieldType.Location = New System.Drawing.Point(119, 24)
        Me.cboFieldType.Name = "cboFieldType"
        Me.cboFieldType.Size = New System.Drawing.Size(180, 21)
        Me.cboFieldType.TabIndex = 1
        '
        'cboFromValue
        '
        Me.cboFromValue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFromValue.FormattingEnabled = True
        Me.cboFromValue.Location = New System.Drawing.Point(258, 101)
        Me.cboFromValue.Name = "cboFromValue"
        Me.cboFromValue.Size = New System.Drawing.Size(180, 21)
        Me.cboFromValue.TabIndex = 9
        '
        'cboToValue
        '
        Me.cboToValue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboToValue.FormattingEnabled = True
        Me.cboToValue.Location = New System.Drawing.Point(258, 58)
        Me.cboToValue.Name = "cboToValue"
        Me.cboToValue.Size = New System.Drawing.Size(180, 21)
        Me.cboToValue.TabIndex = 5
        '
        'txtFromValue
        '
        Me.txtFromValue.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFromValue.Location = New System.Drawing.Point(258, 101)
        Me.txtFromValue.MaxLength = 8
        Me.txtFromValue.Name = "txtFromValue"
        Me.txtFromValue.Size = New System.Drawing.Size(180, 20)
        Me.txtFromValue.TabIndex = 9
        '
        'txtToValue
        '
        Me.txtToValue.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtToValue.Location = New System.Drawing.Point(258, 59)
        Me.txtToValue.MaxLength = 8
        Me.txtToValue.Name = "txtToValue"
        Me.txtToValue.Size = New System.Drawing.Size(180, 20)
        Me.txtToValue.TabIndex = 8
        '
        'chkBlank
        '
        Me.chkBlank.AutoSize = True
        Me.chkBlank.Location = New System.Drawing.Point(119, 62)
        Me.chkBlank.Name = "chkBlank"
        Me.chkBlank.Size = New System.Drawing.Size(15, 14)
        Me.chkBlank.TabIndex = 3
        Me.chkBlank.UseVisualStyleBackColor = True
        '
        'chkAllRecord
        '
        Me.chkAllRecord.AutoSize = True
        Me.chkAllRecord.Location = New System.Drawing.Point(119, 104)
        Me.chkAllRecord.Name = "chkAllRecord"
        Me.chkAllRecord.Size = New System.Drawing.Size(15, 14)
        Me.chkAllRecord.TabIndex = 7
        Me.chkAllRecord.UseVisualStyleBackColor = True
        '
        'lblChangetoBlank
        '
        Me.lblChangetoBlank.AutoSize = True
        Me.lblChangetoBlank.Location = New System.Drawing.Point(6, 62)
        Me.lblChangetoBlank.Name = "lblChangetoBlank"
        Me.lblChangetoBlank.Size = New System.Drawing.Size(89, 13)
        Me.lblChangetoBlank.TabIndex = 2
        Me.lblChangetoBlank.Text = "Change to Blank:"
        '
        'lblNewValue
        '
        Me.lblNewValue.AutoSize = True
        Me.lblNewValue.Location = New System.Drawing.Point(151, 62)
        Me.lblNewValue.Name = "lblNewValue"
        Me.lblNewValue.Size = New System.Drawing.Size(80, 13)
        Me.lblNewValue.TabIndex = 4
        Me.lblNewValue.Text = "OR New value:"
        '
        'lblChangeAll
        '
        Me.lblChangeAll.AutoSize = True
        Me.lblChangeAll.Location = New System.Drawing.Point(6, 105)
        Me.lblChangeAll.Name = "lblChangeAll"
        Me.lblChangeAll.Size = New System.Drawing.Size(113, 13)
        Me.lblChangeAll.TabIndex = 6
        Me.lblChangeAll.Text = "Change on all records:"
        '
        'lblOrEqualValue
        '
        Me.lblOrEqualValue.AutoSize = True
        Me.lblOrEqualValue.Location = New System.Drawing.Point(151, 105)
        Me.lblOrEqualValue.Name = "lblOrEqualValue"
        Me.lblOrEqualValue.Size = New System.Drawing.Size(106, 13)
        Me.lblOrEqualValue.TabIndex = 8
        Me.lblOrEqualValue.Text = "OR only when equal:"
        '
        'lblSelectField
        '
        Me.lblSelectField.AutoSize = True
        Me.lblSelectField.Location = New System.Drawing.Point(6, 32)
        Me.lblSelectField.Name = "lblSelectField"
        Me.lblSelectField.Size = New System.Drawing.Size(107, 13)
        Me.lblSelectField.TabIndex = 0
        Me.lblSelectField.Text = "Select field to modify:"
        '
        'chkAuditTrail
        '
        Me.chkAuditTrail.AutoSize = True
        Me.chkAuditTrail.Location = New System.Drawing.Point(6, 149)
        Me.chkAuditTrail.Name = "chkAuditTrail"
        Me.chkAuditTrail.Size = New System.Drawing.Size(97, 17)
        Me.chkAuditTrail.TabIndex = 10
        Me.chkAuditTrail.Text = "Print Audit Trail"
        Me.chkAuditTrail.UseVisualStyleBackColor = True
        '
        'btnBegin
        '
        Me.btnBegin.Location = New System.Drawing.Point(492, 26)
        Me.btnBegin.Name = "btnBegin"
        Me.btnBegin.Size = New System.Drawing.Size(75, 23)
        Me.btnBegin.TabIndex = 11
        Me.btnBegin.Text = "&Begin"
        Me.btnBegin.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(492, 78)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(492, 128)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(75, 23)
        Me.btnHelp.TabIndex = 13
        Me.btnHelp.Text = "&Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'BackgroundModify
        '
        Me.BackgroundModify.WorkerReportsProgress = True
        Me.BackgroundModify.WorkerSupportsCancellation = True
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "HMDADES.chm"
        '
        'frmGlobalModify
        '
        Me.AcceptButton = Me.btnBegin
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(587, 263)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnBegin)
        Me.Controls.Add(Me.gbxModify)
        Me.Controls.Add(Me.gbxStatus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGlobalModify"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Global Modify"
        Me.gbxStatus.ResumeLayout(False)
        Me.gbxStatus.PerformLayout()
        Me.gbxModify.ResumeLayout(False)
        Me.gbxModify.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbxStatus As System.Windows.Forms.GroupBox
    Friend WithEvents gbxModify As System.Windows.Forms.GroupBox
    Friend WithEvents lblChangetoBlank As System.Windows.Forms.Label
    Friend WithEvents lblNewValue As System.Windows.Forms.Label
    Friend WithEvents lblChangeAll As System.Windows.Forms.Label
    Friend WithEvents lblOrEqualValue As System.Windows.Forms.Label
    Friend WithEvents lblSelectField As System.Windows.Forms.Label
    Friend WithEvents chkAuditTrail As System.Windows.Forms.CheckBox
    Friend WithEvents chkBlank As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllRecord As System.Windows.Forms.CheckBox
    Friend WithEvents cboFromValue As System.Windows.Forms.ComboBox
    Friend WithEvents cboToValue As System.Windows.Forms.ComboBox
    Friend WithEvents txtFromValue As System.Windows.Forms.TextBox
    Friend WithEvents txtToValue As System.Windows.Forms.TextBox
    Friend WithEvents btnBegin As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents lblChangeLAR As System.Windows.Forms.Label
    Friend WithEvents lblModifytext As System.Windows.Forms.Label
    Friend WithEvents lblRecordChanged As System.Windows.Forms.Label
    Friend WithEvents lblRecordFound As System.Windows.Forms.Label
    Friend WithEvents pgbmodify As System.Windows.Forms.ProgressBar
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents cboFieldType As System.Windows.Forms.ComboBox
    Friend WithEvents BackgroundModify As System.ComponentModel.BackgroundWorker
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
