Module OtherMethods

    Private PF As ServerLauncher

    Sub ExitApplication()
        Application.Exit()
    End Sub

    Sub ShowDialog()
        'Create and show the windows form unless it is already open
        Dim Result As Boolean
        If Not (PF Is Nothing OrElse PF.IsDisposed) Then


        Else
            Result = False
            PF = New ServerLauncher()
            ' The default instance (My.Forms) that Decompression and ExtractionForm read is this window.
            My.Forms.m_ServerLauncher = PF
            ' Blocks until the window closes; only an Abort result ends the application.
            PF.ShowDialog()
            Result = (PF.DialogResult = System.Windows.Forms.DialogResult.Abort)
            ' Cleared so the next call opens a fresh window.
            PF = Nothing
            If Result Then
                vServerLauncher.OtherMethods.ExitApplication()
            End If
        End If
    End Sub
End Module
