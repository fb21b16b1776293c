Partial Class frmLoan
    Inherits COMMON.frmLTBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLoan))
        Me.lblActionDateEx = New System.Windows.Forms.Label()
        Me.grpActionTaken = New System.Windows.Forms.GroupBox()
        Me.txtActionDate = New System.Windows.Forms.MaskedTextBox()
        Me.lblActionDate = New System.Windows.Forms.Label()
        Me.lblActionType = New System.Windows.Forms.Label()
        Me.cboActionType = New System.Windows.Forms.ComboBox()
        Me.lblTract = New System.Windows.Forms.Label()
        Me.lblCounty = New System.Windows.Forms.Label()
        Me.lblMSA = New System.Windows.Forms.Label()
        Me.lblState = New System.Windows.Forms.Label()
        Me.grpProperty = New System.Windows.Forms.GroupBox()
        Me.lblTractName = New System.Windows.Forms.Label()
        Me.lblCountyName = New System.Windows.Forms.Label()
        Me.lblStateName = New System.Windows.Forms.Label()
        Me.lblMsaName = New System.Windows.Forms.Label()
        Me.btnCounty = New System.Windows.Forms.Button()
        Me.btnState = New System.Windows.Forms.Button()
        Me.btnMSA = New System.Windows.Forms.Button()
        Me.lblTractEx = New System.Windows.Forms.Label()
        Me.lblCountyEx = New System.Windows.Forms.Label()
        Me.lblStateEx = New System.Windows.Forms.Label()
        Me.lblMSAEx = New System.Windows.Forms.Label()
        Me.txtTract = New System.Windows.Forms.TextBox()
        Me.txtCounty = New System.Windows.Forms.TextBox()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.txtMSA = New System.Windows.Forms.TextBox()
        Me.grpLoanInfo = New System.Windows.Forms.GroupBox()
        Me.txtBranchPrefix = New System.Windows.Forms.TextBox()
        Me.txtLoanNumber = New System.Windows.Forms.TextBox()
        Me.txtLoanDate = New System.Windows.Forms.MaskedTextBox()
        Me.cboPreapproval = New System.Windows.Forms.ComboBox()
        Me.lblPreapproval = New System.Windows.Forms.Label()
        Me.cboOccupancy = New System.Windows.Forms.ComboBox()
        Me.cboPurpose = New System.Windows.Forms.ComboBox()
        Me.cboPropertyType = New System.Windows.Forms.ComboBox()
        Me.cboLoanType = New System.Windows.Forms.ComboBox()
        Me.lblLoanType = New System.Windows.Forms.Label()
        Me.lblLoanDateEx = New System.Windows.Forms.Label()
        Me.lblLoanDate = New System.Windows.Forms.Label()
        Me.lblPropertyType = New System.Windows.Forms.Label()
        Me.lblPurpose = New System.Windows.Forms.Label()
        Me.lblOccupancy = New System.Windows.Forms.Label()
        Me.lblLoanAmountEx = New System.Windows.Forms.Label()
        Me.txtLoanAmount = New System.Windows.Forms.TextBox()
        Me.lblLoanAmount = New System.Windows.Forms.Label()
        Me.lblLoanNumber = New System.Windows.Forms.Label()
        Me.grpDenial = New System.Windows.Forms.GroupBox()
        Me.cboDenialReason1 = New System.Windows.Forms.ComboBox()
        Me.cboDenialReason3 = New System.Windows.Forms.ComboBox()
        Me.lblDenial3 = New System.Windows.Forms.Label()
        Me.cboDenialReason2 = New System.Windows.Forms.ComboBox()
        Me.lblDenial2 = New System.Windows.Forms.Label()
        Me.lblDenial1 = New System.Windows.Forms.Label()
        Me.grpOther = New System.Windows.Forms.GroupBox()
        Me.btnRateSpread = New System.Windows.Forms.Button()
        Me.lblRateEx = New System.Windows.Forms.Label()
        Me.txtRateSpread = New System.Windows.Forms.TextBox()
        Me.cboLien = New System.Windows.Forms.ComboBox()
        Me.lblLien = New System.Windows.Forms.Label()
        Me.cboHoepa = New System.Windows.Forms.ComboBox()
        Me.lblHoepa = New System.Windows.Forms.Label()
        Me.lblRateSpread = New System.Windows.Forms.Label()
        Me.lblEthnicity = New System.Windows.Forms.Label()
        Me.cboAppEth = New System.Windows.Forms.ComboBox()
        Me.cboAppRace1 = New System.Windows.Forms.ComboBox()
        Me.cboAppRace2 = New System.Windows.Forms.ComboBox()
        Me.cboCoAppEth = New System.Windows.Forms.ComboBox()
        Me.lblCoApp = New System.Windows.Forms.Label()
        Me.cboAppRace3 = New System.Windows.Forms.ComboBox()
        Me.cboAppRace4 = New System.Windows.Forms.ComboBox()
        Me.cboAppRace5 = New System.Windows.Forms.ComboBox()
        Me.lblRace = New System.Windows.Forms.Label()
        Me.cboCoAppRace2 = New System.Windows.Forms.ComboBox()
        Me.cboCoAppRace3 = New System.Windows.Forms.ComboBox()
        Me.cboCoAppRace4 = New System.Windows.Forms.ComboBox()
        Me.cboCoAppRace5 = New System.Windows.Forms.ComboBox()
        Me.lblCoAppRace = New System.Windows.Forms.Label()
        Me.lblSex = New System.Windows.Forms.Label()
        Me.grpApplicant = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblIncomeEx = New System.Windows.Forms.Label()
        Me.txtIncome = New System.Windows.Forms.TextBox()
        Me.cboCoAppSex = New System.Windows.Forms.ComboBox()
        Me.lblCoAppSex = New System.Windows.Forms.Label()
        Me.cboAppSex = New System.Windows.Forms.ComboBox()
        Me.lblAppSex = New System.Windows.Forms.Label()
        Me.cboCoAppRace1 = New System.Windows.Forms.ComboBox()
        Me.lblApp = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblPurchaserType = New System.Windows.Forms.Label()
        Me.cboPurchaserType = New System.Windows.Forms.ComboBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.grpActionTaken.SuspendLayout()
        Me.grpProperty.SuspendLayout()
        Me.grpLoanInfo.SuspendLayout()
        Me.grpDenial.SuspendLayout()
        Me.grpOther.SuspendLayout()
        Me.grpApplicant.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblMode
        '
        Me.lblMode.Text = "Add"
        '
        'lblActionDateEx
        '
        Me.lblActionDateEx.AutoSize = True
        Me.lblActionDateEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActionDateEx.Location = New System.Drawing.Point(136, 42)
        Me.lblActionDateEx.Name = "lblActionDateEx"
        Me.lblActionDateEx.Size = New System.Drawing.Size(73, 13)
        Me.lblActionDateEx.TabIndex = 0
        Me.lblActionDateEx.Text = "(mm/dd/ccyy)"
        '
        'grpActionTaken
        '
        Me.grpActionTaken.Controls.Add(Me.txtActionDate)
        Me.grpActionTaken.Controls.Add(Me.lblActionDateEx)
        Me.grpActionTaken.Controls.Add(Me.lblActionDate)
        Me.grpActionTaken.Controls.Add(Me.lblActionType)
        Me.grpActionTaken.Controls.Add(Me.cboActionType)
        Me.grpActionTaken.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpActionTaken.Location = New System.Drawing.Point(11, 228)
        Me.grpActionTaken.Name = "grpActionTaken"
        Me.grpActionTaken.Size = New System.Drawing.Size(372, 70)
        Me.grpActionTaken.TabIndex = 37
        Me.grpActionTaken.TabStop = False
        Me.grpActionTaken.Text = "Action Taken"
        '
        'txtActionDate
        '
        Me.txtActionDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActionDate.Location = New System.Drawing.Point(41, 39)
        Me.txtActionDate.Mask = "00/00/0000"
        Me.txtActionDate.Name = "txtActionDate"
        Me.txtActionDate.Size = New System.Drawing.Size(75, 20)
        Me.txtActionDate.TabIndex = 9
        Me.txtActionDate.ValidatingType = GetType(Date)
        '
        'lblActionDate
        '
        Me.lblActionDate.AutoSize = True
        Me.lblActionDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActionDate.Location = New System.Drawing.Point(7, 39)
        Me.lblActionDate.Name = "lblActionDate"
        Me.lblActionDate.Size = New System.Drawing.Size(33, 13)
        Me.lblActionDate.TabIndex = 0
        Me.lblActionDate.Text = "Date:"
        '
        'lblActionType
        '
        Me.lblActionType.AutoSize = True
        Me.lblActionType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActionType.Location = New System.Drawing.Point(5, 18)
        Me.lblActionType.Name = "lblActionType"
        Me.lblActionType.Size = New System.Drawing.Size(34, 13)
        Me.lblActionType.TabIndex = 1
        Me.lblActionType.Text = "Type:"
        '
        'cboActionType
        '
        Me.cboActionType.DropDownHeight = 200
        Me.cboActionType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboActionType.FormattingEnabled = True
        Me.cboActionType.IntegralHeight = False
        Me.cboActionType.Location = New System.Drawing.Point(41, 15)
        Me.cboActionType.Name = "cboActionType"
        Me.cboActionType.Size = New System.Drawing.Size(257, 21)
        Me.cboActionType.TabIndex = 8
        '
        'lblTract
        '
        Me.lblTract.AutoSize = True
        Me.lblTract.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTract.Location = New System.Drawing.Point(15, 83)
        Me.lblTract.Name = "lblTract"
        Me.lblTract.Size = New System.Drawing.Size(35, 13)
        Me.lblTract.TabIndex = 0
        Me.lblTract.Text = "Tract:"
        Me.lblTract.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCounty
        '
        Me.lblCounty.AutoSize = True
        Me.lblCounty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCounty.Location = New System.Drawing.Point(9, 63)
        Me.lblCounty.Name = "lblCounty"
        Me.lblCounty.Size = New System.Drawing.Size(43, 13)
        Me.lblCounty.TabIndex = 0
        Me.lblCounty.Text = "County:"
        Me.lblCounty.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMSA
        '
        Me.lblMSA.AutoSize = True
        Me.lblMSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMSA.Location = New System.Drawing.Point(1, 19)
        Me.lblMSA.Name = "lblMSA"
        Me.lblMSA.Size = New System.Drawing.Size(55, 13)
        Me.lblMSA.TabIndex = 0
        Me.lblMSA.Text = "MSA/MD:"
        Me.lblMSA.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblState
        '
        Me.lblState.AutoSize = True
        Me.lblState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblState.Location = New System.Drawing.Point(19, 41)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(35, 13)
        Me.lblState.TabIndex = 0
        Me.lblState.Text = "State:"
        Me.lblState.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'grpProperty
        '
        Me.grpProperty.Controls.Add(Me.lblTractName)
        Me.grpProperty.Controls.Add(Me.lblCountyName)
        Me.grpProperty.Controls.Add(Me.lblStateName)
        Me.grpProperty.Controls.Add(Me.lblMsaName)
        Me.grpProperty.Controls.Add(Me.btnCounty)
        Me.grpProperty.Controls.Add(Me.btnState)
        Me.grpProperty.Controls.Add(Me.btnMSA)
        Me.grpProperty.Controls.Add(Me.lblTractEx)
        Me.grpProperty.Controls.Add(Me.lblCountyEx)
        Me.grpProperty.Controls.Add(Me.lblStateEx)
        Me.grpProperty.Controls.Add(Me.lblMSAEx)
        Me.grpProperty.Controls.Add(Me.txtTract)
        Me.grpProperty.Controls.Add(Me.txtCounty)
        Me.grpProperty.Controls.Add(Me.txtState)
        Me.grpProperty.Controls.Add(Me.txtMSA)
        Me.grpProperty.Controls.Add(Me.lblTract)
        Me.grpProperty.Controls.Add(Me.lblCounty)
        Me.grpProperty.Controls.Add(Me.lblState)
        Me.grpProperty.Controls.Add(Me.lblMSA)
        Me.grpProperty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpProperty.Location = New System.Drawing.Point(12, 298)
        Me.grpProperty.Name = "grpProperty"
        Me.grpProperty.Padding = New System.Windows.Forms.Padding(2)
        Me.grpProperty.Size = New System.Drawing.Size(371, 108)
        Me.grpProperty.TabIndex = 38
        Me.grpProperty.TabStop = False
        Me.grpProperty.Text = "Property Location"
        '
        'lblTractName
        '
        Me.lblTractName.AutoEllipsis = True
        Me.lblTractName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTractName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTractName.Location = New System.Drawing.Point(184, 79)
        Me.lblTractName.MinimumSize = New System.Drawing.Size(159, 20)
        Me.lblTractName.Name = "lblTractName"
        Me.lblTractName.Size = New System.Drawing.Size(182, 20)
        Me.lblTractName.TabIndex = 35
        Me.lblTractName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCountyName
        '
        Me.lblCountyName.AutoEllipsis = True
        Me.lblCountyName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCountyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCountyName.Location = New System.Drawing.Point(184, 57)
        Me.lblCountyName.MinimumSize = New System.Drawing.Size(159, 20)
        Me.lblCountyName.Name = "lblCountyName"
        Me.lblCountyName.Size = New System.Drawing.Size(182, 20)
        Me.lblCountyName.TabIndex = 34
        Me.lblCountyName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStateName
        '
        Me.lblStateName.AutoEllipsis = True
        Me.lblStateName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblStateName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStateName.Location = New System.Drawing.Point(184, 34)
        Me.lblStateName.MinimumSize = New System.Drawing.Size(159, 20)
        Me.lblStateName.Name = "lblStateName"
        Me.lblStateName.Size = New System.Drawing.Size(182, 20)
        Me.lblStateName.TabIndex = 33
        Me.lblStateName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMsaName
        '
        Me.lblMsaName.AutoEllipsis = True
        Me.lblMsaName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMsaName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsaName.Location = New System.Drawing.Point(184, 11)
        Me.lblMsaName.MinimumSize = New System.Drawing.Size(159, 20)
        Me.lblMsaName.Name = "lblMsaName"
        Me.lblMsaName.Size = New System.Drawing.Size(182, 20)
        Me.lblMsaName.TabIndex = 32
        Me.lblMsaName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCounty
        '
        Me.btnCounty.BackColor = System.Drawing.Color.Transparent
        Me.btnCounty.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnCounty.FlatAppearance.BorderSize = 0
        Me.btnCounty.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Black
        Me.btnCounty.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnCounty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCounty.Image = CType(resources.GetObject("btnCounty.Image"), System.Drawing.Image)
        Me.btnCounty.Location = New System.Drawing.Point(106, 58)
        Me.btnCounty.Name = "btnCounty"
        Me.btnCounty.Size = New System.Drawing.Size(17, 19)
        Me.btnCounty.TabIndex = 16
        Me.btnCounty.TabStop = False
        Me.btnCounty.UseVisualStyleBackColor = False
        '
        'btnState
        '
        Me.btnState.BackColor = System.Drawing.Color.Transparent
        Me.btnState.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnState.FlatAppearance.BorderSize = 0
        Me.btnState.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Black
        Me.btnState.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnState.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnState.Image = CType(resources.GetObject("btnState.Image"), System.Drawing.Image)
        Me.btnState.Location = New System.Drawing.Point(106, 38)
        Me.btnState.Name = "btnState"
        Me.btnState.Size = New System.Drawing.Size(17, 19)
        Me.btnState.TabIndex = 14
        Me.btnState.TabStop = False
        Me.btnState.UseVisualStyleBackColor = False
        '
        'btnMSA
        '
        Me.btnMSA.BackColor = System.Drawing.Color.Transparent
        Me.btnMSA.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnMSA.FlatAppearance.BorderSize = 0
        Me.btnMSA.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Black
        Me.btnMSA.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnMSA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMSA.Image = CType(resources.GetObject("btnMSA.Image"), System.Drawing.Image)
        Me.btnMSA.Location = New System.Drawing.Point(106, 17)
        Me.btnMSA.Name = "btnMSA"
        Me.btnMSA.Size = New System.Drawing.Size(17, 19)
        Me.btnMSA.TabIndex = 0
        Me.btnMSA.TabStop = False
        Me.btnMSA.UseVisualStyleBackColor = False
        '
        'lblTractEx
        '
        Me.lblTractEx.AutoSize = True
        Me.lblTractEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTractEx.Location = New System.Drawing.Point(133, 84)
        Me.lblTractEx.Name = "lblTractEx"
        Me.lblTractEx.Size = New System.Drawing.Size(52, 13)
        Me.lblTractEx.TabIndex = 0
        Me.lblTractEx.Text = "(0000.00)"
        '
        'lblCountyEx
        '
        Me.lblCountyEx.AutoSize = True
        Me.lblCountyEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCountyEx.Location = New System.Drawing.Point(123, 60)
        Me.lblCountyEx.Name = "lblCountyEx"
        Me.lblCountyEx.Size = New System.Drawing.Size(31, 13)
        Me.lblCountyEx.TabIndex = 0
        Me.lblCountyEx.Text = "(000)"
        '
        'lblStateEx
        '
        Me.lblStateEx.AutoSize = True
        Me.lblStateEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStateEx.Location = New System.Drawing.Point(123, 41)
        Me.lblStateEx.Name = "lblStateEx"
        Me.lblStateEx.Size = New System.Drawing.Size(25, 13)
        Me.lblStateEx.TabIndex = 0
        Me.lblStateEx.Text = "(00)"
        '
        'lblMSAEx
        '
        Me.lblMSAEx.AutoSize = True
        Me.lblMSAEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMSAEx.Location = New System.Drawing.Point(122, 19)
        Me.lblMSAEx.Name = "lblMSAEx"
        Me.lblMSAEx.Size = New System.Drawing.Size(43, 13)
        Me.lblMSAEx.TabIndex = 0
        Me.lblMSAEx.Text = "(00000)"
        '
        'txtTract
        '
        Me.txtTract.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTract.Location = New System.Drawing.Point(53, 80)
        Me.txtTract.MaxLength = 7
        Me.txtTract.Name = "txtTract"
        Me.txtTract.Size = New System.Drawing.Size(80, 20)
        Me.txtTract.TabIndex = 13
        '
        'txtCounty
        '
        Me.txtCounty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCounty.Location = New System.Drawing.Point(53, 59)
        Me.txtCounty.MaxLength = 3
        Me.txtCounty.Name = "txtCounty"
        Me.txtCounty.Size = New System.Drawing.Size(52, 20)
        Me.txtCounty.TabIndex = 12
        '
        'txtState
        '
        Me.txtState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState.Location = New System.Drawing.Point(53, 38)
        Me.txtState.MaxLength = 2
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(52, 20)
        Me.txtState.TabIndex = 11
        '
        'txtMSA
        '
        Me.txtMSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMSA.Location = New System.Drawing.Point(53, 16)
        Me.txtMSA.MaxLength = 5
        Me.txtMSA.Name = "txtMSA"
        Me.txtMSA.Size = New System.Drawing.Size(52, 20)
        Me.txtMSA.TabIndex = 10
        '
        'grpLoanInfo
        '
        Me.grpLoanInfo.Controls.Add(Me.txtBranchPrefix)
        Me.grpLoanInfo.Controls.Add(Me.txtLoanNumber)
        Me.grpLoanInfo.Controls.Add(Me.txtLoanDate)
        Me.grpLoanInfo.Controls.Add(Me.cboPreapproval)
        Me.grpLoanInfo.Controls.Add(Me.lblPreapproval)
        Me.grpLoanInfo.Controls.Add(Me.cboOccupancy)
        Me.grpLoanInfo.Controls.Add(Me.cboPurpose)
        Me.grpLoanInfo.Controls.Add(Me.cboPropertyType)
        Me.grpLoanInfo.Controls.Add(Me.cboLoanType)
        Me.grpLoanInfo.Controls.Add(Me.lblLoanType)
        Me.grpLoanInfo.Controls.Add(Me.lblLoanDateEx)
        Me.grpLoanInfo.Controls.Add(Me.lblLoanDate)
        Me.grpLoanInfo.Controls.Add(Me.lblPropertyType)
        Me.grpLoanInfo.Controls.Add(Me.lblPurpose)
        Me.grpLoanInfo.Controls.Add(Me.lblOccupancy)
        Me.grpLoanInfo.Controls.Add(Me.lblLoanAmountEx)
        Me.grpLoanInfo.Controls.Add(Me.txtLoanAmount)
        Me.grpLoanInfo.Controls.Add(Me.lblLoanAmount)
        Me.grpLoanInfo.Controls.Add(Me.lblLoanNumber)
        Me.grpLoanInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLoanInfo.Location = New System.Drawing.Point(12, 64)
        Me.grpLoanInfo.Name = "grpLoanInfo"
        Me.grpLoanInfo.Size = New System.Drawing.Size(371, 163)
        Me.grpLoanInfo.TabIndex = 36
        Me.grpLoanInfo.TabStop = False
        Me.grpLoanInfo.Text = "Loan/Application"
        '
        'txtBranchPrefix
        '
        Me.txtBranchPrefix.BackColor = System.Drawing.SystemColors.Window
        Me.txtBranchPrefix.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBranchPrefix.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBranchPrefix.Location = New System.Drawing.Point(53, 14)
        Me.txtBranchPrefix.MaxLength = 4
        Me.txtBranchPrefix.Name = "txtBranchPrefix"
        Me.txtBranchPrefix.ReadOnly = True
        Me.txtBranchPrefix.Size = New System.Drawing.Size(56, 20)
        Me.txtBranchPrefix.TabIndex = 42
        Me.txtBranchPrefix.TabStop = False
        Me.txtBranchPrefix.Visible = False
        '
        'txtLoanNumber
        '
        Me.txtLoanNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoanNumber.Location = New System.Drawing.Point(57, 14)
        Me.txtLoanNumber.MaxLength = 25
        Me.txtLoanNumber.Name = "txtLoanNumber"
        Me.txtLoanNumber.Size = New System.Drawing.Size(308, 20)
        Me.txtLoanNumber.TabIndex = 0
        '
        'txtLoanDate
        '
        Me.txtLoanDate.AsciiOnly = True
        Me.txtLoanDate.CausesValidation = False
        Me.txtLoanDate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLoanDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoanDate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtLoanDate.Location = New System.Drawing.Point(34, 38)
        Me.txtLoanDate.Mask = "00/00/0000"
        Me.txtLoanDate.Name = "txtLoanDate"
        Me.txtLoanDate.Size = New System.Drawing.Size(75, 20)
        Me.txtLoanDate.TabIndex = 1
        '
        'cboPreapproval
        '
        Me.cboPreapproval.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPreapproval.FormattingEnabled = True
        Me.cboPreapproval.Location = New System.Drawing.Point(212, 136)
        Me.cboPreapproval.Name = "cboPreapproval"
        Me.cboPreapproval.Size = New System.Drawing.Size(154, 21)
        Me.cboPreapproval.TabIndex = 7
        '
        'lblPreapproval
        '
        Me.lblPreapproval.AutoSize = True
        Me.lblPreapproval.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPreapproval.Location = New System.Drawing.Point(147, 137)
        Me.lblPreapproval.Name = "lblPreapproval"
        Me.lblPreapproval.Size = New System.Drawing.Size(67, 13)
        Me.lblPreapproval.TabIndex = 0
        Me.lblPreapproval.Text = "Preapproval:"
        '
        'cboOccupancy
        '
        Me.cboOccupancy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOccupancy.FormattingEnabled = True
        Me.cboOccupancy.Location = New System.Drawing.Point(81, 110)
        Me.cboOccupancy.Name = "cboOccupancy"
        Me.cboOccupancy.Size = New System.Drawing.Size(234, 21)
        Me.cboOccupancy.TabIndex = 5
        '
        'cboPurpose
        '
        Me.cboPurpose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPurpose.FormattingEnabled = True
        Me.cboPurpose.Location = New System.Drawing.Point(81, 87)
        Me.cboPurpose.Name = "cboPurpose"
        Me.cboPurpose.Size = New System.Drawing.Size(234, 21)
        Me.cboPurpose.TabIndex = 4
        '
        'cboPropertyType
        '
        Me.cboPropertyType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPropertyType.FormattingEnabled = True
        Me.cboPropertyType.Location = New System.Drawing.Point(81, 64)
        Me.cboPropertyType.Name = "cboPropertyType"
        Me.cboPropertyType.Size = New System.Drawing.Size(234, 21)
        Me.cboPropertyType.TabIndex = 3
        '
        'cboLoanType
        '
        Me.cboLoanType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLoanType.FormattingEnabled = True
        Me.cboLoanType.Items.AddRange(New Object() {"(1) Loan Originated", "(6) Loan purchased by your institution"})
        Me.cboLoanType.Location = New System.Drawing.Point(217, 38)
        Me.cboLoanType.Name = "cboLoanType"
        Me.cboLoanType.Size = New System.Drawing.Size(148, 21)
        Me.cboLoanType.TabIndex = 2
        '
        'lblLoanType
        '
        Me.lblLoanType.AutoSize = True
        Me.lblLoanType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoanType.Location = New System.Drawing.Point(185, 41)
        Me.lblLoanType.Name = "lblLoanType"
        Me.lblLoanType.Size = New System.Drawing.Size(34, 13)
        Me.lblLoanType.TabIndex = 0
        Me.lblLoanType.Text = "Type:"
        '
        'lblLoanDateEx
        '
        Me.lblLoanDateEx.AutoSize = True
        Me.lblLoanDateEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoanDateEx.Location = New System.Drawing.Point(114, 41)
        Me.lblLoanDateEx.Name = "lblLoanDateEx"
        Me.lblLoanDateEx.Size = New System.Drawing.Size(73, 13)
        Me.lblLoanDateEx.TabIndex = 0
        Me.lblLoanDateEx.Text = "(mm/dd/ccyy)"
        '
        'lblLoanDate
        '
        Me.lblLoanDate.AutoSize = True
        Me.lblLoanDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoanDate.Location = New System.Drawing.Point(4, 39)
        Me.lblLoanDate.Name = "lblLoanDate"
        Me.lblLoanDate.Size = New System.Drawing.Size(33, 13)
        Me.lblLoanDate.TabIndex = 0
        Me.lblLoanDate.Text = "Date:"
        '
        'lblPropertyType
        '
        Me.lblPropertyType.AutoSize = True
        Me.lblPropertyType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPropertyType.Location = New System.Drawing.Point(2, 68)
        Me.lblPropertyType.Name = "lblPropertyType"
        Me.lblPropertyType.Size = New System.Drawing.Size(76, 13)
        Me.lblPropertyType.TabIndex = 0
        Me.lblPropertyType.Text = "Property Type:"
        '
        'lblPurpose
        '
        Me.lblPurpose.AutoSize = True
        Me.lblPurpose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPurpose.Location = New System.Drawing.Point(29, 91)
        Me.lblPurpose.Name = "lblPurpose"
        Me.lblPurpose.Size = New System.Drawing.Size(49, 13)
        Me.lblPurpose.TabIndex = 0
        Me.lblPurpose.Text = "Purpose:"
        '
        'lblOccupancy
        '
        Me.lblOccupancy.AutoSize = True
        Me.lblOccupancy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOccupancy.Location = New System.Drawing.Point(13, 113)
        Me.lblOccupancy.Name = "lblOccupancy"
        Me.lblOccupancy.Size = New System.Drawing.Size(65, 13)
        Me.lblOccupancy.TabIndex = 0
        Me.lblOccupancy.Text = "Occupancy:"
        '
        'lblLoanAmountEx
        '
        Me.lblLoanAmountEx.AutoSize = True
        Me.lblLoanAmountEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoanAmountEx.Location = New System.Drawing.Point(104, 138)
        Me.lblLoanAmountEx.Name = "lblLoanAmountEx"
        Me.lblLoanAmountEx.Size = New System.Drawing.Size(38, 13)
        Me.lblLoanAmountEx.TabIndex = 0
        Me.lblLoanAmountEx.Text = "(000's)"
        '
        'txtLoanAmount
        '
        Me.txtLoanAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoanAmount.Location = New System.Drawing.Point(46, 136)
        Me.txtLoanAmount.MaxLength = 5
        Me.txtLoanAmount.Name = "txtLoanAmount"
        Me.txtLoanAmount.Size = New System.Drawing.Size(58, 20)
        Me.txtLoanAmount.TabIndex = 6
        '
        'lblLoanAmount
        '
        Me.lblLoanAmount.AutoSize = True
        Me.lblLoanAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoanAmount.Location = New System.Drawing.Point(1, 138)
        Me.lblLoanAmount.Name = "lblLoanAmount"
        Me.lblLoanAmount.Size = New System.Drawing.Size(46, 13)
        Me.lblLoanAmount.TabIndex = 0
        Me.lblLoanAmount.Text = "Amount:"
        '
        'lblLoanNumber
        '
        Me.lblLoanNumber.AutoSize = True
        Me.lblLoanNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoanNumber.Location = New System.Drawing.Point(4, 18)
        Me.lblLoanNumber.Name = "lblLoanNumber"
        Me.lblLoanNumber.Size = New System.Drawing.Size(47, 13)
        Me.lblLoanNumber.TabIndex = 0
        Me.lblLoanNumber.Text = "Number:"
        '
        'grpDenial
        '
        Me.grpDenial.Controls.Add(Me.cboDenialReason1)
        Me.grpDenial.Controls.Add(Me.cboDenialReason3)
        Me.grpDenial.Controls.Add(Me.lblDenial3)
        Me.grpDenial.Controls.Add(Me.cboDenialReason2)
        Me.grpDenial.Controls.Add(Me.lblDenial2)
        Me.grpDenial.Controls.Add(Me.lblDenial1)
        Me.grpDenial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDenial.Location = New System.Drawing.Point(12, 436)
        Me.grpDenial.Name = "grpDenial"
        Me.grpDenial.Size = New System.Drawing.Size(770, 45)
        Me.grpDenial.TabIndex = 41
        Me.grpDenial.TabStop = False
        Me.grpDenial.Text = "Denial Reasons - These fields are valid only when Action Taken is 3 or 7"
        '
        'cboDenialReason1
        '
        Me.cboDenialReason1.DropDownHeight = 200
        Me.cboDenialReason1.DropDownWidth = 160
        Me.cboDenialReason1.Enabled = False
        Me.cboDenialReason1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDenialReason1.FormattingEnabled = True
        Me.cboDenialReason1.IntegralHeight = False
        Me.cboDenialReason1.Location = New System.Drawing.Point(32, 17)
        Me.cboDenialReason1.MaxDropDownItems = 10
        Me.cboDenialReason1.Name = "cboDenialReason1"
        Me.cboDenialReason1.Size = New System.Drawing.Size(208, 21)
        Me.cboDenialReason1.TabIndex = 30
        '
        'cboDenialReason3
        '
        Me.cboDenialReason3.DropDownHeight = 200
        Me.cboDenialReason3.DropDownWidth = 160
        Me.cboDenialReason3.Enabled = False
        Me.cboDenialReason3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDenialReason3.FormattingEnabled = True
        Me.cboDenialReason3.IntegralHeight = False
        Me.cboDenialReason3.Location = New System.Drawing.Point(534, 15)
        Me.cboDenialReason3.MaxDropDownItems = 10
        Me.cboDenialReason3.Name = "cboDenialReason3"
        Me.cboDenialReason3.Size = New System.Drawing.Size(208, 21)
        Me.cboDenialReason3.TabIndex = 32
        '
        'lblDenial3
        '
        Me.lblDenial3.AutoSize = True
        Me.lblDenial3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDenial3.Location = New System.Drawing.Point(517, 17)
        Me.lblDenial3.Name = "lblDenial3"
        Me.lblDenial3.Size = New System.Drawing.Size(16, 13)
        Me.lblDenial3.TabIndex = 0
        Me.lblDenial3.Text = "3."
        '
        'cboDenialReason2
        '
        Me.cboDenialReason2.DropDownHeight = 200
        Me.cboDenialReason2.DropDownWidth = 160
        Me.cboDenialReason2.Enabled = False
        Me.cboDenialReason2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDenialReason2.FormattingEnabled = True
        Me.cboDenialReason2.IntegralHeight = False
        Me.cboDenialReason2.Location = New System.Drawing.Point(293, 17)
        Me.cboDenialReason2.MaxDropDownItems = 10
        Me.cboDenialReason2.Name = "cboDenialReason2"
        Me.cboDenialReason2.Size = New System.Drawing.Size(208, 21)
        Me.cboDenialReason2.TabIndex = 31
        '
        'lblDenial2
        '
        Me.lblDenial2.AutoSize = True
        Me.lblDenial2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDenial2.Location = New System.Drawing.Point(269, 20)
        Me.lblDenial2.Name = "lblDenial2"
        Me.lblDenial2.Size = New System.Drawing.Size(16, 13)
        Me.lblDenial2.TabIndex = 0
        Me.lblDenial2.Text = "2."
        '
        'lblDenial1
        '
        Me.lblDenial1.AutoSize = True
        Me.lblDenial1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDenial1.Location = New System.Drawing.Point(12, 20)
        Me.lblDenial1.Name = "lblDenial1"
        Me.lblDenial1.Size = New System.Drawing.Size(16, 13)
        Me.lblDenial1.TabIndex = 0
        Me.lblDenial1.Text = "1."
        '
        'grpOther
        '
        Me.grpOther.Controls.Add(Me.btnRateSpread)
        Me.grpOther.Controls.Add(Me.lblRateEx)
        Me.grpOther.Controls.Add(Me.txtRateSpread)
        Me.grpOther.Controls.Add(Me.cboLien)
        Me.grpOther.Controls.Add(Me.lblLien)
        Me.grpOther.Controls.Add(Me.cboHoepa)
        Me.grpOther.Controls.Add(Me.lblHoepa)
        Me.grpOther.Controls.Add(Me.lblRateSpread)
        Me.grpOther.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpOther.Location = New System.Drawing.Point(12, 483)
        Me.grpOther.Name = "grpOther"
        Me.grpOther.Size = New System.Drawing.Size(770, 47)
        Me.grpOther.TabIndex = 42
        Me.grpOther.TabStop = False
        Me.grpOther.Text = "Other Data"
        '
        'btnRateSpread
        '
        Me.btnRateSpread.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRateSpread.Image = CType(resources.GetObject("btnRateSpread.Image"), System.Drawing.Image)
        Me.btnRateSpread.Location = New System.Drawing.Point(172, 8)
        Me.btnRateSpread.Name = "btnRateSpread"
        Me.btnRateSpread.Size = New System.Drawing.Size(44, 36)
        Me.btnRateSpread.TabIndex = 34
        Me.btnRateSpread.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRateSpread.UseVisualStyleBackColor = True
        '
        'lblRateEx
        '
        Me.lblRateEx.AutoSize = True
        Me.lblRateEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRateEx.Location = New System.Drawing.Point(137, 21)
        Me.lblRateEx.Name = "lblRateEx"
        Me.lblRateEx.Size = New System.Drawing.Size(34, 13)
        Me.lblRateEx.TabIndex = 0
        Me.lblRateEx.Text = "00.00"
        '
        'txtRateSpread
        '
        Me.txtRateSpread.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRateSpread.Location = New System.Drawing.Point(85, 16)
        Me.txtRateSpread.MaxLength = 5
        Me.txtRateSpread.Name = "txtRateSpread"
        Me.txtRateSpread.Size = New System.Drawing.Size(52, 20)
        Me.txtRateSpread.TabIndex = 33
        '
        'cboLien
        '
        Me.cboLien.DropDownWidth = 160
        Me.cboLien.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLien.FormattingEnabled = True
        Me.cboLien.Location = New System.Drawing.Point(548, 13)
        Me.cboLien.Name = "cboLien"
        Me.cboLien.Size = New System.Drawing.Size(130, 21)
        Me.cboLien.TabIndex = 36
        '
        'lblLien
        '
        Me.lblLien.AutoSize = True
        Me.lblLien.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLien.Location = New System.Drawing.Point(485, 17)
        Me.lblLien.Name = "lblLien"
        Me.lblLien.Size = New System.Drawing.Size(63, 13)
        Me.lblLien.TabIndex = 0
        Me.lblLien.Text = "Lien Status:"
        '
        'cboHoepa
        '
        Me.cboHoepa.DropDownWidth = 160
        Me.cboHoepa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHoepa.FormattingEnabled = True
        Me.cboHoepa.Location = New System.Drawing.Point(329, 13)
        Me.cboHoepa.Name = "cboHoepa"
        Me.cboHoepa.Size = New System.Drawing.Size(130, 21)
        Me.cboHoepa.TabIndex = 35
        '
        'lblHoepa
        '
        Me.lblHoepa.AutoSize = True
        Me.lblHoepa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHoepa.Location = New System.Drawing.Point(246, 17)
        Me.lblHoepa.Name = "lblHoepa"
        Me.lblHoepa.Size = New System.Drawing.Size(80, 13)
        Me.lblHoepa.TabIndex = 0
        Me.lblHoepa.Text = "HOEPA Status:"
        '
        'lblRateSpread
        '
        Me.lblRateSpread.AutoSize = True
        Me.lblRateSpread.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRateSpread.Location = New System.Drawing.Point(13, 21)
        Me.lblRateSpread.Name = "lblRateSpread"
        Me.lblRateSpread.Size = New System.Drawing.Size(70, 13)
        Me.lblRateSpread.TabIndex = 0
        Me.lblRateSpread.Text = "Rate Spread:"
        '
        'lblEthnicity
        '
        Me.lblEthnicity.AutoSize = True
        Me.lblEthnicity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEthnicity.Location = New System.Drawing.Point(28, 19)
        Me.lblEthnicity.Name = "lblEthnicity"
        Me.lblEthnicity.Size = New System.Drawing.Size(60, 13)
        Me.lblEthnicity.TabIndex = 0
        Me.lblEthnicity.Text = "Ethnicity:"
        '
        'cboAppEth
        '
        Me.cboAppEth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAppEth.FormattingEnabled = True
        Me.cboAppEth.Location = New System.Drawing.Point(155, 12)
        Me.cboAppEth.Name = "cboAppEth"
        Me.cboAppEth.Size = New System.Drawing.Size(175, 21)
        Me.cboAppEth.TabIndex = 8
        '
        'cboAppRace1
        '
        Me.cboAppRace1.DropDownWidth = 300
        Me.cboAppRace1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAppRace1.FormattingEnabled = True
        Me.cboAppRace1.Location = New System.Drawing.Point(114, 61)
        Me.cboAppRace1.MaxDropDownItems = 9
        Me.cboAppRace1.Name = "cboAppRace1"
        Me.cboAppRace1.Size = New System.Drawing.Size(268, 21)
        Me.cboAppRace1.TabIndex = 16
        '
        'cboAppRace2
        '
        Me.cboAppRace2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAppRace2.FormattingEnabled = True
        Me.cboAppRace2.Location = New System.Drawing.Point(132, 83)
        Me.cboAppRace2.MaxDropDownItems = 9
        Me.cboAppRace2.Name = "cboAppRace2"
        Me.cboAppRace2.Size = New System.Drawing.Size(250, 21)
        Me.cboAppRace2.TabIndex = 17
        '
        'cboCoAppEth
        '
        Me.cboCoAppEth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCoAppEth.FormattingEnabled = True
        Me.cboCoAppEth.Location = New System.Drawing.Point(155, 34)
        Me.cboCoAppEth.Name = "cboCoAppEth"
        Me.cboCoAppEth.Size = New System.Drawing.Size(175, 21)
        Me.cboCoAppEth.TabIndex = 15
        '
        'lblCoApp
        '
        Me.lblCoApp.AutoSize = True
        Me.lblCoApp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoApp.Location = New System.Drawing.Point(109, 36)
        Me.lblCoApp.Name = "lblCoApp"
        Me.lblCoApp.Size = New System.Drawing.Size(45, 13)
        Me.lblCoApp.TabIndex = 0
        Me.lblCoApp.Text = "Co-App:"
        '
        'cboAppRace3
        '
        Me.cboAppRace3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAppRace3.FormattingEnabled = True
        Me.cboAppRace3.Location = New System.Drawing.Point(132, 105)
        Me.cboAppRace3.MaxDropDownItems = 9
        Me.cboAppRace3.Name = "cboAppRace3"
        Me.cboAppRace3.Size = New System.Drawing.Size(250, 21)
        Me.cboAppRace3.TabIndex = 18
        '
        'cboAppRace4
        '
        Me.cboAppRace4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAppRace4.FormattingEnabled = True
        Me.cboAppRace4.Location = New System.Drawing.Point(132, 127)
        Me.cboAppRace4.MaxDropDownItems = 9
        Me.cboAppRace4.Name = "cboAppRace4"
        Me.cboAppRace4.Size = New System.Drawing.Size(250, 21)
        Me.cboAppRace4.TabIndex = 19
        '
        'cboAppRace5
        '
        Me.cboAppRace5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAppRace5.FormattingEnabled = True
        Me.cboAppRace5.Location = New System.Drawing.Point(132, 149)
        Me.cboAppRace5.MaxDropDownItems = 9
        Me.cboAppRace5.Name = "cboAppRace5"
        Me.cboAppRace5.Size = New System.Drawing.Size(250, 21)
        Me.cboAppRace5.TabIndex = 20
        '
        'lblRace
        '
        Me.lblRace.AutoSize = True
        Me.lblRace.Location = New System.Drawing.Point(3, 65)
        Me.lblRace.Name = "lblRace"
        Me.lblRace.Size = New System.Drawing.Size(98, 13)
        Me.lblRace.TabIndex = 0
        Me.lblRace.Text = "Applicant Race:"
        Me.lblRace.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboCoAppRace2
        '
        Me.cboCoAppRace2.DropDownHeight = 150
        Me.cboCoAppRace2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCoAppRace2.FormattingEnabled = True
        Me.cboCoAppRace2.IntegralHeight = False
        Me.cboCoAppRace2.Location = New System.Drawing.Point(132, 196)
        Me.cboCoAppRace2.MaxDropDownItems = 9
        Me.cboCoAppRace2.Name = "cboCoAppRace2"
        Me.cboCoAppRace2.Size = New System.Drawing.Size(250, 21)
        Me.cboCoAppRace2.TabIndex = 22
        '
        'cboCoAppRace3
        '
        Me.cboCoAppRace3.DropDownHeight = 150
        Me.cboCoAppRace3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCoAppRace3.FormattingEnabled = True
        Me.cboCoAppRace3.IntegralHeight = False
        Me.cboCoAppRace3.Location = New System.Drawing.Point(132, 218)
        Me.cboCoAppRace3.MaxDropDownItems = 9
        Me.cboCoAppRace3.Name = "cboCoAppRace3"
        Me.cboCoAppRace3.Size = New System.Drawing.Size(250, 21)
        Me.cboCoAppRace3.TabIndex = 23
        '
        'cboCoAppRace4
        '
        Me.cboCoAppRace4.DropDownHeight = 150
        Me.cboCoAppRace4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCoAppRace4.FormattingEnabled = True
        Me.cboCoAppRace4.IntegralHeight = False
        Me.cboCoAppRace4.Location = New System.Drawing.Point(132, 240)
        Me.cboCoAppRace4.MaxDropDownItems = 9
        Me.cboCoAppRace4.Name = "cboCoAppRace4"
        Me.cboCoAppRace4.Size = New System.Drawing.Size(250, 21)
        Me.cboCoAppRace4.TabIndex = 24
        '
        'cboCoAppRace5
        '
        Me.cboCoAppRace5.DropDownHeight = 150
        Me.cboCoAppRace5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCoAppRace5.FormattingEnabled = True
        Me.cboCoAppRace5.IntegralHeight = False
        Me.cboCoAppRace5.Location = New System.Drawing.Point(132, 263)
        Me.cboCoAppRace5.MaxDropDownItems = 9
        Me.cboCoAppRace5.Name = "cboCoAppRace5"
        Me.cboCoAppRace5.Size = New System.Drawing.Size(250, 21)
        Me.cboCoAppRace5.TabIndex = 25
        '
        'lblCoAppRace
        '
        Me.lblCoAppRace.AutoSize = True
        Me.lblCoAppRace.Location = New System.Drawing.Point(3, 172)
        Me.lblCoAppRace.MinimumSize = New System.Drawing.Size(25, 20)
        Me.lblCoAppRace.Name = "lblCoAppRace"
        Me.lblCoAppRace.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCoAppRace.Size = New System.Drawing.Size(90, 20)
        Me.lblCoAppRace.TabIndex = 0
        Me.lblCoAppRace.Text = "Co-App Race: "
        Me.lblCoAppRace.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSex
        '
        Me.lblSex.AutoSize = True
        Me.lblSex.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSex.Location = New System.Drawing.Point(8, 291)
        Me.lblSex.Name = "lblSex"
        Me.lblSex.Size = New System.Drawing.Size(32, 13)
        Me.lblSex.TabIndex = 0
        Me.lblSex.Text = "Sex:"
        '
        'grpApplicant
        '
        Me.grpApplicant.Controls.Add(Me.Label5)
        Me.grpApplicant.Controls.Add(Me.Label4)
        Me.grpApplicant.Controls.Add(Me.Label3)
        Me.grpApplicant.Controls.Add(Me.Label2)
        Me.grpApplicant.Controls.Add(Me.Label1)
        Me.grpApplicant.Controls.Add(Me.lblIncomeEx)
        Me.grpApplicant.Controls.Add(Me.txtIncome)
        Me.grpApplicant.Controls.Add(Me.cboCoAppSex)
        Me.grpApplicant.Controls.Add(Me.lblCoAppSex)
        Me.grpApplicant.Controls.Add(Me.cboAppSex)
        Me.grpApplicant.Controls.Add(Me.lblAppSex)
        Me.grpApplicant.Controls.Add(Me.lblSex)
        Me.grpApplicant.Controls.Add(Me.lblCoAppRace)
        Me.grpApplicant.Controls.Add(Me.cboCoAppRace5)
        Me.grpApplicant.Controls.Add(Me.cboCoAppRace4)
        Me.grpApplicant.Controls.Add(Me.cboCoAppRace3)
        Me.grpApplicant.Controls.Add(Me.cboCoAppRace2)
        Me.grpApplicant.Controls.Add(Me.cboCoAppRace1)
        Me.grpApplicant.Controls.Add(Me.lblRace)
        Me.grpApplicant.Controls.Add(Me.cboAppRace5)
        Me.grpApplicant.Controls.Add(Me.cboAppRace4)
        Me.grpApplicant.Controls.Add(Me.cboAppRace3)
        Me.grpApplicant.Controls.Add(Me.lblCoApp)
        Me.grpApplicant.Controls.Add(Me.lblApp)
        Me.grpApplicant.Controls.Add(Me.cboCoAppEth)
        Me.grpApplicant.Controls.Add(Me.cboAppRace2)
        Me.grpApplicant.Controls.Add(Me.cboAppRace1)
        Me.grpApplicant.Controls.Add(Me.cboAppEth)
        Me.grpApplicant.Controls.Add(Me.lblEthnicity)
        Me.grpApplicant.Controls.Add(Me.Label6)
        Me.grpApplicant.Controls.Add(Me.Label13)
        Me.grpApplicant.Controls.Add(Me.Label12)
        Me.grpApplicant.Controls.Add(Me.Label9)
        Me.grpApplicant.Controls.Add(Me.Label11)
        Me.grpApplicant.Controls.Add(Me.Label14)
        Me.grpApplicant.Controls.Add(Me.Label19)
        Me.grpApplicant.Controls.Add(Me.Label10)
        Me.grpApplicant.Controls.Add(Me.Label8)
        Me.grpApplicant.Controls.Add(Me.Label7)
        Me.grpApplicant.Controls.Add(Me.Label18)
        Me.grpApplicant.Controls.Add(Me.Label17)
        Me.grpApplicant.Controls.Add(Me.Label16)
        Me.grpApplicant.Controls.Add(Me.Label15)
        Me.grpApplicant.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpApplicant.Location = New System.Drawing.Point(398, 67)
        Me.grpApplicant.Name = "grpApplicant"
        Me.grpApplicant.Size = New System.Drawing.Size(384, 339)
        Me.grpApplicant.TabIndex = 39
        Me.grpApplicant.TabStop = False
        Me.grpApplicant.Text = "Applicant Information"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(31, 212)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 13)
        Me.Label5.TabIndex = 36
        Me.Label5.Text = "to 5 races)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(18, 199)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 13)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "(May choose up"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(36, 101)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "to 5 races)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "(May choose up"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 318)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Annual Income:"
        '
        'lblIncomeEx
        '
        Me.lblIncomeEx.AutoSize = True
        Me.lblIncomeEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIncomeEx.Location = New System.Drawing.Point(166, 318)
        Me.lblIncomeEx.Name = "lblIncomeEx"
        Me.lblIncomeEx.Size = New System.Drawing.Size(107, 13)
        Me.lblIncomeEx.TabIndex = 0
        Me.lblIncomeEx.Text = "(Gross in Thousands)"
        '
        'txtIncome
        '
        Me.txtIncome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIncome.Location = New System.Drawing.Point(103, 315)
        Me.txtIncome.MaxLength = 4
        Me.txtIncome.Name = "txtIncome"
        Me.txtIncome.Size = New System.Drawing.Size(59, 20)
        Me.txtIncome.TabIndex = 28
        '
        'cboCoAppSex
        '
        Me.cboCoAppSex.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCoAppSex.FormattingEnabled = True
        Me.cboCoAppSex.Location = New System.Drawing.Point(248, 290)
        Me.cboCoAppSex.Name = "cboCoAppSex"
        Me.cboCoAppSex.Size = New System.Drawing.Size(134, 21)
        Me.cboCoAppSex.TabIndex = 27
        '
        'lblCoAppSex
        '
        Me.lblCoAppSex.AutoSize = True
        Me.lblCoAppSex.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoAppSex.Location = New System.Drawing.Point(205, 293)
        Me.lblCoAppSex.Name = "lblCoAppSex"
        Me.lblCoAppSex.Size = New System.Drawing.Size(45, 13)
        Me.lblCoAppSex.TabIndex = 0
        Me.lblCoAppSex.Text = "Co-App:"
        '
        'cboAppSex
        '
        Me.cboAppSex.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAppSex.FormattingEnabled = True
        Me.cboAppSex.Location = New System.Drawing.Point(67, 290)
        Me.cboAppSex.Name = "cboAppSex"
        Me.cboAppSex.Size = New System.Drawing.Size(134, 21)
        Me.cboAppSex.TabIndex = 26
        '
        'lblAppSex
        '
        Me.lblAppSex.AutoSize = True
        Me.lblAppSex.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAppSex.Location = New System.Drawing.Point(39, 291)
        Me.lblAppSex.Name = "lblAppSex"
        Me.lblAppSex.Size = New System.Drawing.Size(29, 13)
        Me.lblAppSex.TabIndex = 0
        Me.lblAppSex.Text = "App:"
        '
        'cboCoAppRace1
        '
        Me.cboCoAppRace1.DropDownHeight = 200
        Me.cboCoAppRace1.DropDownWidth = 300
        Me.cboCoAppRace1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCoAppRace1.FormattingEnabled = True
        Me.cboCoAppRace1.IntegralHeight = False
        Me.cboCoAppRace1.Location = New System.Drawing.Point(114, 173)
        Me.cboCoAppRace1.MaxDropDownItems = 9
        Me.cboCoAppRace1.Name = "cboCoAppRace1"
        Me.cboCoAppRace1.Size = New System.Drawing.Size(268, 21)
        Me.cboCoAppRace1.TabIndex = 21
        '
        'lblApp
        '
        Me.lblApp.AutoSize = True
        Me.lblApp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApp.Location = New System.Drawing.Point(124, 16)
        Me.lblApp.Name = "lblApp"
        Me.lblApp.Size = New System.Drawing.Size(29, 13)
        Me.lblApp.TabIndex = 0
        Me.lblApp.Text = "App:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(98, 65)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 13)
        Me.Label6.TabIndex = 37
        Me.Label6.Text = "1."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(98, 179)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(16, 13)
        Me.Label13.TabIndex = 44
        Me.Label13.Text = "1."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(115, 203)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(16, 13)
        Me.Label12.TabIndex = 43
        Me.Label12.Text = "2."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(115, 224)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 13)
        Me.Label9.TabIndex = 40
        Me.Label9.Text = "3."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(115, 245)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(16, 13)
        Me.Label11.TabIndex = 42
        Me.Label11.Text = "4."
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(115, 267)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(16, 13)
        Me.Label14.TabIndex = 45
        Me.Label14.Text = "5."
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(115, 87)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(16, 13)
        Me.Label19.TabIndex = 48
        Me.Label19.Text = "2."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(115, 108)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(16, 13)
        Me.Label10.TabIndex = 46
        Me.Label10.Text = "3."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(115, 129)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(16, 13)
        Me.Label8.TabIndex = 47
        Me.Label8.Text = "4."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(115, 151)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 13)
        Me.Label7.TabIndex = 49
        Me.Label7.Text = "5."
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(117, 151)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(16, 13)
        Me.Label18.TabIndex = 49
        Me.Label18.Text = "5."
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(117, 129)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(16, 13)
        Me.Label17.TabIndex = 47
        Me.Label17.Text = "4."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(117, 108)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(16, 13)
        Me.Label16.TabIndex = 46
        Me.Label16.Text = "3."
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(116, 87)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 13)
        Me.Label15.TabIndex = 48
        Me.Label15.Text = "2."
        '
        'lblPurchaserType
        '
        Me.lblPurchaserType.AutoSize = True
        Me.lblPurchaserType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPurchaserType.Location = New System.Drawing.Point(3, 6)
        Me.lblPurchaserType.Name = "lblPurchaserType"
        Me.lblPurchaserType.Size = New System.Drawing.Size(85, 13)
        Me.lblPurchaserType.TabIndex = 0
        Me.lblPurchaserType.Text = "Purchaser Type:"
        '
        'cboPurchaserType
        '
        Me.cboPurchaserType.DropDownHeight = 200
        Me.cboPurchaserType.DropDownWidth = 310
        Me.cboPurchaserType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPurchaserType.FormattingEnabled = True
        Me.cboPurchaserType.IntegralHeight = False
        Me.cboPurchaserType.Location = New System.Drawing.Point(93, 3)
        Me.cboPurchaserType.MaxDropDownItems = 12
        Me.cboPurchaserType.Name = "cboPurchaserType"
        Me.cboPurchaserType.Size = New System.Drawing.Size(300, 21)
        Me.cboPurchaserType.TabIndex = 29
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageList2
        '
        Me.ImageList2.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList2.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "HMDADES.chm"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cboPurchaserType)
        Me.Panel1.Controls.Add(Me.lblPurchaserType)
        Me.Panel1.Location = New System.Drawing.Point(387, 408)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(395, 28)
        Me.Panel1.TabIndex = 40
        '
        'frmLoan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(799, 540)
        Me.ControlBox = False
        Me.Controls.Add(Me.grpLoanInfo)
        Me.Controls.Add(Me.grpApplicant)
        Me.Controls.Add(Me.grpActionTaken)
        Me.Controls.Add(Me.grpOther)
        Me.Controls.Add(Me.grpProperty)
        Me.Controls.Add(Me.grpDenial)
        Me.Controls.Add(Me.Panel1)
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Name = "frmLoan"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Text = "frmLoan"
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.grpDenial, 0)
        Me.Controls.SetChildIndex(Me.grpProperty, 0)
        Me.Controls.SetChildIndex(Me.grpOther, 0)
        Me.Controls.SetChildIndex(Me.grpActionTaken, 0)
        Me.Controls.SetChildIndex(Me.grpApplicant, 0)
        Me.Controls.SetChildIndex(Me.grpLoanInfo, 0)
        Me.grpActionTaken.ResumeLayout(False)
        Me.grpActionTaken.PerformLayout()
        Me.grpProperty.ResumeLayout(False)
        Me.grpProperty.PerformLayout()
        Me.grpLoanInfo.ResumeLayout(False)
        Me.grpLoanInfo.PerformLayout()
        Me.grpDenial.ResumeLayout(False)
        Me.grpDenial.PerformLayout()
        Me.grpOther.ResumeLayout(False)
        Me.grpOther.PerformLayout()
        Me.grpApplicant.ResumeLayout(False)
        Me.grpApplicant.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
