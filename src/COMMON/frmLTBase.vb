Namespace Global.COMMON

    ''' <summary>
    ''' Frame of the loan entry screen (an MDI child): the menu and the toolbar with the record
    ''' actions, the mode and the status of the record shown. The program's frmLoan inherits it
    ''' and lays its fields below the toolbar.
    ''' Each record action (save, undo, delete, previous/next, find, sort, edit check, print)
    ''' runs a handler that the program's form overrides; Close first asks about unsaved changes.
    ''' </summary>
    Partial Public Class frmLTBase

        ''' <summary>Set when a field of the record shown has been changed and not saved.</summary>
        Friend FormChanged As Boolean

        Public Sub New()
            InitializeComponent()
        End Sub

        ''' <summary>Shows the entry mode.</summary>
        Protected Overridable Sub frmLTBase_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
            Select Case classDESApp.mode
                Case classDESApp.UserMode.Add
                    lblMode.Text = "Add"
                Case classDESApp.UserMode.Edit
                    lblMode.Text = "Update"
                Case classDESApp.UserMode.Delete
                    lblMode.Text = "Delete"
            End Select
        End Sub

        Protected Overridable Sub tbsiClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tbsiClose.Click, miClose.Click
            If ChangesSettled() Then Me.Close()
        End Sub

        ''' <summary>
        ''' Before the record shown is left: when it has unsaved changes, asks whether to save them
        ''' (Yes saves). False when the user cancels or the save does not succeed.
        ''' </summary>
        Protected Function ChangesSettled() As Boolean
            If Not FormChanged Then
                Return True
            End If
            Select Case MessageBox.Show("Do you want to save the changes to this record?", "Q U E S T I O N", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case DialogResult.Yes
                    tbsiSave_Click(Me, EventArgs.Empty)
                    Return Not FormChanged
                Case DialogResult.No
                    Return True
                Case Else
                    Return False
            End Select
        End Function

        ' The record actions: the program's form does the work.
        Protected Overridable Sub tbsiSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tbsiSave.Click, miSave.Click
        End Sub

        Protected Overridable Sub tbsiUndo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tbsiUndo.Click, miUndo.Click
        End Sub

        Protected Overridable Sub tbsiDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tbsiDelete.Click, miDelete.Click
        End Sub

        Protected Overridable Sub tbsiPrev_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tbsiPrev.Click, miPrevious.Click
        End Sub

        Protected Overridable Sub tbsiNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tbsiNext.Click, miNext.Click
        End Sub

        Protected Overridable Sub tbsiFind_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tbsiFind.Click, miFind.Click
        End Sub

        Protected Overridable Sub tbsiSort_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tbsiSort.Click, miSort.Click
        End Sub

        Protected Overridable Sub tbsiEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tbsiEdit.Click, miEdit.Click
        End Sub

        Protected Overridable Sub tbsiPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tbsiPrint.Click, miPrint.Click
        End Sub

        ' Help: the program's form opens its own topics after these.
        Protected Overridable Sub tbsiHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tbsiHelp.Click
        End Sub

        Protected Overridable Sub miScreenHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles miScreenHelp.Click
        End Sub

        Protected Overridable Sub miContents_Click(ByVal sender As Object, ByVal e As EventArgs) Handles miContents.Click
        End Sub

        Protected Overridable Sub miHowToUse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles miHowToUse.Click
        End Sub

    End Class
End Namespace
