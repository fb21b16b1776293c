''' <summary>
''' Dialog that reports duplicate loan numbers found during a loan move, giving two counts and the
''' folder where an error log was written. The caller sets UpdateCount, DuplicateCount, PluralMsg1,
''' PluralMsg2 and ErrorFileName before the form loads. The Load handler then joins them into one
''' message, stores it in ErrorMsg and shows it in the label, so any ErrorMsg value set beforehand
''' is overwritten. Each count is followed by its own wording property: UpdateCount 3 with
''' PluralMsg1 "loans moved" gives "3 loans moved". Both buttons only close the form and set no
''' dialog result here.
''' </summary>
Public Class frmMoveLarMsg
    Dim strPluralMsg1 As String
    Dim strPluralMsg2 As String
    Dim strErrorMsg As String
    Dim strErrorFileName As String
    Dim intUpdateCount As Integer
    Dim intDuplicateCount As Integer
    Property ErrorMsg() As String
        Get
            Return strErrorMsg
        End Get
        Set(ByVal Value As String)
            strErrorMsg = Value
        End Set
    End Property
    Property ErrorFileName() As String
        Get
            Return strErrorFileName
        End Get
        Set(ByVal Value As String)
            strErrorFileName = Value
        End Set
    End Property
    Property PluralMsg1() As String
        Get
            Return strPluralMsg1
        End Get
        Set(ByVal Value As String)
            strPluralMsg1 = Value
        End Set
    End Property
    Property PluralMsg2() As String
        Get
            Return strPluralMsg2
        End Get
        Set(ByVal Value As String)
            strPluralMsg2 = Value
        End Set
    End Property
    Property UpdateCount() As Integer
        Get
            Return intUpdateCount
        End Get
        Set(ByVal Value As Integer)
            intUpdateCount = Value
        End Set
    End Property
    Property DuplicateCount() As Integer
        Get
            Return intDuplicateCount
        End Get
        Set(ByVal Value As Integer)
            intDuplicateCount = Value
        End Set
    End Property

    Private Sub frmMoveLarMsg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ErrorMsg = "Duplicate loan number(s) encountered. " & ControlChars.Lf & ControlChars.CrLf & ControlChars.Cr & _
        CStr(UpdateCount) & " " & PluralMsg1 & ControlChars.Lf & ControlChars.CrLf & CStr(DuplicateCount) & " " & PluralMsg2 & _
        ControlChars.Lf & ControlChars.CrLf & _
        "An error log file has been created in " & ErrorFileName & _
        ControlChars.Lf & ControlChars.Lf & ControlChars.Cr & "Click OK to end loan move and go to the Front Page.  Click View to see the error log file."
        lblMessage.Text = ErrorMsg
    End Sub
    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        Me.Close()
    End Sub

    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        Me.Close()
    End Sub
End Class
