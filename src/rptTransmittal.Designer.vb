'''<summary>
'''Summary description for rptTransmittal.
'''</summary>
Partial Class rptTransmittal
    Inherits GrapeCity.ActiveReports.SectionReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
	Private components As System.ComponentModel.IContainer
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptTransmittal))
    Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
    Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
    Me.RichTextBox1 = New GrapeCity.ActiveReports.SectionReportModel.RichTextBox()
    Me.RichTextBox2 = New GrapeCity.ActiveReports.SectionReportModel.RichTextBox()
    Me.RichTextBox3 = New GrapeCity.ActiveReports.SectionReportModel.RichTextBox()
    Me.RichTextBox4 = New GrapeCity.ActiveReports.SectionReportModel.RichTextBox()
    Me.RichTextBox5 = New GrapeCity.ActiveReports.SectionReportModel.RichTextBox()
    Me.RichTextBox6 = New GrapeCity.ActiveReports.SectionReportModel.RichTextBox()
    Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.RichTextBox7 = New GrapeCity.ActiveReports.SectionReportModel.RichTextBox()
    Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.Line7 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.RichTextBox8 = New GrapeCity.ActiveReports.SectionReportModel.RichTextBox()
    Me.RichTextBox9 = New GrapeCity.ActiveReports.SectionReportModel.RichTextBox()
    Me.RichTextBox10 = New GrapeCity.ActiveReports.SectionReportModel.RichTextBox()
    Me.RichTextBox11 = New GrapeCity.ActiveReports.SectionReportModel.RichTextBox()
    Me.Line8 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.Line9 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.Line10 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.Line11 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.RichTextBox12 = New GrapeCity.ActiveReports.SectionReportModel.RichTextBox()
    Me.RichTextBox13 = New GrapeCity.ActiveReports.SectionReportModel.RichTextBox()
    Me.RichTextBox14 = New GrapeCity.ActiveReports.SectionReportModel.RichTextBox()
    Me.RichTextBox15 = New GrapeCity.ActiveReports.SectionReportModel.RichTextBox()
    Me.RichTextBox16 = New GrapeCity.ActiveReports.SectionReportModel.RichTextBox()
    Me.Line12 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.Line13 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.Line14 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.RichTextBox17 = New GrapeCity.ActiveReports.SectionReportModel.RichTextBox()
    Me.RichTextBox18 = New GrapeCity.ActiveReports.SectionReportModel.RichTextBox()
    Me.RichTextBox19 = New GrapeCity.ActiveReports.SectionReportModel.RichTextBox()
    Me.RichTextBox20 = New GrapeCity.ActiveReports.SectionReportModel.RichTextBox()
    Me.RichTextBox21 = New GrapeCity.ActiveReports.SectionReportModel.RichTextBox()
    Me.Line15 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.Line17 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.RichTextBox22 = New GrapeCity.ActiveReports.SectionReportModel.RichTextBox()
    Me.RichTextBox23 = New GrapeCity.ActiveReports.SectionReportModel.RichTextBox()
    Me.RichTextBox24 = New GrapeCity.ActiveReports.SectionReportModel.RichTextBox()
    Me.Line16 = New GrapeCity.ActiveReports.SectionReportModel.Line()
    Me.lblInstname = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.lblInstAddy = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.lblInstCyStZp = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.lblRID = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.lblAgcyCd = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.lblTID = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.lblLarCount = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.lblContactName = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.lblContactPhone = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.lblContactFax = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.lblContactEmail = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.lblParentName = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.lblParentAddy = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.lblParentCyStZp = New GrapeCity.ActiveReports.SectionReportModel.Label()
    Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
    Me.lblYear = New GrapeCity.ActiveReports.SectionReportModel.Label()
    CType(Me.lblInstname,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.lblInstAddy,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.lblInstCyStZp,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.lblRID,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.lblAgcyCd,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.lblTID,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.lblLarCount,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.lblContactName,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.lblContactPhone,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.lblContactFax,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.lblContactEmail,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.lblParentName,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.lblParentAddy,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.lblParentCyStZp,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.lblYear,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me,System.ComponentModel.ISupportInitialize).BeginInit
    '
    'PageHeader1
    '
    Me.PageHeader1.Height = 0.01041667!
    Me.PageHeader1.Name = "PageHeader1"
    '
    'Detail1
    '
    Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.RichTextBox1, Me.RichTextBox2, Me.RichTextBox3, Me.RichTextBox4, Me.RichTextBox5, Me.RichTextBox6, Me.Line1, Me.Line2, Me.Line3, Me.Line4, Me.RichTextBox7, Me.Line5, Me.Line6, Me.Line7, Me.RichTextBox8, Me.RichTextBox9, Me.RichTextBox10, Me.RichTextBox11, Me.Line8, Me.Line9, Me.Line10, Me.Line11, Me.RichTextBox12, Me.RichTextBox13, Me.RichTextBox14, Me.RichTextBox15, Me.RichTextBox16, Me.Line12, Me.Line13, Me.Line14, Me.RichTextBox17, Me.RichTextBox18, Me.RichTextBox19, Me.RichTextBox20, Me.RichTextBox21, Me.Line15, Me.Line17, Me.RichTextBox22, Me.RichTextBox23, Me.RichTextBox24, Me.Line16, Me.lblInstname, Me.lblInstAddy, Me.lblInstCyStZp, Me.lblRID, Me.lblAgcyCd, Me.lblTID, Me.lblLarCount, Me.lblContactName, Me.lblContactPhone, Me.lblContactFax, Me.lblContactEmail, Me.lblParentName, Me.lblParentAddy, Me.lblParentCyStZp, Me.lblYear})
    Me.Detail1.Height = 7.875!
    Me.Detail1.Name = "Detail1"
    '
    'RichTextBox1
    '
    Me.RichTextBox1.AutoReplaceFields = true
    Me.RichTextBox1.Font = New System.Drawing.Font("Times New Roman", 6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.RichTextBox1.Height = 0.9375!
    Me.RichTextBox1.Left = 3.9375!
    Me.RichTextBox1.Name = "RichTextBox1"
    Me.RichTextBox1.RTF = resources.GetString("RichTextBox1.RTF")
    Me.RichTextBox1.Top = 0!
    Me.RichTextBox1.Width = 2.375!
    '
    'RichTextBox2
    '
    Me.RichTextBox2.AutoReplaceFields = true
    Me.RichTextBox2.Font = New System.Drawing.Font("Arial", 10!)
    Me.RichTextBox2.Height = 1.125!
    Me.RichTextBox2.Left = 0!
    Me.RichTextBox2.Name = "RichTextBox2"
    Me.RichTextBox2.RTF = resources.GetString("RichTextBox2.RTF")
    Me.RichTextBox2.Top = 0.25!
    Me.RichTextBox2.Width = 6.3125!
    '
    'RichTextBox3
    '
    Me.RichTextBox3.AutoReplaceFields = true
    Me.RichTextBox3.Font = New System.Drawing.Font("Arial", 10!)
    Me.RichTextBox3.Height = 0.25!
    Me.RichTextBox3.Left = 0.125!
    Me.RichTextBox3.Name = "RichTextBox3"
    Me.RichTextBox3.RTF = resources.GetString("RichTextBox3.RTF")
    Me.RichTextBox3.Top = 1.5!
    Me.RichTextBox3.Width = 1.4375!
    '
    'RichTextBox4
    '
    Me.RichTextBox4.AutoReplaceFields = true
    Me.RichTextBox4.Font = New System.Drawing.Font("Arial", 10!)
    Me.RichTextBox4.Height = 0.375!
    Me.RichTextBox4.Left = 1.875!
    Me.RichTextBox4.Name = "RichTextBox4"
    Me.RichTextBox4.RTF = resources.GetString("RichTextBox4.RTF")
    Me.RichTextBox4.Top = 1.4375!
    Me.RichTextBox4.Width = 0.4375!
    '
    'RichTextBox5
    '
    Me.RichTextBox5.AutoReplaceFields = true
    Me.RichTextBox5.Font = New System.Drawing.Font("Arial", 10!)
    Me.RichTextBox5.Height = 0.1875!
    Me.RichTextBox5.Left = 2.625!
    Me.RichTextBox5.Name = "RichTextBox5"
    Me.RichTextBox5.RTF = resources.GetString("RichTextBox5.RTF")
    Me.RichTextBox5.Top = 1.5625!
    Me.RichTextBox5.Width = 1.6875!
    '
    'RichTextBox6
    '
    Me.RichTextBox6.AutoReplaceFields = true
    Me.RichTextBox6.Font = New System.Drawing.Font("Arial", 10!)
    Me.RichTextBox6.Height = 0.3125!
    Me.RichTextBox6.Left = 4.375!
    Me.RichTextBox6.Name = "RichTextBox6"
    Me.RichTextBox6.RTF = resources.GetString("RichTextBox6.RTF")
    Me.RichTextBox6.Top = 1.5!
    Me.RichTextBox6.Width = 1.8125!
    '
    'Line1
    '
    Me.Line1.Height = 0!
    Me.Line1.Left = 0.1041667!
    Me.Line1.LineWeight = 1.0!
    Me.Line1.Name = "Line1"
    Me.Line1.Top = 1.927084!
    Me.Line1.Width = 1.395833!
    Me.Line1.X1 = 0.1041667!
    Me.Line1.X2 = 1.5!
    Me.Line1.Y1 = 1.927084!
    Me.Line1.Y2 = 1.927084!
    '
    'Line2
    '
    Me.Line2.Height = 0!
    Me.Line2.Left = 1.770834!
    Me.Line2.LineWeight = 1.0!
    Me.Line2.Name = "Line2"
    Me.Line2.Top = 1.927084!
    Me.Line2.Width = 0.583333!
    Me.Line2.X1 = 1.770834!
    Me.Line2.X2 = 2.354167!
    Me.Line2.Y1 = 1.927084!
    Me.Line2.Y2 = 1.927084!
    '
    'Line3
    '
    Me.Line3.Height = 0!
    Me.Line3.Left = 2.625!
    Me.Line3.LineWeight = 1.0!
    Me.Line3.Name = "Line3"
    Me.Line3.Top = 1.927084!
    Me.Line3.Width = 1.645833!
    Me.Line3.X1 = 2.625!
    Me.Line3.X2 = 4.270833!
    Me.Line3.Y1 = 1.927084!
    Me.Line3.Y2 = 1.927084!
    '
    'Line4
    '
    Me.Line4.Height = 0!
    Me.Line4.Left = 4.395833!
    Me.Line4.LineWeight = 1.0!
    Me.Line4.Name = "Line4"
    Me.Line4.Top = 1.927084!
    Me.Line4.Width = 1.760417!
    Me.Line4.X1 = 4.395833!
    Me.Line4.X2 = 6.15625!
    Me.Line4.Y1 = 1.927084!
    Me.Line4.Y2 = 1.927084!
    '
    'RichTextBox7
    '
    Me.RichTextBox7.AutoReplaceFields = true
    Me.RichTextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.RichTextBox7.Height = 0.6769998!
    Me.RichTextBox7.Left = 0!
    Me.RichTextBox7.Name = "RichTextBox7"
    Me.RichTextBox7.RTF = resources.GetString("RichTextBox7.RTF")
    Me.RichTextBox7.Top = 2.125!
    Me.RichTextBox7.Width = 6.375!
    '
    'Line5
    '
    Me.Line5.Height = 0!
    Me.Line5.Left = 1.375001!
    Me.Line5.LineWeight = 1.0!
    Me.Line5.Name = "Line5"
    Me.Line5.Top = 3.031251!
    Me.Line5.Width = 2.968749!
    Me.Line5.X1 = 1.375001!
    Me.Line5.X2 = 4.34375!
    Me.Line5.Y1 = 3.031251!
    Me.Line5.Y2 = 3.031251!
    '
    'Line6
    '
    Me.Line6.Height = 0!
    Me.Line6.Left = 1.395834!
    Me.Line6.LineWeight = 1.0!
    Me.Line6.Name = "Line6"
    Me.Line6.Top = 3.458334!
    Me.Line6.Width = 2.968749!
    Me.Line6.X1 = 1.395834!
    Me.Line6.X2 = 4.364583!
    Me.Line6.Y1 = 3.458334!
    Me.Line6.Y2 = 3.458334!
    '
    'Line7
    '
    Me.Line7.Height = 0!
    Me.Line7.Left = 1.395834!
    Me.Line7.LineWeight = 1.0!
    Me.Line7.Name = "Line7"
    Me.Line7.Top = 3.84375!
    Me.Line7.Width = 2.968749!
    Me.Line7.X1 = 1.395834!
    Me.Line7.X2 = 4.364583!
    Me.Line7.Y1 = 3.84375!
    Me.Line7.Y2 = 3.84375!
    '
    'RichTextBox8
    '
    Me.RichTextBox8.AutoReplaceFields = true
    Me.RichTextBox8.Font = New System.Drawing.Font("Arial", 10!)
    Me.RichTextBox8.Height = 0.1875!
    Me.RichTextBox8.Left = 2.5!
    Me.RichTextBox8.Name = "RichTextBox8"
    Me.RichTextBox8.RTF = resources.GetString("RichTextBox8.RTF")
    Me.RichTextBox8.Top = 3!
    Me.RichTextBox8.Width = 1.1875!
    '
    'RichTextBox9
    '
    Me.RichTextBox9.AutoReplaceFields = true
    Me.RichTextBox9.Font = New System.Drawing.Font("Arial", 10!)
    Me.RichTextBox9.Height = 0.25!
    Me.RichTextBox9.Left = 2.6875!
    Me.RichTextBox9.Name = "RichTextBox9"
    Me.RichTextBox9.RTF = resources.GetString("RichTextBox9.RTF")
    Me.RichTextBox9.Top = 3.4375!
    Me.RichTextBox9.Width = 0.4375!
    '
    'RichTextBox10
    '
    Me.RichTextBox10.AutoReplaceFields = true
    Me.RichTextBox10.Font = New System.Drawing.Font("Arial", 10!)
    Me.RichTextBox10.Height = 0.1875!
    Me.RichTextBox10.Left = 2.5625!
    Me.RichTextBox10.Name = "RichTextBox10"
    Me.RichTextBox10.RTF = resources.GetString("RichTextBox10.RTF")
    Me.RichTextBox10.Top = 3.8125!
    Me.RichTextBox10.Width = 0.6875!
    '
    'RichTextBox11
    '
    Me.RichTextBox11.AutoReplaceFields = true
    Me.RichTextBox11.Font = New System.Drawing.Font("Arial", 10!)
    Me.RichTextBox11.Height = 0.375!
    Me.RichTextBox11.Left = 0.0625!
    Me.RichTextBox11.Name = "RichTextBox11"
    Me.RichTextBox11.RTF = resources.GetString("RichTextBox11.RTF")
    Me.RichTextBox11.Top = 4.125!
    Me.RichTextBox11.Width = 6.4375!
    '
    'Line8
    '
    Me.Line8.Height = 0!
    Me.Line8.Left = 0.0625!
    Me.Line8.LineWeight = 1.0!
    Me.Line8.Name = "Line8"
    Me.Line8.Top = 5.0625!
    Me.Line8.Width = 1.9375!
    Me.Line8.X1 = 0.0625!
    Me.Line8.X2 = 2!
    Me.Line8.Y1 = 5.0625!
    Me.Line8.Y2 = 5.0625!
    '
    'Line9
    '
    Me.Line9.Height = 0!
    Me.Line9.Left = 2.125!
    Me.Line9.LineWeight = 1.0!
    Me.Line9.Name = "Line9"
    Me.Line9.Top = 5.0625!
    Me.Line9.Width = 1.0625!
    Me.Line9.X1 = 2.125!
    Me.Line9.X2 = 3.1875!
    Me.Line9.Y1 = 5.0625!
    Me.Line9.Y2 = 5.0625!
    '
    'Line10
    '
    Me.Line10.Height = 0!
    Me.Line10.Left = 3.25!
    Me.Line10.LineWeight = 1.0!
    Me.Line10.Name = "Line10"
    Me.Line10.Top = 5.0625!
    Me.Line10.Width = 0.9375!
    Me.Line10.X1 = 3.25!
    Me.Line10.X2 = 4.1875!
    Me.Line10.Y1 = 5.0625!
    Me.Line10.Y2 = 5.0625!
    '
    'Line11
    '
    Me.Line11.Height = 0!
    Me.Line11.Left = 4.25!
    Me.Line11.LineWeight = 1.0!
    Me.Line11.Name = "Line11"
    Me.Line11.Top = 5.0625!
    Me.Line11.Width = 2.0625!
    Me.Line11.X1 = 4.25!
    Me.Line11.X2 = 6.3125!
    Me.Line11.Y1 = 5.0625!
    Me.Line11.Y2 = 5.0625!
    '
    'RichTextBox12
    '
    Me.RichTextBox12.AutoReplaceFields = true
    Me.RichTextBox12.Font = New System.Drawing.Font("Arial", 10!)
    Me.RichTextBox12.Height = 0.1875!
    Me.RichTextBox12.Left = 0.875!
    Me.RichTextBox12.Name = "RichTextBox12"
    Me.RichTextBox12.RTF = resources.GetString("RichTextBox12.RTF")
    Me.RichTextBox12.Top = 5.0625!
    Me.RichTextBox12.Width = 0.3125!
    '
    'RichTextBox13
    '
    Me.RichTextBox13.AutoReplaceFields = true
    Me.RichTextBox13.Font = New System.Drawing.Font("Arial", 10!)
    Me.RichTextBox13.Height = 0.1875!
    Me.RichTextBox13.Left = 2.1875!
    Me.RichTextBox13.Name = "RichTextBox13"
    Me.RichTextBox13.RTF = resources.GetString("RichTextBox13.RTF")
    Me.RichTextBox13.Top = 5.0625!
    Me.RichTextBox13.Width = 0.9375!
    '
    'RichTextBox14
    '
    Me.RichTextBox14.AutoReplaceFields = true
    Me.RichTextBox14.Font = New System.Drawing.Font("Arial", 10!)
    Me.RichTextBox14.Height = 0.1875!
    Me.RichTextBox14.Left = 3.375!
    Me.RichTextBox14.Name = "RichTextBox14"
    Me.RichTextBox14.RTF = resources.GetString("RichTextBox14.RTF")
    Me.RichTextBox14.Top = 5.0625!
    Me.RichTextBox14.Width = 0.6875!
    '
    'RichTextBox15
    '
    Me.RichTextBox15.AutoReplaceFields = true
    Me.RichTextBox15.Font = New System.Drawing.Font("Arial", 10!)
    Me.RichTextBox15.Height = 0.1875!
    Me.RichTextBox15.Left = 4.8125!
    Me.RichTextBox15.Name = "RichTextBox15"
    Me.RichTextBox15.RTF = resources.GetString("RichTextBox15.RTF")
    Me.RichTextBox15.Top = 5.0625!
    Me.RichTextBox15.Width = 0.8125!
    '
    'RichTextBox16
    '
    Me.RichTextBox16.AutoReplaceFields = true
    Me.RichTextBox16.Font = New System.Drawing.Font("Arial", 10!)
    Me.RichTextBox16.Height = 0.4375!
    Me.RichTextBox16.Left = 0!
    Me.RichTextBox16.Name = "RichTextBox16"
    Me.RichTextBox16.RTF = resources.GetString("RichTextBox16.RTF")
    Me.RichTextBox16.Top = 5.3125!
    Me.RichTextBox16.Width = 6.4375!
    '
    'Line12
    '
    Me.Line12.Height = 0!
    Me.Line12.Left = 1.489584!
    Me.Line12.LineWeight = 1.0!
    Me.Line12.Name = "Line12"
    Me.Line12.Top = 5.822917!
    Me.Line12.Width = 2.96875!
    Me.Line12.X1 = 1.489584!
    Me.Line12.X2 = 4.458334!
    Me.Line12.Y1 = 5.822917!
    Me.Line12.Y2 = 5.822917!
    '
    'Line13
    '
    Me.Line13.Height = 0!
    Me.Line13.Left = 1.479167!
    Me.Line13.LineWeight = 1.0!
    Me.Line13.Name = "Line13"
    Me.Line13.Top = 6.166666!
    Me.Line13.Width = 2.96875!
    Me.Line13.X1 = 1.479167!
    Me.Line13.X2 = 4.447917!
    Me.Line13.Y1 = 6.166666!
    Me.Line13.Y2 = 6.166666!
    '
    'Line14
    '
    Me.Line14.Height = 0!
    Me.Line14.Left = 1.489582!
    Me.Line14.LineWeight = 1.0!
    Me.Line14.Name = "Line14"
    Me.Line14.Top = 6.531249!
    Me.Line14.Width = 2.96875!
    Me.Line14.X1 = 1.489582!
    Me.Line14.X2 = 4.458332!
    Me.Line14.Y1 = 6.531249!
    Me.Line14.Y2 = 6.531249!
    '
    'RichTextBox17
    '
    Me.RichTextBox17.AutoReplaceFields = true
    Me.RichTextBox17.Font = New System.Drawing.Font("Arial", 10!)
    Me.RichTextBox17.Height = 0.1875!
    Me.RichTextBox17.Left = 2.8125!
    Me.RichTextBox17.Name = "RichTextBox17"
    Me.RichTextBox17.RTF = resources.GetString("RichTextBox17.RTF")
    Me.RichTextBox17.Top = 5.8125!
    Me.RichTextBox17.Width = 0.6875!
    '
    'RichTextBox18
    '
    Me.RichTextBox18.AutoReplaceFields = true
    Me.RichTextBox18.Font = New System.Drawing.Font("Arial", 10!)
    Me.RichTextBox18.Height = 0.25!
    Me.RichTextBox18.Left = 2.875!
    Me.RichTextBox18.Name = "RichTextBox18"
    Me.RichTextBox18.RTF = resources.GetString("RichTextBox18.RTF")
    Me.RichTextBox18.Top = 6.125!
    Me.RichTextBox18.Width = 0.4375!
    '
    'RichTextBox19
    '
    Me.RichTextBox19.AutoReplaceFields = true
    Me.RichTextBox19.Font = New System.Drawing.Font("Arial", 10!)
    Me.RichTextBox19.Height = 0.1875!
    Me.RichTextBox19.Left = 2.75!
    Me.RichTextBox19.Name = "RichTextBox19"
    Me.RichTextBox19.RTF = resources.GetString("RichTextBox19.RTF")
    Me.RichTextBox19.Top = 6.5!
    Me.RichTextBox19.Width = 0.6875!
    '
    'RichTextBox20
    '
    Me.RichTextBox20.AutoReplaceFields = true
    Me.RichTextBox20.Font = New System.Drawing.Font("Arial", 10!)
    Me.RichTextBox20.Height = 0.25!
    Me.RichTextBox20.Left = 0.0625!
    Me.RichTextBox20.Name = "RichTextBox20"
    Me.RichTextBox20.RTF = resources.GetString("RichTextBox20.RTF")
    Me.RichTextBox20.Top = 7!
    Me.RichTextBox20.Width = 5.8125!
    '
    'RichTextBox21
    '
    Me.RichTextBox21.AutoReplaceFields = true
    Me.RichTextBox21.Font = New System.Drawing.Font("Arial", 10!)
    Me.RichTextBox21.Height = 0.25!
    Me.RichTextBox21.Left = 0.0625!
    Me.RichTextBox21.Name = "RichTextBox21"
    Me.RichTextBox21.RTF = resources.GetString("RichTextBox21.RTF")
    Me.RichTextBox21.Top = 7.1875!
    Me.RichTextBox21.Width = 3.625!
    '
    'Line15
    '
    Me.Line15.Height = 0!
    Me.Line15.Left = 0.1979168!
    Me.Line15.LineWeight = 1.0!
    Me.Line15.Name = "Line15"
    Me.Line15.Top = 7.552081!
    Me.Line15.Width = 2.385417!
    Me.Line15.X1 = 0.1979168!
    Me.Line15.X2 = 2.583334!
    Me.Line15.Y1 = 7.552081!
    Me.Line15.Y2 = 7.552081!
    '
    'Line17
    '
    Me.Line17.Height = 0!
    Me.Line17.Left = 5.145833!
    Me.Line17.LineWeight = 1.0!
    Me.Line17.Name = "Line17"
    Me.Line17.Top = 7.552081!
    Me.Line17.Width = 0.927084!
    Me.Line17.X1 = 5.145833!
    Me.Line17.X2 = 6.072917!
    Me.Line17.Y1 = 7.552081!
    Me.Line17.Y2 = 7.552081!
    '
    'RichTextBox22
    '
    Me.RichTextBox22.AutoReplaceFields = true
    Me.RichTextBox22.Font = New System.Drawing.Font("Arial", 10!)
    Me.RichTextBox22.Height = 0.1875!
    Me.RichTextBox22.Left = 1!
    Me.RichTextBox22.Name = "RichTextBox22"
    Me.RichTextBox22.RTF = resources.GetString("RichTextBox22.RTF")
    Me.RichTextBox22.Top = 7.5625!
    Me.RichTextBox22.Width = 0.75!
    '
    'RichTextBox23
    '
    Me.RichTextBox23.AutoReplaceFields = true
    Me.RichTextBox23.Font = New System.Drawing.Font("Arial", 10!)
    Me.RichTextBox23.Height = 0.1875!
    Me.RichTextBox23.Left = 3.5625!
    Me.RichTextBox23.Name = "RichTextBox23"
    Me.RichTextBox23.RTF = resources.GetString("RichTextBox23.RTF")
    Me.RichTextBox23.Top = 7.5625!
    Me.RichTextBox23.Width = 0.6875!
    '
    'RichTextBox24
    '
    Me.RichTextBox24.AutoReplaceFields = true
    Me.RichTextBox24.Font = New System.Drawing.Font("Arial", 10!)
    Me.RichTextBox24.Height = 0.1875!
    Me.RichTextBox24.Left = 5.4375!
    Me.RichTextBox24.Name = "RichTextBox24"
    Me.RichTextBox24.RTF = resources.GetString("RichTextBox24.RTF")
    Me.RichTextBox24.Top = 7.5625!
    Me.RichTextBox24.Width = 0.3125!
    '
    'Line16
    '
    Me.Line16.Height = 0!
    Me.Line16.Left = 2.677084!
    Me.Line16.LineWeight = 1.0!
    Me.Line16.Name = "Line16"
    Me.Line16.Top = 7.552081!
    Me.Line16.Width = 2.385416!
    Me.Line16.X1 = 2.677084!
    Me.Line16.X2 = 5.0625!
    Me.Line16.Y1 = 7.552081!
    Me.Line16.Y2 = 7.552081!
    '
    'lblInstname
    '
    Me.lblInstname.Height = 0.1875!
    Me.lblInstname.HyperLink = Nothing
    Me.lblInstname.Left = 1.375!
    Me.lblInstname.Name = "lblInstname"
    Me.lblInstname.Style = "font-size: 8.25pt; font-weight: bold; ddo-char-set: 0"
    Me.lblInstname.Text = "lblInstName"
    Me.lblInstname.Top = 2.875!
    Me.lblInstname.Width = 3!
    '
    'lblInstAddy
    '
    Me.lblInstAddy.Height = 0.1875!
    Me.lblInstAddy.HyperLink = Nothing
    Me.lblInstAddy.Left = 1.375!
    Me.lblInstAddy.Name = "lblInstAddy"
    Me.lblInstAddy.Style = "font-size: 8.25pt; font-weight: bold; ddo-char-set: 0"
    Me.lblInstAddy.Text = "lblInstAddy"
    Me.lblInstAddy.Top = 3.3125!
    Me.lblInstAddy.Width = 3!
    '
    'lblInstCyStZp
    '
    Me.lblInstCyStZp.Height = 0.1875!
    Me.lblInstCyStZp.HyperLink = Nothing
    Me.lblInstCyStZp.Left = 1.375!
    Me.lblInstCyStZp.Name = "lblInstCyStZp"
    Me.lblInstCyStZp.Style = "font-size: 8.25pt; font-weight: bold; ddo-char-set: 0"
    Me.lblInstCyStZp.Text = "lblInstCyStZp"
    Me.lblInstCyStZp.Top = 3.6875!
    Me.lblInstCyStZp.Width = 3!
    '
    'lblRID
    '
    Me.lblRID.Height = 0.1875!
    Me.lblRID.HyperLink = Nothing
    Me.lblRID.Left = 0.125!
    Me.lblRID.Name = "lblRID"
    Me.lblRID.Style = "font-size: 8.25pt; font-weight: bold; text-align: center; ddo-char-set: 0"
    Me.lblRID.Text = "lblRID"
    Me.lblRID.Top = 1.75!
    Me.lblRID.Width = 1.4375!
    '
    'lblAgcyCd
    '
    Me.lblAgcyCd.Height = 0.1875!
    Me.lblAgcyCd.HyperLink = Nothing
    Me.lblAgcyCd.Left = 1.9375!
    Me.lblAgcyCd.Name = "lblAgcyCd"
    Me.lblAgcyCd.Style = "font-size: 8.25pt; font-weight: bold; text-align: center; ddo-char-set: 0"
    Me.lblAgcyCd.Text = "lblAgcyCd"
    Me.lblAgcyCd.Top = 1.75!
    Me.lblAgcyCd.Width = 0.25!
    '
    'lblTID
    '
    Me.lblTID.Height = 0.1875!
    Me.lblTID.HyperLink = Nothing
    Me.lblTID.Left = 2.625!
    Me.lblTID.Name = "lblTID"
    Me.lblTID.Style = "font-size: 8.25pt; font-weight: bold; text-align: center; ddo-char-set: 0"
    Me.lblTID.Text = "lblTID"
    Me.lblTID.Top = 1.75!
    Me.lblTID.Width = 1.6875!
    '
    'lblLarCount
    '
    Me.lblLarCount.Height = 0.1875!
    Me.lblLarCount.HyperLink = Nothing
    Me.lblLarCount.Left = 4.875!
    Me.lblLarCount.Name = "lblLarCount"
    Me.lblLarCount.Style = "font-size: 8.25pt; font-weight: bold; text-align: center; ddo-char-set: 0"
    Me.lblLarCount.Text = "lblLarCount"
    Me.lblLarCount.Top = 1.75!
    Me.lblLarCount.Width = 0.6875!
    '
    'lblContactName
    '
    Me.lblContactName.Height = 0.4375!
    Me.lblContactName.HyperLink = Nothing
    Me.lblContactName.Left = 0!
    Me.lblContactName.Name = "lblContactName"
    Me.lblContactName.Style = "font-size: 8.25pt; font-weight: bold; text-align: center; vertical-align: bottom;"& _ 
    " ddo-char-set: 0"
    Me.lblContactName.Text = "lblContactName"
    Me.lblContactName.Top = 4.625!
    Me.lblContactName.Width = 2.125!
    '
    'lblContactPhone
    '
    Me.lblContactPhone.Height = 0.4375!
    Me.lblContactPhone.HyperLink = Nothing
    Me.lblContactPhone.Left = 2.125!
    Me.lblContactPhone.Name = "lblContactPhone"
    Me.lblContactPhone.Style = "font-size: 8.25pt; font-weight: bold; text-align: center; vertical-align: bottom;"& _ 
    " ddo-char-set: 0"
    Me.lblContactPhone.Text = "lblContactPhone"
    Me.lblContactPhone.Top = 4.625!
    Me.lblContactPhone.Width = 1.0625!
    '
    'lblContactFax
    '
    Me.lblContactFax.Height = 0.4375!
    Me.lblContactFax.HyperLink = Nothing
    Me.lblContactFax.Left = 3.25!
    Me.lblContactFax.Name = "lblContactFax"
    Me.lblContactFax.Style = "font-size: 8.25pt; font-weight: bold; text-align: center; vertical-align: bottom;"& _ 
    " ddo-char-set: 0"
    Me.lblContactFax.Text = "lblContactFax"
    Me.lblContactFax.Top = 4.625!
    Me.lblContactFax.Width = 0.875!
    '
    'lblContactEmail
    '
    Me.lblContactEmail.Height = 0.6875!
    Me.lblContactEmail.HyperLink = Nothing
    Me.lblContactEmail.Left = 4.1875!
    Me.lblContactEmail.Name = "lblContactEmail"
    Me.lblContactEmail.Style = "font-size: 8.25pt; font-weight: bold; text-align: center; vertical-align: bottom;"& _ 
    " ddo-char-set: 0"
    Me.lblContactEmail.Text = "lblContactEmail"
    Me.lblContactEmail.Top = 4.375!
    Me.lblContactEmail.Width = 2.0625!
    '
    'lblParentName
    '
    Me.lblParentName.Height = 0.1875!
    Me.lblParentName.HyperLink = Nothing
    Me.lblParentName.Left = 1.5!
    Me.lblParentName.Name = "lblParentName"
    Me.lblParentName.Style = "font-size: 8.25pt; font-weight: bold; ddo-char-set: 0"
    Me.lblParentName.Text = "lblParentName"
    Me.lblParentName.Top = 5.6875!
    Me.lblParentName.Width = 3.0625!
    '
    'lblParentAddy
    '
    Me.lblParentAddy.Height = 0.1875!
    Me.lblParentAddy.HyperLink = Nothing
    Me.lblParentAddy.Left = 1.5!
    Me.lblParentAddy.Name = "lblParentAddy"
    Me.lblParentAddy.Style = "font-size: 8.25pt; font-weight: bold; ddo-char-set: 0"
    Me.lblParentAddy.Text = "lblParentAddy"
    Me.lblParentAddy.Top = 6!
    Me.lblParentAddy.Width = 3!
    '
    'lblParentCyStZp
    '
    Me.lblParentCyStZp.Height = 0.1875!
    Me.lblParentCyStZp.HyperLink = Nothing
    Me.lblParentCyStZp.Left = 1.5!
    Me.lblParentCyStZp.Name = "lblParentCyStZp"
    Me.lblParentCyStZp.Style = "font-size: 8.25pt; font-weight: bold; ddo-char-set: 0"
    Me.lblParentCyStZp.Text = "lblParentCyStZp"
    Me.lblParentCyStZp.Top = 6.375!
    Me.lblParentCyStZp.Width = 3!
    '
    'PageFooter1
    '
    Me.PageFooter1.Height = 0!
    Me.PageFooter1.Name = "PageFooter1"
    '
    'lblYear
    '
    Me.lblYear.Height = 0.1875!
    Me.lblYear.HyperLink = Nothing
    Me.lblYear.Left = 4.271!
    Me.lblYear.Name = "lblYear"
    Me.lblYear.Style = "font-size: 9pt; font-weight: normal; text-align: left; ddo-char-set: 0"
    Me.lblYear.Text = "[YEAR]"
    Me.lblYear.Top = 2.125!
    Me.lblYear.Width = 0.6560001!
    '
    'rptTransmittal
    '
    Me.MasterReport = false
    Me.PageSettings.PaperHeight = 11!
    Me.PageSettings.PaperWidth = 8.5!
    Me.Sections.Add(Me.PageHeader1)
    Me.Sections.Add(Me.Detail1)
    Me.Sections.Add(Me.PageFooter1)
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma"& _ 
            "l; font-size: 10pt; color: Black", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita"& _ 
            "lic", "Heading2", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
    CType(Me.lblInstname,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.lblInstAddy,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.lblInstCyStZp,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.lblRID,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.lblAgcyCd,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.lblTID,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.lblLarCount,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.lblContactName,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.lblContactPhone,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.lblContactFax,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.lblContactEmail,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.lblParentName,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.lblParentAddy,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.lblParentCyStZp,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.lblYear,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me,System.ComponentModel.ISupportInitialize).EndInit

  End Sub
  Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
  Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
  Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
  Friend WithEvents RichTextBox1 As GrapeCity.ActiveReports.SectionReportModel.RichTextBox
  Friend WithEvents RichTextBox2 As GrapeCity.ActiveReports.SectionReportModel.RichTextBox
  Friend WithEvents RichTextBox3 As GrapeCity.ActiveReports.SectionReportModel.RichTextBox
  Friend WithEvents RichTextBox4 As GrapeCity.ActiveReports.SectionReportModel.RichTextBox
  Friend WithEvents RichTextBox5 As GrapeCity.ActiveReports.SectionReportModel.RichTextBox
  Friend WithEvents RichTextBox6 As GrapeCity.ActiveReports.SectionReportModel.RichTextBox
  Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents RichTextBox7 As GrapeCity.ActiveReports.SectionReportModel.RichTextBox
  Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents Line7 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents RichTextBox8 As GrapeCity.ActiveReports.SectionReportModel.RichTextBox
  Friend WithEvents RichTextBox9 As GrapeCity.ActiveReports.SectionReportModel.RichTextBox
  Friend WithEvents RichTextBox10 As GrapeCity.ActiveReports.SectionReportModel.RichTextBox
  Friend WithEvents RichTextBox11 As GrapeCity.ActiveReports.SectionReportModel.RichTextBox
  Friend WithEvents Line8 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents Line9 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents Line10 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents Line11 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents RichTextBox12 As GrapeCity.ActiveReports.SectionReportModel.RichTextBox
  Friend WithEvents RichTextBox13 As GrapeCity.ActiveReports.SectionReportModel.RichTextBox
  Friend WithEvents RichTextBox14 As GrapeCity.ActiveReports.SectionReportModel.RichTextBox
  Friend WithEvents RichTextBox15 As GrapeCity.ActiveReports.SectionReportModel.RichTextBox
  Friend WithEvents RichTextBox16 As GrapeCity.ActiveReports.SectionReportModel.RichTextBox
  Friend WithEvents Line12 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents Line13 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents Line14 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents RichTextBox17 As GrapeCity.ActiveReports.SectionReportModel.RichTextBox
  Friend WithEvents RichTextBox18 As GrapeCity.ActiveReports.SectionReportModel.RichTextBox
  Friend WithEvents RichTextBox19 As GrapeCity.ActiveReports.SectionReportModel.RichTextBox
  Friend WithEvents RichTextBox20 As GrapeCity.ActiveReports.SectionReportModel.RichTextBox
  Friend WithEvents RichTextBox21 As GrapeCity.ActiveReports.SectionReportModel.RichTextBox
  Friend WithEvents Line15 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents Line17 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents RichTextBox22 As GrapeCity.ActiveReports.SectionReportModel.RichTextBox
  Friend WithEvents RichTextBox23 As GrapeCity.ActiveReports.SectionReportModel.RichTextBox
  Friend WithEvents RichTextBox24 As GrapeCity.ActiveReports.SectionReportModel.RichTextBox
  Friend WithEvents Line16 As GrapeCity.ActiveReports.SectionReportModel.Line
  Friend WithEvents lblInstname As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblInstAddy As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblInstCyStZp As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblRID As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblAgcyCd As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblTID As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblLarCount As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblContactName As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblContactPhone As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblContactFax As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblContactEmail As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblParentName As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblParentAddy As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblParentCyStZp As GrapeCity.ActiveReports.SectionReportModel.Label
  Friend WithEvents lblYear As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
