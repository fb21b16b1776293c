Namespace Global.COMMON

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Public Class frmExport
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
            Me.lblTxtRespId = New System.Windows.Forms.Label()
            Me.lblRespID = New System.Windows.Forms.Label()
            Me.lblTxtAgency = New System.Windows.Forms.Label()
            Me.lblAgency = New System.Windows.Forms.Label()
            Me.lblTxtYear = New System.Windows.Forms.Label()
            Me.lblYear = New System.Windows.Forms.Label()
            Me.lblTxtName = New System.Windows.Forms.Label()
            Me.lblName = New System.Windows.Forms.Label()
            Me.grpCurSub = New System.Windows.Forms.GroupBox()
            Me.grpExOpts = New System.Windows.Forms.GroupBox()
            Me.btnBegin = New System.Windows.Forms.Button()
            Me.btnCancel = New System.Windows.Forms.Button()
            Me.btnHelp = New System.Windows.Forms.Button()
            Me.grpCurSub.SuspendLayout()
            Me.grpExOpts.SuspendLayout()
            Me.SuspendLayout()
            '
            'lblTxtRespId
            '
            Me.lblTxtRespId.AutoSize = True
            Me.lblTxtRespId.Location = New System.Drawing.Point(10, 25)
            Me.lblTxtRespId.Size = New System.Drawing.Size(90, 13)
            Me.lblTxtRespId.TabIndex = 0
            Me.lblTxtRespId.Text = "Respondent ID:"
            Me.lblTxtRespId.Name = "lblTxtRespId"
            '
            'lblRespID
            '
            Me.lblRespID.AutoEllipsis = True
            Me.lblRespID.Location = New System.Drawing.Point(100, 25)
            Me.lblRespID.Size = New System.Drawing.Size(256, 13)
            Me.lblRespID.TabIndex = 1
            Me.lblRespID.Text = ""
            Me.lblRespID.Name = "lblRespID"
            '
            'lblTxtAgency
            '
            Me.lblTxtAgency.AutoSize = True
            Me.lblTxtAgency.Location = New System.Drawing.Point(10, 50)
            Me.lblTxtAgency.Size = New System.Drawing.Size(90, 13)
            Me.lblTxtAgency.TabIndex = 2
            Me.lblTxtAgency.Text = "Agency:"
            Me.lblTxtAgency.Name = "lblTxtAgency"
            '
            'lblAgency
            '
            Me.lblAgency.AutoEllipsis = True
            Me.lblAgency.Location = New System.Drawing.Point(100, 50)
            Me.lblAgency.Size = New System.Drawing.Size(256, 13)
            Me.lblAgency.TabIndex = 3
            Me.lblAgency.Text = ""
            Me.lblAgency.Name = "lblAgency"
            '
            'lblTxtYear
            '
            Me.lblTxtYear.AutoSize = True
            Me.lblTxtYear.Location = New System.Drawing.Point(10, 75)
            Me.lblTxtYear.Size = New System.Drawing.Size(90, 13)
            Me.lblTxtYear.TabIndex = 4
            Me.lblTxtYear.Text = "Year:"
            Me.lblTxtYear.Name = "lblTxtYear"
            '
            'lblYear
            '
            Me.lblYear.AutoEllipsis = True
            Me.lblYear.Location = New System.Drawing.Point(100, 75)
            Me.lblYear.Size = New System.Drawing.Size(256, 13)
            Me.lblYear.TabIndex = 5
            Me.lblYear.Text = ""
            Me.lblYear.Name = "lblYear"
            '
            'lblTxtName
            '
            Me.lblTxtName.AutoSize = True
            Me.lblTxtName.Location = New System.Drawing.Point(10, 100)
            Me.lblTxtName.Size = New System.Drawing.Size(90, 13)
            Me.lblTxtName.TabIndex = 6
            Me.lblTxtName.Text = "Name:"
            Me.lblTxtName.Name = "lblTxtName"
            '
            'lblName
            '
            Me.lblName.AutoEllipsis = True
            Me.lblName.Location = New System.Drawing.Point(100, 100)
            Me.lblName.Size = New System.Drawing.Size(256, 13)
            Me.lblName.TabIndex = 7
            Me.lblName.Text = ""
            Me.lblName.Name = "lblName"
            '
            'grpCurSub
            '
            Me.grpCurSub.Controls.Add(Me.lblTxtRespId)
            Me.grpCurSub.Controls.Add(Me.lblRespID)
            Me.grpCurSub.Controls.Add(Me.lblTxtAgency)
            Me.grpCurSub.Controls.Add(Me.lblAgency)
            Me.grpCurSub.Controls.Add(Me.lblTxtYear)
            Me.grpCurSub.Controls.Add(Me.lblYear)
            Me.grpCurSub.Controls.Add(Me.lblTxtName)
            Me.grpCurSub.Controls.Add(Me.lblName)
            Me.grpCurSub.Location = New System.Drawing.Point(25, 20)
            Me.grpCurSub.Size = New System.Drawing.Size(366, 128)
            Me.grpCurSub.TabIndex = 0
            Me.grpCurSub.TabStop = False
            Me.grpCurSub.Text = "Current Submission"
            Me.grpCurSub.Name = "grpCurSub"
            '
            'grpExOpts
            '
            Me.grpExOpts.Controls.Add(Me.grpCurSub)
            Me.grpExOpts.Location = New System.Drawing.Point(12, 12)
            Me.grpExOpts.Size = New System.Drawing.Size(415, 378)
            Me.grpExOpts.TabIndex = 0
            Me.grpExOpts.TabStop = False
            Me.grpExOpts.Text = "Export Options"
            Me.grpExOpts.Name = "grpExOpts"
            '
            'btnBegin
            '
            Me.btnBegin.Location = New System.Drawing.Point(461, 20)
            Me.btnBegin.Size = New System.Drawing.Size(91, 41)
            Me.btnBegin.TabIndex = 1
            Me.btnBegin.Text = "&Begin"
            Me.btnBegin.UseVisualStyleBackColor = True
            Me.btnBegin.Name = "btnBegin"
            '
            'btnCancel
            '
            Me.btnCancel.Location = New System.Drawing.Point(461, 71)
            Me.btnCancel.Size = New System.Drawing.Size(91, 41)
            Me.btnCancel.TabIndex = 2
            Me.btnCancel.Text = "&Cancel"
            Me.btnCancel.UseVisualStyleBackColor = True
            Me.btnCancel.Name = "btnCancel"
            '
            'btnHelp
            '
            Me.btnHelp.Location = New System.Drawing.Point(461, 349)
            Me.btnHelp.Size = New System.Drawing.Size(91, 41)
            Me.btnHelp.TabIndex = 3
            Me.btnHelp.Text = "&Help"
            Me.btnHelp.UseVisualStyleBackColor = True
            Me.btnHelp.Name = "btnHelp"
            '
            'frmExport
            '
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(564, 402)
            Me.Controls.Add(Me.grpExOpts)
            Me.Controls.Add(Me.btnBegin)
            Me.Controls.Add(Me.btnCancel)
            Me.Controls.Add(Me.btnHelp)
            Me.AcceptButton = Me.btnBegin
            Me.CancelButton = Me.btnCancel
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Name = "frmExport"
            Me.Text = "Export"
            Me.grpCurSub.ResumeLayout(False)
            Me.grpCurSub.PerformLayout()
            Me.grpExOpts.ResumeLayout(False)
            Me.grpExOpts.PerformLayout()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub

        Friend WithEvents lblTxtRespId As System.Windows.Forms.Label
        Friend WithEvents lblRespID As System.Windows.Forms.Label
        Friend WithEvents lblTxtAgency As System.Windows.Forms.Label
        Friend WithEvents lblAgency As System.Windows.Forms.Label
        Friend WithEvents lblTxtYear As System.Windows.Forms.Label
        Friend WithEvents lblYear As System.Windows.Forms.Label
        Friend WithEvents lblTxtName As System.Windows.Forms.Label
        Friend WithEvents lblName As System.Windows.Forms.Label
        Friend WithEvents grpCurSub As System.Windows.Forms.GroupBox
        Friend WithEvents grpExOpts As System.Windows.Forms.GroupBox
        Friend WithEvents btnBegin As System.Windows.Forms.Button
        Friend WithEvents btnCancel As System.Windows.Forms.Button
        Friend WithEvents btnHelp As System.Windows.Forms.Button
    End Class
End Namespace
