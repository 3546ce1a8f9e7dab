' Stand-in for a tool of the platform: the platform stand-in packs it into every package. When norvato
' runs it, it writes its command line to args.txt beside itself, so a run shows what it was handed.
' (The program names it with backslashes, which Mono's MONO_IOMAP maps; its folder is read the same way.)
Module Tool
    Sub Main()
        Dim self = Reflection.Assembly.GetEntryAssembly().Location.Replace("\"c, IO.Path.DirectorySeparatorChar)
        IO.File.WriteAllText(IO.Path.Combine(IO.Path.GetDirectoryName(self), "args.txt"), Command())
    End Sub
End Module
