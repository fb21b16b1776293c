Namespace Global.COMMON

    Partial Public Class Utilities

        ''' <summary>Status of a LAR or transmittal row, as stored in its Status column.</summary>
        Public Enum rowStatus
            [Error] = 1
            Complete = 2
            Incomplete = 3
            Exported = 4
        End Enum

    End Class
End Namespace
