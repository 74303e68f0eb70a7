Imports System.Net
Imports vServerLauncher.Bn.Classes
Public Class ServerLauncher

#Region " Form Initialization Code "

    ''' <summary>
    ''' Adds the drop-shadow window class style to the parameters the base form supplies, so the
    ''' window is created with a shadow; the other creation settings pass through unchanged.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim CP As CreateParams = MyBase.CreateParams
            CP.ClassStyle = CP.ClassStyle Or CS_DROPSHADOW
            Return CP
        End Get
    End Property

    ''' <summary>
    ''' Win32 class-style flag for a drop shadow, OR-ed into the class style by CreateParams.
    ''' </summary>
    Private Const CS_DROPSHADOW As Integer = &H20000

    ''' <summary>
    ''' The mouse-down handler is attached here with AddHandler, while the mouse-move handler is
    ''' attached by its Handles clause; dragging needs both.
    ''' </summary>
    Public Sub New()
        MyBase.New()


        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

        Me.Icon = My.Resources.TrayIcon
        Me.ActiveControl = Me.LabelFilesToDownload

        ' Passes False so layout resumes without forcing an immediate layout pass.
        Me.ResumeLayout(False)

        AddHandler Me.MouseDown, AddressOf ServerLauncher_MouseDown
    End Sub

