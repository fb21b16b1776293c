Namespace Global.COMMON

    ''' <summary>
    ''' Frame of the loan entry screen (an MDI child): the menu and the toolbar with the record
    ''' actions, the mode and the status of the record shown. The program's frmLoan inherits it
    ''' and lays its fields below the toolbar.
    ''' The record actions (save, undo, delete, previous/next, find, sort, edit check, print)
    ''' come with issue 5; until then their items do nothing.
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

        Private Sub miClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles miClose.Click, tbsiClose.Click
            Me.Close()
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
