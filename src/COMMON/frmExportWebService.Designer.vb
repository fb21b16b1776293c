Namespace Global.COMMON

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Public Class frmExportWebService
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
            Me.lblCreateData = New System.Windows.Forms.Label()
            Me.lblStatus1 = New System.Windows.Forms.Label()
            Me.lblConnecting = New System.Windows.Forms.Label()
            Me.lblStatus2 = New System.Windows.Forms.Label()
            Me.lblTransmit = New System.Windows.Forms.Label()
            Me.lblStatus3 = New System.Windows.Forms.Label()
            Me.lblClosing = New System.Windows.Forms.Label()
            Me.lblStatus4 = New System.Windows.Forms.Label()
            Me.prgCreate = New System.Windows.Forms.ProgressBar()
            Me.prgTransmit = New System.Windows.Forms.ProgressBar()
            Me.grpMain = New System.Windows.Forms.GroupBox()
            Me.btnBegin = New System.Windows.Forms.Button()
            Me.btnCancel = New System.Windows.Forms.Button()
            Me.btnHelp = New System.Windows.Forms.Button()
            Me.pnlButtons = New System.Windows.Forms.Panel()
            Me.grpCurSub.SuspendLayout()
            Me.grpMain.SuspendLayout()
            Me.pnlButtons.SuspendLayout()
            Me.SuspendLayout()
            '
            'lblTxtRespId
            '
            Me.lblTxtRespId.AutoSize = True
            Me.lblTxtRespId.Location = New System.Drawing.Point(10, 22)
            Me.lblTxtRespId.Size = New System.Drawing.Size(90, 13)
            Me.lblTxtRespId.TabIndex = 0
            Me.lblTxtRespId.Text = "Respondent ID:"
            Me.lblTxtRespId.Name = "lblTxtRespId"
            '
            'lblRespID
            '
            Me.lblRespID.AutoEllipsis = True
            Me.lblRespID.Location = New System.Drawing.Point(110, 22)
            Me.lblRespID.Size = New System.Drawing.Size(467, 13)
            Me.lblRespID.TabIndex = 1
            Me.lblRespID.Text = ""
            Me.lblRespID.Name = "lblRespID"
            '
            'lblTxtAgency
            '
            Me.lblTxtAgency.AutoSize = True
            Me.lblTxtAgency.Location = New System.Drawing.Point(10, 40)
            Me.lblTxtAgency.Size = New System.Drawing.Size(90, 13)
            Me.lblTxtAgency.TabIndex = 2
            Me.lblTxtAgency.Text = "Agency:"
            Me.lblTxtAgency.Name = "lblTxtAgency"
            '
            'lblAgency
            '
            Me.lblAgency.AutoEllipsis = True
            Me.lblAgency.Location = New System.Drawing.Point(110, 40)
            Me.lblAgency.Size = New System.Drawing.Size(467, 13)
            Me.lblAgency.TabIndex = 3
            Me.lblAgency.Text = ""
            Me.lblAgency.Name = "lblAgency"
            '
            'lblTxtYear
            '
            Me.lblTxtYear.AutoSize = True
            Me.lblTxtYear.Location = New System.Drawing.Point(10, 58)
            Me.lblTxtYear.Size = New System.Drawing.Size(90, 13)
            Me.lblTxtYear.TabIndex = 4
            Me.lblTxtYear.Text = "Year:"
            Me.lblTxtYear.Name = "lblTxtYear"
            '
            'lblYear
            '
            Me.lblYear.AutoEllipsis = True
            Me.lblYear.Location = New System.Drawing.Point(110, 58)
            Me.lblYear.Size = New System.Drawing.Size(467, 13)
            Me.lblYear.TabIndex = 5
            Me.lblYear.Text = ""
            Me.lblYear.Name = "lblYear"
            '
            'lblTxtName
            '
            Me.lblTxtName.AutoSize = True
            Me.lblTxtName.Location = New System.Drawing.Point(10, 76)
            Me.lblTxtName.Size = New System.Drawing.Size(90, 13)
            Me.lblTxtName.TabIndex = 6
            Me.lblTxtName.Text = "Name:"
            Me.lblTxtName.Name = "lblTxtName"
            '
            'lblName
            '
            Me.lblName.AutoEllipsis = True
            Me.lblName.Location = New System.Drawing.Point(110, 76)
            Me.lblName.Size = New System.Drawing.Size(467, 13)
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
            Me.grpCurSub.Location = New System.Drawing.Point(12, 12)
            Me.grpCurSub.Size = New System.Drawing.Size(587, 100)
            Me.grpCurSub.TabIndex = 0
            Me.grpCurSub.TabStop = False
            Me.grpCurSub.Text = "Current Submission"
            Me.grpCurSub.Name = "grpCurSub"
            '
            'lblCreateData
            '
            Me.lblCreateData.AutoSize = True
            Me.lblCreateData.Location = New System.Drawing.Point(20, 28)
            Me.lblCreateData.Size = New System.Drawing.Size(110, 13)
            Me.lblCreateData.TabIndex = 0
            Me.lblCreateData.Text = "Creating data file"
            Me.lblCreateData.Name = "lblCreateData"
            '
            'lblStatus1
            '
            Me.lblStatus1.Location = New System.Drawing.Point(160, 28)
            Me.lblStatus1.Size = New System.Drawing.Size(80, 13)
            Me.lblStatus1.TabIndex = 1
            Me.lblStatus1.Text = ""
            Me.lblStatus1.Name = "lblStatus1"
            '
            'lblConnecting
            '
            Me.lblConnecting.AutoSize = True
            Me.lblConnecting.Location = New System.Drawing.Point(20, 88)
            Me.lblConnecting.Size = New System.Drawing.Size(110, 13)
            Me.lblConnecting.TabIndex = 3
            Me.lblConnecting.Text = "Connecting to server"
            Me.lblConnecting.Name = "lblConnecting"
            '
            'lblStatus2
            '
            Me.lblStatus2.Location = New System.Drawing.Point(160, 88)
            Me.lblStatus2.Size = New System.Drawing.Size(80, 13)
            Me.lblStatus2.TabIndex = 4
            Me.lblStatus2.Text = ""
            Me.lblStatus2.Name = "lblStatus2"
            '
            'lblTransmit
            '
            Me.lblTransmit.AutoSize = True
            Me.lblTransmit.Location = New System.Drawing.Point(20, 125)
            Me.lblTransmit.Size = New System.Drawing.Size(110, 13)
            Me.lblTransmit.TabIndex = 6
            Me.lblTransmit.Text = "Transmitting data"
            Me.lblTransmit.Name = "lblTransmit"
            '
            'lblStatus3
            '
            Me.lblStatus3.Location = New System.Drawing.Point(160, 125)
            Me.lblStatus3.Size = New System.Drawing.Size(80, 13)
            Me.lblStatus3.TabIndex = 7
            Me.lblStatus3.Text = ""
            Me.lblStatus3.Name = "lblStatus3"
            '
            'lblClosing
            '
            Me.lblClosing.AutoSize = True
            Me.lblClosing.Location = New System.Drawing.Point(20, 195)
            Me.lblClosing.Size = New System.Drawing.Size(110, 13)
            Me.lblClosing.TabIndex = 9
            Me.lblClosing.Text = "Closing connection"
            Me.lblClosing.Name = "lblClosing"
            '
            'lblStatus4
            '
            Me.lblStatus4.Location = New System.Drawing.Point(160, 195)
            Me.lblStatus4.Size = New System.Drawing.Size(80, 13)
            Me.lblStatus4.TabIndex = 10
            Me.lblStatus4.Text = ""
            Me.lblStatus4.Name = "lblStatus4"
            '
            'prgCreate
            '
            Me.prgCreate.Location = New System.Drawing.Point(20, 48)
            Me.prgCreate.Size = New System.Drawing.Size(420, 18)
            Me.prgCreate.TabIndex = 2
            Me.prgCreate.Name = "prgCreate"
            '
            'prgTransmit
            '
            Me.prgTransmit.Location = New System.Drawing.Point(20, 150)
            Me.prgTransmit.Size = New System.Drawing.Size(260, 18)
            Me.prgTransmit.TabIndex = 8
            Me.prgTransmit.Name = "prgTransmit"
            '
            'grpMain
            '
            Me.grpMain.Controls.Add(Me.lblCreateData)
            Me.grpMain.Controls.Add(Me.lblStatus1)
            Me.grpMain.Controls.Add(Me.lblConnecting)
            Me.grpMain.Controls.Add(Me.lblStatus2)
            Me.grpMain.Controls.Add(Me.lblTransmit)
            Me.grpMain.Controls.Add(Me.lblStatus3)
            Me.grpMain.Controls.Add(Me.lblClosing)
            Me.grpMain.Controls.Add(Me.lblStatus4)
            Me.grpMain.Controls.Add(Me.prgCreate)
            Me.grpMain.Controls.Add(Me.prgTransmit)
            Me.grpMain.Location = New System.Drawing.Point(12, 118)
            Me.grpMain.Size = New System.Drawing.Size(470, 230)
            Me.grpMain.TabIndex = 1
            Me.grpMain.TabStop = False
            Me.grpMain.Text = "Progress"
            Me.grpMain.Name = "grpMain"
            '
            'btnBegin
            '
            Me.btnBegin.Location = New System.Drawing.Point(6, 20)
            Me.btnBegin.Size = New System.Drawing.Size(97, 30)
            Me.btnBegin.TabIndex = 0
            Me.btnBegin.Text = "&Begin"
            Me.btnBegin.UseVisualStyleBackColor = True
            Me.btnBegin.Name = "btnBegin"
            '
            'btnCancel
            '
            Me.btnCancel.Location = New System.Drawing.Point(6, 60)
            Me.btnCancel.Size = New System.Drawing.Size(97, 30)
            Me.btnCancel.TabIndex = 1
            Me.btnCancel.Text = "&Cancel"
            Me.btnCancel.UseVisualStyleBackColor = True
            Me.btnCancel.Name = "btnCancel"
            '
            'btnHelp
            '
            Me.btnHelp.Location = New System.Drawing.Point(6, 173)
            Me.btnHelp.Size = New System.Drawing.Size(97, 30)
            Me.btnHelp.TabIndex = 2
            Me.btnHelp.Text = "&Help"
            Me.btnHelp.UseVisualStyleBackColor = True
            Me.btnHelp.Name = "btnHelp"
            '
            'pnlButtons
            '
            Me.pnlButtons.Controls.Add(Me.btnBegin)
            Me.pnlButtons.Controls.Add(Me.btnCancel)
            Me.pnlButtons.Controls.Add(Me.btnHelp)
            Me.pnlButtons.Location = New System.Drawing.Point(490, 118)
            Me.pnlButtons.Size = New System.Drawing.Size(109, 230)
            Me.pnlButtons.TabIndex = 2
            Me.pnlButtons.Name = "pnlButtons"
            '
            'frmExportWebService
            '
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(611, 411)
            Me.Controls.Add(Me.grpCurSub)
            Me.Controls.Add(Me.grpMain)
            Me.Controls.Add(Me.pnlButtons)
            Me.AcceptButton = Me.btnBegin
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Name = "frmExportWebService"
            Me.Text = "Submission via Web"
            Me.grpCurSub.ResumeLayout(False)
            Me.grpCurSub.PerformLayout()
            Me.grpMain.ResumeLayout(False)
            Me.grpMain.PerformLayout()
            Me.pnlButtons.ResumeLayout(False)
            Me.pnlButtons.PerformLayout()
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
        Friend WithEvents lblCreateData As System.Windows.Forms.Label
        Friend WithEvents lblStatus1 As System.Windows.Forms.Label
        Friend WithEvents lblConnecting As System.Windows.Forms.Label
        Friend WithEvents lblStatus2 As System.Windows.Forms.Label
        Friend WithEvents lblTransmit As System.Windows.Forms.Label
        Friend WithEvents lblStatus3 As System.Windows.Forms.Label
        Friend WithEvents lblClosing As System.Windows.Forms.Label
        Friend WithEvents lblStatus4 As System.Windows.Forms.Label
        Friend WithEvents prgCreate As System.Windows.Forms.ProgressBar
        Friend WithEvents prgTransmit As System.Windows.Forms.ProgressBar
        Friend WithEvents grpMain As System.Windows.Forms.GroupBox
        Friend WithEvents btnBegin As System.Windows.Forms.Button
        Friend WithEvents btnCancel As System.Windows.Forms.Button
        Friend WithEvents btnHelp As System.Windows.Forms.Button
        Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    End Class
End Namespace
