' Stand-in for Windows Notepad (notepad.exe), which the program starts on its text logs (View Error
' Log, the duplicate log of Move LARs): "notepad.exe <file>" opens a window showing the text of the
' file, read-only.
Module Program

    Sub Main(ByVal args As String())
        Dim file As String = String.Join(" ", args).Trim(""""c)
        Dim text As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .WordWrap = False,
                                      .Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 9),
                                      .Text = IO.File.ReadAllText(file)}
        Dim window As New Form With {.Text = Path.GetFileName(file) & " - Notepad", .Width = 640, .Height = 480}
        window.Controls.Add(text)
        Application.Run(window)
    End Sub

End Module
