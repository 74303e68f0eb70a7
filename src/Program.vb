''' <summary>
''' The program's start: the tray icon, then the main window, shown from inside the message loop.
''' </summary>
Module Program

    Private WithEvents Tray As NotifyIcon

    Sub Main()
        Tray = New NotifyIcon With {.Icon = My.Resources.TrayIcon, .Text = "vServerLauncher", .Visible = True}
        AddHandler Application.Idle, AddressOf FirstShow
        Application.Run()
        Tray.Dispose()
    End Sub

    Private Sub FirstShow(ByVal sender As Object, ByVal e As EventArgs)
        RemoveHandler Application.Idle, AddressOf FirstShow
        ShowWindow()
    End Sub

    Private Sub Tray_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Tray.Click
        ShowWindow()
    End Sub

    ' Under Mono the window's own loop takes the quit message of the close box's Application.Exit,
    ' which closes and disposes the window (a hidden one is kept); a second one ends the loop of Main.
    Private Sub ShowWindow()
        OtherMethods.ShowDialog()
        If My.Forms.m_ServerLauncher.IsDisposed Then Application.ExitThread()
    End Sub
End Module
