''' <summary>
''' Lets the user unpack four archives from the folder shown in ServerLauncher.LabelFileLocation,
''' one button handler per archive, each running the same steps. A handler reads WinRAR's open
''' command from the registry and cuts it down to the program path, or stops with a warning when the
''' key is absent. It then builds a command line naming the archive and a destination. It starts
''' WinRAR hidden and blocks the form until the process ends, then reports failure for any nonzero
''' exit code and success otherwise. The script and executable archives unpack into the folder
''' itself, while vscp and axis unpack into its tools subfolder.
''' </summary>
Public Class ExtractionForm

#Region "Winrar extraction controls"
    ' Extract the script files with WinRAR
    Private Sub ButtonRarExtractScripts_Click(sender As System.Object, e As System.EventArgs) Handles ButtonRarExtractScripts.Click
        Dim WinrarApp As Microsoft.Win32.RegistryKey
        ' WinRAR registers its open command under this key. OpenSubKey returns Nothing when it is
        ' missing.
        WinrarApp = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("WinRAR\Shell\Open\Command")
        If WinrarApp Is Nothing Then
            MsgBox("WinRAR is not installed", MsgBoxStyle.Exclamation, "vServerLauncher 2012")
            Exit Sub
        End If
        Dim WinrarOpenValue As Object
        ' GetValue("") reads the key's unnamed default value, which holds the full open command
        ' rather than a bare executable path.
        WinrarOpenValue = WinrarApp.GetValue("")
        Dim WinrarPath = WinrarOpenValue.ToString
        ' Drops the first character and the last six. For a value like "C:\R\WinRAR.exe" "%1" (22
        ' characters, quotes included) this keeps the 15 characters C:\R\WinRAR.exe. A value
        ' shorter than seven characters makes Substring throw.
        WinrarPath = WinrarPath.Substring(1, Len(WinrarPath) - 7)
        ' The key is only needed for the path, so it is released before the process starts.
        WinrarApp.Close()

        Dim ScriptExtractArg As String
        ' Both paths are wrapped in quotes so folder names containing spaces stay single
        ' arguments. The archive sits in the location folder and is unpacked back into that same
        ' folder.
        ScriptExtractArg = " X  """ & ServerLauncher.LabelFileLocation.Text & "\sphereNightlyScripts.tar.gz""" & "  """ & ServerLauncher.LabelFileLocation.Text & """"

        Dim ScriptExtractStartInfo As New ProcessStartInfo
        With ScriptExtractStartInfo
            ' With the shell disabled, FileName must name the executable itself, which is why the
            ' trimmed registry path is used instead of the raw command.
            .UseShellExecute = False
            .FileName = WinrarPath
            .Arguments = ScriptExtractArg
            .WindowStyle = ProcessWindowStyle.Hidden
            .WorkingDirectory = ServerLauncher.LabelFileLocation.Text
        End With

        Dim ScriptProcess As New Process()
        ScriptProcess.StartInfo = ScriptExtractStartInfo
        ScriptProcess.Start()
        ' WaitForExit blocks the UI thread, so the form stops responding until WinRAR finishes.
        ' ExitCode can only be read after this returns.
        ScriptProcess.WaitForExit()
        If ScriptProcess.ExitCode <> 0 Then
            MsgBox("Extraction failed", MsgBoxStyle.Exclamation, "vServerLauncher 2012")
            Exit Sub
        End If

        MsgBox("Extraction completed", MsgBoxStyle.Information, "vServerLauncher 2012")
    End Sub

    ' Extract the executable file with WinRAR
    Private Sub ButtonRarExtractExe_Click(sender As System.Object, e As System.EventArgs) Handles ButtonRarExtractExe.Click
        Dim WinrarApp As Microsoft.Win32.RegistryKey
        WinrarApp = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("WinRAR\Shell\Open\Command")
        If WinrarApp Is Nothing Then
            MsgBox("WinRAR is not installed", MsgBoxStyle.Exclamation, "vServerLauncher 2012")
            Exit Sub
        End If
        Dim WinrarOpenValue As Object
        ' This is the same registry lookup and trimming as in the script handler, so any change to
        ' the expected command format has to be made in all four handlers.
        WinrarOpenValue = WinrarApp.GetValue("")
        Dim WinrarPath = WinrarOpenValue.ToString
        WinrarPath = WinrarPath.Substring(1, Len(WinrarPath) - 7)
        WinrarApp.Close()

        Dim ExeExtractArg As String
        ' Unpacks spherewin32.zip into the location folder, next to the archive itself.
        ExeExtractArg = " X  """ & ServerLauncher.LabelFileLocation.Text & "\spherewin32.zip""" & "  """ & ServerLauncher.LabelFileLocation.Text & """"

        Dim ExeExtractStartInfo As New ProcessStartInfo
        With ExeExtractStartInfo
            .UseShellExecute = False
            .FileName = WinrarPath
            .Arguments = ExeExtractArg
            .WindowStyle = ProcessWindowStyle.Hidden
            .WorkingDirectory = ServerLauncher.LabelFileLocation.Text
        End With

        Dim exeProcess As New Process()
        exeProcess.StartInfo = ExeExtractStartInfo
        exeProcess.Start()
        exeProcess.WaitForExit()
        ' Any nonzero WinRAR exit code counts as failure, and the message gives no detail about
        ' the cause.
        If exeProcess.ExitCode <> 0 Then
            MsgBox("Extraction failed", MsgBoxStyle.Exclamation, "vServerLauncher 2012")
            Exit Sub
        End If

        MsgBox("Extraction completed", MsgBoxStyle.Information, "vServerLauncher 2012")
    End Sub

    ' Extract the vscp tool with WinRAR
    Private Sub ButtonRarExtractVscp_Click(sender As System.Object, e As System.EventArgs) Handles ButtonRarExtractVscp.Click
        Dim WinrarApp As Microsoft.Win32.RegistryKey
        WinrarApp = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("WinRAR\Shell\Open\Command")
        If WinrarApp Is Nothing Then
            MsgBox("WinRAR is not installed", MsgBoxStyle.Exclamation, "vServerLauncher 2012")
            Exit Sub
        End If
        Dim WinrarOpenValue As Object
        WinrarOpenValue = WinrarApp.GetValue("")
        Dim WinrarPath = WinrarOpenValue.ToString
        WinrarPath = WinrarPath.Substring(1, Len(WinrarPath) - 7)
        WinrarApp.Close()

        Dim vscpExtractArg As String
        ' Unlike the script and executable archives, vscp.zip is unpacked into the tools subfolder
        ' of the location.
        vscpExtractArg = " X  """ & ServerLauncher.LabelFileLocation.Text & "\vscp.zip""" & "  """ & ServerLauncher.LabelFileLocation.Text & "\tools"""

        Dim vscpExtractStartInfo As New ProcessStartInfo
        With vscpExtractStartInfo
            .UseShellExecute = False
            .FileName = WinrarPath
            .Arguments = vscpExtractArg
            .WindowStyle = ProcessWindowStyle.Hidden
            ' The working directory stays the location folder even though output goes to tools,
            ' because the arguments already name the target folder explicitly.
            .WorkingDirectory = ServerLauncher.LabelFileLocation.Text
        End With

        Dim vscpProcess As New Process()
        vscpProcess.StartInfo = vscpExtractStartInfo
        vscpProcess.Start()
        vscpProcess.WaitForExit()
        If vscpProcess.ExitCode <> 0 Then
            MsgBox("Extraction failed", MsgBoxStyle.Exclamation, "vServerLauncher 2012")
            Exit Sub
        End If

        MsgBox("Extraction completed", MsgBoxStyle.Information, "vServerLauncher 2012")
    End Sub

    ' Extract the axis tool with WinRAR
    Private Sub ButtonRarExtractAxis_Click(sender As System.Object, e As System.EventArgs) Handles ButtonRarExtractAxis.Click
        Dim WinrarApp As Microsoft.Win32.RegistryKey
        WinrarApp = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("WinRAR\Shell\Open\Command")
        If WinrarApp Is Nothing Then
            MsgBox("WinRAR is not installed", MsgBoxStyle.Exclamation, "vServerLauncher 2012")
            Exit Sub
        End If
        Dim WinrarOpenValue As Object
        WinrarOpenValue = WinrarApp.GetValue("")
        Dim WinrarPath = WinrarOpenValue.ToString
        WinrarPath = WinrarPath.Substring(1, Len(WinrarPath) - 7)
        WinrarApp.Close()

        Dim axisExtractArg As String
        ' axis.zip also targets the tools subfolder, so it shares that destination with vscp.
        axisExtractArg = " X  """ & ServerLauncher.LabelFileLocation.Text & "\axis.zip""" & "  """ & ServerLauncher.LabelFileLocation.Text & "\tools"""

        Dim axisExtractStartInfo As New ProcessStartInfo
        With axisExtractStartInfo
            .UseShellExecute = False
            .FileName = WinrarPath
            .Arguments = axisExtractArg
            .WindowStyle = ProcessWindowStyle.Hidden
            .WorkingDirectory = ServerLauncher.LabelFileLocation.Text
        End With

        Dim axisProcess As New Process()
        axisProcess.StartInfo = axisExtractStartInfo
        axisProcess.Start()
        ' As in the other handlers, the form waits here for WinRAR to exit before any result is
        ' shown.
        axisProcess.WaitForExit()
        If axisProcess.ExitCode <> 0 Then
            MsgBox("Extraction failed", MsgBoxStyle.Exclamation, "vServerLauncher 2012")
            Exit Sub
        End If

        MsgBox("Extraction completed", MsgBoxStyle.Information, "vServerLauncher 2012")
    End Sub
#End Region

End Class
