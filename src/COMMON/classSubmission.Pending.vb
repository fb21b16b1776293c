Imports System.ComponentModel

Namespace Global.COMMON

    ' Members of classSubmission whose work belongs to later issues; each throws until then.
    Partial Public Class classSubmission

        ''' <summary>The legacy LAR record RepairDataBase works on (classBackupMaintenance).</summary>
        Public mclsCurrentLAR As New classLAR

        ''' <summary>Runs the edit checks on mclsCurrentLAR with these settings (issue 11).</summary>
        Public Shared Sub Repair_LAR(ByVal errProcess As errorProcess)
            Throw New NotImplementedException("issue 11")
        End Sub

        ''' <summary>Loads the transmittal sheet of that number; False when there is none (issue 11).</summary>
        Public Function getTransmittalSheet(ByVal num As Object) As Boolean
            Throw New NotImplementedException("issue 11")
        End Function

    End Class
End Namespace
