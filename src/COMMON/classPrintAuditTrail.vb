Namespace Global.COMMON

    ''' <summary>Printing of an audit trail. Only declared by the forms (field cprs), never used.</summary>
    Public Class classPrintAuditTrail
    End Class
End Namespace
