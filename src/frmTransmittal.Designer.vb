<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTransmittal
    Inherits COMMON.frmLTBase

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
        Me.grpRespondent = New System.Windows.Forms.GroupBox
        Me.lblRID = New System.Windows.Forms.Label
        Me.txtRID = New System.Windows.Forms.TextBox
        Me.lblAgency = New System.Windows.Forms.Label
        Me.cboAgency = New System.Windows.Forms.ComboBox
        Me.lblYear = New System.Windows.Forms.Label
        Me.txtYear = New System.Windows.Forms.TextBox
        Me.lblTaxID = New System.Windows.Forms.Label
        Me.txtTaxID = New System.Windows.Forms.TextBox
        Me.grpContact = New System.Windows.Forms.GroupBox
        Me.lblContactName = New System.Windows.Forms.Label
        Me.txtContactName = New System.Windows.Forms.TextBox
        Me.lblContactPhone = New System.Windows.Forms.Label
        Me.txtContactPhone = New System.Windows.Forms.TextBox
        Me.lblContactFax = New System.Windows.Forms.Label
        Me.txtContactFax = New System.Windows.Forms.TextBox
        Me.lblContactEmail = New System.Windows.Forms.Label
        Me.txtContactEmail = New System.Windows.Forms.TextBox
        Me.grpInstitution = New System.Windows.Forms.GroupBox
        Me.lblInstName = New System.Windows.Forms.Label
        Me.txtInstName = New System.Windows.Forms.TextBox
        Me.lblInstAddress = New System.Windows.Forms.Label
        Me.txtInstAddress = New System.Windows.Forms.TextBox
        Me.lblInstCity = New System.Windows.Forms.Label
        Me.txtInstCity = New System.Windows.Forms.TextBox
        Me.lblInstState = New System.Windows.Forms.Label
        Me.txtInstState = New System.Windows.Forms.TextBox
        Me.lblInstZip = New System.Windows.Forms.Label
        Me.txtInstZip = New System.Windows.Forms.TextBox
        Me.grpParent = New System.Windows.Forms.GroupBox
        Me.lblParentName = New System.Windows.Forms.Label
        Me.txtParentName = New System.Windows.Forms.TextBox
        Me.lblParentAddress = New System.Windows.Forms.Label
        Me.txtParentAddress = New System.Windows.Forms.TextBox
        Me.lblParentCity = New System.Windows.Forms.Label
        Me.txtParentCity = New System.Windows.Forms.TextBox
        Me.lblParentState = New System.Windows.Forms.Label
        Me.txtParentState = New System.Windows.Forms.TextBox
        Me.lblParentZip = New System.Windows.Forms.Label
        Me.txtParentZip = New System.Windows.Forms.TextBox
        Me.grpRespondent.SuspendLayout()
        Me.grpContact.SuspendLayout()
        Me.grpInstitution.SuspendLayout()
        Me.grpParent.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpRespondent
        '
        Me.grpRespondent.Controls.Add(Me.lblRID)
        Me.grpRespondent.Controls.Add(Me.txtRID)
        Me.grpRespondent.Controls.Add(Me.lblAgency)
        Me.grpRespondent.Controls.Add(Me.cboAgency)
        Me.grpRespondent.Controls.Add(Me.lblYear)
        Me.grpRespondent.Controls.Add(Me.txtYear)
        Me.grpRespondent.Controls.Add(Me.lblTaxID)
        Me.grpRespondent.Controls.Add(Me.txtTaxID)
        Me.grpRespondent.Location = New System.Drawing.Point(12, 75)
        Me.grpRespondent.Name = "grpRespondent"
        Me.grpRespondent.Size = New System.Drawing.Size(375, 130)
        Me.grpRespondent.TabIndex = 10
        Me.grpRespondent.TabStop = False
        Me.grpRespondent.Text = "Respondent"
        '
        'lblRID
        '
        Me.lblRID.Location = New System.Drawing.Point(10, 25)
        Me.lblRID.Name = "lblRID"
        Me.lblRID.Size = New System.Drawing.Size(90, 13)
        Me.lblRID.TabIndex = 0
        Me.lblRID.Text = "Respondent ID:"
        '
        'txtRID
        '
        Me.txtRID.Location = New System.Drawing.Point(105, 22)
        Me.txtRID.MaxLength = 10
        Me.txtRID.Name = "txtRID"
        Me.txtRID.Size = New System.Drawing.Size(90, 20)
        Me.txtRID.TabIndex = 1
        '
        'lblAgency
        '
        Me.lblAgency.Location = New System.Drawing.Point(10, 51)
        Me.lblAgency.Name = "lblAgency"
        Me.lblAgency.Size = New System.Drawing.Size(90, 13)
        Me.lblAgency.TabIndex = 2
        Me.lblAgency.Text = "Agency Code:"
        '
        'cboAgency
        '
        Me.cboAgency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAgency.Items.AddRange(New Object() {"1 - OCC", "2 - FRS", "3 - FDIC", "4 - OTS", "5 - NCUA", "7 - HUD", "9 - CFPB"})
        Me.cboAgency.Location = New System.Drawing.Point(105, 48)
        Me.cboAgency.Name = "cboAgency"
        Me.cboAgency.Size = New System.Drawing.Size(120, 21)
        Me.cboAgency.TabIndex = 3
        '
        'lblYear
        '
        Me.lblYear.Location = New System.Drawing.Point(10, 77)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(90, 13)
        Me.lblYear.TabIndex = 4
        Me.lblYear.Text = "Activity Year:"
        '
        'txtYear
        '
        Me.txtYear.Location = New System.Drawing.Point(105, 74)
        Me.txtYear.MaxLength = 4
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Size = New System.Drawing.Size(45, 20)
        Me.txtYear.TabIndex = 5
        '
        'lblTaxID
        '
        Me.lblTaxID.Location = New System.Drawing.Point(10, 103)
        Me.lblTaxID.Name = "lblTaxID"
        Me.lblTaxID.Size = New System.Drawing.Size(90, 13)
        Me.lblTaxID.TabIndex = 6
        Me.lblTaxID.Text = "Tax ID:"
        '
        'txtTaxID
        '
        Me.txtTaxID.Location = New System.Drawing.Point(105, 100)
        Me.txtTaxID.MaxLength = 10
        Me.txtTaxID.Name = "txtTaxID"
        Me.txtTaxID.Size = New System.Drawing.Size(90, 20)
        Me.txtTaxID.TabIndex = 7
        '
        'grpContact
        '
        Me.grpContact.Controls.Add(Me.lblContactName)
        Me.grpContact.Controls.Add(Me.txtContactName)
        Me.grpContact.Controls.Add(Me.lblContactPhone)
        Me.grpContact.Controls.Add(Me.txtContactPhone)
        Me.grpContact.Controls.Add(Me.lblContactFax)
        Me.grpContact.Controls.Add(Me.txtContactFax)
        Me.grpContact.Controls.Add(Me.lblContactEmail)
        Me.grpContact.Controls.Add(Me.txtContactEmail)
        Me.grpContact.Location = New System.Drawing.Point(400, 75)
        Me.grpContact.Name = "grpContact"
        Me.grpContact.Size = New System.Drawing.Size(387, 130)
        Me.grpContact.TabIndex = 11
        Me.grpContact.TabStop = False
        Me.grpContact.Text = "Contact Person"
        '
        'lblContactName
        '
        Me.lblContactName.Location = New System.Drawing.Point(10, 25)
        Me.lblContactName.Name = "lblContactName"
        Me.lblContactName.Size = New System.Drawing.Size(90, 13)
        Me.lblContactName.TabIndex = 0
        Me.lblContactName.Text = "Name:"
        '
        'txtContactName
        '
        Me.txtContactName.Location = New System.Drawing.Point(105, 22)
        Me.txtContactName.MaxLength = 30
        Me.txtContactName.Name = "txtContactName"
        Me.txtContactName.Size = New System.Drawing.Size(267, 20)
        Me.txtContactName.TabIndex = 1
        '
        'lblContactPhone
        '
        Me.lblContactPhone.Location = New System.Drawing.Point(10, 51)
        Me.lblContactPhone.Name = "lblContactPhone"
        Me.lblContactPhone.Size = New System.Drawing.Size(90, 13)
        Me.lblContactPhone.TabIndex = 2
        Me.lblContactPhone.Text = "Phone:"
        '
        'txtContactPhone
        '
        Me.txtContactPhone.Location = New System.Drawing.Point(105, 48)
        Me.txtContactPhone.MaxLength = 12
        Me.txtContactPhone.Name = "txtContactPhone"
        Me.txtContactPhone.Size = New System.Drawing.Size(100, 20)
        Me.txtContactPhone.TabIndex = 3
        '
        'lblContactFax
        '
        Me.lblContactFax.Location = New System.Drawing.Point(10, 77)
        Me.lblContactFax.Name = "lblContactFax"
        Me.lblContactFax.Size = New System.Drawing.Size(90, 13)
        Me.lblContactFax.TabIndex = 4
        Me.lblContactFax.Text = "Fax:"
        '
        'txtContactFax
        '
        Me.txtContactFax.Location = New System.Drawing.Point(105, 74)
        Me.txtContactFax.MaxLength = 12
        Me.txtContactFax.Name = "txtContactFax"
        Me.txtContactFax.Size = New System.Drawing.Size(100, 20)
        Me.txtContactFax.TabIndex = 5
        '
        'lblContactEmail
        '
        Me.lblContactEmail.Location = New System.Drawing.Point(10, 103)
        Me.lblContactEmail.Name = "lblContactEmail"
        Me.lblContactEmail.Size = New System.Drawing.Size(90, 13)
        Me.lblContactEmail.TabIndex = 6
        Me.lblContactEmail.Text = "E-mail:"
        '
        'txtContactEmail
        '
        Me.txtContactEmail.Location = New System.Drawing.Point(105, 100)
        Me.txtContactEmail.MaxLength = 66
        Me.txtContactEmail.Name = "txtContactEmail"
        Me.txtContactEmail.Size = New System.Drawing.Size(267, 20)
        Me.txtContactEmail.TabIndex = 7
        '
        'grpInstitution
        '
        Me.grpInstitution.Controls.Add(Me.lblInstName)
        Me.grpInstitution.Controls.Add(Me.txtInstName)
        Me.grpInstitution.Controls.Add(Me.lblInstAddress)
        Me.grpInstitution.Controls.Add(Me.txtInstAddress)
        Me.grpInstitution.Controls.Add(Me.lblInstCity)
        Me.grpInstitution.Controls.Add(Me.txtInstCity)
        Me.grpInstitution.Controls.Add(Me.lblInstState)
        Me.grpInstitution.Controls.Add(Me.txtInstState)
        Me.grpInstitution.Controls.Add(Me.lblInstZip)
        Me.grpInstitution.Controls.Add(Me.txtInstZip)
        Me.grpInstitution.Location = New System.Drawing.Point(12, 215)
        Me.grpInstitution.Name = "grpInstitution"
        Me.grpInstitution.Size = New System.Drawing.Size(375, 155)
        Me.grpInstitution.TabIndex = 12
        Me.grpInstitution.TabStop = False
        Me.grpInstitution.Text = "Institution"
        '
        'lblInstName
        '
        Me.lblInstName.Location = New System.Drawing.Point(10, 25)
        Me.lblInstName.Name = "lblInstName"
        Me.lblInstName.Size = New System.Drawing.Size(90, 13)
        Me.lblInstName.TabIndex = 0
        Me.lblInstName.Text = "Name:"
        '
        'txtInstName
        '
        Me.txtInstName.Location = New System.Drawing.Point(105, 22)
        Me.txtInstName.MaxLength = 30
        Me.txtInstName.Name = "txtInstName"
        Me.txtInstName.Size = New System.Drawing.Size(255, 20)
        Me.txtInstName.TabIndex = 1
        '
        'lblInstAddress
        '
        Me.lblInstAddress.Location = New System.Drawing.Point(10, 51)
        Me.lblInstAddress.Name = "lblInstAddress"
        Me.lblInstAddress.Size = New System.Drawing.Size(90, 13)
        Me.lblInstAddress.TabIndex = 2
        Me.lblInstAddress.Text = "Address:"
        '
        'txtInstAddress
        '
        Me.txtInstAddress.Location = New System.Drawing.Point(105, 48)
        Me.txtInstAddress.MaxLength = 40
        Me.txtInstAddress.Name = "txtInstAddress"
        Me.txtInstAddress.Size = New System.Drawing.Size(255, 20)
        Me.txtInstAddress.TabIndex = 3
        '
        'lblInstCity
        '
        Me.lblInstCity.Location = New System.Drawing.Point(10, 77)
        Me.lblInstCity.Name = "lblInstCity"
        Me.lblInstCity.Size = New System.Drawing.Size(90, 13)
        Me.lblInstCity.TabIndex = 4
        Me.lblInstCity.Text = "City:"
        '
        'txtInstCity
        '
        Me.txtInstCity.Location = New System.Drawing.Point(105, 74)
        Me.txtInstCity.MaxLength = 25
        Me.txtInstCity.Name = "txtInstCity"
        Me.txtInstCity.Size = New System.Drawing.Size(255, 20)
        Me.txtInstCity.TabIndex = 5
        '
        'lblInstState
        '
        Me.lblInstState.Location = New System.Drawing.Point(10, 103)
        Me.lblInstState.Name = "lblInstState"
        Me.lblInstState.Size = New System.Drawing.Size(90, 13)
        Me.lblInstState.TabIndex = 6
        Me.lblInstState.Text = "State:"
        '
        'txtInstState
        '
        Me.txtInstState.Location = New System.Drawing.Point(105, 100)
        Me.txtInstState.MaxLength = 2
        Me.txtInstState.Name = "txtInstState"
        Me.txtInstState.Size = New System.Drawing.Size(30, 20)
        Me.txtInstState.TabIndex = 7
        '
        'lblInstZip
        '
        Me.lblInstZip.Location = New System.Drawing.Point(10, 129)
        Me.lblInstZip.Name = "lblInstZip"
        Me.lblInstZip.Size = New System.Drawing.Size(90, 13)
        Me.lblInstZip.TabIndex = 8
        Me.lblInstZip.Text = "ZIP Code:"
        '
        'txtInstZip
        '
        Me.txtInstZip.Location = New System.Drawing.Point(105, 126)
        Me.txtInstZip.MaxLength = 10
        Me.txtInstZip.Name = "txtInstZip"
        Me.txtInstZip.Size = New System.Drawing.Size(90, 20)
        Me.txtInstZip.TabIndex = 9
        '
        'grpParent
        '
        Me.grpParent.Controls.Add(Me.lblParentName)
        Me.grpParent.Controls.Add(Me.txtParentName)
        Me.grpParent.Controls.Add(Me.lblParentAddress)
        Me.grpParent.Controls.Add(Me.txtParentAddress)
        Me.grpParent.Controls.Add(Me.lblParentCity)
        Me.grpParent.Controls.Add(Me.txtParentCity)
        Me.grpParent.Controls.Add(Me.lblParentState)
        Me.grpParent.Controls.Add(Me.txtParentState)
        Me.grpParent.Controls.Add(Me.lblParentZip)
        Me.grpParent.Controls.Add(Me.txtParentZip)
        Me.grpParent.Location = New System.Drawing.Point(400, 215)
        Me.grpParent.Name = "grpParent"
        Me.grpParent.Size = New System.Drawing.Size(387, 155)
        Me.grpParent.TabIndex = 13
        Me.grpParent.TabStop = False
        Me.grpParent.Text = "Parent Institution"
        '
        'lblParentName
        '
        Me.lblParentName.Location = New System.Drawing.Point(10, 25)
        Me.lblParentName.Name = "lblParentName"
        Me.lblParentName.Size = New System.Drawing.Size(90, 13)
        Me.lblParentName.TabIndex = 0
        Me.lblParentName.Text = "Name:"
        '
        'txtParentName
        '
        Me.txtParentName.Location = New System.Drawing.Point(105, 22)
        Me.txtParentName.MaxLength = 30
        Me.txtParentName.Name = "txtParentName"
        Me.txtParentName.Size = New System.Drawing.Size(267, 20)
        Me.txtParentName.TabIndex = 1
        '
        'lblParentAddress
        '
        Me.lblParentAddress.Location = New System.Drawing.Point(10, 51)
        Me.lblParentAddress.Name = "lblParentAddress"
        Me.lblParentAddress.Size = New System.Drawing.Size(90, 13)
        Me.lblParentAddress.TabIndex = 2
        Me.lblParentAddress.Text = "Address:"
        '
        'txtParentAddress
        '
        Me.txtParentAddress.Location = New System.Drawing.Point(105, 48)
        Me.txtParentAddress.MaxLength = 40
        Me.txtParentAddress.Name = "txtParentAddress"
        Me.txtParentAddress.Size = New System.Drawing.Size(267, 20)
        Me.txtParentAddress.TabIndex = 3
        '
        'lblParentCity
        '
        Me.lblParentCity.Location = New System.Drawing.Point(10, 77)
        Me.lblParentCity.Name = "lblParentCity"
        Me.lblParentCity.Size = New System.Drawing.Size(90, 13)
        Me.lblParentCity.TabIndex = 4
        Me.lblParentCity.Text = "City:"
        '
        'txtParentCity
        '
        Me.txtParentCity.Location = New System.Drawing.Point(105, 74)
        Me.txtParentCity.MaxLength = 25
        Me.txtParentCity.Name = "txtParentCity"
        Me.txtParentCity.Size = New System.Drawing.Size(267, 20)
        Me.txtParentCity.TabIndex = 5
        '
        'lblParentState
        '
        Me.lblParentState.Location = New System.Drawing.Point(10, 103)
        Me.lblParentState.Name = "lblParentState"
        Me.lblParentState.Size = New System.Drawing.Size(90, 13)
        Me.lblParentState.TabIndex = 6
        Me.lblParentState.Text = "State:"
        '
        'txtParentState
        '
        Me.txtParentState.Location = New System.Drawing.Point(105, 100)
        Me.txtParentState.MaxLength = 2
        Me.txtParentState.Name = "txtParentState"
        Me.txtParentState.Size = New System.Drawing.Size(30, 20)
        Me.txtParentState.TabIndex = 7
        '
        'lblParentZip
        '
        Me.lblParentZip.Location = New System.Drawing.Point(10, 129)
        Me.lblParentZip.Name = "lblParentZip"
        Me.lblParentZip.Size = New System.Drawing.Size(90, 13)
        Me.lblParentZip.TabIndex = 8
        Me.lblParentZip.Text = "ZIP Code:"
        '
        'txtParentZip
        '
        Me.txtParentZip.Location = New System.Drawing.Point(105, 126)
        Me.txtParentZip.MaxLength = 10
        Me.txtParentZip.Name = "txtParentZip"
        Me.txtParentZip.Size = New System.Drawing.Size(90, 20)
        Me.txtParentZip.TabIndex = 9
        '
        'frmTransmittal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(799, 385)
        Me.ControlBox = False
        Me.Controls.Add(Me.grpRespondent)
        Me.Controls.Add(Me.grpContact)
        Me.Controls.Add(Me.grpInstitution)
        Me.Controls.Add(Me.grpParent)
        Me.Name = "frmTransmittal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Transmittal Sheet"
        Me.Controls.SetChildIndex(Me.grpParent, 0)
        Me.Controls.SetChildIndex(Me.grpInstitution, 0)
        Me.Controls.SetChildIndex(Me.grpContact, 0)
        Me.Controls.SetChildIndex(Me.grpRespondent, 0)
        Me.grpRespondent.ResumeLayout(False)
        Me.grpRespondent.PerformLayout()
        Me.grpContact.ResumeLayout(False)
        Me.grpContact.PerformLayout()
        Me.grpInstitution.ResumeLayout(False)
        Me.grpInstitution.PerformLayout()
        Me.grpParent.ResumeLayout(False)
        Me.grpParent.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpRespondent As System.Windows.Forms.GroupBox
    Friend WithEvents lblRID As System.Windows.Forms.Label
    Friend WithEvents txtRID As System.Windows.Forms.TextBox
    Friend WithEvents lblAgency As System.Windows.Forms.Label
    Friend WithEvents cboAgency As System.Windows.Forms.ComboBox
    Friend WithEvents lblYear As System.Windows.Forms.Label
    Friend WithEvents txtYear As System.Windows.Forms.TextBox
    Friend WithEvents lblTaxID As System.Windows.Forms.Label
    Friend WithEvents txtTaxID As System.Windows.Forms.TextBox
    Friend WithEvents grpContact As System.Windows.Forms.GroupBox
    Friend WithEvents lblContactName As System.Windows.Forms.Label
    Friend WithEvents txtContactName As System.Windows.Forms.TextBox
    Friend WithEvents lblContactPhone As System.Windows.Forms.Label
    Friend WithEvents txtContactPhone As System.Windows.Forms.TextBox
    Friend WithEvents lblContactFax As System.Windows.Forms.Label
    Friend WithEvents txtContactFax As System.Windows.Forms.TextBox
    Friend WithEvents lblContactEmail As System.Windows.Forms.Label
    Friend WithEvents txtContactEmail As System.Windows.Forms.TextBox
    Friend WithEvents grpInstitution As System.Windows.Forms.GroupBox
    Friend WithEvents lblInstName As System.Windows.Forms.Label
    Friend WithEvents txtInstName As System.Windows.Forms.TextBox
    Friend WithEvents lblInstAddress As System.Windows.Forms.Label
    Friend WithEvents txtInstAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblInstCity As System.Windows.Forms.Label
    Friend WithEvents txtInstCity As System.Windows.Forms.TextBox
    Friend WithEvents lblInstState As System.Windows.Forms.Label
    Friend WithEvents txtInstState As System.Windows.Forms.TextBox
    Friend WithEvents lblInstZip As System.Windows.Forms.Label
    Friend WithEvents txtInstZip As System.Windows.Forms.TextBox
    Friend WithEvents grpParent As System.Windows.Forms.GroupBox
    Friend WithEvents lblParentName As System.Windows.Forms.Label
    Friend WithEvents txtParentName As System.Windows.Forms.TextBox
    Friend WithEvents lblParentAddress As System.Windows.Forms.Label
    Friend WithEvents txtParentAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblParentCity As System.Windows.Forms.Label
    Friend WithEvents txtParentCity As System.Windows.Forms.TextBox
    Friend WithEvents lblParentState As System.Windows.Forms.Label
    Friend WithEvents txtParentState As System.Windows.Forms.TextBox
    Friend WithEvents lblParentZip As System.Windows.Forms.Label
    Friend WithEvents txtParentZip As System.Windows.Forms.TextBox
End Class
