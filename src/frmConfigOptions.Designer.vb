<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigOptions
    Inherits COMMON.frmConfigOptions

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
        Me.grpRateSpreadOptions = New System.Windows.Forms.GroupBox
        Me.chkUpdateRS = New System.Windows.Forms.CheckBox
        Me.tpGeneral.SuspendLayout()
        Me.grpRateSpreadOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpBranch
        '
        Me.grpBranch.Size = New System.Drawing.Size(196, 91)
        '
        'tpGeneral
        '
        Me.tpGeneral.Controls.Add(Me.grpRateSpreadOptions)
        Me.tpGeneral.Controls.SetChildIndex(Me.grpRateSpreadOptions, 0)
        Me.tpGeneral.Controls.SetChildIndex(Me.grpBranch, 0)
        '
        'grpRateSpreadOptions
        '
        Me.grpRateSpreadOptions.Controls.Add(Me.chkUpdateRS)
        Me.grpRateSpreadOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpRateSpreadOptions.Location = New System.Drawing.Point(257, 104)
        Me.grpRateSpreadOptions.Name = "grpRateSpreadOptions"
        Me.grpRateSpreadOptions.Size = New System.Drawing.Size(196, 43)
        Me.grpRateSpreadOptions.TabIndex = 3
        Me.grpRateSpreadOptions.TabStop = False
        Me.grpRateSpreadOptions.Text = "New Rate Spread Options"
        '
        'chkUpdateRS
        '
        Me.chkUpdateRS.AutoSize = True
        Me.chkUpdateRS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUpdateRS.Location = New System.Drawing.Point(7, 20)
        Me.chkUpdateRS.Name = "chkUpdateRS"
        Me.chkUpdateRS.Size = New System.Drawing.Size(178, 17)
        Me.chkUpdateRS.TabIndex = 0
        Me.chkUpdateRS.Text = "Update new rate spread on start"
        Me.chkUpdateRS.UseVisualStyleBackColor = True
        '
        'frmConfigOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(571, 331)
        Me.Name = "frmConfigOptions"
        Me.tpGeneral.ResumeLayout(False)
        Me.grpRateSpreadOptions.ResumeLayout(False)
        Me.grpRateSpreadOptions.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpRateSpreadOptions As System.Windows.Forms.GroupBox
    Friend WithEvents chkUpdateRS As System.Windows.Forms.CheckBox
End Class
