<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportOptions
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
        Me.grpExOpts = New System.Windows.Forms.GroupBox
        Me.optWebService = New System.Windows.Forms.RadioButton
        Me.optHome = New System.Windows.Forms.RadioButton
        Me.optOther = New System.Windows.Forms.RadioButton
        Me.optEmail = New System.Windows.Forms.RadioButton
        Me.optHMDA = New System.Windows.Forms.RadioButton
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.grpExOpts.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpExOpts
        '
        Me.grpExOpts.Controls.Add(Me.optWebService)
        Me.grpExOpts.Controls.Add(Me.optHome)
        Me.grpExOpts.Controls.Add(Me.optOther)
        Me.grpExOpts.Controls.Add(Me.optEmail)
        Me.grpExOpts.Controls.Add(Me.optHMDA)
        Me.grpExOpts.Location = New System.Drawing.Point(13, 8)
        Me.grpExOpts.Name = "grpExOpts"
        Me.grpExOpts.Size = New System.Drawing.Size(295, 160)
        Me.grpExOpts.TabIndex = 0
        Me.grpExOpts.TabStop = False
        Me.grpExOpts.Text = "Select option..."
        '
        'optWebService
        '
        Me.optWebService.AutoSize = True
        Me.optWebService.Checked = True
        Me.optWebService.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optWebService.Location = New System.Drawing.Point(15, 29)
        Me.optWebService.Name = "optWebService"
        Me.optWebService.Size = New System.Drawing.Size(139, 17)
        Me.optWebService.TabIndex = 0
        Me.optWebService.TabStop = True
        Me.optWebService.Text = "Submission via Web"
        Me.optWebService.UseVisualStyleBackColor = True
        '
        'optHome
        '
        Me.optHome.AutoSize = True
        Me.optHome.Enabled = False
        Me.optHome.Location = New System.Drawing.Point(15, 123)
        Me.optHome.Name = "optHome"
        Me.optHome.Size = New System.Drawing.Size(129, 17)
        Me.optHome.TabIndex = 4
        Me.optHome.Text = "Export to Home Office"
        Me.optHome.UseVisualStyleBackColor = True
        '
        'optOther
        '
        Me.optOther.AutoSize = True
        Me.optOther.Location = New System.Drawing.Point(15, 100)
        Me.optOther.Name = "optOther"
        Me.optOther.Size = New System.Drawing.Size(146, 17)
        Me.optOther.TabIndex = 3
        Me.optOther.Text = "Export for Other Purposes"
        Me.optOther.UseVisualStyleBackColor = True
        '
        'optEmail
        '
        Me.optEmail.AutoSize = True
        Me.optEmail.Location = New System.Drawing.Point(15, 75)
        Me.optEmail.Name = "optEmail"
        Me.optEmail.Size = New System.Drawing.Size(246, 17)
        Me.optEmail.TabIndex = 2
        Me.optEmail.Text = "Export to Regulatory Agency via Internet e-mail"
        Me.optEmail.UseVisualStyleBackColor = True
        '
        'optHMDA
        '
        Me.optHMDA.AutoSize = True
        Me.optHMDA.Location = New System.Drawing.Point(15, 52)
        Me.optHMDA.Name = "optHMDA"
        Me.optHMDA.Size = New System.Drawing.Size(248, 17)
        Me.optHMDA.TabIndex = 1
        Me.optHMDA.Text = "Export to Regulatory Agency via Postal Service"
        Me.optHMDA.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(315, 12)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(118, 42)
        Me.btnOk.TabIndex = 1
        Me.btnOk.Text = "&OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(315, 60)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(118, 42)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(315, 126)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(118, 42)
        Me.btnHelp.TabIndex = 3
        Me.btnHelp.Text = "&Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "HMDADES.chm"
        '
        'frmExportOptions
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(445, 180)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.grpExOpts)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Name = "frmExportOptions"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Submit or Export Options"
        Me.grpExOpts.ResumeLayout(False)
        Me.grpExOpts.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpExOpts As System.Windows.Forms.GroupBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents optHome As System.Windows.Forms.RadioButton
    Friend WithEvents optOther As System.Windows.Forms.RadioButton
    Friend WithEvents optEmail As System.Windows.Forms.RadioButton
    Friend WithEvents optHMDA As System.Windows.Forms.RadioButton
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents optWebService As System.Windows.Forms.RadioButton
End Class
