<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRateQuick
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblLockInDate = New System.Windows.Forms.Label
        Me.txtLockInDate = New System.Windows.Forms.MaskedTextBox
        Me.lblAPR = New System.Windows.Forms.Label
        Me.txtAPR = New System.Windows.Forms.TextBox
        Me.lblLoanTerm = New System.Windows.Forms.Label
        Me.txtLoanTerm = New System.Windows.Forms.TextBox
        Me.lblAmortType = New System.Windows.Forms.Label
        Me.cboAmortType = New System.Windows.Forms.ComboBox
        Me.lblLienStatus = New System.Windows.Forms.Label
        Me.cboLienStatus = New System.Windows.Forms.ComboBox
        Me.lblRateSpread = New System.Windows.Forms.Label
        Me.txtRateSpread = New System.Windows.Forms.TextBox
        Me.btnCalculate = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblLockInDate
        '
        Me.lblLockInDate.Location = New System.Drawing.Point(12, 15)
        Me.lblLockInDate.Name = "lblLockInDate"
        Me.lblLockInDate.Size = New System.Drawing.Size(130, 20)
        Me.lblLockInDate.TabIndex = 0
        Me.lblLockInDate.Text = "Rate Lock-in Date:"
        '
        'txtLockInDate
        '
        Me.txtLockInDate.Location = New System.Drawing.Point(150, 12)
        Me.txtLockInDate.Mask = "00/00/0000"
        Me.txtLockInDate.Name = "txtLockInDate"
        Me.txtLockInDate.Size = New System.Drawing.Size(80, 20)
        Me.txtLockInDate.TabIndex = 1
        Me.txtLockInDate.ValidatingType = GetType(Date)
        '
        'lblAPR
        '
        Me.lblAPR.Location = New System.Drawing.Point(12, 43)
        Me.lblAPR.Name = "lblAPR"
        Me.lblAPR.Size = New System.Drawing.Size(130, 20)
        Me.lblAPR.TabIndex = 2
        Me.lblAPR.Text = "APR (%):"
        '
        'txtAPR
        '
        Me.txtAPR.Location = New System.Drawing.Point(150, 40)
        Me.txtAPR.MaxLength = 7
        Me.txtAPR.Name = "txtAPR"
        Me.txtAPR.Size = New System.Drawing.Size(80, 20)
        Me.txtAPR.TabIndex = 3
        '
        'lblLoanTerm
        '
        Me.lblLoanTerm.Location = New System.Drawing.Point(12, 71)
        Me.lblLoanTerm.Name = "lblLoanTerm"
        Me.lblLoanTerm.Size = New System.Drawing.Size(130, 20)
        Me.lblLoanTerm.TabIndex = 4
        Me.lblLoanTerm.Text = "Loan Term (years):"
        '
        'txtLoanTerm
        '
        Me.txtLoanTerm.Location = New System.Drawing.Point(150, 68)
        Me.txtLoanTerm.MaxLength = 2
        Me.txtLoanTerm.Name = "txtLoanTerm"
        Me.txtLoanTerm.Size = New System.Drawing.Size(40, 20)
        Me.txtLoanTerm.TabIndex = 5
        '
        'lblAmortType
        '
        Me.lblAmortType.Location = New System.Drawing.Point(12, 99)
        Me.lblAmortType.Name = "lblAmortType"
        Me.lblAmortType.Size = New System.Drawing.Size(130, 20)
        Me.lblAmortType.TabIndex = 6
        Me.lblAmortType.Text = "Amortization Type:"
        '
        'cboAmortType
        '
        Me.cboAmortType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAmortType.Items.AddRange(New Object() {"1 - Fixed Rate", "2 - Adjustable Rate"})
        Me.cboAmortType.Location = New System.Drawing.Point(150, 96)
        Me.cboAmortType.Name = "cboAmortType"
        Me.cboAmortType.Size = New System.Drawing.Size(160, 21)
        Me.cboAmortType.TabIndex = 7
        '
        'lblLienStatus
        '
        Me.lblLienStatus.Location = New System.Drawing.Point(12, 127)
        Me.lblLienStatus.Name = "lblLienStatus"
        Me.lblLienStatus.Size = New System.Drawing.Size(130, 20)
        Me.lblLienStatus.TabIndex = 8
        Me.lblLienStatus.Text = "Lien Status:"
        '
        'cboLienStatus
        '
        Me.cboLienStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLienStatus.Items.AddRange(New Object() {"1 - First Lien", "2 - Subordinate Lien", "3 - No Lien", "4 - Not applicable"})
        Me.cboLienStatus.Location = New System.Drawing.Point(150, 124)
        Me.cboLienStatus.Name = "cboLienStatus"
        Me.cboLienStatus.Size = New System.Drawing.Size(160, 21)
        Me.cboLienStatus.TabIndex = 9
        '
        'lblRateSpread
        '
        Me.lblRateSpread.Location = New System.Drawing.Point(12, 165)
        Me.lblRateSpread.Name = "lblRateSpread"
        Me.lblRateSpread.Size = New System.Drawing.Size(130, 20)
        Me.lblRateSpread.TabIndex = 10
        Me.lblRateSpread.Text = "Rate Spread:"
        '
        'txtRateSpread
        '
        Me.txtRateSpread.Location = New System.Drawing.Point(150, 162)
        Me.txtRateSpread.Name = "txtRateSpread"
        Me.txtRateSpread.ReadOnly = True
        Me.txtRateSpread.Size = New System.Drawing.Size(80, 20)
        Me.txtRateSpread.TabIndex = 11
        Me.txtRateSpread.TabStop = False
        '
        'btnCalculate
        '
        Me.btnCalculate.Location = New System.Drawing.Point(330, 12)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(75, 23)
        Me.btnCalculate.TabIndex = 12
        Me.btnCalculate.Text = "Calculate"
        Me.btnCalculate.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(330, 41)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 13
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(330, 70)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmRateQuick
        '
        Me.AcceptButton = Me.btnCalculate
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(417, 197)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.txtRateSpread)
        Me.Controls.Add(Me.lblRateSpread)
        Me.Controls.Add(Me.cboLienStatus)
        Me.Controls.Add(Me.lblLienStatus)
        Me.Controls.Add(Me.cboAmortType)
        Me.Controls.Add(Me.lblAmortType)
        Me.Controls.Add(Me.txtLoanTerm)
        Me.Controls.Add(Me.lblLoanTerm)
        Me.Controls.Add(Me.txtAPR)
        Me.Controls.Add(Me.lblAPR)
        Me.Controls.Add(Me.txtLockInDate)
        Me.Controls.Add(Me.lblLockInDate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRateQuick"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Rate Spread Calculator"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblLockInDate As System.Windows.Forms.Label
    Friend WithEvents txtLockInDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblAPR As System.Windows.Forms.Label
    Friend WithEvents txtAPR As System.Windows.Forms.TextBox
    Friend WithEvents lblLoanTerm As System.Windows.Forms.Label
    Friend WithEvents txtLoanTerm As System.Windows.Forms.TextBox
    Friend WithEvents lblAmortType As System.Windows.Forms.Label
    Friend WithEvents cboAmortType As System.Windows.Forms.ComboBox
    Friend WithEvents lblLienStatus As System.Windows.Forms.Label
    Friend WithEvents cboLienStatus As System.Windows.Forms.ComboBox
    Friend WithEvents lblRateSpread As System.Windows.Forms.Label
    Friend WithEvents txtRateSpread As System.Windows.Forms.TextBox
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
