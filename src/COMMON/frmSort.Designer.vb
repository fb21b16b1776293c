Namespace Global.COMMON

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Public Class frmSort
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
            Me.grpSort = New System.Windows.Forms.GroupBox()
            Me.rbtnlLoanNumber = New System.Windows.Forms.RadioButton()
            Me.rbtnlDate = New System.Windows.Forms.RadioButton()
            Me.rbtnlEntryOrder = New System.Windows.Forms.RadioButton()
            Me.btnOK = New System.Windows.Forms.Button()
            Me.btnCancel = New System.Windows.Forms.Button()
            Me.btnHelp = New System.Windows.Forms.Button()
            Me.grpSort.SuspendLayout()
            Me.SuspendLayout()
            '
            'grpSort
            '
            Me.grpSort.Controls.Add(Me.rbtnlLoanNumber)
            Me.grpSort.Controls.Add(Me.rbtnlDate)
            Me.grpSort.Controls.Add(Me.rbtnlEntryOrder)
            Me.grpSort.Location = New System.Drawing.Point(12, 12)
            Me.grpSort.Name = "grpSort"
            Me.grpSort.Size = New System.Drawing.Size(230, 114)
            Me.grpSort.TabIndex = 0
            Me.grpSort.TabStop = False
            Me.grpSort.Text = "Sort loan records by"
            '
            'rbtnlLoanNumber
            '
            Me.rbtnlLoanNumber.AutoSize = True
            Me.rbtnlLoanNumber.Location = New System.Drawing.Point(15, 25)
            Me.rbtnlLoanNumber.Name = "rbtnlLoanNumber"
            Me.rbtnlLoanNumber.Size = New System.Drawing.Size(89, 17)
            Me.rbtnlLoanNumber.TabIndex = 0
            Me.rbtnlLoanNumber.Text = "Loan Number"
            Me.rbtnlLoanNumber.UseVisualStyleBackColor = True
            '
            'rbtnlDate
            '
            Me.rbtnlDate.AutoSize = True
            Me.rbtnlDate.Location = New System.Drawing.Point(15, 52)
            Me.rbtnlDate.Name = "rbtnlDate"
            Me.rbtnlDate.Size = New System.Drawing.Size(114, 17)
            Me.rbtnlDate.TabIndex = 1
            Me.rbtnlDate.Text = "Action Taken Date"
            Me.rbtnlDate.UseVisualStyleBackColor = True
            '
            'rbtnlEntryOrder
            '
            Me.rbtnlEntryOrder.AutoSize = True
            Me.rbtnlEntryOrder.Checked = True
            Me.rbtnlEntryOrder.Location = New System.Drawing.Point(15, 79)
            Me.rbtnlEntryOrder.Name = "rbtnlEntryOrder"
            Me.rbtnlEntryOrder.Size = New System.Drawing.Size(78, 17)
            Me.rbtnlEntryOrder.TabIndex = 2
            Me.rbtnlEntryOrder.TabStop = True
            Me.rbtnlEntryOrder.Text = "Entry Order"
            Me.rbtnlEntryOrder.UseVisualStyleBackColor = True
            '
            'btnOK
            '
            Me.btnOK.Location = New System.Drawing.Point(260, 18)
            Me.btnOK.Name = "btnOK"
            Me.btnOK.Size = New System.Drawing.Size(81, 23)
            Me.btnOK.TabIndex = 1
            Me.btnOK.Text = "OK"
            Me.btnOK.UseVisualStyleBackColor = True
            '
            'btnCancel
            '
            Me.btnCancel.Location = New System.Drawing.Point(260, 47)
            Me.btnCancel.Name = "btnCancel"
            Me.btnCancel.Size = New System.Drawing.Size(81, 23)
            Me.btnCancel.TabIndex = 2
            Me.btnCancel.Text = "Cancel"
            Me.btnCancel.UseVisualStyleBackColor = True
            '
            'btnHelp
            '
            Me.btnHelp.Location = New System.Drawing.Point(260, 76)
            Me.btnHelp.Name = "btnHelp"
            Me.btnHelp.Size = New System.Drawing.Size(81, 23)
            Me.btnHelp.TabIndex = 3
            Me.btnHelp.Text = "&Help"
            Me.btnHelp.UseVisualStyleBackColor = True
            '
            'frmSort
            '
            Me.AcceptButton = Me.btnOK
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.CancelButton = Me.btnCancel
            Me.ClientSize = New System.Drawing.Size(353, 138)
            Me.Controls.Add(Me.grpSort)
            Me.Controls.Add(Me.btnOK)
            Me.Controls.Add(Me.btnCancel)
            Me.Controls.Add(Me.btnHelp)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "frmSort"
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "Sort"
            Me.grpSort.ResumeLayout(False)
            Me.grpSort.PerformLayout()
            Me.ResumeLayout(False)

        End Sub

        Friend WithEvents grpSort As System.Windows.Forms.GroupBox
        Friend WithEvents rbtnlLoanNumber As System.Windows.Forms.RadioButton
        Friend WithEvents rbtnlDate As System.Windows.Forms.RadioButton
        Friend WithEvents rbtnlEntryOrder As System.Windows.Forms.RadioButton
        Friend WithEvents btnOK As System.Windows.Forms.Button
        Friend WithEvents btnCancel As System.Windows.Forms.Button
        Friend WithEvents btnHelp As System.Windows.Forms.Button
    End Class
End Namespace