#End Region
    ''' <summary>
    ''' Performs the batch download of the list in TextBoxDownloadList; its events drive every label
    ''' and progress bar in the downloader_ handlers below.
    ''' </summary>
    Private WithEvents downloader As New Bn.Classes.FileDownloader(False)
    ''' <summary>
    ''' Used only for the self-update archive; CheckForUpdates assigns a fresh WebClient here, and
    ''' WithEvents hooks the download_ handlers to each new instance.
    ''' </summary>
    Public WithEvents download As WebClient

    ''' <summary>
    ''' These four flags are the download state shared by all button handlers: idle (Start only),
    ''' running (Pause and Stop), paused (Resume and Stop). Hover and click handlers act only when
    ''' their flag is True, so a disabled image is never replaced by a hover image.
    ''' </summary>
    Dim StartButtonEnabled As Boolean = True
    Dim PauseButtonEnabled As Boolean = False
    Dim ResumeButtonEnabled As Boolean = False
    Dim StopButtonEnabled As Boolean = False
    ''' <summary>
    ''' Compared with the version text fetched by CheckForUpdates.
    ''' </summary>
    Dim AppVersion As Version = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version
    ''' <summary>
    ''' Both paths sit beside the executable; the version file is deleted and downloaded again on
    ''' each check.
    ''' </summary>
    Dim VersionFile As String = System.Windows.Forms.Application.StartupPath & "/vserverlauncher.ver"
    Dim NewBinZip As String = System.Windows.Forms.Application.StartupPath & "/vServerLauncher.zip"

    ''' <summary>
    ''' Holds the negated client coordinates of the last mouse press, so adding it to the screen
    ''' cursor position gives the form's new top-left corner.
    ''' </summary>
    Public mouse_offset As Point

    Private Sub ServerLauncher_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        mouse_offset = New Point(-e.X, -e.Y)
    End Sub

    ''' <summary>
    ''' Drags the borderless form with the left button: with the press at client (30,10) and the
    ''' cursor at screen (500,300), the form moves to (470,290), keeping the grabbed point under the
    ''' cursor.
    ''' </summary>
    Private Sub ServerLauncher_MouseMove(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles Me.MouseMove
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Dim mp As Point = System.Windows.Forms.Control.MousePosition
            mp.Offset(mouse_offset.X, mouse_offset.Y)
            Me.Location = mp
        End If
    End Sub

    ''' <summary>
    ''' Runs the update check before the download list is filled, so the list appears only after any
    ''' update prompts are closed.
    ''' </summary>
    Private Sub ServerLauncher_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim result As MsgBoxResult = MsgBox("Do you want to check for updates now?", MsgBoxStyle.YesNo, "vServerLauncher 2012")

        If result = MsgBoxResult.Yes Then
            If My.Computer.Network.IsAvailable = True Then
                CheckForUpdates()
            Else
                MsgBox("Update Failed. Computer is not connected to the Internet.", MsgBoxStyle.Exclamation)
            End If
        End If

        ' Fills the list for whichever radio button is checked at load time. These two lists
        ' duplicate the ones in the two CheckedChanged handlers, so a changed URL must be edited
        ' in both places.
        If Me.RadioButtonWindows.Checked = True Then
            Me.TextBoxDownloadList.Text = "http://nightly.prerelease.sphere.torfo.org/files/spherewin32.zip" & vbNewLine & _
                "http://nightly.prerelease.sphere.torfo.org/files/sphereNightlyScripts.tar.gz" & vbNewLine & _
                "http://scripts.sphere.torfo.org/releases/SCP-NightlyFriday.zip" & vbNewLine & _
                "http://prerelease.sphere.torfo.org/files/libMySQL.dll" & vbNewLine & _
                "http://prerelease.sphere.torfo.org/files/dbghelp.dll" & vbNewLine & _
                "http://downloads.example/files/axis.zip" & vbNewLine & _
                "http://downloads.example/files/vscp.zip" & vbNewLine & _
                "http://downloads.example/files/vcrypter.zip" & vbNewLine & _
                "http://downloads.example/files/sphereservice.zip" & vbNewLine & _
                "http://downloads.example/files/GumpStudio.zip" & vbNewLine & _
                "http://www.runuo.com/razor/Razor_Latest.exe" & vbNewLine & _
                "http://download.microsoft.com/download/5/B/C/5BC5DBB3-652D-4DCE-B14A-475AB85EEF6E/vcredist_x86.exe"
        Else
            Me.TextBoxDownloadList.Text = "http://nightly.prerelease.sphere.torfo.org/files/sphereNightly.tar.gz" & vbNewLine & _
                "http://nightly.prerelease.sphere.torfo.org/files/sphereNightlyDebug.tar.gz" & vbNewLine & _
                "http://nightly.prerelease.sphere.torfo.org/files/sphereNightlyScripts.tar.gz" & vbNewLine & _
                "http://scripts.sphere.torfo.org/releases/SCP-NightlyFriday.zip" & vbNewLine & _
                "http://downloads.example/files/axis.zip" & vbNewLine & _
                "http://downloads.example/files/vscp.zip" & vbNewLine & _
                "http://downloads.example/files/vcrypter.zip" & vbNewLine & _
                "http://downloads.example/files/sphereservice.zip" & vbNewLine & _
                "http://downloads.example/files/GumpStudio.zip" & vbNewLine & _
                "http://www.runuo.com/razor/Razor_Latest.exe" & vbNewLine & _
                "http://download.microsoft.com/download/5/B/C/5BC5DBB3-652D-4DCE-B14A-475AB85EEF6E/vcredist_x86.exe"
        End If
    End Sub

    ''' <summary>
    ''' Persists My.Settings, including the setting ButtonRunSvr reads to start the service.
    ''' </summary>
    Private Sub ServerLauncher_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Start, Pause, Resume and Stop share one pattern: a Nothing image is the normal look, a named
    ''' Disabled image marks the button as unavailable, and the hover image is shown only while the
    ''' flag allows a click.
    ''' </summary>
    Private Sub ButtonStart_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStart.MouseEnter
        If StartButtonEnabled = True Then
            Me.ButtonStart.Image = My.Resources.StartButtonHover
        End If
    End Sub

    Private Sub ButtonStart_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStart.MouseLeave
        If StartButtonEnabled = True Then
            Me.ButtonStart.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Moves to the running state before the folder dialog opens; if the dialog is cancelled, the
    ''' Else branch returns to the idle state.
    ''' </summary>
    Private Sub ButtonStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStart.Click
        If StartButtonEnabled = True Then
            Me.ButtonStart.Image = My.Resources.StartButtonDisabled
            Me.ButtonPause.Image = Nothing
            Me.ButtonResume.Image = My.Resources.ResumeButtonDisabled
            Me.ButtonStop.Image = Nothing
            StartButtonEnabled = False
            PauseButtonEnabled = True
            ResumeButtonEnabled = False
            StopButtonEnabled = True
            ' The folder chosen here becomes the parent of a new "sphere" folder that receives all
            ' downloads.
            Dim BrowseFolder As New FolderBrowserDialog

            With downloader
                If BrowseFolder.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Clearing first keeps a second Start from queuing the previous run's entries
                    ' again.
                    .Files.Clear()
                    .LocalDirectory = BrowseFolder.SelectedPath & "\sphere"
                    ' Scaffolding runs when any one of the five subfolders is missing.
                    ' CreateDirectory also creates the "sphere" folder itself and does nothing for
                    ' folders that already exist.
                    If Not System.IO.Directory.Exists(.LocalDirectory & "\accounts") Or _
                    Not System.IO.Directory.Exists(.LocalDirectory & "\save") Or _
                    Not System.IO.Directory.Exists(.LocalDirectory & "\logs") Or _
                    Not System.IO.Directory.Exists(.LocalDirectory & "\docs") Or _
                    Not System.IO.Directory.Exists(.LocalDirectory & "\tools") Then

                        ' Account and save files are written only into a folder made here, so existing ones are kept.
                        If Not System.IO.Directory.Exists(.LocalDirectory & "\accounts") Then
                            System.IO.Directory.CreateDirectory(.LocalDirectory & "\accounts")
                            Dim oWrite As System.IO.StreamWriter
                            Dim oWrite2 As System.IO.StreamWriter

                            ' Each account file gets five empty lines and nothing else.
                            oWrite = New System.IO.StreamWriter(.LocalDirectory & "\accounts\sphereaccu.scp")
                            oWrite.WriteLine()
                            oWrite.WriteLine()
                            oWrite.WriteLine()
                            oWrite.WriteLine()
                            oWrite.WriteLine()
                            oWrite.Close()

                            oWrite2 = New System.IO.StreamWriter(.LocalDirectory & "\accounts\sphereacct.scp")
                            oWrite2.WriteLine()
                            oWrite2.WriteLine()
                            oWrite2.WriteLine()
                            oWrite2.WriteLine()
                            oWrite2.WriteLine()
                            oWrite2.Close()
                        End If

                        If Not System.IO.Directory.Exists(.LocalDirectory & "\save") Then
                            System.IO.Directory.CreateDirectory(.LocalDirectory & "\save")
                            Dim oWrite3 As System.IO.StreamWriter
                            Dim oWrite4 As System.IO.StreamWriter
                            Dim oWrite5 As System.IO.StreamWriter
                            Dim oWrite6 As System.IO.StreamWriter
                            Dim oWrite7 As System.IO.StreamWriter

                            ' Each of the five save files gets an empty line followed by an
                            ' "[EOF]" line.
                            oWrite3 = New System.IO.StreamWriter(.LocalDirectory & "\save\spheredata.scp")
                            oWrite3.WriteLine()
                            oWrite3.WriteLine("[EOF]")
                            oWrite3.Close()

                            oWrite4 = New System.IO.StreamWriter(.LocalDirectory & "\save\spherestatics.scp")
                            oWrite4.WriteLine()
                            oWrite4.WriteLine("[EOF]")

                            oWrite4.Close()

                            oWrite5 = New System.IO.StreamWriter(.LocalDirectory & "\save\spherechars.scp")
                            oWrite5.WriteLine()
                            oWrite5.WriteLine("[EOF]")
                            oWrite5.Close()

                            oWrite6 = New System.IO.StreamWriter(.LocalDirectory & "\save\sphereworld.scp")
                            oWrite6.WriteLine()
                            oWrite6.WriteLine("[EOF]")
                            oWrite6.Close()

                            oWrite7 = New System.IO.StreamWriter(.LocalDirectory & "\save\spheremultis.scp")
                            oWrite7.WriteLine()
                            oWrite7.WriteLine("[EOF]")
                            oWrite7.Close()
                        End If

                        ' Logs, docs and tools are created empty, with no starter files.
                        System.IO.Directory.CreateDirectory(.LocalDirectory & "\logs")
                        System.IO.Directory.CreateDirectory(.LocalDirectory & "\docs")
                        System.IO.Directory.CreateDirectory(.LocalDirectory & "\tools")

                    End If
                    Me.LabelFileLocation.Text = .LocalDirectory
                    ' Every line of the text box becomes one download entry, in order; an empty
                    ' line, such as a trailing newline, still becomes an entry.
                    For Each line In Me.TextBoxDownloadList.Lines
                        .Files.Add(New FileDownloader.FileInfo(line))
                    Next
                    ' Progress, completion and cancellation are reported back through the
                    ' downloader_ event handlers.
                    .Start()
                Else
                    ' Dialog cancelled: restores the idle look, with only Start available.
                    Me.ButtonStart.Image = Nothing
                    Me.ButtonPause.Image = My.Resources.PauseButtonDisabled
                    Me.ButtonResume.Image = My.Resources.ResumeButtonDisabled
                    Me.ButtonStop.Image = My.Resources.StopButtonDisabled
                    StartButtonEnabled = True
                    PauseButtonEnabled = False
                    StopButtonEnabled = False
                End If
            End With
        End If
    End Sub

    Private Sub ButtonPause_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPause.MouseEnter
        If PauseButtonEnabled = True Then
            Me.ButtonPause.Image = My.Resources.PauseButtonHover
        End If
    End Sub

    Private Sub ButtonPause_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPause.MouseLeave
        If PauseButtonEnabled = True Then
            Me.ButtonPause.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Moves from running to paused; only Resume and Stop remain available.
    ''' </summary>
    Private Sub ButtonPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPause.Click
        If PauseButtonEnabled = True Then
            Me.ButtonStart.Image = My.Resources.StartButtonDisabled
            Me.ButtonPause.Image = My.Resources.PauseButtonDisabled
            Me.ButtonResume.Image = Nothing
            Me.ButtonStop.Image = Nothing
            StartButtonEnabled = False
            PauseButtonEnabled = False
            ResumeButtonEnabled = True
            StopButtonEnabled = True
            downloader.Pause()
        End If
    End Sub

    Private Sub ButtonResume_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonResume.MouseEnter
        If ResumeButtonEnabled = True Then
            Me.ButtonResume.Image = My.Resources.ResumeButtonHover
        End If
    End Sub

    Private Sub ButtonResume_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonResume.MouseLeave
        If ResumeButtonEnabled = True Then
            Me.ButtonResume.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Moves from paused back to running, mirroring the Start transition but without reselecting a
    ''' folder.
    ''' </summary>
    Private Sub ButtonResume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonResume.Click
        If ResumeButtonEnabled = True Then
            Me.ButtonStart.Image = My.Resources.StartButtonDisabled
            Me.ButtonPause.Image = Nothing
            Me.ButtonResume.Image = My.Resources.ResumeButtonDisabled
            Me.ButtonStop.Image = Nothing
            StartButtonEnabled = False
            PauseButtonEnabled = True
            ResumeButtonEnabled = False
            StopButtonEnabled = True
            downloader.Resume()
        End If
    End Sub

    Private Sub ButtonStop_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStop.MouseEnter
        If StopButtonEnabled = True Then
            Me.ButtonStop.Image = My.Resources.StopButtonHover
        End If
    End Sub

    Private Sub ButtonStop_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStop.MouseLeave
        If StopButtonEnabled = True Then
            Me.ButtonStop.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Returns to the idle state, so Start becomes available again. The downloader then reports
    ''' through CancelRequested, DeletingFilesAfterCancel and Canceled.
    ''' </summary>
    Private Sub ButtonStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStop.Click
        If StopButtonEnabled = True Then
            Me.ButtonStart.Image = Nothing
            Me.ButtonPause.Image = My.Resources.PauseButtonDisabled
            Me.ButtonResume.Image = My.Resources.ResumeButtonDisabled
            Me.ButtonStop.Image = My.Resources.StopButtonDisabled
            StartButtonEnabled = True
            PauseButtonEnabled = False
            ResumeButtonEnabled = False
            StopButtonEnabled = False
            downloader.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Close and Minimize have no enabled flag; they show their image only while hovered.
    ''' </summary>
    Private Sub ButtonClose_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.MouseEnter
        Me.ButtonClose.Image = My.Resources.ExitButton
    End Sub

    Private Sub ButtonClose_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.MouseLeave
        Me.ButtonClose.Image = Nothing
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        OtherMethods.ExitApplication()
    End Sub

    Private Sub ButtonMinimize_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMinimize.MouseEnter
        Me.ButtonMinimize.Image = My.Resources.MinimizeButton
    End Sub

    Private Sub ButtonMinimize_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMinimize.MouseLeave
        Me.ButtonMinimize.Image = Nothing
    End Sub

    Private Sub ButtonMinimize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMinimize.Click
        ' Hides rather than minimizes, so the form leaves the taskbar until some other code shows
        ' it again.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Starts the service executable only when no process of that exact name is already listed.
    ''' </summary>
    Private Sub ButtonRunSvr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRunSvr.Click
        Dim ProcessRunning As Boolean

        ' A late-bound WMI query; each returned row means a matching process exists, and no rows
        ' leaves ProcessRunning at its default of False.
        For Each objProcess In GetObject("winmgmts:").ExecQuery("Select Name from Win32_Process Where Name = 'SphereService.exe'")
            ProcessRunning = True
        Next

        If ProcessRunning = True Then
            MsgBox("Another instance of SphereService is running", MsgBoxStyle.Exclamation)
        Else
            Try
                ' Entry 4 of the TBSetting collection holds the executable path; any failure, such
                ' as an empty or invalid path, lands in the Catch with the exception message.
                Process.Start(My.Settings.TBSetting(4))
            Catch ex As Exception
                MsgBox("You have not specified the file location, please return to the server settings and load SphereService.exe" & vbNewLine & _
                       ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End If
    End Sub


    ''' <summary>
    ''' UnzipFiles finishes before ExtractionForm's default instance is shown.
    ''' </summary>
    Private Sub ButtonExtract_Click(sender As System.Object, e As System.EventArgs) Handles ButtonExtract.Click
        Dim UnzipFiles As New Decompression
        UnzipFiles.UnzipFiles()
        ExtractionForm.Show()
    End Sub

    Private Sub ButtonServerSettings_Click(sender As System.Object, e As System.EventArgs) Handles ButtonServerSettings.Click
        ServerSetup.Show()
    End Sub

    ''' <summary>
    ''' Only swaps in the Windows list. ButtonExtract, which the Linux choice disables, is enabled
    ''' again only by downloader_Completed when Windows is selected.
    ''' </summary>
    Private Sub RadioButtonWindows_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonWindows.CheckedChanged
        If Me.RadioButtonWindows.Checked = True Then
            Me.TextBoxDownloadList.Text = "http://nightly.prerelease.sphere.torfo.org/files/spherewin32.zip" & vbNewLine & _
                "http://nightly.prerelease.sphere.torfo.org/files/sphereNightlyScripts.tar.gz" & vbNewLine & _
                "http://scripts.sphere.torfo.org/releases/SCP-NightlyFriday.zip" & vbNewLine & _
                "http://prerelease.sphere.torfo.org/files/libMySQL.dll" & vbNewLine & _
                "http://prerelease.sphere.torfo.org/files/dbghelp.dll" & vbNewLine & _
                "http://downloads.example/files/axis.zip" & vbNewLine & _
                "http://downloads.example/files/vscp.zip" & vbNewLine & _
                "http://downloads.example/files/vcrypter.zip" & vbNewLine & _
                "http://downloads.example/files/sphereservice.zip" & vbNewLine & _
                "http://downloads.example/files/GumpStudio.zip" & vbNewLine & _
                "http://www.runuo.com/razor/Razor_Latest.exe" & vbNewLine & _
                "http://download.microsoft.com/download/5/B/C/5BC5DBB3-652D-4DCE-B14A-475AB85EEF6E/vcredist_x86.exe"
        End If
    End Sub

    Private Sub RadioButtonLinux_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonLinux.CheckedChanged
        If Me.RadioButtonLinux.Checked = True Then
            ' Extraction is offered only for the Windows download set.
            Me.ButtonExtract.Enabled = False
            Me.TextBoxDownloadList.Text = "http://nightly.prerelease.sphere.torfo.org/files/sphereNightly.tar.gz" & vbNewLine & _
                "http://nightly.prerelease.sphere.torfo.org/files/sphereNightlyDebug.tar.gz" & vbNewLine & _
                "http://nightly.prerelease.sphere.torfo.org/files/sphereNightlyScripts.tar.gz" & vbNewLine & _
                "http://scripts.sphere.torfo.org/releases/SCP-NightlyFriday.zip" & vbNewLine & _
                "http://downloads.example/files/axis.zip" & vbNewLine & _
                "http://downloads.example/files/vscp.zip" & vbNewLine & _
                "http://downloads.example/files/vcrypter.zip" & vbNewLine & _
                "http://downloads.example/files/sphereservice.zip" & vbNewLine & _
                "http://downloads.example/files/GumpStudio.zip" & vbNewLine & _
                "http://www.runuo.com/razor/Razor_Latest.exe" & vbNewLine & _
                "http://download.microsoft.com/download/5/B/C/5BC5DBB3-652D-4DCE-B14A-475AB85EEF6E/vcredist_x86.exe"
        End If
    End Sub

    ''' <summary>
    ''' Size calculation runs before downloading begins, so these messages appear first on the
    ''' status label.
    ''' </summary>
    Private Sub downloader_CalculationFileSizesStarted(ByVal sender As Object, ByVal e As EventArgs) Handles downloader.CalculationFileSizesStarted
        Me.LabelCalcSizeAndURL.Text = "Calculating file sizes..."
    End Sub

    Private Sub downloader_CalculatingFileSize(ByVal sender As Object, ByVal fileNumber As Integer) Handles downloader.CalculatingFileSize
        ' Shows the file number the downloader passes against the current number of queued
        ' entries, for example "file 3 of 12".
        Me.LabelCalcSizeAndURL.Text = String.Format("Calculating file sizes - file {0} of {1}", fileNumber, downloader.Files.Count)
    End Sub

    ''' <summary>
    ''' Updates the per-file bar and label on every progress report, and the overall bar and label
    ''' only when total progress is enabled.
    ''' </summary>
    Private Sub downloader_ProgressChanged(ByVal sender As Object, ByVal e As EventArgs) Handles downloader.ProgressChanged
        ' Any statement that throws, such as a bar value outside the bar's range, is skipped and
        ' the next one still runs.
        On Error Resume Next
        Me.ProgressBarFile.Value = downloader.CurrentFilePercentage()
        ' Sizes and speed are formatted with two decimals by the downloader's binary size
        ' formatter.
        Me.LabelFileProgress.Text = String.Format("Downloaded {0} of {1} ({2}%)", FileDownloader.FormatSizeBinary(downloader.CurrentFileProgress, 2), FileDownloader.FormatSizeBinary(downloader.CurrentFileSize, 2), downloader.CurrentFilePercentage) & String.Format(" - {0}/s", FileDownloader.FormatSizeBinary(downloader.DownloadSpeed, 2))

        ' SupportsProgress mirrors CheckBoxCalculateTotalProgress, so totals are drawn only while
        ' that box is checked.
        If downloader.SupportsProgress = True Then
            ' The value read by indexing downloader with 0 serves both as the bar value and as the
            ' percentage in the total label.
            Me.ProgressBarTotal.Value = downloader(0)
            Me.LabelTotalProgress.Text = String.Format("Downloaded {0} of {1} ({2}%)", FileDownloader.FormatSizeBinary(downloader.TotalProgress, 2), FileDownloader.FormatSizeBinary(downloader.TotalSize, 2), downloader(0))
        End If

    End Sub

    ''' <summary>
    ''' "Preparing" is shown before the transfer begins and is replaced by "Downloading" once
    ''' FileDownloadStarted fires.
    ''' </summary>
    Private Sub downloader_FileDownloadAttempting(ByVal sender As Object, ByVal e As EventArgs) Handles downloader.FileDownloadAttempting
        Me.LabelCalcSizeAndURL.Text = String.Format("Preparing {0}", downloader.CurrentFile.Path)
    End Sub

    Private Sub downloader_FileDownloadStarted(ByVal sender As Object, ByVal e As EventArgs) Handles downloader.FileDownloadStarted
        Me.LabelCalcSizeAndURL.Text = String.Format("Downloading {0}", downloader.CurrentFile.Path)
        Me.LabelFileSize.Text = String.Format("File size: {0}", FileDownloader.FormatSizeBinary(downloader.CurrentFileSize, 2))
        ' Shows the save path as the local directory joined with the current file's name.
        Me.LabelSavingTo.Text = String.Format("Saving to {0}\{1}", downloader.LocalDirectory, downloader.CurrentFile.Name)
    End Sub

    Private Sub downloader_Completed(ByVal sender As Object, ByVal e As EventArgs) Handles downloader.Completed
        ' The count is the number of queued entries, not a tally of files confirmed as saved.
        Me.LabelCalcSizeAndURL.Text = String.Format("Download complete, downloaded {0} files.", downloader.Files.Count.ToString())
        ' The extract button and success box appear only for the Windows set; for Linux only the
        ' status label changes.
        If Me.RadioButtonWindows.Checked = True Then
            Me.ButtonExtract.Enabled = True
            MsgBox("Files has been downloaded successfuly", MsgBoxStyle.Information, "vServerLauncher 2012")
        End If
    End Sub

    ''' <summary>
    ''' Status text for the stages of a cancel requested through ButtonStop_Click.
    ''' </summary>
    Private Sub downloader_CancelRequested(ByVal sender As Object, ByVal e As EventArgs) Handles downloader.CancelRequested
        Me.LabelCalcSizeAndURL.Text = "Canceling downloads..."
    End Sub

    Private Sub downloader_DeletingFilesAfterCancel(ByVal sender As Object, ByVal e As EventArgs) Handles downloader.DeletingFilesAfterCancel
        Me.LabelCalcSizeAndURL.Text = "Canceling downloads - deleting files..."
    End Sub

    ''' <summary>
    ''' Resets every progress display to its blank state once cancellation is finished.
    ''' </summary>
    Private Sub downloader_Canceled(ByVal sender As Object, ByVal e As EventArgs) Handles downloader.Canceled
        Me.LabelCalcSizeAndURL.Text = "Download(s) canceled"
        Me.ProgressBarFile.Value = 0
        Me.ProgressBarTotal.Value = 0
        Me.LabelFileProgress.Text = "-"
        Me.LabelTotalProgress.Text = "-"
        Me.LabelFileSize.Text = "-"
        Me.LabelSavingTo.Text = "-"
    End Sub

    ''' <summary>
    ''' Each toggle is pushed straight to the downloader; the value is read when progress is
    ''' reported, as in downloader_ProgressChanged.
    ''' </summary>
    Private Sub CheckBoxCalculateTotalProgress_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxCalculateTotalProgress.CheckedChanged
        downloader.SupportsProgress = Me.CheckBoxCalculateTotalProgress.Checked
    End Sub

    Private Sub CheckBoxDeleteWhenCancelled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxDeleteWhenCancelled.CheckedChanged
        ' Passes the checkbox state to the downloader, which decides whether finished files are
        ' deleted when a cancel happens.
        downloader.DeleteCompletedFilesAfterCancel = Me.CheckBoxDeleteWhenCancelled.Checked
    End Sub

    ''' <summary>
    ''' Raised once the async update download ends. An error shows its message, a cancel shows
    ''' nothing, and success shows a confirmation; in every case the update form closes and the main
    ''' window is restored.
    ''' </summary>
    Private Sub download_DownloadFileCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs) Handles download.DownloadFileCompleted
        If e.Error IsNot Nothing Then
            MsgBox("Can't reach the file" & vbNewLine & e.Error.Message, MsgBoxStyle.Exclamation)
        ElseIf Not e.Cancelled Then
            MsgBox("Download succesful", MsgBoxStyle.Information)
        End If
        UpdateForm.Close()
        Me.WindowState = FormWindowState.Normal
        ' Resets the update bar after closing the form so the next update download starts from
        ' zero.
        UpdateForm.ProgressBarUpdate.Value = 0
    End Sub

    Private Sub download_DownloadProgressChanged(sender As Object, e As System.Net.DownloadProgressChangedEventArgs) Handles download.DownloadProgressChanged
        ' Receives percentages from the async download started in CheckForUpdates.
        UpdateForm.ProgressBarUpdate.Value = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' First fetches the version file synchronously and compares it with the assembly version; only
    ''' when newer does it minimize this form, show UpdateForm and start the async archive download
    ''' that the download_ handlers finish.
    ''' </summary>
    Public Sub CheckForUpdates()
        ' A new WebClient is created on each call; assigning it to the WithEvents field attaches
        ' the completion and progress handlers.
        download = New System.Net.WebClient
        ' My.Computer.Network.DownloadFile does not overwrite by default and throws if the target
        ' exists, so the old version file is removed first.
        If My.Computer.FileSystem.FileExists(VersionFile) Then
            My.Computer.FileSystem.DeleteFile(VersionFile)
        End If

        Try
            My.Computer.Network.DownloadFile("https://downloads.example/files/vserverlauncher.ver", VersionFile)

            Dim LastVersion As String = My.Computer.FileSystem.ReadAllText(VersionFile)
            If AppVersion < New Version(LastVersion.Trim()) Then
                MsgBox("There is an update available. Current version: " & AppVersion.ToString & " - Last version: " & LastVersion, MsgBoxStyle.Information)
                Me.WindowState = FormWindowState.Minimized
                UpdateForm.Show()
                Try
                    ' DownloadFileAsync returns at once, so this Catch only sees failures that
                    ' occur while starting the transfer; later errors arrive in
                    ' download_DownloadFileCompleted.
                    download.DownloadFileAsync(New Uri("https://downloads.example/files/vserverlauncher.zip"), NewBinZip)
                Catch ex As Exception
                    MsgBox("Can't reach the file" & vbNewLine & _
                           ex.Message, MsgBoxStyle.Exclamation)
                End Try

            Else
                MsgBox("Program is up to date. Current version: " & AppVersion.ToString, MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            ' Catches failures of the version download, the file read and the version parse, all
            ' under one message.
            MsgBox("Can't reach the file" & vbNewLine & _
                       ex.Message, MsgBoxStyle.Exclamation)

        End Try
    End Sub
End Class
