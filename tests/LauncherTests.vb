Imports System.Drawing
Imports System.Reflection
Imports vServerLauncher.Bn.Classes

''' <summary>
''' Drives the launcher window: dragging, the download list, downloads with pause, stop and failure,
''' the update check, and the downloader's size and percentage helpers, against a local HTTP server
''' reached as the proxy.
''' </summary>
Public Class LauncherTests
    Inherits UiTest

    Private Function Launcher() As ServerLauncher
        ' Showing the window raises its update question, which Ui answers No unless an answer is
        ' queued.
        Forms.ServerLauncher.Show()
        Return Forms.ServerLauncher
    End Function

    Private Shared Function Data(size As Integer) As Byte()
        ' Byte i is i Mod 251, so the pattern repeats every 251 bytes; Data(3) is 0, 1, 2 and byte
        ' 300 is 49. Equal arrays therefore show a file arrived whole and in order.
        Return Enumerable.Range(0, size).Select(Function(i) CByte(i Mod 251)).ToArray()
    End Function

    ' Serves every listed file of the window, the one at bigIndex with bigSize bytes; returns the list.
    Private Shared Function ServeList(server As Server, window As ServerLauncher, Optional bigIndex As Integer = -1, Optional bigSize As Integer = 0) As String()
        ' The URLs come from the window's own list, so the server holds exactly what the run
        ' fetches. File i gets 1000 + i bytes, the third 1002, unless i is bigIndex; the default
        ' -1 matches none.
        Dim urls = Ui.Ctl(Of TextBox)(window, "TextBoxDownloadList").Lines
        For i = 0 To urls.Length - 1
            server.Put(urls(i), Data(If(i = bigIndex, bigSize, 1000 + i)))
        Next
        Return urls
    End Function

    Private Shared Function Saved(folder As String, url As String) As String
        ' A URL ending in /files/vscp.zip maps to <folder>/sphere/vscp.zip.
        Return Path.Combine(folder, "sphere", url.Substring(url.LastIndexOf("/"c) + 1))
    End Function

    <Fact>
    Public Sub Start_AsksForUpdates_AndMinimizeHidesTheWindow()
        Dim window = Launcher()
        Assert.Equal({"Do you want to check for updates now?"}, Ui.Messages)
        ' Minimize only hides the window; it stays undisposed.
        Ui.Click(window, "ButtonMinimize")
        Assert.False(window.Visible)
        Assert.False(window.IsDisposed)
    End Sub

    <Fact>
    Public Sub Drag_MovesBothBorderlessWindows()
        Dim setup = Forms.ServerSetup
        setup.Show()
        ' The same drag is checked on both borderless windows.
        For Each window As Form In {Launcher(), setup}
            Dim press As New Point(300, 300)
            Cursor.Position = press
            ' The pointer is moved and awaited before each handler runs, since the expected place
            ' follows the pointer: pressed at client (10, 20), then pointer at (400, 350), the
            ' window goes to (400 - 10, 350 - 20) = (390, 330).
            Ui.WaitFor(Function() Control.MousePosition = press)
            ' OnMouseDown and OnMouseMove are protected, so reflection calls them.
            window.GetType().GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(window, {New MouseEventArgs(MouseButtons.Left, 1, 10, 20, 0)})
            Dim drag As New Point(400, 350)
            Cursor.Position = drag
            Ui.WaitFor(Function() Control.MousePosition = drag)
            window.GetType().GetMethod("OnMouseMove", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(window, {New MouseEventArgs(MouseButtons.Left, 0, 110, 70, 0)})
            Assert.Equal(New Point(390, 330), window.Location)
        Next
    End Sub

    <Fact>
    Public Sub LinuxChoice_SwitchesTheListAndDisablesExtract()
        Dim window = Launcher()
        Dim list = Ui.Ctl(Of TextBox)(window, "TextBoxDownloadList")
        ' Choosing Linux swaps the .zip list for the .tar.gz one and disables Extract; choosing
        ' Windows brings the .zip list back.
        Ui.Ctl(Of RadioButton)(window, "RadioButtonLinux").Checked = True
        Assert.Contains("http://nightly.prerelease.sphere.torfo.org/files/sphereNightly.tar.gz", list.Lines)
        Assert.DoesNotContain("http://nightly.prerelease.sphere.torfo.org/files/spherewin32.zip", list.Lines)
        Assert.False(Ui.Ctl(Of Button)(window, "ButtonExtract").Enabled)
        Ui.Ctl(Of RadioButton)(window, "RadioButtonWindows").Checked = True
        Assert.Contains("http://nightly.prerelease.sphere.torfo.org/files/spherewin32.zip", list.Lines)
    End Sub

    <Fact>
    Public Sub Download_MakesTheSphereTreeAndFetchesEveryListedFile()
        Using server As New Server()
            Dim window = Launcher()
            Dim urls = ServeList(server, window)
            Dim folder = Ui.TempDir()
            ' The folder browser opened by Start takes this path from the Picks queue.
            Ui.Picks.Enqueue(folder)
            Ui.Click(window, "ButtonStart")
            Ui.WaitFor(Function() Ui.Messages.Contains("Files has been downloaded successfuly"))
            For i = 0 To urls.Length - 1
                Assert.Equal(Data(1000 + i), File.ReadAllBytes(Saved(folder, urls(i))))
            Next
            ' Besides the fetched files, the run creates the sphere tree with a five-line accounts
            ' file, a two-line world save and a tools folder.
            Assert.Equal(5, File.ReadAllLines(Path.Combine(folder, "sphere", "accounts", "sphereacct.scp")).Length)
            Assert.Equal({"", "[EOF]"}, File.ReadAllLines(Path.Combine(folder, "sphere", "save", "sphereworld.scp")))
            Assert.True(Directory.Exists(Path.Combine(folder, "sphere", "tools")))
            Assert.Equal("Download complete, downloaded 12 files.", Ui.Ctl(Of Label)(window, "LabelCalcSizeAndURL").Text)
            Assert.Equal(100, Ui.Ctl(Of ProgressBar)(window, "ProgressBarTotal").Value)
            Assert.StartsWith("Downloaded ", Ui.Ctl(Of Label)(window, "LabelTotalProgress").Text)
            Assert.True(Ui.Ctl(Of Button)(window, "ButtonExtract").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Pause_HoldsTheTransfer_Resume_FinishesTheFileWhole()
        Using server As New Server()
            Dim window = Launcher()
            Ui.Ctl(Of RadioButton)(window, "RadioButtonLinux").Checked = True
            ' On the Linux list, file 0 is 4,000,000 bytes, and the handler below clicks Pause the
            ' moment that file starts.
            Dim urls = ServeList(server, window, 0, 4000000)
            Dim downloader = Ui.Ctl(Of FileDownloader)(window, "downloader")
            AddHandler downloader.FileDownloadStarted, Sub() If downloader.CurrentFile.Path = urls(0) Then Ui.Click(window, "ButtonPause")
            Dim folder = Ui.TempDir()
            Ui.Picks.Enqueue(folder)
            Ui.Click(window, "ButtonStart")
            Ui.WaitFor(Function() downloader.CurrentFile IsNot Nothing)
            Dim until = DateTime.Now.AddMilliseconds(700)
            Ui.WaitFor(Function() DateTime.Now > until)
            ' After 700 ms the file still shows 0 bytes, so the pause held before any data
            ' arrived.
            Assert.Equal(0, downloader.CurrentFileProgress)
            Ui.Click(window, "ButtonResume")
            Ui.WaitFor(Function() Ui.Ctl(Of Label)(window, "LabelCalcSizeAndURL").Text.StartsWith("Download complete"))
            ' After Resume the saved file must match all 4,000,000 bytes, so no chunk is lost or
            ' repeated across the pause.
            Assert.Equal(Data(4000000), File.ReadAllBytes(Saved(folder, urls(0))))
        End Using
    End Sub

    ''' <summary>
    ''' Runs twice, with both check boxes on and with both off.
    ''' </summary>
    <Theory, InlineData(True), InlineData(False)>
    Public Sub Stop_CancelsTheRun_AndDeletesCompletedFilesAsTheBoxesSay(boxes As Boolean)
        Using server As New Server()
            Dim window = Launcher()
            Dim urls = ServeList(server, window)
            Ui.Ctl(Of CheckBox)(window, "CheckBoxDeleteWhenCancelled").Checked = boxes
            Ui.Ctl(Of CheckBox)(window, "CheckBoxCalculateTotalProgress").Checked = boxes
            Dim downloader = Ui.Ctl(Of FileDownloader)(window, "downloader")
            Dim totalSize As Long = -1
            AddHandler downloader.FileDownloadStarted,
                Sub()
                    ' The total is read at each file start; Stop is clicked when the third URL
                    ' starts.
                    totalSize = downloader.TotalSize
                    If downloader.CurrentFile.Path = urls(2) Then Ui.Click(window, "ButtonStop")
                End Sub
            Dim folder = Ui.TempDir()
            Ui.Picks.Enqueue(folder)
            Ui.Click(window, "ButtonStart")
            Ui.WaitFor(Function() Ui.Ctl(Of Label)(window, "LabelCalcSizeAndURL").Text = "Download(s) canceled")
            Assert.Equal(boxes, downloader.DeleteCompletedFilesAfterCancel)
            ' With total-progress counting on, TotalSize is the sum of every file's 1000 + i bytes
            ' (twelve files give 12000 + 66 = 12066); with it off it stays 0. Array.IndexOf
            ' matches ServeList's sizes only while no URL repeats.
            Assert.Equal(If(boxes, urls.Sum(Function(u) 1000L + Array.IndexOf(urls, u)), 0), totalSize)
            ' Files 0 and 1 completed and are kept only when deletion is off; file 2, stopped
            ' mid-transfer, and file 3, never started, are absent either way.
            Assert.Equal(Not boxes, File.Exists(Saved(folder, urls(0))))
            Assert.Equal(Not boxes, File.Exists(Saved(folder, urls(1))))
            Assert.False(File.Exists(Saved(folder, urls(2))))
            Assert.False(File.Exists(Saved(folder, urls(3))))
            ' Cancelling resets the per-file label and bar.
            Assert.Equal("-", Ui.Ctl(Of Label)(window, "LabelFileProgress").Text)
            Assert.Equal(0, Ui.Ctl(Of ProgressBar)(window, "ProgressBarFile").Value)
        End Using
    End Sub

    <Fact>
    Public Sub FailedRequest_EndsTheRunAsCanceled_AndKeepsTheServerFilesOfAnExistingFolder()
        ' Nothing is put on the server, so the first request fails and the run ends as canceled.
        Using server As New Server()
            Dim window = Launcher()
            Dim folder = Ui.TempDir()
            Dim accounts = Path.Combine(folder, "sphere", "accounts")
            Directory.CreateDirectory(accounts)
            File.WriteAllText(Path.Combine(accounts, "sphereacct.scp"), "[admin]")
            Ui.Picks.Enqueue(folder)
            Ui.Click(window, "ButtonStart")
            Ui.WaitFor(Function() Ui.Ctl(Of Label)(window, "LabelCalcSizeAndURL").Text = "Download(s) canceled")
            ' No file lands directly in sphere, the existing accounts file keeps its "[admin]"
            ' text rather than being replaced by the default one, and the tools folder is still
            ' made.
            Assert.Empty(Directory.GetFiles(Path.Combine(folder, "sphere")))
            Assert.Equal("[admin]", File.ReadAllText(Path.Combine(accounts, "sphereacct.scp")))
            Assert.True(Directory.Exists(Path.Combine(folder, "sphere", "tools")))
        End Using
    End Sub

    <Fact>
    Public Sub UpdateCheck_FetchesANewerVersion_SaysUpToDate_ReportsAFailure()
        Dim zip = Path.Combine(Application.StartupPath, "vServerLauncher.zip")
        ' Deleting any earlier zip makes the byte check below prove this run's download.
        File.Delete(zip)
        Dim window As ServerLauncher
        Using server As New Server()
            server.Put("http://downloads.example/files/vserverlauncher.ver", System.Text.Encoding.ASCII.GetBytes("1.2.0.0"))
            server.Put("http://downloads.example/files/vserverlauncher.zip", Data(300000))
            ' Yes answers the opening update question; the next message, index 1, reports the
            ' newer version.
            Ui.Answers.Enqueue(DialogResult.Yes)
            window = Launcher()
            Ui.WaitFor(Function() Ui.Messages.Contains("Download succesful"))
            ' Put stores by host and path only, so the same file answers the https request the
            ' program makes for the zip.
            Ui.WaitFor(Function() server.Log.Contains("GET https://downloads.example/files/vserverlauncher.zip 200 OK"))
            Assert.Equal("There is an update available. Current version: 1.1.0.0 - Last version: 1.2.0.0", Ui.Messages(1))
            Assert.Equal(Data(300000), File.ReadAllBytes(zip))

            ' A trailing line feed after the version still reads as up to date.
            server.Put("http://downloads.example/files/vserverlauncher.ver", System.Text.Encoding.ASCII.GetBytes("1.1.0.0" & vbLf))
            ' No wait is needed here: the up-to-date message is already recorded when
            ' CheckForUpdates returns.
            window.CheckForUpdates()
            Assert.Equal("Program is up to date. Current version: 1.1.0.0", Ui.Messages.Last())

            server.Put("http://downloads.example/files/vserverlauncher.ver", System.Text.Encoding.ASCII.GetBytes("1.2.0.0"))
            ' With the zip gone from the server the download fails, and the success message count
            ' stays at one.
            File.Delete(Path.Combine(server.Root, "downloads.example", "files", "vserverlauncher.zip"))
            window.CheckForUpdates()
            Ui.WaitFor(Function() Ui.Messages.Last().StartsWith("Can't reach the file"))
            Assert.Equal(1, Ui.Messages.Where(Function(m) m = "Download succesful").Count())
        End Using
        ' With the server disposed its proxy port no longer answers, and the failure is already
        ' reported when the call returns.
        window.CheckForUpdates()
        Assert.StartsWith("Can't reach the file", Ui.Messages.Last())
    End Sub

    <Fact>
    Public Sub Sizes_And_Percentages()
        ' Sizes divide by 1024 per unit and keep up to the given decimals: 1536 is 1.5 KiB, and
        ' 2444230 / 1048576 ≈ 2.331 gives 2.33 MiB.
        Assert.Equal("0 B", FileDownloader.FormatSizeBinary(0, 2))
        Assert.Equal("1.5 KiB", FileDownloader.FormatSizeBinary(1536, 2))
        Assert.Equal("2.33 MiB", FileDownloader.FormatSizeBinary(2444230, 2))
        Dim downloader As New FileDownloader(True)
        ' With nothing set, both percentages are 0 rather than a division by zero.
        Assert.Equal(0.0, downloader(0))
        Assert.Equal(0.0, downloader.CurrentFilePercentage())
        downloader.TotalSize = 3
        downloader.TotalProgress = 1
        downloader.CurrentFileSize = 8
        downloader.CurrentFileProgress = 1
        ' The indexer rounds TotalProgress / TotalSize to that many decimals: 1 / 3 gives 33.33
        ' with 2 and 33 with 0; the file share is 1 / 8 = 12.5.
        Assert.Equal(33.33, downloader(2))
        Assert.Equal(33.0, downloader(0))
        Assert.Equal(12.5, downloader.CurrentFilePercentage())
    End Sub
End Class
