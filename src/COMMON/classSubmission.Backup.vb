Imports System.IO

Namespace Global.COMMON

    ''' <summary>Outcome of classSubmission.CreateBackupFile.</summary>
    Public Enum BackupReturn
        BackupSuccess
        DirectoryNotFound
        BackupFailed
    End Enum

    ' Backups of a submission database: copies of data/RID-Agency-Year.sdf in the backup folder
    ' named RID-Agency-Year-yyyyMMddHHmmss.abk (automatic) or .mbk (manual).
    Partial Public Class classSubmission

        ''' <summary>Copies the database of the submission subName into the backup folder.</summary>
        Public Shared Function CreateBackupFile(ByVal subName As String, ByVal auto As Boolean) As BackupReturn
            Dim dir As String = classDESApp.strAutobackDir
            If Not Directory.Exists(dir) Then
                Return BackupReturn.DirectoryNotFound
            End If
            Try
                Dim strExtension As String = ".mbk"
                If auto Then
                    strExtension = ".abk"
                End If
                Dim backup As String = subName & "-" & Date.Now.ToString("yyyyMMddHHmmss") & strExtension
                File.Copy(Path.Combine(classDESApp.DataDir, subName & ".sdf"), Path.Combine(dir, backup), True)
                Return BackupReturn.BackupSuccess
            Catch ex As Exception
                LogError("Backup of " & subName & " failed - " & ex.Message)
                Return BackupReturn.BackupFailed
            End Try
        End Function

        ''' <summary>
        ''' Copies the backup file (full path) back over the database of its submission, whose
        ''' name is the first 17 characters of the backup's name. False when that fails.
        ''' </summary>
        Public Shared Function RestoreBackupFile(ByVal fileName As String) As Boolean
            Try
                Dim subName As String = Path.GetFileName(fileName).Substring(0, 17)
                File.Copy(fileName, Path.Combine(classDESApp.DataDir, subName & ".sdf"), True)
                Return True
            Catch ex As Exception
                LogError("Restore of " & fileName & " failed - " & ex.Message)
                Return False
            End Try
        End Function

    End Class
End Namespace
