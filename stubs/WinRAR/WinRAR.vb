' Stand-in for WinRAR, which this machine lacks: it takes the command line ExtractionForm gives
' it, X "archive" "folder", and unpacks a .zip (through the Shell32 stand-in) or a .tar.gz (handed
' on to tar) into the folder. "WinRAR.exe /register" writes its own open command under the registry key
' HKEY_CLASSES_ROOT\WinRAR\Shell\Open\Command, where ExtractionForm looks for it.
Imports System.IO

Module WinRAR
    Function Main(ByVal args() As String) As Integer
        If args.Length = 1 AndAlso args(0) = "/register" Then
            Microsoft.Win32.Registry.ClassesRoot.CreateSubKey("WinRAR\Shell\Open\Command").SetValue("", """" & Reflection.Assembly.GetExecutingAssembly().Location & """ ""%1""")
            Return 0
        End If
        ' Paths come in the Windows form; tar and this machine's folders take them with slashes.
        Dim archive As String = args(1).Replace("\", "/")
        Dim folder As String = args(2).Replace("\", "/")
        Directory.CreateDirectory(folder)
        If archive.EndsWith(".zip", StringComparison.OrdinalIgnoreCase) Then
            Dim shell As New Shell32.Shell()
            shell.NameSpace(folder).CopyHere(shell.NameSpace(archive).Items())
            Return 0
        End If
        Dim tar As Process = Process.Start(New ProcessStartInfo("tar", "-xzf """ & archive & """ -C """ & folder & """") With {.UseShellExecute = False})
        tar.WaitForExit()
        Return tar.ExitCode
    End Function
End Module
