<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportInternet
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
    Friend WithEvents txtExportLoc As System.Windows.Forms.TextBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtExportLoc = New System.Windows.Forms.TextBox()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.grpCurSub.SuspendLayout()
        Me.grpExOpts.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpExOpts
        '
        Me.grpExOpts.Controls.Add(Me.txtExportLoc)
        Me.grpExOpts.Controls.SetChildIndex(Me.txtExportLoc, 0)
        Me.grpExOpts.Controls.SetChildIndex(Me.grpCurSub, 0)
        '
        'txtExportLoc
        '
        Me.txtExportLoc.BackColor = System.Drawing.SystemColors.Window
        Me.txtExportLoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExportLoc.ForeColor = System.Drawing.SystemColors.MenuText
        Me.txtExportLoc.Location = New System.Drawing.Point(25, 176)
        Me.txtExportLoc.Multiline = True
        Me.txtExportLoc.Name = "txtExportLoc"
        Me.txtExportLoc.ReadOnly = True
        Me.txtExportLoc.Size = New System.Drawing.Size(366, 102)
        Me.txtExportLoc.TabIndex = 1
        Me.txtExportLoc.Text = vbNewLine & "### PLACEHOLDER ###"
        Me.txtExportLoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "HMDADES.chm"
        '
        'frmExportInternet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(564, 402)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Name = "frmExportInternet"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export to Regulatory Agency via Internet e-mail "
        Me.grpCurSub.ResumeLayout(False)
        Me.grpCurSub.PerformLayout()
        Me.grpExOpts.ResumeLayout(False)
        Me.grpExOpts.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
