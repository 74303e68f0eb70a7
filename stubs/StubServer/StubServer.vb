' Stand-in for the download, update and IP-lookup servers that the program's URLs name, which
' can't be reached here: a small HTTP server on 127.0.0.1 that the program reaches through the
' http_proxy environment variable. GET and HEAD of http://HOST/PATH serve the file ROOT/HOST/PATH;
' the IP lookup host automation.whatismyip.com answers with the caller's address. An https URL
' comes as CONNECT HOST:443, answered with TLS under the certificate in PFX, then served the same.
' Usage: mono StubServer.exe PORT ROOT [PFX]
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module StubServer
    Private Root As String
    Private Certificate As X509Certificate2

    Sub Main(ByVal args() As String)
        Root = args(1)
        If args.Length > 2 Then Certificate = New X509Certificate2(args(2), "")
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("Serving " & Root & " on 127.0.0.1:" & args(0))
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim worker As New Thread(Sub() Serve(client)) With {.IsBackground = True}
            worker.Start()
        Loop
    End Sub

    Private Sub Serve(ByVal client As TcpClient)
        Try
            Using client
                Dim stream As Stream = client.GetStream()
                Dim reader As New StreamReader(stream, Encoding.ASCII)
                Dim scheme As String = ""
                ' Keeps the connection for the client's next request, as HTTP/1.1 clients expect.
                Dim requestLine As String = reader.ReadLine()
                While requestLine IsNot Nothing
                    Dim request() As String = requestLine.Split(" "c)
                    Dim host As String = ""
                    Dim line As String = reader.ReadLine()
                    While Not String.IsNullOrEmpty(line)
                        If line.StartsWith("Host:", StringComparison.OrdinalIgnoreCase) Then host = line.Substring(5).Trim().Split(":"c)(0)
                        line = reader.ReadLine()
                    End While
                    If request(0) = "CONNECT" Then
                        Dim established() As Byte = Encoding.ASCII.GetBytes("HTTP/1.1 200 Connection established" & vbCrLf & vbCrLf)
                        stream.Write(established, 0, established.Length)
                        Dim tls As New SslStream(stream)
                        tls.AuthenticateAsServer(Certificate)
                        stream = tls
                        reader = New StreamReader(stream, Encoding.ASCII)
                        scheme = "https://"
                        requestLine = reader.ReadLine()
                        Continue While
                    End If
                    Dim target As String = request(1)
                    If target.StartsWith("http://") Then
                        Dim url As New Uri(target)
                        host = url.Host
                        target = url.AbsolutePath
                    End If

                    Dim body As Stream
                    Dim status As String = "200 OK"
                    Dim file As String = Path.Combine(Root, host, Uri.UnescapeDataString(target.TrimStart("/"c)))
                    If host = "automation.whatismyip.com" Then
                        body = New MemoryStream(Encoding.ASCII.GetBytes(CType(client.Client.RemoteEndPoint, IPEndPoint).Address.ToString()))
                    ElseIf IO.File.Exists(file) Then
                        body = IO.File.OpenRead(file)
                    Else
                        status = "404 Not Found"
                        body = New MemoryStream(Encoding.ASCII.GetBytes("Not found"))
                    End If
                    Using body
                        Dim header As String = "HTTP/1.1 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf &
                            "Content-Type: application/octet-stream" & vbCrLf & vbCrLf
                        Dim headerBytes() As Byte = Encoding.ASCII.GetBytes(header)
                        stream.Write(headerBytes, 0, headerBytes.Length)
                        If request(0) <> "HEAD" Then body.CopyTo(stream)
                    End Using
                    Console.WriteLine(request(0) & " " & scheme & host & target & " " & status)
                    requestLine = reader.ReadLine()
                End While
            End Using
        Catch ex As Exception
            Console.WriteLine("Failed: " & ex.Message)
        End Try
    End Sub
End Module
