<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBatchMSA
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.prgBatchMSA = New System.Windows.Forms.ProgressBar()
        Me.chkAuditTrail = New System.Windows.Forms.CheckBox()
        Me.lblRecordChanged = New System.Windows.Forms.Label()
        Me.btnCancelChange = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnBegin = New System.Windows.Forms.Button()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.prgBatchMSA)
        Me.GroupBox1.Controls.Add(Me.chkAuditTrail)
        Me.GroupBox1.Controls.Add(Me.lblRecordChanged)
        Me.GroupBox1.Controls.Add(Me.btnCancelChange)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(423, 137)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Batch MSA/MD Change"
        '
        'prgBatchMSA
        '
        Me.prgBatchMSA.AccessibleRole = System.Windows.Forms.AccessibleRole.ProgressBar
        Me.prgBatchMSA.Location = New System.Drawing.Point(12, 75)
        Me.prgBatchMSA.Name = "prgBatchMSA"
        Me.prgBatchMSA.Size = New System.Drawing.Size(398, 29)
        Me.prgBatchMSA.TabIndex = 4
        '
        'chkAuditTrail
        '
        Me.chkAuditTrail.AutoSize = True
        Me.chkAuditTrail.Location = New System.Drawing.Point(12, 110)
        Me.chkAuditTrail.Name = "chkAuditTrail"
        Me.chkAuditTrail.Size = New System.Drawing.Size(103, 17)
        Me.chkAuditTrail.TabIndex = 0
        Me.chkAuditTrail.Text = "Print Audit Trail?"
        Me.chkAuditTrail.UseVisualStyleBackColor = True
        '
        'lblRecordChanged
        '
        Me.lblRecordChanged.Location = New System.Drawing.Point(9, 16)
        Me.lblRecordChanged.Name = "lblRecordChanged"
        Me.lblRecordChanged.Size = New System.Drawing.Size(401, 55)
        Me.lblRecordChanged.TabIndex = 0
        Me.lblRecordChanged.Text = "lblRecordChanged"
        '
        'btnCancelChange
        '
        Me.btnCancelChange.Location = New System.Drawing.Point(164, 108)
        Me.btnCancelChange.Name = "btnCancelChange"
        Me.btnCancelChange.Size = New System.Drawing.Size(122, 23)
        Me.btnCancelChange.TabIndex = 3
        Me.btnCancelChange.Text = "&Cancel Change"
        Me.btnCancelChange.UseVisualStyleBackColor = True
        Me.btnCancelChange.Visible = False
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(451, 81)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(75, 23)
        Me.btnHelp.TabIndex = 7
        Me.btnHelp.Text = "&Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(451, 52)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnBegin
        '
        Me.btnBegin.Location = New System.Drawing.Point(451, 23)
        Me.btnBegin.Name = "btnBegin"
        Me.btnBegin.Size = New System.Drawing.Size(75, 23)
        Me.btnBegin.TabIndex = 5
        Me.btnBegin.Text = "&Begin"
        Me.btnBegin.UseVisualStyleBackColor = True
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "HMDADES.chm"
        '
        'frmBatchMSA
        '
        Me.AcceptButton = Me.btnBegin
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(538, 154)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnBegin)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBatchMSA"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Batch MSA/MD Change"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents prgBatchMSA As System.Windows.Forms.ProgressBar
    Friend WithEvents chkAuditTrail As System.Windows.Forms.CheckBox
    Friend WithEvents lblRecordChanged As System.Windows.Forms.Label
    Friend WithEvents btnCancelChange As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnBegin As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
