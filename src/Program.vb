''' <summary>
''' The program's start: the tray icon, then the main window, shown from inside the message loop.
''' </summary>
Module Program

    Private WithEvents Tray As NotifyIcon
    Private Ending As Boolean

    Sub Main()
        Tray = New NotifyIcon With {.Icon = My.Resources.TrayIcon, .Text = "vServerLauncher", .Visible = True}
        AddHandler ServerLauncher.FormClosing, Sub() Ending = True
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

    ' Under Mono the window's own loop takes the quit message of the close box's Application.Exit;
    ' once the window has closed, a second one ends the loop of Main.
    Private Sub ShowWindow()
        OtherMethods.ShowDialog()
        If Ending Then Application.ExitThread()
    End Sub
End Module
