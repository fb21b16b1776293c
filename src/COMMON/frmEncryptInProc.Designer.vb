Namespace Global.COMMON

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class frmEncryptInProc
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

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.lblWorking = New System.Windows.Forms.Label()
            Me.SuspendLayout()
            '
            'lblWorking
            '
            Me.lblWorking.Dock = System.Windows.Forms.DockStyle.Fill
            Me.lblWorking.Location = New System.Drawing.Point(0, 0)
            Me.lblWorking.Name = "lblWorking"
            Me.lblWorking.Size = New System.Drawing.Size(334, 81)
            Me.lblWorking.TabIndex = 0
            Me.lblWorking.Text = "Encrypting the export file. Please wait..."
            Me.lblWorking.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'frmEncryptInProc
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(334, 81)
            Me.ControlBox = False
            Me.Controls.Add(Me.lblWorking)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.Name = "frmEncryptInProc"
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "Encryption"
            Me.ResumeLayout(False)

        End Sub

        Friend WithEvents lblWorking As System.Windows.Forms.Label

    End Class
End Namespace
