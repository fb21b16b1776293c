''' <summary>
''' Construction runs the base constructor first, then InitializeComponent.
''' </summary>
Public Class rptTransmittal

    Public Sub New()
        ' Visual Basic requires the base constructor call as the first statement.
        MyBase.New()
        InitializeComponent()
    End Sub

End Class
