' Stand-in for the installer the update server hands out (ahi_update/setup.exe). It installs
' nothing: it only shows that it was started, on its output and in setup.log beside itself.
Module Setup

    Sub Main()
        Console.WriteLine("setup.exe started")
        IO.File.WriteAllText(IO.Path.ChangeExtension(Environment.GetCommandLineArgs()(0), ".log"), "setup.exe started" & vbCrLf)
    End Sub

End Module
