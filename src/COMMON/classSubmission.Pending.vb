Imports System.ComponentModel

Namespace Global.COMMON

    ' Members of classSubmission that only database maintenance (classBackupMaintenance) calls.
    ' Nothing in this program creates classBackupMaintenance, whose legacy LAR tables they would
    ' read, so they are not implemented: each throws.
    Partial Public Class classSubmission

        ''' <summary>The legacy LAR record RepairDataBase works on (classBackupMaintenance).</summary>
        Public mclsCurrentLAR As New classLAR

        ''' <summary>Runs the edit checks on mclsCurrentLAR with these settings. Not implemented.</summary>
        Public Shared Sub Repair_LAR(ByVal errProcess As errorProcess)
            Throw New NotImplementedException("Repair_LAR is not implemented: nothing in this program creates classBackupMaintenance, whose legacy LAR tables it would read.")
        End Sub

        ''' <summary>Loads the transmittal sheet of that number; False when there is none. Not implemented.</summary>
        Public Function getTransmittalSheet(ByVal num As Object) As Boolean
            Throw New NotImplementedException("getTransmittalSheet is not implemented: nothing in this program creates classBackupMaintenance, whose legacy LAR tables it would read.")
        End Function

    End Class
End Namespace
