Namespace Global.COMMON

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Public Class frmConfigOptions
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
            Me.tcOptions = New System.Windows.Forms.TabControl()
            Me.tpGeneral = New System.Windows.Forms.TabPage()
            Me.grpDataEntry = New System.Windows.Forms.GroupBox()
            Me.chkAutoTab = New System.Windows.Forms.CheckBox()
            Me.chkDispLocNames = New System.Windows.Forms.CheckBox()
            Me.grpBackup = New System.Windows.Forms.GroupBox()
            Me.chkAutoBackup = New System.Windows.Forms.CheckBox()
            Me.grpBranch = New System.Windows.Forms.GroupBox()
            Me.chkBranch = New System.Windows.Forms.CheckBox()
            Me.lblBranchPrefix = New System.Windows.Forms.Label()
            Me.txtBranchPrefix = New System.Windows.Forms.TextBox()
            Me.tpFolders = New System.Windows.Forms.TabPage()
            Me.lblImExDir = New System.Windows.Forms.Label()
            Me.txtImExDir = New System.Windows.Forms.TextBox()
            Me.lblEncSubDir = New System.Windows.Forms.Label()
            Me.txtEncSubDir = New System.Windows.Forms.TextBox()
            Me.lblAutobackDir = New System.Windows.Forms.Label()
            Me.txtAutobackDir = New System.Windows.Forms.TextBox()
            Me.btnOK = New System.Windows.Forms.Button()
            Me.btnCancel = New System.Windows.Forms.Button()
            Me.btnApply = New System.Windows.Forms.Button()
            Me.tcOptions.SuspendLayout()
            Me.tpFolders.SuspendLayout()
            Me.tpGeneral.SuspendLayout()
            Me.grpDataEntry.SuspendLayout()
            Me.grpBackup.SuspendLayout()
            Me.grpBranch.SuspendLayout()
            Me.SuspendLayout()
            '
            'tcOptions
            '
            Me.tcOptions.Controls.Add(Me.tpGeneral)
            Me.tcOptions.Controls.Add(Me.tpFolders)
            Me.tcOptions.Location = New System.Drawing.Point(12, 12)
            Me.tcOptions.Name = "tcOptions"
            Me.tcOptions.SelectedIndex = 0
            Me.tcOptions.Size = New System.Drawing.Size(547, 272)
            Me.tcOptions.TabIndex = 0
            '
            'tpGeneral
            '
            Me.tpGeneral.Controls.Add(Me.grpDataEntry)
            Me.tpGeneral.Controls.Add(Me.grpBackup)
            Me.tpGeneral.Controls.Add(Me.grpBranch)
            Me.tpGeneral.Location = New System.Drawing.Point(4, 22)
            Me.tpGeneral.Name = "tpGeneral"
            Me.tpGeneral.Padding = New System.Windows.Forms.Padding(3)
            Me.tpGeneral.Size = New System.Drawing.Size(539, 246)
            Me.tpGeneral.TabIndex = 0
            Me.tpGeneral.Text = "General"
            Me.tpGeneral.UseVisualStyleBackColor = True
            '
            'grpDataEntry
            '
            Me.grpDataEntry.Controls.Add(Me.chkAutoTab)
            Me.grpDataEntry.Controls.Add(Me.chkDispLocNames)
            Me.grpDataEntry.Location = New System.Drawing.Point(16, 7)
            Me.grpDataEntry.Name = "grpDataEntry"
            Me.grpDataEntry.Size = New System.Drawing.Size(225, 91)
            Me.grpDataEntry.TabIndex = 0
            Me.grpDataEntry.TabStop = False
            Me.grpDataEntry.Text = "Data Entry"
            '
            'chkAutoTab
            '
            Me.chkAutoTab.AutoSize = True
            Me.chkAutoTab.Location = New System.Drawing.Point(10, 25)
            Me.chkAutoTab.Name = "chkAutoTab"
            Me.chkAutoTab.Size = New System.Drawing.Size(175, 17)
            Me.chkAutoTab.TabIndex = 0
            Me.chkAutoTab.Text = "Tab automatically to next field"
            Me.chkAutoTab.UseVisualStyleBackColor = True
            '
            'chkDispLocNames
            '
            Me.chkDispLocNames.AutoSize = True
            Me.chkDispLocNames.Location = New System.Drawing.Point(10, 52)
            Me.chkDispLocNames.Name = "chkDispLocNames"
            Me.chkDispLocNames.Size = New System.Drawing.Size(134, 17)
            Me.chkDispLocNames.TabIndex = 1
            Me.chkDispLocNames.Text = "Show location names"
            Me.chkDispLocNames.UseVisualStyleBackColor = True
            '
            'grpBackup
            '
            Me.grpBackup.Controls.Add(Me.chkAutoBackup)
            Me.grpBackup.Location = New System.Drawing.Point(16, 104)
            Me.grpBackup.Name = "grpBackup"
            Me.grpBackup.Size = New System.Drawing.Size(225, 43)
            Me.grpBackup.TabIndex = 1
            Me.grpBackup.TabStop = False
            Me.grpBackup.Text = "Backup"
            '
            'chkAutoBackup
            '
            Me.chkAutoBackup.AutoSize = True
            Me.chkAutoBackup.Location = New System.Drawing.Point(10, 19)
            Me.chkAutoBackup.Name = "chkAutoBackup"
            Me.chkAutoBackup.Size = New System.Drawing.Size(205, 17)
            Me.chkAutoBackup.TabIndex = 0
            Me.chkAutoBackup.Text = "Back up automatically on closing"
            Me.chkAutoBackup.UseVisualStyleBackColor = True
            '
            'grpBranch
            '
            Me.grpBranch.Controls.Add(Me.chkBranch)
            Me.grpBranch.Controls.Add(Me.lblBranchPrefix)
            Me.grpBranch.Controls.Add(Me.txtBranchPrefix)
            Me.grpBranch.Location = New System.Drawing.Point(257, 7)
            Me.grpBranch.Name = "grpBranch"
            Me.grpBranch.Size = New System.Drawing.Size(196, 91)
            Me.grpBranch.TabIndex = 2
            Me.grpBranch.TabStop = False
            Me.grpBranch.Text = "Branch"
            '
            'chkBranch
            '
            Me.chkBranch.AutoSize = True
            Me.chkBranch.Location = New System.Drawing.Point(10, 25)
            Me.chkBranch.Name = "chkBranch"
            Me.chkBranch.Size = New System.Drawing.Size(92, 17)
            Me.chkBranch.TabIndex = 0
            Me.chkBranch.Text = "Branch mode"
            Me.chkBranch.UseVisualStyleBackColor = True
            '
            'lblBranchPrefix
            '
            Me.lblBranchPrefix.AutoSize = True
            Me.lblBranchPrefix.Location = New System.Drawing.Point(7, 55)
            Me.lblBranchPrefix.Name = "lblBranchPrefix"
            Me.lblBranchPrefix.Size = New System.Drawing.Size(72, 13)
            Me.lblBranchPrefix.TabIndex = 1
            Me.lblBranchPrefix.Text = "Branch prefix:"
            '
            'txtBranchPrefix
            '
            Me.txtBranchPrefix.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
            Me.txtBranchPrefix.Location = New System.Drawing.Point(90, 52)
            Me.txtBranchPrefix.MaxLength = 4
            Me.txtBranchPrefix.Name = "txtBranchPrefix"
            Me.txtBranchPrefix.Size = New System.Drawing.Size(50, 20)
            Me.txtBranchPrefix.TabIndex = 2
            '
            'tpFolders
            '
            Me.tpFolders.Controls.Add(Me.lblImExDir)
            Me.tpFolders.Controls.Add(Me.txtImExDir)
            Me.tpFolders.Controls.Add(Me.lblEncSubDir)
            Me.tpFolders.Controls.Add(Me.txtEncSubDir)
            Me.tpFolders.Controls.Add(Me.lblAutobackDir)
            Me.tpFolders.Controls.Add(Me.txtAutobackDir)
            Me.tpFolders.Location = New System.Drawing.Point(4, 22)
            Me.tpFolders.Name = "tpFolders"
            Me.tpFolders.Padding = New System.Windows.Forms.Padding(3)
            Me.tpFolders.Size = New System.Drawing.Size(539, 246)
            Me.tpFolders.TabIndex = 1
            Me.tpFolders.Text = "Folders"
            Me.tpFolders.UseVisualStyleBackColor = True
            '
            'lblImExDir
            '
            Me.lblImExDir.AutoSize = True
            Me.lblImExDir.Location = New System.Drawing.Point(16, 15)
            Me.lblImExDir.Name = "lblImExDir"
            Me.lblImExDir.Size = New System.Drawing.Size(120, 13)
            Me.lblImExDir.TabIndex = 0
            Me.lblImExDir.Text = "Import and export files:"
            '
            'txtImExDir
            '
            Me.txtImExDir.Location = New System.Drawing.Point(19, 33)
            Me.txtImExDir.Name = "txtImExDir"
            Me.txtImExDir.Size = New System.Drawing.Size(500, 20)
            Me.txtImExDir.TabIndex = 1
            '
            'lblEncSubDir
            '
            Me.lblEncSubDir.AutoSize = True
            Me.lblEncSubDir.Location = New System.Drawing.Point(16, 68)
            Me.lblEncSubDir.Name = "lblEncSubDir"
            Me.lblEncSubDir.Size = New System.Drawing.Size(130, 13)
            Me.lblEncSubDir.TabIndex = 2
            Me.lblEncSubDir.Text = "Encrypted submissions:"
            '
            'txtEncSubDir
            '
            Me.txtEncSubDir.Location = New System.Drawing.Point(19, 86)
            Me.txtEncSubDir.Name = "txtEncSubDir"
            Me.txtEncSubDir.Size = New System.Drawing.Size(500, 20)
            Me.txtEncSubDir.TabIndex = 3
            '
            'lblAutobackDir
            '
            Me.lblAutobackDir.AutoSize = True
            Me.lblAutobackDir.Location = New System.Drawing.Point(16, 121)
            Me.lblAutobackDir.Name = "lblAutobackDir"
            Me.lblAutobackDir.Size = New System.Drawing.Size(80, 13)
            Me.lblAutobackDir.TabIndex = 4
            Me.lblAutobackDir.Text = "Backups:"
            '
            'txtAutobackDir
            '
            Me.txtAutobackDir.Location = New System.Drawing.Point(19, 139)
            Me.txtAutobackDir.Name = "txtAutobackDir"
            Me.txtAutobackDir.Size = New System.Drawing.Size(500, 20)
            Me.txtAutobackDir.TabIndex = 5
            '
            'btnOK
            '
            Me.btnOK.Location = New System.Drawing.Point(322, 296)
            Me.btnOK.Name = "btnOK"
            Me.btnOK.Size = New System.Drawing.Size(75, 23)
            Me.btnOK.TabIndex = 1
            Me.btnOK.Text = "OK"
            Me.btnOK.UseVisualStyleBackColor = True
            '
            'btnCancel
            '
            Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.btnCancel.Location = New System.Drawing.Point(403, 296)
            Me.btnCancel.Name = "btnCancel"
            Me.btnCancel.Size = New System.Drawing.Size(75, 23)
            Me.btnCancel.TabIndex = 2
            Me.btnCancel.Text = "Cancel"
            Me.btnCancel.UseVisualStyleBackColor = True
            '
            'btnApply
            '
            Me.btnApply.Location = New System.Drawing.Point(484, 296)
            Me.btnApply.Name = "btnApply"
            Me.btnApply.Size = New System.Drawing.Size(75, 23)
            Me.btnApply.TabIndex = 3
            Me.btnApply.Text = "&Apply"
            Me.btnApply.UseVisualStyleBackColor = True
            '
            'frmConfigOptions
            '
            Me.AcceptButton = Me.btnOK
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
            Me.CancelButton = Me.btnCancel
            Me.ClientSize = New System.Drawing.Size(571, 331)
            Me.Controls.Add(Me.tcOptions)
            Me.Controls.Add(Me.btnOK)
            Me.Controls.Add(Me.btnCancel)
            Me.Controls.Add(Me.btnApply)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "frmConfigOptions"
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "Configuration Options"
            Me.tcOptions.ResumeLayout(False)
            Me.tpFolders.ResumeLayout(False)
            Me.tpFolders.PerformLayout()
            Me.tpGeneral.ResumeLayout(False)
            Me.grpDataEntry.ResumeLayout(False)
            Me.grpDataEntry.PerformLayout()
            Me.grpBackup.ResumeLayout(False)
            Me.grpBackup.PerformLayout()
            Me.grpBranch.ResumeLayout(False)
            Me.grpBranch.PerformLayout()
            Me.ResumeLayout(False)

        End Sub

        Friend WithEvents tcOptions As System.Windows.Forms.TabControl
        Friend WithEvents tpGeneral As System.Windows.Forms.TabPage
        Friend WithEvents grpDataEntry As System.Windows.Forms.GroupBox
        Friend WithEvents chkAutoTab As System.Windows.Forms.CheckBox
        Friend WithEvents chkDispLocNames As System.Windows.Forms.CheckBox
        Friend WithEvents grpBackup As System.Windows.Forms.GroupBox
        Friend WithEvents chkAutoBackup As System.Windows.Forms.CheckBox
        Friend WithEvents grpBranch As System.Windows.Forms.GroupBox
        Friend WithEvents chkBranch As System.Windows.Forms.CheckBox
        Friend WithEvents lblBranchPrefix As System.Windows.Forms.Label
        Friend WithEvents txtBranchPrefix As System.Windows.Forms.TextBox
        Friend WithEvents tpFolders As System.Windows.Forms.TabPage
        Friend WithEvents lblImExDir As System.Windows.Forms.Label
        Friend WithEvents txtImExDir As System.Windows.Forms.TextBox
        Friend WithEvents lblEncSubDir As System.Windows.Forms.Label
        Friend WithEvents txtEncSubDir As System.Windows.Forms.TextBox
        Friend WithEvents lblAutobackDir As System.Windows.Forms.Label
        Friend WithEvents txtAutobackDir As System.Windows.Forms.TextBox
        Friend WithEvents btnOK As System.Windows.Forms.Button
        Friend WithEvents btnCancel As System.Windows.Forms.Button
        Friend WithEvents btnApply As System.Windows.Forms.Button
    End Class
End Namespace
