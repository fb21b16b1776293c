' Stand-in for the regulator's filing web site: "FilingService.exe <port> [folder]" serves on
' http://127.0.0.1:<port>/ until it is stopped, its folder being the second argument or the
' working folder.
Module Program

    Sub Main(ByVal args As String())
        Dim folder As String = If(args.Length > 1, args(1), Environment.CurrentDirectory)
        Dim service As New Server(CInt(args(0)), folder)
        service.Start()
        Console.WriteLine("Filing service on " & service.Prefix & " serving " & Path.GetFullPath(folder))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

End Module
