Imports System.Data.SqlServerCe

Namespace Global.COMMON

    ''' <summary>Export bookkeeping on a submission database.</summary>
    Public Class classExport

        ''' <summary>
        ''' Marks every row of the table ("LAR" or "Transmittal") of the submission database
        ''' (full path) as exported.
        ''' </summary>
        Public Shared Sub setRecsAsEx(ByVal submissionFilename As String, ByVal tableName As String)
            Using cn As New SqlCeConnection("Data Source=" & submissionFilename & ";Max Database Size = 4000;")
                cn.Open()
                Dim cmd As New SqlCeCommand("Update " & tableName & " set Status = ?", cn)
                cmd.Parameters.AddWithValue("Status", CInt(Utilities.rowStatus.Exported).ToString())
                cmd.ExecuteNonQuery()
            End Using
        End Sub

    End Class
End Namespace
