Namespace Global.COMMON

    ''' <summary>
    ''' Shows the message the filing service returned when a web submission finished (sResult),
    ''' for the program DES, with an OK button.
    ''' </summary>
    Public Class frmWebServiceComplete

        Public Sub New()
            InitializeComponent()
        End Sub

        ''' <summary>The program the submission came from, shown in the title.</summary>
        Public WriteOnly Property DES() As String
            Set(ByVal value As String)
                Me.Text = value & " Web Submission Complete"
            End Set
        End Property

        ''' <summary>The service's message.</summary>
        Public WriteOnly Property sResult() As String
            Set(ByVal value As String)
                lblResult.Text = value
            End Set
        End Property

    End Class
End Namespace
