<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmExportOther
    Inherits COMMON.frmExport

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
        Me.grpTarFile = New System.Windows.Forms.GroupBox()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.txtFile = New System.Windows.Forms.TextBox()
        Me.grpExpTyp = New System.Windows.Forms.GroupBox()
        Me.optActionTakenDate = New System.Windows.Forms.RadioButton()
        Me.optPublic = New System.Windows.Forms.RadioButton()
        Me.optAscRec = New System.Windows.Forms.RadioButton()
        Me.optStdRec = New System.Windows.Forms.RadioButton()
        Me.grpASCIIOptions = New System.Windows.Forms.GroupBox()
        Me.txtTextDelim = New System.Windows.Forms.TextBox()
        Me.txtFldSep = New System.Windows.Forms.TextBox()
        Me.chkIncTransmittal = New System.Windows.Forms.CheckBox()
        Me.lblTxtDelim = New System.Windows.Forms.Label()
        Me.lblFldSep = New System.Windows.Forms.Label()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.grpCurSub.SuspendLayout()
        Me.grpExOpts.SuspendLayout()
        Me.grpTarFile.SuspendLayout()
        Me.grpExpTyp.SuspendLayout()
        Me.grpASCIIOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnHelp
        '
        Me.btnHelp.TabIndex = 3
        '
        'grpExOpts
        '
        Me.grpExOpts.Controls.Add(Me.grpASCIIOptions)
        Me.grpExOpts.Controls.Add(Me.grpTarFile)
        Me.grpExOpts.Controls.Add(Me.grpExpTyp)
        Me.grpExOpts.Controls.SetChildIndex(Me.grpExpTyp, 0)
        Me.grpExOpts.Controls.SetChildIndex(Me.grpTarFile, 0)
        Me.grpExOpts.Controls.SetChildIndex(Me.grpASCIIOptions, 0)
        Me.grpExOpts.Controls.SetChildIndex(Me.grpCurSub, 0)
        '
        'grpTarFile
        '
        Me.grpTarFile.Controls.Add(Me.btnBrowse)
        Me.grpTarFile.Controls.Add(Me.txtFile)
        Me.grpTarFile.Location = New System.Drawing.Point(25, 159)
        Me.grpTarFile.Name = "grpTarFile"
        Me.grpTarFile.Size = New System.Drawing.Size(365, 69)
        Me.grpTarFile.TabIndex = 1
        Me.grpTarFile.TabStop = False
        Me.grpTarFile.Text = "Target File"
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(276, 30)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(78, 20)
        Me.btnBrowse.TabIndex = 5
        Me.btnBrowse.Text = "B&rowse"
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'txtFile
        '
        Me.txtFile.Location = New System.Drawing.Point(12, 31)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Size = New System.Drawing.Size(252, 20)
        Me.txtFile.TabIndex = 4
        '
        'grpExpTyp
        '
        Me.grpExpTyp.Controls.Add(Me.optActionTakenDate)
        Me.grpExpTyp.Controls.Add(Me.optPublic)
        Me.grpExpTyp.Controls.Add(Me.optAscRec)
        Me.grpExpTyp.Controls.Add(Me.optStdRec)
        Me.grpExpTyp.Location = New System.Drawing.Point(25, 234)
        Me.grpExpTyp.Name = "grpExpTyp"
        Me.grpExpTyp.Size = New System.Drawing.Size(207, 126)
        Me.grpExpTyp.TabIndex = 2
        Me.grpExpTyp.TabStop = False
        Me.grpExpTyp.Text = "Export Type"
        '
        'optActionTakenDate
        '
        Me.optActionTakenDate.AutoSize = True
        Me.optActionTakenDate.Location = New System.Drawing.Point(41, 88)
        Me.optActionTakenDate.Name = "optActionTakenDate"
        Me.optActionTakenDate.Size = New System.Drawing.Size(115, 17)
        Me.optActionTakenDate.TabIndex = 12
        Me.optActionTakenDate.Text = "Action Taken Date"
        Me.optActionTakenDate.UseVisualStyleBackColor = True
        '
        'optPublic
        '
        Me.optPublic.AutoSize = True
        Me.optPublic.Location = New System.Drawing.Point(41, 65)
        Me.optPublic.Name = "optPublic"
        Me.optPublic.Size = New System.Drawing.Size(73, 17)
        Me.optPublic.TabIndex = 11
        Me.optPublic.Text = "Public File"
        Me.optPublic.UseVisualStyleBackColor = True
        '
        'optAscRec
        '
        Me.optAscRec.AutoSize = True
        Me.optAscRec.Location = New System.Drawing.Point(41, 42)
        Me.optAscRec.Name = "optAscRec"
        Me.optAscRec.Size = New System.Drawing.Size(98, 17)
        Me.optAscRec.TabIndex = 7
        Me.optAscRec.Text = "ASCII Delimited"
        Me.optAscRec.UseVisualStyleBackColor = True
        '
        'optStdRec
        '
        Me.optStdRec.AutoSize = True
        Me.optStdRec.Checked = True
        Me.optStdRec.Location = New System.Drawing.Point(41, 19)
        Me.optStdRec.Name = "optStdRec"
        Me.optStdRec.Size = New System.Drawing.Size(103, 17)
        Me.optStdRec.TabIndex = 6
        Me.optStdRec.TabStop = True
        Me.optStdRec.Text = "Standard HMDA"
        Me.optStdRec.UseVisualStyleBackColor = True
        '
        'grpASCIIOptions
        '
        Me.grpASCIIOptions.Controls.Add(Me.txtTextDelim)
        Me.grpASCIIOptions.Controls.Add(Me.txtFldSep)
        Me.grpASCIIOptions.Controls.Add(Me.chkIncTransmittal)
        Me.grpASCIIOptions.Controls.Add(Me.lblTxtDelim)
        Me.grpASCIIOptions.Controls.Add(Me.lblFldSep)
        Me.grpASCIIOptions.Location = New System.Drawing.Point(241, 234)
        Me.grpASCIIOptions.Name = "grpASCIIOptions"
        Me.grpASCIIOptions.Size = New System.Drawing.Size(150, 125)
        Me.grpASCIIOptions.TabIndex = 3
        Me.grpASCIIOptions.TabStop = False
        Me.grpASCIIOptions.Text = "ASCII Format Options"
        Me.grpASCIIOptions.Visible = False
        '
        'txtTextDelim
        '
        Me.txtTextDelim.Location = New System.Drawing.Point(105, 62)
        Me.txtTextDelim.Name = "txtTextDelim"
        Me.txtTextDelim.Size = New System.Drawing.Size(24, 20)
        Me.txtTextDelim.TabIndex = 9
        Me.txtTextDelim.Text = """"
        '
        'txtFldSep
        '
        Me.txtFldSep.Location = New System.Drawing.Point(105, 30)
        Me.txtFldSep.MaxLength = 2
        Me.txtFldSep.Name = "txtFldSep"
        Me.txtFldSep.Size = New System.Drawing.Size(24, 20)
        Me.txtFldSep.TabIndex = 8
        Me.txtFldSep.Text = ","
        '
        'chkIncTransmittal
        '
        Me.chkIncTransmittal.AutoSize = True
        Me.chkIncTransmittal.Location = New System.Drawing.Point(21, 92)
        Me.chkIncTransmittal.Name = "chkIncTransmittal"
        Me.chkIncTransmittal.Size = New System.Drawing.Size(121, 17)
        Me.chkIncTransmittal.TabIndex = 10
        Me.chkIncTransmittal.Text = "Include Transmittal?"
        Me.chkIncTransmittal.UseVisualStyleBackColor = True
        '
        'lblTxtDelim
        '
        Me.lblTxtDelim.AutoSize = True
        Me.lblTxtDelim.Location = New System.Drawing.Point(18, 65)
        Me.lblTxtDelim.Name = "lblTxtDelim"
        Me.lblTxtDelim.Size = New System.Drawing.Size(71, 13)
        Me.lblTxtDelim.TabIndex = 1
        Me.lblTxtDelim.Text = "Text Delimiter"
        '
        'lblFldSep
        '
        Me.lblFldSep.AutoSize = True
        Me.lblFldSep.Location = New System.Drawing.Point(18, 33)
        Me.lblFldSep.Name = "lblFldSep"
        Me.lblFldSep.Size = New System.Drawing.Size(78, 13)
        Me.lblFldSep.TabIndex = 0
        Me.lblFldSep.Text = "Field Separator"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "HMDADES.chm"
        '
        'FrmExportOther
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(564, 402)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Name = "FrmExportOther"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowIcon = False
        Me.Text = "Export For Other Purposes"
        Me.grpCurSub.ResumeLayout(False)
        Me.grpCurSub.PerformLayout()
        Me.grpExOpts.ResumeLayout(False)
        Me.grpTarFile.ResumeLayout(False)
        Me.grpTarFile.PerformLayout()
        Me.grpExpTyp.ResumeLayout(False)
        Me.grpExpTyp.PerformLayout()
        Me.grpASCIIOptions.ResumeLayout(False)
        Me.grpASCIIOptions.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpTarFile As System.Windows.Forms.GroupBox
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents grpExpTyp As System.Windows.Forms.GroupBox
    Friend WithEvents optStdRec As System.Windows.Forms.RadioButton
    Friend WithEvents optActionTakenDate As System.Windows.Forms.RadioButton
    Friend WithEvents optPublic As System.Windows.Forms.RadioButton
    Friend WithEvents optAscRec As System.Windows.Forms.RadioButton
    Friend WithEvents grpASCIIOptions As System.Windows.Forms.GroupBox
    Friend WithEvents lblTxtDelim As System.Windows.Forms.Label
    Friend WithEvents lblFldSep As System.Windows.Forms.Label
    Friend WithEvents chkIncTransmittal As System.Windows.Forms.CheckBox
    Friend WithEvents txtTextDelim As System.Windows.Forms.TextBox
    Friend WithEvents txtFldSep As System.Windows.Forms.TextBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
End Class
