<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportHMDA
    Inherits COMMON.frmExport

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
    Friend WithEvents grpTarFile As System.Windows.Forms.GroupBox
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents btnMailTo As System.Windows.Forms.Button
    Friend WithEvents btnMail As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.grpTarFile = New System.Windows.Forms.GroupBox()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.txtFile = New System.Windows.Forms.TextBox()
        Me.btnMailTo = New System.Windows.Forms.Button()
        Me.btnMail = New System.Windows.Forms.Button()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.grpCurSub.SuspendLayout()
        Me.grpExOpts.SuspendLayout()
        Me.grpTarFile.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpExOpts
        '
        Me.grpExOpts.Controls.Add(Me.grpTarFile)
        Me.grpExOpts.Controls.SetChildIndex(Me.grpCurSub, 0)
        Me.grpExOpts.Controls.SetChildIndex(Me.grpTarFile, 0)
        '
        'grpTarFile
        '
        Me.grpTarFile.Controls.Add(Me.btnBrowse)
        Me.grpTarFile.Controls.Add(Me.txtFile)
        Me.grpTarFile.Location = New System.Drawing.Point(25, 154)
        Me.grpTarFile.Name = "grpTarFile"
        Me.grpTarFile.Size = New System.Drawing.Size(368, 69)
        Me.grpTarFile.TabIndex = 2
        Me.grpTarFile.TabStop = False
        Me.grpTarFile.Text = "Target File"
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(276, 30)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(78, 20)
        Me.btnBrowse.TabIndex = 1
        Me.btnBrowse.Text = "B&rowse"
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'txtFile
        '
        Me.txtFile.Location = New System.Drawing.Point(12, 31)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Size = New System.Drawing.Size(252, 20)
        Me.txtFile.TabIndex = 0
        Me.txtFile.Text = "A:\HMDA.DAT"
        '
        'btnMailTo
        '
        Me.btnMailTo.Location = New System.Drawing.Point(237, 181)
        Me.btnMailTo.Name = "btnMailTo"
        Me.btnMailTo.Size = New System.Drawing.Size(91, 41)
        Me.btnMailTo.TabIndex = 6
        Me.btnMailTo.Text = "&Mail To..."
        Me.btnMailTo.UseVisualStyleBackColor = True
        '
        'btnMail
        '
        Me.btnMail.Location = New System.Drawing.Point(461, 122)
        Me.btnMail.Name = "btnMail"
        Me.btnMail.Size = New System.Drawing.Size(91, 41)
        Me.btnMail.TabIndex = 6
        Me.btnMail.Text = "&Mail To..."
        Me.btnMail.UseVisualStyleBackColor = True
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "HMDADES.chm"
        '
        'frmExportHMDA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(564, 402)
        Me.Controls.Add(Me.btnMailTo)
        Me.Controls.Add(Me.btnMail)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Name = "frmExportHMDA"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowIcon = False
        Me.Text = "Export to Regulatory Agency via Postal Service"
        Me.Controls.SetChildIndex(Me.btnMail, 0)
        Me.Controls.SetChildIndex(Me.btnMailTo, 0)
        Me.Controls.SetChildIndex(Me.grpExOpts, 0)
        Me.Controls.SetChildIndex(Me.btnBegin, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.btnHelp, 0)
        Me.grpCurSub.ResumeLayout(False)
        Me.grpCurSub.PerformLayout()
        Me.grpExOpts.ResumeLayout(False)
        Me.grpTarFile.ResumeLayout(False)
        Me.grpTarFile.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
