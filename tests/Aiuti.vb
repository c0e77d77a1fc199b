<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: the stand-ins started as the README starts them, and the main form
''' opened as the program opens it.
''' </summary>
Module Aiuti
    Public ReadOnly CartellaHost As String = Path.Combine(Path.GetTempPath(), "cad-host")

    ''' <summary>
    ''' Starts the host stand-in, which writes the host's registry keys and runs until FermaHost.
    ''' </summary>
    Function AvviaHost(Optional ByVal Versione As String = "2025.1") As Process
        ' Mono keeps a key read in this process; deleting it makes the next read see the host's.
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\SpaceClaim", False)
        Dim Exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/SpaceClaim/bin/Debug/net48/SpaceClaim")
        Dim Info As New ProcessStartInfo(Exe, Versione & " " & CartellaHost) With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True}
        Dim Host As Process = Process.Start(Info)
        Host.StandardOutput.ReadLine()
        Return Host
    End Function

    Sub FermaHost(ByVal Host As Process)
        Host.StandardInput.WriteLine()
        Host.WaitForExit()
    End Sub

    ''' <summary>
    ''' The main form loaded against the site stand-in, with the host installed and not running.
    ''' </summary>
    Function ApriForm() As MainFormFullVerSetup
        FermaHost(AvviaHost())
        Dim F As New MainFormFullVerSetup
        F.Show()
        Return F
    End Function

    Sub AggiornaStato(ByVal F As MainFormFullVerSetup)
        GetType(MainFormFullVerSetup).GetMethod("AggiornaStato", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F, Nothing)
    End Sub

    Function Sito(ByVal Pagina As String) As String
        Return WC.DownloadString(Global.jsetup.My.MySettings.Default.WebPath & Pagina)
    End Function
End Module
