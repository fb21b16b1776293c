' Sets up a loan-entry child window when it opens and tidies the main window when it closes. The
' overridden base load makes the form an MDI child of frmMain, runs the base load, then hides the
' About and Printer Setup menu items. The Load handler does three things: it sets the
' record-navigation menu items from classDESApp.mode, binds each coded combo box to its own
' two-column Display/Id table, and, when classDESApp.blnBranch is set, shows the branch prefix and
' narrows the loan number box to sit beside it. On closing, the form hides the record number and
' sort labels it shares with frmMain.
Imports COMMON

Partial Public Class frmLoan
    Inherits COMMON.frmLTBase

    ''' <summary>
    ''' frmMain here is the form's default instance, so this child joins that specific main window.
    ''' The parent is assigned before the base load runs, so any base load code already sees this
    ''' form as an MDI child.
    ''' </summary>
    Protected Overrides Sub frmLTBase_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        'set the MDI parent here. it can't be set at the designer
        Me.MdiParent = frmMain

        ' The menu changes below come after the base load, so they are the last word on these
        ' items within this method.
        MyBase.frmLTBase_Load(sender, e)

        'hide the About and Printer Setup menu items
        Me.miAbout.Visible = False
        ' Each item is disabled as well as hidden, so it is inert and not just out of sight.
        Me.miAbout.Enabled = False
        Me.miPrinterSetup.Visible = False
        Me.miPrinterSetup.Enabled = False
        ' The separator goes with the hidden items, so the menu is not left with a stray divider.
        Me.ToolStripSeparator7.Visible = False

    End Sub

#Region "Form Closing"

    ''' <summary>
    ''' The four labels belong to frmMain, not this form, so they would stay on the main window
    ''' after this child closes unless hidden here.
    ''' </summary>
    Private Sub frmLoan_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' hide the record number and sortby indicator
        frmMain.lblRecNumber.Visible = False
        frmMain.lblRecNumLabel.Visible = False
        frmMain.lblSortBy.Visible = False
        frmMain.lblSortLabel.Visible = False

    End Sub

#End Region

#Region "Form Load"

    ''' <summary>
    ''' The menu items are set from the shared application mode, and each coded field gets its
    ''' lookup list. Every list is a fresh DataTable, so no two combo boxes share a list object.
    ''' </summary>
    Private Sub frmLoan_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Mode 0 turns off record navigation, delete, find and sort, while modes 1 and 2 turn them
        ' all on. Any other mode value matches no case and leaves the five items as they already
        ' were.
        Select Case classDESApp.mode
            Case 0
                Me.miNext.Enabled = False
                Me.miPrevious.Enabled = False
                Me.miDelete.Enabled = False
                Me.miFind.Enabled = False
                Me.miSort.Enabled = False

            Case 1, 2
                Me.miNext.Enabled = True
                Me.miPrevious.Enabled = True
                Me.miDelete.Enabled = True
                Me.miFind.Enabled = True
                Me.miSort.Enabled = True

        End Select

        ' The existing caption gets a prefix rather than a replacement, so a caption of "X"
        ' becomes "Loan X". Each run of this handler adds one more prefix.
        Me.miScreenHelp.Text = "Loan " & Me.miScreenHelp.Text

        '-- Loan Type
        Dim table As New DataTable
        ' Every list is built the same way: two string columns, a blank placeholder row at index
        ' 0, the coded rows after it, then RemoveAt(0). Here five rows are added and four remain,
        ' so the list starts at "1 - Conventional" with no blank choice. Because Id is a string
        ' column, the selected value is the text "1" to "4", not a number.
        With table
            .Columns.Add(New DataColumn("Display", GetType(String)))
            .Columns.Add(New DataColumn("Id", GetType(String)))
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows(0)(0) = " "
            .Rows(0)(1) = " "
            .Rows(1)(0) = "1 - Conventional"
            .Rows(1)(1) = "1"
            .Rows(2)(0) = "2 - FHA-insured"
            .Rows(2)(1) = "2"
            .Rows(3)(0) = "3 - VA-guaranteed"
            .Rows(3)(1) = "3"
            .Rows(4)(0) = "4 - FSA/RHS-guaranteed"
            .Rows(4)(1) = "4"
            ' Removing the placeholder shifts every row down one index. "1 - Conventional" moves
            ' from index 1 to 0, leaving indices 0 to 3.
            .Rows.RemoveAt(0)
        End With
        ' The display text is what the user sees, while the selected value is the Id string.
        cboLoanType.DataSource = table
        cboLoanType.DisplayMember = "Display"
        cboLoanType.ValueMember = "Id"

        '-- Property Type
        table = New DataTable
        ' A new table is assigned to the same variable. cboLoanType keeps its reference to the
        ' earlier table, so rebinding the variable does not disturb it.
        With table
            .Columns.Add(New DataColumn("Display", GetType(String)))
            .Columns.Add(New DataColumn("Id", GetType(String)))
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows(0)(0) = " "
            .Rows(0)(1) = " "
            .Rows(1)(0) = "1 - One-to-four Family"
            .Rows(1)(1) = "1"
            .Rows(2)(0) = "2 - Manufactured Housing"
            .Rows(2)(1) = "2"
            .Rows(3)(0) = "3 - Multifamily Dwelling"
            .Rows(3)(1) = "3"
            ' Four rows are added and one removed, leaving three property types with Ids "1" to
            ' "3".
            .Rows.RemoveAt(0)
        End With
        cboPropertyType.DataSource = table
        cboPropertyType.DisplayMember = "Display"
        cboPropertyType.ValueMember = "Id"

        '-- Loan Purpose
        table = New DataTable
        ' Same pattern with three purpose codes remaining after the blank row is dropped.
        With table
            .Columns.Add(New DataColumn("Display", GetType(String)))
            .Columns.Add(New DataColumn("Id", GetType(String)))
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows(0)(0) = " "
            .Rows(0)(1) = " "
            .Rows(1)(0) = "1 - Home purchase"
            .Rows(1)(1) = "1"
            .Rows(2)(0) = "2 - Home improvement"
            .Rows(2)(1) = "2"
            .Rows(3)(0) = "3 - Refinancing"
            .Rows(3)(1) = "3"
            .Rows.RemoveAt(0)
        End With
        cboPurpose.DataSource = table
        cboPurpose.DisplayMember = "Display"
        cboPurpose.ValueMember = "Id"

        '-- Owner Occupied
        table = New DataTable
        ' Same pattern, giving three occupancy codes, Ids "1" to "3".
        With table
            .Columns.Add(New DataColumn("Display", GetType(String)))
            .Columns.Add(New DataColumn("Id", GetType(String)))
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows(0)(0) = " "
            .Rows(0)(1) = " "
            .Rows(1)(0) = "1 - Owner-occupied as principal dwelling"
            .Rows(1)(1) = "1"
            .Rows(2)(0) = "2 - Not owner-occupied"
            .Rows(2)(1) = "2"
            .Rows(3)(0) = "3 - Not applicable"
            .Rows(3)(1) = "3"
            .Rows.RemoveAt(0)
        End With
        cboOccupancy.DataSource = table
        cboOccupancy.DisplayMember = "Display"
        cboOccupancy.ValueMember = "Id"

        '-- Action Type
        table = New DataTable
        ' Nine rows are added, so removing the placeholder leaves eight action codes, Ids "1"
        ' through "8".
        With table
            .Columns.Add(New DataColumn("Display", GetType(String)))
            .Columns.Add(New DataColumn("Id", GetType(String)))
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows(0)(0) = " "
            .Rows(0)(1) = " "
            .Rows(1)(0) = "1 - Loan originated"
            .Rows(1)(1) = "1"
            .Rows(2)(0) = "2 - App approved but not accepted"
            .Rows(2)(1) = "2"
            .Rows(3)(0) = "3 - App denied by your institution"
            .Rows(3)(1) = "3"
            .Rows(4)(0) = "4 - App withdrawn by applicant"
            .Rows(4)(1) = "4"
            .Rows(5)(0) = "5 - File closed for incompleteness"
            .Rows(5)(1) = "5"
            .Rows(6)(0) = "6 - Loan purchased by your institution"
            .Rows(6)(1) = "6"
            .Rows(7)(0) = "7 - Preapproval denied"
            .Rows(7)(1) = "7"
            .Rows(8)(0) = "8 - Preapproval approved but not accepted"
            .Rows(8)(1) = "8"
            .Rows.RemoveAt(0)
        End With
        cboActionType.DataSource = table
        cboActionType.DisplayMember = "Display"
        cboActionType.ValueMember = "Id"

        '-- Preapproval
        table = New DataTable
        ' Same pattern, giving three preapproval codes after the blank is removed.
        With table
            .Columns.Add(New DataColumn("Display", GetType(String)))
            .Columns.Add(New DataColumn("Id", GetType(String)))
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows(0)(0) = " "
            .Rows(0)(1) = " "
            .Rows(1)(0) = "1 - Preapproval requested"
            .Rows(1)(1) = "1"
            .Rows(2)(0) = "2 - Preapproval not requested"
            .Rows(2)(1) = "2"
            .Rows(3)(0) = "3 - Not applicable"
            .Rows(3)(1) = "3"
            .Rows.RemoveAt(0)
        End With
        cboPreapproval.DataSource = table
        cboPreapproval.DisplayMember = "Display"
        cboPreapproval.ValueMember = "Id"

        '-- Denial Reason
        table = New DataTable
        ' Ten rows are added and nine denial reasons remain, Ids "1" through "9". The same list
        ' then feeds three combo boxes.
        With table
            .Columns.Add(New DataColumn("Display", GetType(String)))
            .Columns.Add(New DataColumn("Id", GetType(String)))
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows(0)(0) = " "
            .Rows(0)(1) = " "
            .Rows(1)(0) = "1 - Debt to income ratio"
            .Rows(1)(1) = "1"
            .Rows(2)(0) = "2 - Employment history"
            .Rows(2)(1) = "2"
            .Rows(3)(0) = "3 - Credit history"
            .Rows(3)(1) = "3"
            .Rows(4)(0) = "4 - Collateral"
            .Rows(4)(1) = "4"
            .Rows(5)(0) = "5 - Insufficient cash"
            .Rows(5)(1) = "5"
            .Rows(6)(0) = "6 - Unverifiable information"
            .Rows(6)(1) = "6"
            .Rows(7)(0) = "7 - Credit application incomplete"
            .Rows(7)(1) = "7"
            .Rows(8)(0) = "8 - Mortgage insurance denied"
            .Rows(8)(1) = "8"
            .Rows(9)(0) = "9 - Other"
            .Rows(9)(1) = "9"
            .Rows.RemoveAt(0)
            ' Copy duplicates both the columns and the rows, giving each denial reason box its own
            ' table. Sharing one table in the same binding context would tie the boxes to one
            ' current position, so choosing a reason in one would change the others.
            Dim table2 As DataTable = table.Copy
            Dim table3 As DataTable = table.Copy
            ' This binding happens inside the With block, after RemoveAt, so all three boxes see
            ' the same nine rows.
            cboDenialReason1.DataSource = table
            cboDenialReason1.DisplayMember = "Display"
            cboDenialReason1.ValueMember = "Id"
            cboDenialReason2.DataSource = table2
            cboDenialReason2.DisplayMember = "Display"
            cboDenialReason2.ValueMember = "Id"
            cboDenialReason3.DataSource = table3
            cboDenialReason3.DisplayMember = "Display"
            cboDenialReason3.ValueMember = "Id"
        End With

        '-- Hoepa Status
        table = New DataTable
        ' Only three rows are added here, so two HOEPA codes remain after the placeholder is
        ' removed.
        With table
            .Columns.Add(New DataColumn("Display", GetType(String)))
            .Columns.Add(New DataColumn("Id", GetType(String)))
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows(0)(0) = " "
            .Rows(0)(1) = " "
            .Rows(1)(0) = "1 - HOEPA"
            .Rows(1)(1) = "1"
            .Rows(2)(0) = "2 - Not HOEPA"
            .Rows(2)(1) = "2"
            .Rows.RemoveAt(0)
        End With
        cboHoepa.DataSource = table
        cboHoepa.DisplayMember = "Display"
        cboHoepa.ValueMember = "Id"

        '-- Lien
        table = New DataTable
        ' Five rows are added, leaving four lien codes, Ids "1" to "4".
        With table
            .Columns.Add(New DataColumn("Display", GetType(String)))
            .Columns.Add(New DataColumn("Id", GetType(String)))
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows(0)(0) = " "
            .Rows(0)(1) = " "
            .Rows(1)(0) = "1 - First Lien"
            .Rows(1)(1) = "1"
            .Rows(2)(0) = "2 - Subordinate Lien"
            .Rows(2)(1) = "2"
            .Rows(3)(0) = "3 - No Lien"
            .Rows(3)(1) = "3"
            .Rows(4)(0) = "4 - Not applicable"
            .Rows(4)(1) = "4"
            .Rows.RemoveAt(0)
        End With
        cboLien.DataSource = table
        cboLien.DisplayMember = "Display"
        cboLien.ValueMember = "Id"

        '-- Purchaser Type
        Dim tblPurchaser As New DataTable
        ' Unlike the other lists, code "0" is a real choice here. After the blank row is removed,
        ' ten entries remain, Ids "0" through "9", and "0" sits at index 0.
        With tblPurchaser
            .Columns.Add(New DataColumn("Display", GetType(String)))
            .Columns.Add(New DataColumn("Id", GetType(String)))
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows(0)(0) = " "
            .Rows(0)(1) = " "
            .Rows(1)(0) = "0 - Loan was not sold or originated in calendar year"
            .Rows(1)(1) = "0"
            .Rows(2)(0) = "1 - Fannie Mae (FNMA)"
            .Rows(2)(1) = "1"
            .Rows(3)(0) = "2 - Ginnie Mae (GNMA)"
            .Rows(3)(1) = "2"
            .Rows(4)(0) = "3 - Freddie Mac (FHLMC)"
            .Rows(4)(1) = "3"
            .Rows(5)(0) = "4 - Farmer Mac (FAMC)"
            .Rows(5)(1) = "4"
            .Rows(6)(0) = "5 - Private securitization"
            .Rows(6)(1) = "5"
            .Rows(7)(0) = "6 - Commercial Bank, Savings Bank, or Savings Association"
            .Rows(7)(1) = "6"
            .Rows(8)(0) = "7 - Life Ins. Co., Credit Union, Mort. Bank, or Finance Co."
            .Rows(8)(1) = "7"
            .Rows(9)(0) = "8 - Affiliate Institution"
            .Rows(9)(1) = "8"
            .Rows(10)(0) = "9 - Other Type of Purchaser"
            .Rows(10)(1) = "9"
            .Rows.RemoveAt(0)
        End With
        cboPurchaserType.DataSource = tblPurchaser
        cboPurchaserType.DisplayMember = "Display"
        cboPurchaserType.ValueMember = "Id"

        '-- App Sex
        Dim tblSex As New DataTable
        ' Four applicant codes, Ids "1" to "4", remain after removal.
        With tblSex
            .Columns.Add(New DataColumn("Display", GetType(String)))
            .Columns.Add(New DataColumn("Id", GetType(String)))
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows(0)(0) = " "
            .Rows(0)(1) = " "
            .Rows(1)(0) = "1 - Male"
            .Rows(1)(1) = "1"
            .Rows(2)(0) = "2 - Female"
            .Rows(2)(1) = "2"
            .Rows(3)(0) = "3 - Not provided"
            .Rows(3)(1) = "3"
            .Rows(4)(0) = "4 - Not applicable"
            .Rows(4)(1) = "4"
            .Rows.RemoveAt(0)
        End With
        cboAppSex.DataSource = tblSex
        cboAppSex.DisplayMember = "Display"
        cboAppSex.ValueMember = "Id"

        '-- CoApp Sex
        Dim tblSex2 As New DataTable
        ' The co-applicant list is built separately rather than copied from tblSex because it has
        ' an extra fifth code. Six rows are added and five remain.
        With tblSex2
            .Columns.Add(New DataColumn("Display", GetType(String)))
            .Columns.Add(New DataColumn("Id", GetType(String)))
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows(0)(0) = " "
            .Rows(0)(1) = " "
            .Rows(1)(0) = "1 - Male"
            .Rows(1)(1) = "1"
            .Rows(2)(0) = "2 - Female"
            .Rows(2)(1) = "2"
            .Rows(3)(0) = "3 - Not provided"
            .Rows(3)(1) = "3"
            .Rows(4)(0) = "4 - Not applicable"
            .Rows(4)(1) = "4"
            .Rows(5)(0) = "5 - No co-applicant"
            .Rows(5)(1) = "5"
            .Rows.RemoveAt(0)
        End With
        cboCoAppSex.DataSource = tblSex2
        cboCoAppSex.DisplayMember = "Display"
        cboCoAppSex.ValueMember = "Id"

        '-- App Ethnicity
        Dim tblEthnicity As New DataTable
        ' Same pattern as the applicant sex list, with four ethnicity codes, Ids "1" to "4".
        With tblEthnicity
            .Columns.Add(New DataColumn("Display", GetType(String)))
            .Columns.Add(New DataColumn("Id", GetType(String)))
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows(0)(0) = " "
            .Rows(0)(1) = " "
            .Rows(1)(0) = "1 - Hispanic or Latino"
            .Rows(1)(1) = "1"
            .Rows(2)(0) = "2 - Not Hispanic or Latino"
            .Rows(2)(1) = "2"
            .Rows(3)(0) = "3 - Not provided"
            .Rows(3)(1) = "3"
            .Rows(4)(0) = "4 - Not applicable"
            .Rows(4)(1) = "4"
            .Rows.RemoveAt(0)
        End With
        cboAppEth.DataSource = tblEthnicity
        cboAppEth.DisplayMember = "Display"
        cboAppEth.ValueMember = "Id"

        '-- CoApp Ethnicity
        Dim tblEthnicity2 As New DataTable
        ' Built separately for its extra fifth co-applicant code. Five codes remain, Ids "1" to
        ' "5".
        With tblEthnicity2
            .Columns.Add(New DataColumn("Display", GetType(String)))
            .Columns.Add(New DataColumn("Id", GetType(String)))
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows(0)(0) = " "
            .Rows(0)(1) = " "
            .Rows(1)(0) = "1 - Hispanic or Latino"
            .Rows(1)(1) = "1"
            .Rows(2)(0) = "2 - Not Hispanic or Latino"
            .Rows(2)(1) = "2"
            .Rows(3)(0) = "3 - Not provided"
            .Rows(3)(1) = "3"
            .Rows(4)(0) = "4 - Not applicable"
            .Rows(4)(1) = "4"
            .Rows(5)(0) = "5 - No co-applicant"
            .Rows(5)(1) = "5"
            .Rows.RemoveAt(0)
        End With
        cboCoAppEth.DataSource = tblEthnicity2
        cboCoAppEth.DisplayMember = "Display"
        cboCoAppEth.ValueMember = "Id"

        '-- App Race
        Dim tblRace As New DataTable
        ' The first race box gets seven codes, including the two non-race answers 6 and 7. The
        ' later race boxes use a shorter list.
        With tblRace
            .Columns.Add(New DataColumn("Display", GetType(String)))
            .Columns.Add(New DataColumn("Id", GetType(String)))
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows(0)(0) = " "
            .Rows(0)(1) = " "
            .Rows(1)(0) = "1 - American Indian or Alaska Native"
            .Rows(1)(1) = "1"
            .Rows(2)(0) = "2 - Asian"
            .Rows(2)(1) = "2"
            .Rows(3)(0) = "3 - Black or African American"
            .Rows(3)(1) = "3"
            .Rows(4)(0) = "4 - Native Hawaiian or Other Pacific Islander"
            .Rows(4)(1) = "4"
            .Rows(5)(0) = "5 - White"
            .Rows(5)(1) = "5"
            .Rows(6)(0) = "6 - Not provided by applicant in mail, internet, or phone app"
            .Rows(6)(1) = "6"
            .Rows(7)(0) = "7 - Not applicable"
            .Rows(7)(1) = "7"
            .Rows.RemoveAt(0)
        End With
        cboAppRace1.DataSource = tblRace
        cboAppRace1.DisplayMember = "Display"
        cboAppRace1.ValueMember = "Id"

        '-- App Race 2-5
        Dim tblRace2 As New DataTable
        ' Race boxes 2 to 5 offer only codes "1" to "5". Six rows are added and five remain, with
        ' no "not provided" or "not applicable" choices.
        With tblRace2
            .Columns.Add(New DataColumn("Display", GetType(String)))
            .Columns.Add(New DataColumn("Id", GetType(String)))
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows(0)(0) = " "
            .Rows(0)(1) = " "
            .Rows(1)(0) = "1 - American Indian or Alaska Native"
            .Rows(1)(1) = "1"
            .Rows(2)(0) = "2 - Asian"
            .Rows(2)(1) = "2"
            .Rows(3)(0) = "3 - Black or African American"
            .Rows(3)(1) = "3"
            .Rows(4)(0) = "4 - Native Hawaiian or Other Pacific Islander"
            .Rows(4)(1) = "4"
            .Rows(5)(0) = "5 - White"
            .Rows(5)(1) = "5"
            .Rows.RemoveAt(0)
        End With
        ' Three copies are made so that each of the four boxes has an independent table and its
        ' own current position.
        Dim tblRace3 As DataTable = tblRace2.Copy
        Dim tblRace4 As DataTable = tblRace2.Copy
        Dim tblRace5 As DataTable = tblRace2.Copy
        ' The original table goes to box 2 and the copies to boxes 3 to 5. Each copy is taken
        ' after RemoveAt, so none contains the blank row.
        cboAppRace2.DataSource = tblRace2
        cboAppRace2.DisplayMember = "Display"
        cboAppRace2.ValueMember = "Id"
        cboAppRace3.DataSource = tblRace3
        cboAppRace3.DisplayMember = "Display"
        cboAppRace3.ValueMember = "Id"
        cboAppRace4.DataSource = tblRace4
        cboAppRace4.DisplayMember = "Display"
        cboAppRace4.ValueMember = "Id"
        cboAppRace5.DataSource = tblRace5
        cboAppRace5.DisplayMember = "Display"
        cboAppRace5.ValueMember = "Id"


        '-- CoApp Race
        Dim tblRace6 As New DataTable
        ' The co-applicant first race list adds code "8" to the applicant list. Nine rows are
        ' added and eight codes remain.
        With tblRace6
            .Columns.Add(New DataColumn("Display", GetType(String)))
            .Columns.Add(New DataColumn("Id", GetType(String)))
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows(0)(0) = " "
            .Rows(0)(1) = " "
            .Rows(1)(0) = "1 - American Indian or Alaska Native"
            .Rows(1)(1) = "1"
            .Rows(2)(0) = "2 - Asian"
            .Rows(2)(1) = "2"
            .Rows(3)(0) = "3 - Black or African American"
            .Rows(3)(1) = "3"
            .Rows(4)(0) = "4 - Native Hawaiian or Other Pacific Islander"
            .Rows(4)(1) = "4"
            .Rows(5)(0) = "5 - White"
            .Rows(5)(1) = "5"
            .Rows(6)(0) = "6 - Not provided by applicant in mail, internet, or phone app"
            .Rows(6)(1) = "6"
            .Rows(7)(0) = "7 - Not applicable"
            .Rows(7)(1) = "7"
            .Rows(8)(0) = "8 - No co-applicant"
            .Rows(8)(1) = "8"
            .Rows.RemoveAt(0)
        End With
        cboCoAppRace1.DataSource = tblRace6
        cboCoAppRace1.DisplayMember = "Display"
        cboCoAppRace1.ValueMember = "Id"


        '-- CoApp Race 2-5
        Dim tblRace7 As New DataTable
        ' Same five-code list as the applicant's race 2 to 5 boxes, built as its own table.
        With tblRace7
            .Columns.Add(New DataColumn("Display", GetType(String)))
            .Columns.Add(New DataColumn("Id", GetType(String)))
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows.Add(.NewRow)
            .Rows(0)(0) = " "
            .Rows(0)(1) = " "
            .Rows(1)(0) = "1 - American Indian or Alaska Native"
            .Rows(1)(1) = "1"
            .Rows(2)(0) = "2 - Asian"
            .Rows(2)(1) = "2"
            .Rows(3)(0) = "3 - Black or African American"
            .Rows(3)(1) = "3"
            .Rows(4)(0) = "4 - Native Hawaiian or Other Pacific Islander"
            .Rows(4)(1) = "4"
            .Rows(5)(0) = "5 - White"
            .Rows(5)(1) = "5"
            .Rows.RemoveAt(0)
        End With
        ' One copy is made per extra box, for the same independent-selection reason as the
        ' applicant race copies.
        Dim tblRace8 As DataTable = tblRace7.Copy
        Dim tblRace9 As DataTable = tblRace7.Copy
        Dim tblRace10 As DataTable = tblRace7.Copy
        cboCoAppRace2.DataSource = tblRace7
        cboCoAppRace2.DisplayMember = "Display"
        cboCoAppRace2.ValueMember = "Id"
        cboCoAppRace3.DataSource = tblRace8
        cboCoAppRace3.DisplayMember = "Display"
        cboCoAppRace3.ValueMember = "Id"
        cboCoAppRace4.DataSource = tblRace9
        cboCoAppRace4.DisplayMember = "Display"
        cboCoAppRace4.ValueMember = "Id"
        cboCoAppRace5.DataSource = tblRace10
        cboCoAppRace5.DisplayMember = "Display"
        cboCoAppRace5.ValueMember = "Id"


        ' Branch specific code
        If classDESApp.blnBranch Then
            ' This block runs only when the shared branch flag is set. Otherwise the prefix box
            ' keeps its default visibility and the loan number box keeps its default size and
            ' position.
            txtBranchPrefix.Visible = True
            ' The prefix box takes the form's background color so it blends into the form rather
            ' than looking like an entry field.
            txtBranchPrefix.BackColor = Me.BackColor
            txtBranchPrefix.Text = classDESApp.strBranchPrefix

            ' This variable holds the loan number box's original right edge, so that edge can stay
            ' fixed while the left edge moves.
            Dim rightLoanNumber As Integer

            ' The loan number length limit changes only in branch mode. Outside branch mode the
            ' limit set elsewhere stands.
            txtLoanNumber.MaxLength = 21

            ' The right edge must be read before Left changes, because moving Left slides the
            ' whole box and would shift Right along with it.
            rightLoanNumber = txtLoanNumber.Right

            ' The loan number box starts two pixels past the prefix box's right edge.
            txtLoanNumber.Left = txtBranchPrefix.Right + 2

            ' The width is the saved right edge minus the new left edge, so the box shrinks
            ' without moving its right side. For example, with Left 100 and Width 200 the right
            ' edge is 300. If the prefix ends at 150, Left becomes 152 and Width becomes 148, so
            ' the right edge is still 300.
            txtLoanNumber.Width = rightLoanNumber - txtLoanNumber.Left
        End If

    End Sub

#End Region


End Class
