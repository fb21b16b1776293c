''' <summary>
''' The transmittal sheet entry screen: the respondent, the institution, its parent and the
''' contact person. Opened in add mode for a new submission and in update mode for the open one;
''' filling, checking and saving the sheet come with issue 4.
''' </summary>
Public Class frmTransmittal

    Protected Overrides Sub frmLTBase_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        'set the MDI parent here. it can't be set at the designer
        Me.MdiParent = frmMain

        MyBase.frmLTBase_Load(sender, e)

    End Sub

End Class
