Imports System.IO

Namespace Global.COMMON

    ''' <summary>
    ''' Keeping the configuration options (frmConfigOptions) between runs: a plain key=value file
    ''' "options.cfg" in the program folder.
    ''' </summary>
    Partial Public Class classDESApp

        ''' <summary>
        ''' The folders chosen for the import/export files, the encrypted submissions and the
        ''' backups, by the name of their default folder under the working folder ("ImportExport",
        ''' "EncryptedSubmissions", "Autobackup"). A folder not chosen (or empty) is the default.
        ''' </summary>
        Friend Shared ReadOnly Folders As New Dictionary(Of String, String)

        Private Shared ReadOnly Property OptionsFile As String
            Get
                Return Path.Combine(Application.StartupPath, "options.cfg")
            End Get
        End Property

        ''' <summary>
        ''' Reads the options file into the shared option fields. Without a file the fields keep
        ''' their values; lines it doesn't know are skipped.
        ''' </summary>
        Friend Shared Sub LoadOptions()
            If Not File.Exists(OptionsFile) Then Exit Sub
            For Each line As String In File.ReadAllLines(OptionsFile)
                Dim i As Integer = line.IndexOf("="c)
                If i < 1 Then
                    Continue For
                End If
                Dim key As String = line.Substring(0, i).Trim
                Dim value As String = line.Substring(i + 1).Trim
                Select Case key
                    Case "Branch"
                        blnBranch = (value = "True")
                    Case "BranchPrefix"
                        strBranchPrefix = value
                    Case "AutoTab"
                        blnAutoTab = (value = "True")
                    Case "DispLocNames"
                        blnDispLocNames = (value = "True")
                    Case "AutoBack"
                        strAutoBack = value
                    Case "ImportExportFolder", "EncryptedSubmissionsFolder", "AutobackupFolder"
                        Folders(key.Substring(0, key.Length - "Folder".Length)) = value
                End Select
            Next
        End Sub

        ''' <summary>Writes the shared option fields and the chosen folders to the options file.</summary>
        Friend Shared Sub SaveOptions()
            Dim lines As New List(Of String)
            lines.Add("Branch=" & blnBranch.ToString)
            lines.Add("BranchPrefix=" & strBranchPrefix)
            lines.Add("AutoTab=" & blnAutoTab.ToString)
            lines.Add("DispLocNames=" & blnDispLocNames.ToString)
            lines.Add("AutoBack=" & strAutoBack)
            For Each folder As KeyValuePair(Of String, String) In Folders
                lines.Add(folder.Key & "Folder=" & folder.Value)
            Next
            File.WriteAllLines(OptionsFile, lines)
        End Sub

    End Class
End Namespace
