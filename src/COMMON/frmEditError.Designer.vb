Namespace Global.COMMON

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Public Class frmEditError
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
            Me.dgvErrorMessage = New System.Windows.Forms.DataGridView()
            Me.colCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.colDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.btnOK = New System.Windows.Forms.Button()
            Me.btnHelp = New System.Windows.Forms.Button()
            CType(Me.dgvErrorMessage, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'dgvErrorMessage
            '
            Me.dgvErrorMessage.AllowUserToAddRows = False
            Me.dgvErrorMessage.AllowUserToDeleteRows = False
            Me.dgvErrorMessage.AllowUserToResizeRows = False
            Me.dgvErrorMessage.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
            Me.dgvErrorMessage.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCode, Me.colDescription})
            Me.dgvErrorMessage.Location = New System.Drawing.Point(12, 12)
            Me.dgvErrorMessage.MultiSelect = False
            Me.dgvErrorMessage.Name = "dgvErrorMessage"
            Me.dgvErrorMessage.ReadOnly = True
            Me.dgvErrorMessage.RowHeadersVisible = False
            Me.dgvErrorMessage.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
            Me.dgvErrorMessage.Size = New System.Drawing.Size(576, 250)
            Me.dgvErrorMessage.TabIndex = 0
            '
            'colCode
            '
            Me.colCode.HeaderText = "Error"
            Me.colCode.Name = "colCode"
            Me.colCode.ReadOnly = True
            Me.colCode.Width = 60
            '
            'colDescription
            '
            Me.colDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
            Me.colDescription.HeaderText = "Description"
            Me.colDescription.Name = "colDescription"
            Me.colDescription.ReadOnly = True
            '
            'btnOK
            '
            Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.btnOK.Location = New System.Drawing.Point(432, 272)
            Me.btnOK.Name = "btnOK"
            Me.btnOK.Size = New System.Drawing.Size(75, 23)
            Me.btnOK.TabIndex = 1
            Me.btnOK.Text = "OK"
            Me.btnOK.UseVisualStyleBackColor = True
            '
            'btnHelp
            '
            Me.btnHelp.Location = New System.Drawing.Point(513, 272)
            Me.btnHelp.Name = "btnHelp"
            Me.btnHelp.Size = New System.Drawing.Size(75, 23)
            Me.btnHelp.TabIndex = 2
            Me.btnHelp.Text = "&Help"
            Me.btnHelp.UseVisualStyleBackColor = True
            '
            'frmEditError
            '
            Me.AcceptButton = Me.btnOK
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.CancelButton = Me.btnOK
            Me.ClientSize = New System.Drawing.Size(600, 307)
            Me.Controls.Add(Me.dgvErrorMessage)
            Me.Controls.Add(Me.btnOK)
            Me.Controls.Add(Me.btnHelp)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "frmEditError"
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "Edit Errors"
            CType(Me.dgvErrorMessage, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

        Friend WithEvents dgvErrorMessage As System.Windows.Forms.DataGridView
        Friend WithEvents colCode As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents colDescription As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents btnOK As System.Windows.Forms.Button
        Friend WithEvents btnHelp As System.Windows.Forms.Button
    End Class
End Namespace
