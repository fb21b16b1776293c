' Stand-in for Windows' explorer.exe: "explorer.exe <folder>" opens a window listing the files of
' the folder (the working folder when none is given).
Module Program

    Sub Main(ByVal args As String())
        Dim folder As String = If(args.Length > 0, String.Join(" ", args).Trim(""""c), Environment.CurrentDirectory)
        Dim list As New ListBox With {.Dock = DockStyle.Fill}
        If Directory.Exists(folder) Then
            For Each f As String In Directory.GetFileSystemEntries(folder)
                list.Items.Add(Path.GetFileName(f))
            Next
        End If
        Dim window As New Form With {.Text = folder, .Width = 500, .Height = 400}
        window.Controls.Add(list)
        Application.Run(window)
    End Sub

End Module
