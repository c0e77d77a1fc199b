' Stand-in for the host CAD program, which is not rebuilt here. Started with a version and an
' install folder, it writes the two registry values that the host's installer writes and that
' the setup reads, then runs, as the host's process that the setup looks for, until Enter is
' pressed or it is ended. The values stay after it ends: the host is installed, not running.
' Start: SpaceClaim 2025.1 /opt/cad (the build bundles it with Mono into that native program).

Module Host
    Sub Main(ByVal args() As String)
        Using K As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\SpaceClaim\RS")
            K.SetValue("Ver", args(0))
        End Using
        Using K As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\SpaceClaim\Library")
            K.SetValue("Path", IO.Path.Combine(args(1), "Library"))
        End Using
        Console.WriteLine("Host " & args(0) & " in " & args(1) & " is running; Enter ends it.")
        Console.ReadLine()
    End Sub
End Module
