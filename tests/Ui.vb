Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the program's message boxes and file dialogs as a user would, from a timer on the
''' window's thread, and records each message box's text.
''' </summary>
Friend Class Ui
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Answers As New Queue(Of DialogResult)
    Public ReadOnly Picks As New Queue(Of String)
    Private WithEvents Timer As New System.Windows.Forms.Timer With {.Interval = 30}
    Private Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    Public Sub New(ParamArray answers() As DialogResult)
        For Each a In answers
            Me.Answers.Enqueue(a)
        Next
        Timer.Start()
    End Sub

    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse f.DialogResult <> DialogResult.None Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", Hidden).GetValue(f)))
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.No)
            ElseIf f.GetType().Name = "DialogForm" Then
                Dim dialog As Object = f.GetType().GetField("owner", Hidden).GetValue(f)
                If TypeOf dialog Is FolderBrowserDialog Then DirectCast(dialog, FolderBrowserDialog).SelectedPath = Picks.Dequeue()
                If TypeOf dialog Is FileDialog Then
                    ' Typed into the file name box and opened, as a user does.
                    CType(GetType(FileDialog).GetField("fileNameComboBox", Hidden).GetValue(dialog), ComboBox).Text = Picks.Dequeue()
                    CType(GetType(FileDialog).GetField("openSaveButton", Hidden).GetValue(dialog), Button).PerformClick()
                Else
                    f.DialogResult = DialogResult.OK
                End If
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Timer.Dispose()
    End Sub

    ''' <summary>Pumps the window's messages until the condition holds.</summary>
    Public Shared Sub WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 30)
        Dim limit = DateTime.Now.AddSeconds(seconds)
        While Not condition()
            If DateTime.Now > limit Then Throw New TimeoutException()
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    Public Shared Function Ctl(Of T)(owner As Object, name As String) As T
        Return CType(owner.GetType().GetProperty(name, Hidden).GetValue(owner), T)
    End Function

    ''' <summary>Clicks a control through its own Click event, as the mouse does.</summary>
    Public Shared Sub Click(owner As Object, name As String)
        Dim target As Object = Ctl(Of Object)(owner, name)
        target.GetType().GetMethod("OnClick", Hidden).Invoke(target, {EventArgs.Empty})
    End Sub

    Public Shared Function TempDir() As String
        Dim dir = Path.Combine(Path.GetTempPath(), "vsl-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    Public Shared Function BinDir() As String
        Return AppDomain.CurrentDomain.BaseDirectory
    End Function
End Class

''' <summary>The stand-in HTTP server, started on this machine for a test; the program reaches it as its proxy.</summary>
Friend Class Server
    Implements IDisposable

    Public ReadOnly Root As String = Ui.TempDir()
    ''' <summary>The server's lines, one a request: method, URL with https:// for TLS, status.</summary>
    Public ReadOnly Log As New Concurrent.ConcurrentQueue(Of String)
    Private ReadOnly process As Process
    Private Shared ReadOnly Certificate As String = MakeCertificate()

    ' A self-signed certificate for the server's https answers, which only the tests trust.
    Private Shared Function MakeCertificate() As String
        Dim dir = Ui.TempDir()
        For Each args In {"req -x509 -newkey rsa:2048 -nodes -keyout key.pem -out cert.pem -days 2 -subj /CN=downloads.example",
                          "pkcs12 -export -in cert.pem -inkey key.pem -out cert.pfx -passout pass: -certpbe PBE-SHA1-3DES -keypbe PBE-SHA1-3DES -macalg sha1"}
            Process.Start(New ProcessStartInfo("openssl", args) With {.WorkingDirectory = dir, .UseShellExecute = False}).WaitForExit()
        Next
        Dim trusted As New System.Security.Cryptography.X509Certificates.X509Certificate2(Path.Combine(dir, "cert.pem"))
        ServicePointManager.ServerCertificateValidationCallback = Function(sender, cert, chain, errors) cert.GetCertHashString() = trusted.GetCertHashString()
        Return Path.Combine(dir, "cert.pfx")
    End Function

    Public Sub New()
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        process = Process.Start(New ProcessStartInfo(Path.Combine(Ui.BinDir(), "StubServer.exe"), port & " """ & Root & """ """ & Certificate & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        AddHandler process.OutputDataReceived, Sub(sender, e) If e.Data IsNot Nothing Then Log.Enqueue(e.Data)
        process.BeginOutputReadLine()
        Ui.WaitFor(Function()
                       Try
                           Using client As New TcpClient("127.0.0.1", port)
                               Return True
                           End Using
                       Catch ex As SocketException
                           Return False
                       End Try
                   End Function)
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & port)
    End Sub

    Public Sub Put(url As String, data() As Byte)
        Dim address As New Uri(url)
        Dim file = Path.Combine(Root, address.Host, address.AbsolutePath.TrimStart("/"c))
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        IO.File.WriteAllBytes(file, data)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not process.HasExited Then process.Kill()
        process.WaitForExit()
    End Sub
End Class

''' <summary>
''' Base of the window tests: the window's synchronization context, the answering Ui, and fresh
''' default forms for each test, since each test may run on another thread.
''' </summary>
Public MustInherit Class UiTest
    Implements IDisposable

    Friend ReadOnly Ui As Ui

    Protected Sub New()
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Ui = New Ui()
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        With Forms
            .ServerLauncher = Nothing
            .ServerSetup = Nothing
            .Settings = Nothing
            .ExtractionForm = Nothing
            .UpdateForm = Nothing
        End With
        Ui.Dispose()
    End Sub
End Class

Friend Module App
    ''' <summary>The program's default forms (My.Forms).</summary>
    Friend ReadOnly Property Forms As vServerLauncher.My.MyProject.MyForms
        Get
            Return vServerLauncher.My.MyProject.Forms
        End Get
    End Property
End Module
