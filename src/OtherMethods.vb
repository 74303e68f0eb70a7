Module OtherMethods

    Private LauncherWindow As ServerLauncher

    Sub ExitApplication()
        Application.Exit()
    End Sub

    Sub ShowDialog()
        'Create and show the windows form unless it is already open
        Dim Result As Boolean
        If Not (LauncherWindow Is Nothing OrElse LauncherWindow.IsDisposed) Then


        Else
            Result = False
            LauncherWindow = New ServerLauncher()
            ' The default instance (My.Forms) that Decompression and ExtractionForm read is this window.
            My.Forms.m_ServerLauncher = LauncherWindow
            ' Blocks until the window closes; only an Abort result ends the application.
            LauncherWindow.ShowDialog()
            Result = (LauncherWindow.DialogResult = System.Windows.Forms.DialogResult.Abort)
            ' Cleared so the next call opens a fresh window.
            LauncherWindow = Nothing
            If Result Then
                ExitApplication()
            End If
        End If
    End Sub
End Module
