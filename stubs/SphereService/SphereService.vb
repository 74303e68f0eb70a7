' Stand-in for the Sphere game server SphereService.exe, which is not rebuilt here: a plain
' program that runs until it is ended, for the main window's Run Svr button.
Module SphereService
    Sub Main()
        System.Threading.Thread.Sleep(System.Threading.Timeout.Infinite)
    End Sub
End Module
