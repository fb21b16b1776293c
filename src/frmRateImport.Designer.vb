<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRateImport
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
        Me.grpStatus = New System.Windows.Forms.GroupBox()
        Me.gbVariable = New System.Windows.Forms.GroupBox()
        Me.txtAdjustableFilename = New System.Windows.Forms.TextBox()
        Me.btnBrowseVariable = New System.Windows.Forms.Button()
        Me.gbFixed = New System.Windows.Forms.GroupBox()
        Me.txtFixedFilename = New System.Windows.Forms.TextBox()
        Me.btnBrowseFixed = New System.Windows.Forms.Button()
        Me.btnBegin = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.ofdInputFile = New System.Windows.Forms.OpenFileDialog()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.grpStatus.SuspendLayout()
        Me.gbVariable.SuspendLayout()
        Me.gbFixed.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpStatus
        '
        Me.grpStatus.Controls.Add(Me.gbVariable)
        Me.grpStatus.Controls.Add(Me.gbFixed)
        Me.grpStatus.Location = New System.Drawing.Point(10, 25)
        Me.grpStatus.Name = "grpStatus"
        Me.grpStatus.Size = New System.Drawing.Size(371, 161)
        Me.grpStatus.TabIndex = 0
        Me.grpStatus.TabStop = False
        Me.grpStatus.Text = "Import Status"
        '
        'gbVariable
        '
        Me.gbVariable.Controls.Add(Me.txtAdjustableFilename)
        Me.gbVariable.Controls.Add(Me.btnBrowseVariable)
        Me.gbVariable.Location = New System.Drawing.Point(10, 79)
        Me.gbVariable.Name = "gbVariable"
        Me.gbVariable.Size = New System.Drawing.Size(351, 54)
        Me.gbVariable.TabIndex = 2
        Me.gbVariable.TabStop = False
        Me.gbVariable.Text = "Adjustable Rate Import File"
        '
        'txtAdjustableFilename
        '
        Me.txtAdjustableFilename.Enabled = False
        Me.txtAdjustableFilename.Location = New System.Drawing.Point(6, 21)
        Me.txtAdjustableFilename.Name = "txtAdjustableFilename"
        Me.txtAdjustableFilename.Size = New System.Drawing.Size(258, 20)
        Me.txtAdjustableFilename.TabIndex = 1
        '
        'btnBrowseVariable
        '
        Me.btnBrowseVariable.Location = New System.Drawing.Point(270, 19)
        Me.btnBrowseVariable.Name = "btnBrowseVariable"
        Me.btnBrowseVariable.Size = New System.Drawing.Size(75, 23)
        Me.btnBrowseVariable.TabIndex = 0
        Me.btnBrowseVariable.Text = "B&rowse"
        Me.btnBrowseVariable.UseVisualStyleBackColor = True
        '
        'gbFixed
        '
        Me.gbFixed.Controls.Add(Me.txtFixedFilename)
        Me.gbFixed.Controls.Add(Me.btnBrowseFixed)
        Me.gbFixed.Location = New System.Drawing.Point(10, 19)
        Me.gbFixed.Name = "gbFixed"
        Me.gbFixed.Size = New System.Drawing.Size(351, 54)
        Me.gbFixed.TabIndex = 0
        Me.gbFixed.TabStop = False
        Me.gbFixed.Text = "Fixed Rate Import File"
        '
        'txtFixedFilename
        '
        Me.txtFixedFilename.Enabled = False
        Me.txtFixedFilename.Location = New System.Drawing.Point(6, 21)
        Me.txtFixedFilename.Name = "txtFixedFilename"
        Me.txtFixedFilename.Size = New System.Drawing.Size(258, 20)
        Me.txtFixedFilename.TabIndex = 1
        '
        'btnBrowseFixed
        '
        Me.btnBrowseFixed.Location = New System.Drawing.Point(270, 19)
        Me.btnBrowseFixed.Name = "btnBrowseFixed"
        Me.btnBrowseFixed.Size = New System.Drawing.Size(75, 23)
        Me.btnBrowseFixed.TabIndex = 0
        Me.btnBrowseFixed.Text = "B&rowse"
        Me.btnBrowseFixed.UseVisualStyleBackColor = True
        '
        'btnBegin
        '
        Me.btnBegin.Location = New System.Drawing.Point(403, 30)
        Me.btnBegin.Name = "btnBegin"
        Me.btnBegin.Size = New System.Drawing.Size(75, 23)
        Me.btnBegin.TabIndex = 1
        Me.btnBegin.Text = "&Begin"
        Me.btnBegin.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(403, 72)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(403, 113)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(75, 23)
        Me.btnHelp.TabIndex = 3
        Me.btnHelp.Text = "&Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'lblNote
        '
        Me.lblNote.Location = New System.Drawing.Point(7, 189)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(339, 35)
        Me.lblNote.TabIndex = 4
        Me.lblNote.Text = "Please enter the location of the Treasury Rate tables which have been downloaded " & _
    "from the FFIEC web site."
        '
        'ofdInputFile
        '
        Me.ofdInputFile.RestoreDirectory = True
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "BRSCHelp.chm"
        '
        'frmRateImport2009
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(486, 227)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnBegin)
        Me.Controls.Add(Me.grpStatus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpProvider1.SetHelpKeyword(Me, "")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Name = "frmRateImport2009"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Import Rate Table"
        Me.grpStatus.ResumeLayout(False)
        Me.gbVariable.ResumeLayout(False)
        Me.gbVariable.PerformLayout()
        Me.gbFixed.ResumeLayout(False)
        Me.gbFixed.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpStatus As System.Windows.Forms.GroupBox
    Friend WithEvents gbFixed As System.Windows.Forms.GroupBox
    Friend WithEvents btnBegin As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents txtFixedFilename As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowseFixed As System.Windows.Forms.Button
    Friend WithEvents ofdInputFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents gbVariable As System.Windows.Forms.GroupBox
    Friend WithEvents txtAdjustableFilename As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowseVariable As System.Windows.Forms.Button
End Class
