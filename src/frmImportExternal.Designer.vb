<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportExternal
    Inherits COMMON.frmImport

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
        Me.grpDupeHandling = New System.Windows.Forms.GroupBox()
        Me.optIgnoreAll = New System.Windows.Forms.RadioButton()
        Me.optReplaceAll = New System.Windows.Forms.RadioButton()
        Me.optDecideOnLine = New System.Windows.Forms.RadioButton()
        Me.grpImportStyle = New System.Windows.Forms.GroupBox()
        Me.optOverwrite = New System.Windows.Forms.RadioButton()
        Me.optNormal = New System.Windows.Forms.RadioButton()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.grpTgtFile.SuspendLayout()
        Me.grpAuditTrail.SuspendLayout()
        Me.grpImportOptions.SuspendLayout()
        Me.grpCurSub.SuspendLayout()
        Me.grpDupeHandling.SuspendLayout()
        Me.grpImportStyle.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(106, 95)
        '
        'lblYear
        '
        Me.lblYear.Location = New System.Drawing.Point(106, 72)
        '
        'lblAgency
        '
        Me.lblAgency.Location = New System.Drawing.Point(106, 49)
        '
        'lblRespID
        '
        Me.lblRespID.Location = New System.Drawing.Point(106, 26)
        '
        'lblTxtName
        '
        Me.lblTxtName.Location = New System.Drawing.Point(57, 95)
        '
        'lblTxtYear
        '
        Me.lblTxtYear.Location = New System.Drawing.Point(17, 72)
        '
        'lblTxtAgency
        '
        Me.lblTxtAgency.Location = New System.Drawing.Point(47, 49)
        '
        'lblTxtRespId
        '
        Me.lblTxtRespId.Location = New System.Drawing.Point(4, 26)
        '
        'grpTgtFile
        '
        Me.grpTgtFile.Size = New System.Drawing.Size(314, 54)
        '
        'grpAuditTrail
        '
        Me.grpAuditTrail.Location = New System.Drawing.Point(9, 372)
        Me.grpAuditTrail.Size = New System.Drawing.Size(153, 45)
        '
        'chkPrtAuditTrail
        '
        Me.chkPrtAuditTrail.Location = New System.Drawing.Point(9, 16)
        '
        'grpImportOptions
        '
        Me.grpImportOptions.Controls.Add(Me.grpImportStyle)
        Me.grpImportOptions.Controls.Add(Me.grpDupeHandling)
        Me.grpImportOptions.Controls.SetChildIndex(Me.grpDupeHandling, 0)
        Me.grpImportOptions.Controls.SetChildIndex(Me.grpImportStyle, 0)
        Me.grpImportOptions.Controls.SetChildIndex(Me.grpCurSub, 0)
        Me.grpImportOptions.Controls.SetChildIndex(Me.grpTgtFile, 0)
        Me.grpImportOptions.Controls.SetChildIndex(Me.grpAuditTrail, 0)
        '
        'grpCurSub
        '
        Me.grpCurSub.Size = New System.Drawing.Size(314, 119)
        '
        'grpDupeHandling
        '
        Me.grpDupeHandling.Controls.Add(Me.optIgnoreAll)
        Me.grpDupeHandling.Controls.Add(Me.optReplaceAll)
        Me.grpDupeHandling.Controls.Add(Me.optDecideOnLine)
        Me.grpDupeHandling.Location = New System.Drawing.Point(172, 213)
        Me.grpDupeHandling.Name = "grpDupeHandling"
        Me.grpDupeHandling.Size = New System.Drawing.Size(153, 204)
        Me.grpDupeHandling.TabIndex = 3
        Me.grpDupeHandling.TabStop = False
        Me.grpDupeHandling.Text = "Duplicate Handling"
        '
        'optIgnoreAll
        '
        Me.optIgnoreAll.AutoSize = True
        Me.optIgnoreAll.Location = New System.Drawing.Point(7, 141)
        Me.optIgnoreAll.Name = "optIgnoreAll"
        Me.optIgnoreAll.Size = New System.Drawing.Size(69, 17)
        Me.optIgnoreAll.TabIndex = 2
        Me.optIgnoreAll.Text = "Ignore All"
        Me.optIgnoreAll.UseVisualStyleBackColor = True
        '
        'optReplaceAll
        '
        Me.optReplaceAll.AutoSize = True
        Me.optReplaceAll.Location = New System.Drawing.Point(7, 91)
        Me.optReplaceAll.Name = "optReplaceAll"
        Me.optReplaceAll.Size = New System.Drawing.Size(79, 17)
        Me.optReplaceAll.TabIndex = 1
        Me.optReplaceAll.Text = "Replace All"
        Me.optReplaceAll.UseVisualStyleBackColor = True
        '
        'optDecideOnLine
        '
        Me.optDecideOnLine.AutoSize = True
        Me.optDecideOnLine.Checked = True
        Me.optDecideOnLine.Location = New System.Drawing.Point(7, 36)
        Me.optDecideOnLine.Name = "optDecideOnLine"
        Me.optDecideOnLine.Size = New System.Drawing.Size(99, 17)
        Me.optDecideOnLine.TabIndex = 0
        Me.optDecideOnLine.TabStop = True
        Me.optDecideOnLine.Text = "Decide On Line"
        Me.optDecideOnLine.UseVisualStyleBackColor = True
        '
        'grpImportStyle
        '
        Me.grpImportStyle.Controls.Add(Me.optOverwrite)
        Me.grpImportStyle.Controls.Add(Me.optNormal)
        Me.grpImportStyle.Location = New System.Drawing.Point(9, 213)
        Me.grpImportStyle.Name = "grpImportStyle"
        Me.grpImportStyle.Size = New System.Drawing.Size(153, 159)
        Me.grpImportStyle.TabIndex = 4
        Me.grpImportStyle.TabStop = False
        Me.grpImportStyle.Text = "Import Style"
        '
        'optOverwrite
        '
        Me.optOverwrite.AutoSize = True
        Me.optOverwrite.Location = New System.Drawing.Point(8, 103)
        Me.optOverwrite.Name = "optOverwrite"
        Me.optOverwrite.Size = New System.Drawing.Size(70, 17)
        Me.optOverwrite.TabIndex = 1
        Me.optOverwrite.Text = "Overwrite"
        Me.optOverwrite.UseVisualStyleBackColor = True
        '
        'optNormal
        '
        Me.optNormal.AutoSize = True
        Me.optNormal.Checked = True
        Me.optNormal.Location = New System.Drawing.Point(8, 48)
        Me.optNormal.Name = "optNormal"
        Me.optNormal.Size = New System.Drawing.Size(58, 17)
        Me.optNormal.TabIndex = 0
        Me.optNormal.TabStop = True
        Me.optNormal.Text = "Normal"
        Me.optNormal.UseVisualStyleBackColor = True
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "HMDADES.chm"
        '
        'frmImportExternal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(468, 447)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Name = "frmImportExternal"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Text = "Import from External File"
        Me.grpTgtFile.ResumeLayout(False)
        Me.grpTgtFile.PerformLayout()
        Me.grpAuditTrail.ResumeLayout(False)
        Me.grpAuditTrail.PerformLayout()
        Me.grpImportOptions.ResumeLayout(False)
        Me.grpCurSub.ResumeLayout(False)
        Me.grpCurSub.PerformLayout()
        Me.grpDupeHandling.ResumeLayout(False)
        Me.grpDupeHandling.PerformLayout()
        Me.grpImportStyle.ResumeLayout(False)
        Me.grpImportStyle.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpImportStyle As System.Windows.Forms.GroupBox
    Friend WithEvents grpDupeHandling As System.Windows.Forms.GroupBox
    Friend WithEvents optNormal As System.Windows.Forms.RadioButton
    Friend WithEvents optOverwrite As System.Windows.Forms.RadioButton
    Friend WithEvents optIgnoreAll As System.Windows.Forms.RadioButton
    Friend WithEvents optReplaceAll As System.Windows.Forms.RadioButton
    Friend WithEvents optDecideOnLine As System.Windows.Forms.RadioButton
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
