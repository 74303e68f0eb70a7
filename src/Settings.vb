''' <summary>
''' Settings window class whose Load handler is empty and does nothing.
''' </summary>
Public Class Settings

    Private Sub Settings_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
