Namespace Global.COMMON

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class frmReportViewer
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
            Me.Viewer1 = New GrapeCity.ActiveReports.Viewer.Win.Viewer()
            Me.SuspendLayout()
            '
            'Viewer1
            '
            Me.Viewer1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Viewer1.Location = New System.Drawing.Point(0, 0)
            Me.Viewer1.Name = "Viewer1"
            Me.Viewer1.Size = New System.Drawing.Size(884, 712)
            Me.Viewer1.TabIndex = 0
            '
            'frmReportViewer
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(884, 712)
            Me.Controls.Add(Me.Viewer1)
            Me.Name = "frmReportViewer"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "Report Viewer"
            Me.ResumeLayout(False)

        End Sub

        Friend WithEvents Viewer1 As GrapeCity.ActiveReports.Viewer.Win.Viewer

    End Class
End Namespace
