' Stand-in for a tool of the platform: the platform stand-in packs it into every package. When norvato
' runs it, it writes its command line to args.txt beside itself, so a run shows what it was handed.
Module Tool
    Sub Main()
        IO.File.WriteAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "args.txt"), Command())
    End Sub
End Module
