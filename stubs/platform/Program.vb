' Starts the platform stand-in: platform.exe <port> [<server certificate .pfx for the https hosts>].
Module Program
    Sub Main(args As String())
        Dim p As New Platform(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "platform.txt"), If(args.Length > 1, args(1), Nothing))
        Console.WriteLine("platform stand-in on 127.0.0.1:" & p.Start(CInt(args(0))))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
