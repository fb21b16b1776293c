Imports COMMON

''' <summary>
''' The transmittal sheet entry screen: the respondent, the institution, its parent and the
''' contact person. In add mode (from the front page, or ModeAddSubmission from the submission
''' manager) Save creates and opens a new submission; in update mode it saves the sheet of the open
''' one. Its callers have closed their own window unless in update mode, so Close goes back there.
''' </summary>
Public Class frmTransmittal

    ''' <summary>The mode the screen was opened in; the front page may change classDESApp.mode meanwhile.</summary>
    Private tsMode As classDESApp.UserMode

    ''' <summary>
    ''' The MDI parent is set before the window is made: Mono makes it before Load, too early for
    ''' a Load that sets the parent (the screen would not show).
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.MdiParent = frmMain
    End Sub

    Protected Overrides Sub frmLTBase_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        MyBase.frmLTBase_Load(sender, e)

        ' the record and loan items of the base don't apply to the one transmittal sheet
        For Each item As ToolStripItem In New ToolStripItem() {miPrint, miPrinterSetup, ToolStripSeparator1, miEditMenu, _
                miDelete, ToolStripSeparator2, miPrevious, miNext, ToolStripSeparator3, miFind, miSort, ToolStripSeparator7, miAbout, _
                tbsiUndo, tbsiDelete, ToolStripSeparator4, tbsiPrev, tbsiNext, ToolStripSeparator5, tbsiFind, tbsiSort, tbsiEdit, _
                tbsiPrint, lblStatus, lblStatusCaption}
            item.Visible = False
        Next

        tsMode = classDESApp.mode
        If tsMode = classDESApp.UserMode.Update Then
            ' the respondent ID, agency and year name the submission's database, so they stay
            Dim ts As classTransmittal = classDESApp.submission.Transmittal
            txtRID.Text = ts.RID
            cboAgency.SelectedIndex = cboAgency.FindString(ts.agencyCode & " ")
            txtYear.Text = ts.year
            txtTaxID.Text = ts.taxID
            txtInstName.Text = ts.institutionName
            txtInstAddress.Text = ts.streetAddress
            txtInstCity.Text = ts.city
            txtInstState.Text = ts.state
            txtInstZip.Text = ts.zipCode
            txtParentName.Text = ts.parentName
            txtParentAddress.Text = ts.parentAddress
            txtParentCity.Text = ts.parentCity
            txtParentState.Text = ts.parentState
            txtParentZip.Text = ts.parentZip
            txtContactName.Text = ts.contactName
            txtContactPhone.Text = ts.contactPhone
            txtContactFax.Text = ts.contactFax
            txtContactEmail.Text = ts.contactEmail
            txtRID.Enabled = False
            cboAgency.Enabled = False
            txtYear.Enabled = False
        Else
            lblMode.Text = "Add"
        End If
        ' filling the fields counts as no change
        FormChanged = False

    End Sub

    ''' <summary>A field the user changes marks the sheet changed, so that Close asks about saving it.</summary>
    Private Sub Field_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles txtRID.TextChanged, cboAgency.SelectedIndexChanged, _
            txtYear.TextChanged, txtTaxID.TextChanged, txtInstName.TextChanged, txtInstAddress.TextChanged, txtInstCity.TextChanged, _
            txtInstState.TextChanged, txtInstZip.TextChanged, txtParentName.TextChanged, txtParentAddress.TextChanged, _
            txtParentCity.TextChanged, txtParentState.TextChanged, txtParentZip.TextChanged, txtContactName.TextChanged, _
            txtContactPhone.TextChanged, txtContactFax.TextChanged, txtContactEmail.TextChanged
        FormChanged = True
    End Sub

    ''' <summary>
    ''' A sheet must be complete (the parent institution only when there is one), the respondent
    ''' ID 10 characters, an agency chosen and the year one the program is for. Otherwise a message
    ''' says what to mend and False is returned.
    ''' </summary>
    Private Function CheckSheet() As Boolean
        For Each box As TextBox In New TextBox() {txtRID, txtYear, txtTaxID, txtInstName, txtInstAddress, txtInstCity, txtInstState, _
                txtInstZip, txtContactName, txtContactPhone, txtContactFax, txtContactEmail}
            If box.Text.Trim = "" Then
                Return Refuse("The transmittal sheet must be completed in its entirety.", box)
            End If
        Next
        If txtRID.Text.Trim.Length <> 10 Then
            Return Refuse("The Respondent ID must be 10 characters.", txtRID)
        End If
        If cboAgency.SelectedIndex < 0 Then
            Return Refuse("Please select an Agency Code.", cboAgency)
        End If
        If Not txtYear.Text Like "####" OrElse txtYear.Text < Strings.Left(classDESApp.validYears, 4) _
                OrElse txtYear.Text > Strings.Right(classDESApp.validYears, 4) Then
            Return Refuse("The Activity Year must be " & classDESApp.validYears & ".", txtYear)
        End If
        Return True
    End Function

    Private Function Refuse(ByVal msg As String, ByVal field As Control) As Boolean
        MessageBox.Show(msg, "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        field.Focus()
        Return False
    End Function

    ''' <summary>Copies the fields of the screen into the sheet ts, which then needs an edit check.</summary>
    Private Sub FillSheet(ByVal ts As classTransmittal)
        ts.RID = txtRID.Text.Trim
        ts.agencyCode = Strings.Left(CStr(cboAgency.SelectedItem), 1)
        ts.year = txtYear.Text
        ts.taxID = txtTaxID.Text.Trim
        ts.institutionName = txtInstName.Text.Trim
        ts.streetAddress = txtInstAddress.Text.Trim
        ts.city = txtInstCity.Text.Trim
        ts.state = txtInstState.Text.Trim
        ts.zipCode = txtInstZip.Text.Trim
        ts.parentName = txtParentName.Text.Trim
        ts.parentAddress = txtParentAddress.Text.Trim
        ts.parentCity = txtParentCity.Text.Trim
        ts.parentState = txtParentState.Text.Trim
        ts.parentZip = txtParentZip.Text.Trim
        ts.contactName = txtContactName.Text.Trim
        ts.contactPhone = txtContactPhone.Text.Trim
        ts.contactFax = txtContactFax.Text.Trim
        ts.contactEmail = txtContactEmail.Text.Trim
        ts.status = CStr(CInt(Utilities.rowStatus.Incomplete))
    End Sub

    ''' <summary>
    ''' Update mode saves the sheet of the open submission. Add mode refuses a submission that
    ''' exists, creates the new one from the template, opens it and goes on to its front page.
    ''' </summary>
    Protected Overrides Sub tbsiSave_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.tbsiSave_Click(sender, e)
        If Not CheckSheet() Then
            Exit Sub
        End If

        Try
            If tsMode = classDESApp.UserMode.Update Then
                FillSheet(classDESApp.submission.Transmittal)
                classDESApp.submission.SaveCurrentTS()
                classDESApp.subChanged = True
            Else
                Dim ts As New classTransmittal
                FillSheet(ts)
                Dim name As String = ts.RID & "-" & ts.agencyCode & "-" & ts.year
                If classDESApp.GetSubmissionList().Contains(name) Then
                    MessageBox.Show("The submission " & name & " already exists.", "W A R N I N G", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                classDESApp.submission.Load(classSubmission.CreateSubmission(ts))
                If classDESApp.submission.Transmittal Is Nothing Then
                    MessageBox.Show("The DES was unable to load this submission. See the error.log file for more information.", "E R R O R", MessageBoxButtons.OK)
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            classSubmission.LogError("Unable to save the transmittal sheet - " & ex.Message)
            MessageBox.Show("The transmittal sheet could not be saved. See the error.log file for more information.", "E R R O R", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        frmMain.lblAgencyTxt.Text = classDESApp.submission.Transmittal.agencyCode
        frmMain.lblNameTxt.Text = classDESApp.submission.Transmittal.institutionName
        frmMain.lblRIDTxt.Text = classDESApp.submission.Transmittal.RID
        frmMain.lblYearTxt.Text = classDESApp.submission.Transmittal.year
        frmMain.lblLARCountTxt.Text = CStr(classDESApp.submission.GetLoanNumberList("").Count)

        FormChanged = False
        ' in update mode the front page stayed open under this screen
        Me.Close()
        If tsMode <> classDESApp.UserMode.Update Then
            frmFrontPage.Show()
        End If
    End Sub

    ''' <summary>
    ''' The base closes the screen (after asking about unsaved changes); the add modes then go back
    ''' to the window their caller closed: the front page of the submission still open, or else the
    ''' submission manager. The screen stays when the user cancels or the sheet is refused; a new
    ''' sheet saved on closing has opened its own front page.
    ''' </summary>
    Protected Overrides Sub tbsiClose_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.tbsiClose_Click(sender, e)
        If tsMode = classDESApp.UserMode.Update OrElse Me.Visible OrElse frmFrontPage.Visible Then
            Exit Sub
        End If
        If tsMode = classDESApp.UserMode.Add AndAlso classDESApp.submission.Transmittal IsNot Nothing Then
            frmFrontPage.Show()
        Else
            frmSubmissionManager.StartPosition = FormStartPosition.CenterParent
            frmSubmissionManager.ShowDialog(frmMain)
        End If
    End Sub

    Protected Overrides Sub tbsiHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.tbsiHelp_Click(sender, e)
        Call miScreenHelp_Click(sender, e)
    End Sub

    Protected Overrides Sub miScreenHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.miScreenHelp_Click(sender, e)
        Help.ShowHelp(Me, Application.StartupPath & "\HMDADES.chm", HelpNavigator.Topic, "hmdades\New_Submission_Add_a_Transmittal_Sheet.htm")
    End Sub

    Protected Overrides Sub miContents_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.miContents_Click(sender, e)
        Help.ShowHelp(Me, Application.StartupPath & "\HMDADES.chm", HelpNavigator.TableOfContents)
    End Sub

    Protected Overrides Sub miHowToUse_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MyBase.miHowToUse_Click(sender, e)
        Help.ShowHelp(Me, Application.StartupPath & "\HMDADES.chm", HelpNavigator.Topic, "hmdades\How_to_use_help.htm")
    End Sub

End Class
