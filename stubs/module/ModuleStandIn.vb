' Stand-in for the programs that PelbeDor downloads and starts: the modules (DradariaOLFnet.exe,
' DradariaREDnet.exe, ...) and DradariaUpdater.exe. The FTP stand-in serves this one program under
' each of their names. It appends the name it was started under and its arguments to started.log
' beside it, and does nothing else. It is a .NET program, not a script, because a downloaded copy
' has no run bit and Mono starts a .NET program without one.
Module ModuleStandIn
    Sub Main(args As String())
        Dim program As String = Reflection.Assembly.GetEntryAssembly().Location
        IO.File.AppendAllText(IO.Path.Combine(IO.Path.GetDirectoryName(program), "started.log"),
                              IO.Path.GetFileName(program) & " " & String.Join(" ", args) & vbLf)
    End Sub
End Module
