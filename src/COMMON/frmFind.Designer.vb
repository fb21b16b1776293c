Namespace Global.COMMON

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Public Class frmFind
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
            Me.grpFind = New System.Windows.Forms.GroupBox()
            Me.lblLoanNumber = New System.Windows.Forms.Label()
            Me.txtLoanNumber = New System.Windows.Forms.TextBox()
            Me.btnFind = New System.Windows.Forms.Button()
            Me.btnFirst = New System.Windows.Forms.Button()
            Me.btnLast = New System.Windows.Forms.Button()
            Me.btnPrevIncomplete = New System.Windows.Forms.Button()
            Me.btnNextIncomplete = New System.Windows.Forms.Button()
            Me.btnOk = New System.Windows.Forms.Button()
            Me.btnFrontPage = New System.Windows.Forms.Button()
            Me.btnHelp = New System.Windows.Forms.Button()
            Me.grpFind.SuspendLayout()
            Me.SuspendLayout()
            '
            'grpFind
            '
            Me.grpFind.Controls.Add(Me.lblLoanNumber)
            Me.grpFind.Controls.Add(Me.txtLoanNumber)
            Me.grpFind.Controls.Add(Me.btnFind)
            Me.grpFind.Location = New System.Drawing.Point(12, 12)
            Me.grpFind.Name = "grpFind"
            Me.grpFind.Size = New System.Drawing.Size(380, 60)
            Me.grpFind.TabIndex = 0
            Me.grpFind.TabStop = False
            Me.grpFind.Text = "Find Loan"
            '
            'lblLoanNumber
            '
            Me.lblLoanNumber.AutoSize = True
            Me.lblLoanNumber.Location = New System.Drawing.Point(10, 25)
            Me.lblLoanNumber.Name = "lblLoanNumber"
            Me.lblLoanNumber.Size = New System.Drawing.Size(74, 13)
            Me.lblLoanNumber.TabIndex = 0
            Me.lblLoanNumber.Text = "Loan Number:"
            '
            'txtLoanNumber
            '
            Me.txtLoanNumber.Location = New System.Drawing.Point(92, 22)
            Me.txtLoanNumber.MaxLength = 25
            Me.txtLoanNumber.Name = "txtLoanNumber"
            Me.txtLoanNumber.Size = New System.Drawing.Size(185, 20)
            Me.txtLoanNumber.TabIndex = 1
            '
            'btnFind
            '
            Me.btnFind.Location = New System.Drawing.Point(285, 20)
            Me.btnFind.Name = "btnFind"
            Me.btnFind.Size = New System.Drawing.Size(75, 23)
            Me.btnFind.TabIndex = 2
            Me.btnFind.Text = "&Find"
            Me.btnFind.UseVisualStyleBackColor = True
            '
            'btnFirst
            '
            Me.btnFirst.Location = New System.Drawing.Point(12, 88)
            Me.btnFirst.Name = "btnFirst"
            Me.btnFirst.Size = New System.Drawing.Size(88, 23)
            Me.btnFirst.TabIndex = 1
            Me.btnFirst.Text = "F&irst Loan"
            Me.btnFirst.UseVisualStyleBackColor = True
            '
            'btnLast
            '
            Me.btnLast.Location = New System.Drawing.Point(106, 88)
            Me.btnLast.Name = "btnLast"
            Me.btnLast.Size = New System.Drawing.Size(88, 23)
            Me.btnLast.TabIndex = 2
            Me.btnLast.Text = "&Last Loan"
            Me.btnLast.UseVisualStyleBackColor = True
            '
            'btnPrevIncomplete
            '
            Me.btnPrevIncomplete.Location = New System.Drawing.Point(200, 88)
            Me.btnPrevIncomplete.Name = "btnPrevIncomplete"
            Me.btnPrevIncomplete.Size = New System.Drawing.Size(100, 23)
            Me.btnPrevIncomplete.TabIndex = 3
            Me.btnPrevIncomplete.Text = "&Prev Incomplete"
            Me.btnPrevIncomplete.UseVisualStyleBackColor = True
            '
            'btnNextIncomplete
            '
            Me.btnNextIncomplete.Location = New System.Drawing.Point(306, 88)
            Me.btnNextIncomplete.Name = "btnNextIncomplete"
            Me.btnNextIncomplete.Size = New System.Drawing.Size(100, 23)
            Me.btnNextIncomplete.TabIndex = 4
            Me.btnNextIncomplete.Text = "&Next Incomplete"
            Me.btnNextIncomplete.UseVisualStyleBackColor = True
            '
            'btnOk
            '
            Me.btnOk.Location = New System.Drawing.Point(412, 17)
            Me.btnOk.Name = "btnOk"
            Me.btnOk.Size = New System.Drawing.Size(75, 23)
            Me.btnOk.TabIndex = 5
            Me.btnOk.Text = "OK"
            Me.btnOk.UseVisualStyleBackColor = True
            '
            'btnFrontPage
            '
            Me.btnFrontPage.Location = New System.Drawing.Point(412, 46)
            Me.btnFrontPage.Name = "btnFrontPage"
            Me.btnFrontPage.Size = New System.Drawing.Size(75, 23)
            Me.btnFrontPage.TabIndex = 6
            Me.btnFrontPage.Text = "F&ront Page"
            Me.btnFrontPage.UseVisualStyleBackColor = True
            '
            'btnHelp
            '
            Me.btnHelp.Location = New System.Drawing.Point(412, 75)
            Me.btnHelp.Name = "btnHelp"
            Me.btnHelp.Size = New System.Drawing.Size(75, 23)
            Me.btnHelp.TabIndex = 7
            Me.btnHelp.Text = "&Help"
            Me.btnHelp.UseVisualStyleBackColor = True
            '
            'frmFind
            '
            Me.AcceptButton = Me.btnFind
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(499, 183)
            Me.Controls.Add(Me.grpFind)
            Me.Controls.Add(Me.btnFirst)
            Me.Controls.Add(Me.btnLast)
            Me.Controls.Add(Me.btnPrevIncomplete)
            Me.Controls.Add(Me.btnNextIncomplete)
            Me.Controls.Add(Me.btnOk)
            Me.Controls.Add(Me.btnFrontPage)
            Me.Controls.Add(Me.btnHelp)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "frmFind"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "Find"
            Me.grpFind.ResumeLayout(False)
            Me.grpFind.PerformLayout()
            Me.ResumeLayout(False)

        End Sub

        Friend WithEvents grpFind As System.Windows.Forms.GroupBox
        Friend WithEvents lblLoanNumber As System.Windows.Forms.Label
        Friend WithEvents txtLoanNumber As System.Windows.Forms.TextBox
        Friend WithEvents btnFind As System.Windows.Forms.Button
        Friend WithEvents btnFirst As System.Windows.Forms.Button
        Friend WithEvents btnLast As System.Windows.Forms.Button
        Friend WithEvents btnPrevIncomplete As System.Windows.Forms.Button
        Friend WithEvents btnNextIncomplete As System.Windows.Forms.Button
        Friend WithEvents btnOk As System.Windows.Forms.Button
        Friend WithEvents btnFrontPage As System.Windows.Forms.Button
        Friend WithEvents btnHelp As System.Windows.Forms.Button
    End Class
End Namespace
