Partial Class frmLoan
    Inherits COMMON.frmLTBase

    Friend WithEvents lblActionDateEx As System.Windows.Forms.Label

    Friend WithEvents grpActionTaken As System.Windows.Forms.GroupBox
    Friend WithEvents lblActionDate As System.Windows.Forms.Label
    Friend WithEvents lblActionType As System.Windows.Forms.Label
    Friend WithEvents cboActionType As System.Windows.Forms.ComboBox
    Friend WithEvents lblTract As System.Windows.Forms.Label
    Friend WithEvents lblCounty As System.Windows.Forms.Label
    Friend WithEvents lblMSA As System.Windows.Forms.Label
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents grpProperty As System.Windows.Forms.GroupBox
    Friend WithEvents lblTractEx As System.Windows.Forms.Label
    Friend WithEvents lblCountyEx As System.Windows.Forms.Label
    Friend WithEvents lblStateEx As System.Windows.Forms.Label
    Friend WithEvents lblMSAEx As System.Windows.Forms.Label
    Friend WithEvents txtTract As System.Windows.Forms.TextBox
    Friend WithEvents txtCounty As System.Windows.Forms.TextBox
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents txtMSA As System.Windows.Forms.TextBox
    Friend WithEvents grpLoanInfo As System.Windows.Forms.GroupBox
    Friend WithEvents lblOccupancy As System.Windows.Forms.Label

    Friend WithEvents lblLoanAmountEx As System.Windows.Forms.Label
    Friend WithEvents txtLoanAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtLoanNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblLoanAmount As System.Windows.Forms.Label
    Friend WithEvents lblLoanNumber As System.Windows.Forms.Label
    Friend WithEvents grpDenial As System.Windows.Forms.GroupBox
    Friend WithEvents lblLoanDate As System.Windows.Forms.Label
    Friend WithEvents lblPropertyType As System.Windows.Forms.Label
    Friend WithEvents lblPurpose As System.Windows.Forms.Label

    Friend WithEvents lblLoanDateEx As System.Windows.Forms.Label
    Friend WithEvents lblLoanType As System.Windows.Forms.Label
    Friend WithEvents cboLoanType As System.Windows.Forms.ComboBox
    Friend WithEvents cboPurpose As System.Windows.Forms.ComboBox
    Friend WithEvents cboPropertyType As System.Windows.Forms.ComboBox
    Friend WithEvents cboPreapproval As System.Windows.Forms.ComboBox
    Friend WithEvents lblPreapproval As System.Windows.Forms.Label
    Friend WithEvents cboOccupancy As System.Windows.Forms.ComboBox
    Friend WithEvents cboDenialReason1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDenialReason3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblDenial3 As System.Windows.Forms.Label
    Friend WithEvents cboDenialReason2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblDenial2 As System.Windows.Forms.Label
    Friend WithEvents lblDenial1 As System.Windows.Forms.Label
    Friend WithEvents grpOther As System.Windows.Forms.GroupBox
    Friend WithEvents cboLien As System.Windows.Forms.ComboBox
    Friend WithEvents lblLien As System.Windows.Forms.Label
    Friend WithEvents cboHoepa As System.Windows.Forms.ComboBox
    Friend WithEvents lblHoepa As System.Windows.Forms.Label
    Friend WithEvents lblRateSpread As System.Windows.Forms.Label
    Friend WithEvents lblRateEx As System.Windows.Forms.Label
    Friend WithEvents txtRateSpread As System.Windows.Forms.TextBox
    Friend WithEvents btnRateSpread As System.Windows.Forms.Button

End Class
