' Stand-in for the launcher's web sites (its version page and the replay sites), which cannot be
' reached here. It answers on 127.0.0.1 as an HTTP proxy: the launcher's http_proxy points at it, so
' no address in the code changes. A request for http://host/path gets the file sites/host/path.
' Start: mono WebStub.exe PORT
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module Server
    Private ReadOnly Sites As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sites")

    Sub Main(args As String())
        Dim listener As New TcpListener(IPAddress.Loopback, Integer.Parse(args(0)))
        listener.Start()
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Threading.ThreadPool.QueueUserWorkItem(Sub() Answer(client))
        Loop
    End Sub

    Private Sub Answer(client As TcpClient)
        Using stream As NetworkStream = client.GetStream()
            Dim reader As New StreamReader(stream, Encoding.ASCII)
            ' The request line of a proxy request names the whole address: GET http://host/path HTTP/1.1
            Dim request As String() = reader.ReadLine().Split(" "c)
            While reader.ReadLine() <> ""
            End While
            Dim address As New Uri(request(1))
            Dim file As String = Path.Combine(Sites, address.Host, address.AbsolutePath.TrimStart("/"c))
            Dim body As Byte() = Encoding.ASCII.GetBytes("Not found")
            Dim status As String = "404 Not Found"
            If IO.File.Exists(file) Then
                body = IO.File.ReadAllBytes(file)
                status = "200 OK"
            End If
            Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
            stream.Write(head, 0, head.Length)
            stream.Write(body, 0, body.Length)
        End Using
        client.Close()
    End Sub
End Module
