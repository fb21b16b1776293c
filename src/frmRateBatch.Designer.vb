<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRateBatch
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.grpFileLocation = New System.Windows.Forms.GroupBox()
        Me.lblOutput = New System.Windows.Forms.Label()
        Me.lblInput = New System.Windows.Forms.Label()
        Me.txtOutputFile = New System.Windows.Forms.TextBox()
        Me.btnBrowseOutput = New System.Windows.Forms.Button()
        Me.txtInputFile = New System.Windows.Forms.TextBox()
        Me.btnBrowseInput = New System.Windows.Forms.Button()
        Me.ofdInputFile = New System.Windows.Forms.OpenFileDialog()
        Me.ofdOutputFile = New System.Windows.Forms.OpenFileDialog()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.bw = New System.ComponentModel.BackgroundWorker()
        Me.pbIndicator = New System.Windows.Forms.PictureBox()
        Me.lblInProgress = New System.Windows.Forms.Label()
        Me.lblResults = New System.Windows.Forms.Label()
        Me.grpFileLocation.SuspendLayout()
        CType(Me.pbIndicator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(407, 102)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(75, 23)
        Me.btnHelp.TabIndex = 8
        Me.btnHelp.Text = "&Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(407, 61)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnCalculate
        '
        Me.btnCalculate.Location = New System.Drawing.Point(407, 19)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(75, 23)
        Me.btnCalculate.TabIndex = 6
        Me.btnCalculate.Text = "&Calculate"
        Me.btnCalculate.UseVisualStyleBackColor = True
        '
        'grpFileLocation
        '
        Me.grpFileLocation.Controls.Add(Me.lblOutput)
        Me.grpFileLocation.Controls.Add(Me.lblInput)
        Me.grpFileLocation.Controls.Add(Me.txtOutputFile)
        Me.grpFileLocation.Controls.Add(Me.btnBrowseOutput)
        Me.grpFileLocation.Controls.Add(Me.txtInputFile)
        Me.grpFileLocation.Controls.Add(Me.btnBrowseInput)
        Me.grpFileLocation.Location = New System.Drawing.Point(14, 14)
        Me.grpFileLocation.Name = "grpFileLocation"
        Me.grpFileLocation.Size = New System.Drawing.Size(377, 140)
        Me.grpFileLocation.TabIndex = 5
        Me.grpFileLocation.TabStop = False
        Me.grpFileLocation.Text = "File Location"
        '
        'lblOutput
        '
        Me.lblOutput.AutoSize = True
        Me.lblOutput.Location = New System.Drawing.Point(7, 86)
        Me.lblOutput.Name = "lblOutput"
        Me.lblOutput.Size = New System.Drawing.Size(84, 13)
        Me.lblOutput.TabIndex = 5
        Me.lblOutput.Text = "Output Data File"
        '
        'lblInput
        '
        Me.lblInput.AutoSize = True
        Me.lblInput.Location = New System.Drawing.Point(7, 31)
        Me.lblInput.Name = "lblInput"
        Me.lblInput.Size = New System.Drawing.Size(76, 13)
        Me.lblInput.TabIndex = 4
        Me.lblInput.Text = "Input Data File"
        '
        'txtOutputFile
        '
        Me.txtOutputFile.Location = New System.Drawing.Point(10, 102)
        Me.txtOutputFile.Name = "txtOutputFile"
        Me.txtOutputFile.Size = New System.Drawing.Size(258, 20)
        Me.txtOutputFile.TabIndex = 3
        '
        'btnBrowseOutput
        '
        Me.btnBrowseOutput.Location = New System.Drawing.Point(274, 100)
        Me.btnBrowseOutput.Name = "btnBrowseOutput"
        Me.btnBrowseOutput.Size = New System.Drawing.Size(75, 23)
        Me.btnBrowseOutput.TabIndex = 2
        Me.btnBrowseOutput.Text = "B&rowse"
        Me.btnBrowseOutput.UseVisualStyleBackColor = True
        '
        'txtInputFile
        '
        Me.txtInputFile.Enabled = False
        Me.txtInputFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInputFile.Location = New System.Drawing.Point(10, 47)
        Me.txtInputFile.Name = "txtInputFile"
        Me.txtInputFile.Size = New System.Drawing.Size(258, 20)
        Me.txtInputFile.TabIndex = 1
        '
        'btnBrowseInput
        '
        Me.btnBrowseInput.Location = New System.Drawing.Point(274, 45)
        Me.btnBrowseInput.Name = "btnBrowseInput"
        Me.btnBrowseInput.Size = New System.Drawing.Size(75, 23)
        Me.btnBrowseInput.TabIndex = 0
        Me.btnBrowseInput.Text = "B&rowse"
        Me.btnBrowseInput.UseVisualStyleBackColor = True
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "BRSCHelp.chm"
        '
        'bw
        '
        '
        'pbIndicator
        '
        Me.pbIndicator.Image = My.Resources.Resources.indicator_white
        Me.pbIndicator.Location = New System.Drawing.Point(262, 166)
        Me.pbIndicator.Name = "pbIndicator"
        Me.pbIndicator.Size = New System.Drawing.Size(20, 19)
        Me.pbIndicator.TabIndex = 12
        Me.pbIndicator.TabStop = False
        '
        'lblInProgress
        '
        Me.lblInProgress.AutoSize = True
        Me.lblInProgress.Location = New System.Drawing.Point(188, 166)
        Me.lblInProgress.Name = "lblInProgress"
        Me.lblInProgress.Size = New System.Drawing.Size(68, 13)
        Me.lblInProgress.TabIndex = 13
        Me.lblInProgress.Text = "In progress..."
        '
        'lblResults
        '
        Me.lblResults.AutoSize = True
        Me.lblResults.Location = New System.Drawing.Point(14, 166)
        Me.lblResults.Name = "lblResults"
        Me.lblResults.Size = New System.Drawing.Size(48, 13)
        Me.lblResults.TabIndex = 14
        Me.lblResults.Text = "[Results]"
        '
        'frmRateBatch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(492, 241)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblResults)
        Me.Controls.Add(Me.lblInProgress)
        Me.Controls.Add(Me.pbIndicator)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.grpFileLocation)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpProvider1.SetHelpKeyword(Me, "")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Name = "frmRateBatch"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Batch Rate Spread Calculator"
        Me.grpFileLocation.ResumeLayout(False)
        Me.grpFileLocation.PerformLayout()
        CType(Me.pbIndicator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents grpFileLocation As System.Windows.Forms.GroupBox
    Friend WithEvents txtInputFile As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowseInput As System.Windows.Forms.Button
    Friend WithEvents txtOutputFile As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowseOutput As System.Windows.Forms.Button
    Friend WithEvents lblOutput As System.Windows.Forms.Label
    Friend WithEvents lblInput As System.Windows.Forms.Label
    Friend WithEvents ofdInputFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ofdOutputFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents bw As System.ComponentModel.BackgroundWorker
    Friend WithEvents pbIndicator As System.Windows.Forms.PictureBox
    Friend WithEvents lblInProgress As System.Windows.Forms.Label
    Friend WithEvents lblResults As System.Windows.Forms.Label
End Class
