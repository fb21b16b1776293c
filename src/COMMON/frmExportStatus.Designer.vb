Namespace Global.COMMON

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Public Class frmExportStatus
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
            Me.lblTxtPctC = New System.Windows.Forms.Label()
            Me.lblPctC = New System.Windows.Forms.Label()
            Me.prgExport = New System.Windows.Forms.ProgressBar()
            Me.btnCancel = New System.Windows.Forms.Button()
            Me.bw1 = New System.ComponentModel.BackgroundWorker()
            Me.SuspendLayout()
            '
            'lblTxtPctC
            '
            Me.lblTxtPctC.AutoSize = True
            Me.lblTxtPctC.Location = New System.Drawing.Point(12, 20)
            Me.lblTxtPctC.Size = New System.Drawing.Size(87, 13)
            Me.lblTxtPctC.TabIndex = 0
            Me.lblTxtPctC.Text = "Percent Complete"
            Me.lblTxtPctC.Name = "lblTxtPctC"
            '
            'lblPctC
            '
            Me.lblPctC.Location = New System.Drawing.Point(120, 20)
            Me.lblPctC.Size = New System.Drawing.Size(60, 13)
            Me.lblPctC.TabIndex = 1
            Me.lblPctC.Text = "0"
            Me.lblPctC.Name = "lblPctC"
            '
            'prgExport
            '
            Me.prgExport.Location = New System.Drawing.Point(12, 45)
            Me.prgExport.Size = New System.Drawing.Size(582, 25)
            Me.prgExport.TabIndex = 2
            Me.prgExport.Name = "prgExport"
            '
            'btnCancel
            '
            Me.btnCancel.Location = New System.Drawing.Point(259, 110)
            Me.btnCancel.Size = New System.Drawing.Size(88, 30)
            Me.btnCancel.TabIndex = 3
            Me.btnCancel.Text = "&Cancel"
            Me.btnCancel.UseVisualStyleBackColor = True
            Me.btnCancel.Name = "btnCancel"
            '
            'bw1
            '
            Me.bw1.WorkerReportsProgress = True
            Me.bw1.WorkerSupportsCancellation = True
            '
            'frmExportStatus
            '
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(606, 175)
            Me.Controls.Add(Me.lblTxtPctC)
            Me.Controls.Add(Me.lblPctC)
            Me.Controls.Add(Me.prgExport)
            Me.Controls.Add(Me.btnCancel)
            Me.CancelButton = Me.btnCancel
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Name = "frmExportStatus"
            Me.Text = "Status"
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub

        Friend WithEvents lblTxtPctC As System.Windows.Forms.Label
        Friend WithEvents lblPctC As System.Windows.Forms.Label
        Friend WithEvents prgExport As System.Windows.Forms.ProgressBar
        Friend WithEvents btnCancel As System.Windows.Forms.Button
        Friend WithEvents bw1 As System.ComponentModel.BackgroundWorker
    End Class
End Namespace
