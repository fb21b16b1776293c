Namespace Global.COMMON

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Public Class frmSubmissionManager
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
            Me.lblSubmissions = New System.Windows.Forms.Label()
            Me.lbSubmissions = New System.Windows.Forms.ListBox()
            Me.lblSelectedInstName = New System.Windows.Forms.Label()
            Me.btnOpen = New System.Windows.Forms.Button()
            Me.btnNew = New System.Windows.Forms.Button()
            Me.btnDelete = New System.Windows.Forms.Button()
            Me.btnImport = New System.Windows.Forms.Button()
            Me.btnAdvanced = New System.Windows.Forms.Button()
            Me.btnHelp = New System.Windows.Forms.Button()
            Me.btnClose = New System.Windows.Forms.Button()
            Me.SuspendLayout()
            '
            'lblSubmissions
            '
            Me.lblSubmissions.AutoSize = True
            Me.lblSubmissions.Location = New System.Drawing.Point(12, 9)
            Me.lblSubmissions.Name = "lblSubmissions"
            Me.lblSubmissions.Size = New System.Drawing.Size(65, 13)
            Me.lblSubmissions.TabIndex = 0
            Me.lblSubmissions.Text = "Submissions:"
            '
            'lbSubmissions
            '
            Me.lbSubmissions.FormattingEnabled = True
            Me.lbSubmissions.Location = New System.Drawing.Point(12, 25)
            Me.lbSubmissions.Name = "lbSubmissions"
            Me.lbSubmissions.Size = New System.Drawing.Size(140, 186)
            Me.lbSubmissions.TabIndex = 1
            '
            'lblSelectedInstName
            '
            Me.lblSelectedInstName.AutoEllipsis = True
            Me.lblSelectedInstName.Location = New System.Drawing.Point(12, 216)
            Me.lblSelectedInstName.Name = "lblSelectedInstName"
            Me.lblSelectedInstName.Size = New System.Drawing.Size(230, 20)
            Me.lblSelectedInstName.TabIndex = 9
            '
            'btnOpen
            '
            Me.btnOpen.Enabled = False
            Me.btnOpen.Location = New System.Drawing.Point(160, 25)
            Me.btnOpen.Name = "btnOpen"
            Me.btnOpen.Size = New System.Drawing.Size(82, 23)
            Me.btnOpen.TabIndex = 2
            Me.btnOpen.Text = "&Open"
            Me.btnOpen.UseVisualStyleBackColor = True
            '
            'btnNew
            '
            Me.btnNew.Location = New System.Drawing.Point(160, 52)
            Me.btnNew.Name = "btnNew"
            Me.btnNew.Size = New System.Drawing.Size(82, 23)
            Me.btnNew.TabIndex = 3
            Me.btnNew.Text = "&Add"
            Me.btnNew.UseVisualStyleBackColor = True
            '
            'btnDelete
            '
            Me.btnDelete.Enabled = False
            Me.btnDelete.Location = New System.Drawing.Point(160, 79)
            Me.btnDelete.Name = "btnDelete"
            Me.btnDelete.Size = New System.Drawing.Size(82, 23)
            Me.btnDelete.TabIndex = 4
            Me.btnDelete.Text = "&Delete"
            Me.btnDelete.UseVisualStyleBackColor = True
            '
            'btnImport
            '
            Me.btnImport.Location = New System.Drawing.Point(160, 106)
            Me.btnImport.Name = "btnImport"
            Me.btnImport.Size = New System.Drawing.Size(82, 23)
            Me.btnImport.TabIndex = 5
            Me.btnImport.Text = "&Import"
            Me.btnImport.UseVisualStyleBackColor = True
            '
            'btnAdvanced
            '
            Me.btnAdvanced.Location = New System.Drawing.Point(160, 133)
            Me.btnAdvanced.Name = "btnAdvanced"
            Me.btnAdvanced.Size = New System.Drawing.Size(82, 23)
            Me.btnAdvanced.TabIndex = 6
            Me.btnAdvanced.Text = "Ad&vanced"
            Me.btnAdvanced.UseVisualStyleBackColor = True
            '
            'btnHelp
            '
            Me.btnHelp.Location = New System.Drawing.Point(160, 160)
            Me.btnHelp.Name = "btnHelp"
            Me.btnHelp.Size = New System.Drawing.Size(82, 23)
            Me.btnHelp.TabIndex = 7
            Me.btnHelp.Text = "&Help"
            Me.btnHelp.UseVisualStyleBackColor = True
            '
            'btnClose
            '
            Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.btnClose.Location = New System.Drawing.Point(160, 187)
            Me.btnClose.Name = "btnClose"
            Me.btnClose.Size = New System.Drawing.Size(82, 23)
            Me.btnClose.TabIndex = 8
            Me.btnClose.Text = "&Close"
            Me.btnClose.UseVisualStyleBackColor = True
            '
            'frmSubmissionManager
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.CancelButton = Me.btnClose
            Me.ClientSize = New System.Drawing.Size(254, 244)
            Me.Controls.Add(Me.lblSubmissions)
            Me.Controls.Add(Me.lbSubmissions)
            Me.Controls.Add(Me.btnOpen)
            Me.Controls.Add(Me.btnNew)
            Me.Controls.Add(Me.btnDelete)
            Me.Controls.Add(Me.btnImport)
            Me.Controls.Add(Me.btnAdvanced)
            Me.Controls.Add(Me.btnHelp)
            Me.Controls.Add(Me.btnClose)
            Me.Controls.Add(Me.lblSelectedInstName)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "frmSubmissionManager"
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "Submission Manager"
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub

        Friend WithEvents lblSubmissions As System.Windows.Forms.Label
        Friend WithEvents lbSubmissions As System.Windows.Forms.ListBox
        Friend WithEvents lblSelectedInstName As System.Windows.Forms.Label
        Friend WithEvents btnOpen As System.Windows.Forms.Button
        Friend WithEvents btnNew As System.Windows.Forms.Button
        Friend WithEvents btnDelete As System.Windows.Forms.Button
        Friend WithEvents btnImport As System.Windows.Forms.Button
        Friend WithEvents btnAdvanced As System.Windows.Forms.Button
        Friend WithEvents btnHelp As System.Windows.Forms.Button
        Friend WithEvents btnClose As System.Windows.Forms.Button
    End Class
End Namespace
