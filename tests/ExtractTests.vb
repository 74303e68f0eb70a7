Imports System.Diagnostics
Imports System.IO.Compression

''' <summary>
''' Drives archive extraction from the launcher and the extraction window, and the server start
''' button, against real files in fresh temporary folders.
''' </summary>
Public Class ExtractTests
    Inherits UiTest

    ' The sphere folder of the main window, holding the given archives, each with one file named after it.
    Private Function SphereFolder(ParamArray archives() As String) As String
        Dim folder = Path.Combine(Ui.TempDir(), "sphere")
        Directory.CreateDirectory(Path.Combine(folder, "tools"))
        For Each archive In archives
            ' Each archive holds one entry, "<name without .zip>/readme.txt", whose text is the
            ' archive's own file name; for "vscp.zip" that is vscp/readme.txt reading "vscp.zip",
            ' so an assertion can tell which archive landed where.
            Using zip = ZipFile.Open(Path.Combine(folder, archive), ZipArchiveMode.Create)
                Using writer As New StreamWriter(zip.CreateEntry(Path.GetFileNameWithoutExtension(archive) & "/readme.txt").Open())
                    writer.Write(archive)
                End Using
            End Using
        Next
        Forms.ServerLauncher.Show()
        ' Extraction works in the folder this label names, so the tests point it at the temporary
        ' sphere folder.
        Ui.Ctl(Of Label)(Forms.ServerLauncher, "LabelFileLocation").Text = folder
        Return folder
    End Function

    Private Shared ReadOnly Seven As String() = {"spherewin32.zip", "SCP-NightlyFriday.zip", "vscp.zip", "axis.zip", "vcrypter.zip", "sphereservice.zip", "GumpStudio.zip"}

    <Fact>
    Public Sub ExtractFiles_UnpacksTheSevenArchives_DeletesThem_AndOpensTheExtractionWindow()
        Dim folder = SphereFolder(Seven)
        Ui.Click(Forms.ServerLauncher, "ButtonExtract")
        ' Three archives unpack beside themselves and the other four under tools, and no .zip is
        ' left in the folder afterwards.
        For Each name In {"spherewin32", "SCP-NightlyFriday", "sphereservice"}
            Assert.Equal(name & ".zip", File.ReadAllText(Path.Combine(folder, name, "readme.txt")))
        Next
        For Each name In {"vscp", "axis", "vcrypter", "GumpStudio"}
            Assert.True(File.Exists(Path.Combine(folder, "tools", name, "readme.txt")))
        Next
        Assert.Empty(Directory.GetFiles(folder, "*.zip"))
        Assert.True(Forms.ExtractionForm.Visible)
    End Sub

    <Fact>
    Public Sub ExtractFiles_WithAnArchiveMissing_StopsAndKeepsThemAll()
        ' axis.zip, fourth of the seven, is left out: the click throws, no archive is deleted (six
        ' remain), and vcrypter.zip, listed after it, is never unpacked.
        Dim folder = SphereFolder(Seven.Where(Function(n) n <> "axis.zip").ToArray())
        Assert.ThrowsAny(Of Exception)(Sub() Ui.Click(Forms.ServerLauncher, "ButtonExtract"))
        Assert.Equal(6, Directory.GetFiles(folder, "*.zip").Length)
        Assert.False(File.Exists(Path.Combine(folder, "tools", "vcrypter", "readme.txt")))
    End Sub

    <Fact>
    Public Sub WinRarButtons_UnpackScriptsExecutableVscpAndAxis_AndSayWhenWinRarIsMissing()
        ' False lets the call pass when the key is absent; without the key the first button
        ' reports the program as missing.
        Microsoft.Win32.Registry.ClassesRoot.DeleteSubKeyTree("WinRAR", False)
        Forms.ExtractionForm.Show()
        Ui.Click(Forms.ExtractionForm, "ButtonRarExtractScripts")
        Assert.Equal("WinRAR is not installed", Ui.Messages.Last())
        ' Registering writes this program's open command under the key the extraction window
        ' reads.
        Dim register = Process.Start(New ProcessStartInfo(Path.Combine(Ui.BinDir(), "WinRAR.exe"), "/register") With {.UseShellExecute = False})
        register.WaitForExit()
        Dim folder = SphereFolder("spherewin32.zip", "vscp.zip", "axis.zip")
        Dim scripts = Path.Combine(folder, "scripts")
        Directory.CreateDirectory(scripts)
        File.WriteAllText(Path.Combine(scripts, "sphere_serv_triggers.scp"), "[EOF]")
        ' The scripts folder is packed into a tar.gz and then deleted, so its file only reappears
        ' if the scripts button unpacks it.
        Process.Start(New ProcessStartInfo("tar", "-czf sphereNightlyScripts.tar.gz scripts") With {.WorkingDirectory = folder, .UseShellExecute = False}).WaitForExit()
        Directory.Delete(scripts, True)
        Dim extraction = Forms.ExtractionForm
        extraction.Show()
        For Each button In {"ButtonRarExtractScripts", "ButtonRarExtractExe", "ButtonRarExtractVscp", "ButtonRarExtractAxis"}
            Ui.Click(extraction, button)
        Next
        ' Six messages: the "not installed" notice, the launcher's update question raised by
        ' SphereFolder, then one per button; Skip(2) leaves those four, each "Extraction
        ' completed".
        Ui.WaitFor(Function() Ui.Messages.Count = 6 AndAlso File.Exists(Path.Combine(scripts, "sphere_serv_triggers.scp")) AndAlso
                       File.Exists(Path.Combine(folder, "spherewin32", "readme.txt")) AndAlso
                       File.Exists(Path.Combine(folder, "tools", "vscp", "readme.txt")) AndAlso
                       File.Exists(Path.Combine(folder, "tools", "axis", "readme.txt")))
        Assert.All(Ui.Messages.Skip(2), Sub(m) Assert.Equal("Extraction completed", m))
    End Sub

    Private Shared Function IsSphereService(p As Process) As Boolean
        ' The command line in /proc is read because a program run by the Mono runtime does not
        ' carry the .exe's name as its process name; processes without that entry count as no
        ' match.
        Return File.Exists("/proc/" & p.Id & "/cmdline") AndAlso File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains("SphereService.exe")
    End Function

    Private Shared Function Running() As Integer
        Return Process.GetProcesses().Count(Function(p) IsSphereService(p))
    End Function

    <Fact>
    Public Sub RunSvr_StartsTheStoredServer_ThenSaysItRuns_AndWithNoPathSaysSo()
        ' Element 4 of this list holds the server's path; clearing the list makes the first click
        ' ask for one.
        Dim settings = vServerLauncher.My.MySettings.Default.TBSetting
        settings.Clear()
        Forms.ServerLauncher.Show()
        Ui.Click(Forms.ServerLauncher, "ButtonRunSvr")
        Assert.StartsWith("You have not specified the file location", Ui.Messages.Last())
        settings.AddRange({"", "", "", "", Path.Combine(Ui.BinDir(), "SphereService.exe")})
        Try
            Ui.Click(Forms.ServerLauncher, "ButtonRunSvr")
            Ui.WaitFor(Function() Running() = 1)
            ' A second click while the copy runs must report it and start nothing, so the count
            ' stays 1.
            Ui.Click(Forms.ServerLauncher, "ButtonRunSvr")
            Assert.Equal("Another instance of SphereService is running", Ui.Messages.Last())
            Assert.Equal(1, Running())
        Finally
            ' Clearing the list and killing each server copy keeps later tests from finding one
            ' running.
            settings.Clear()
            For Each server In Process.GetProcesses().Where(Function(p) IsSphereService(p))
                server.Kill()
            Next
        End Try
    End Sub
End Class
