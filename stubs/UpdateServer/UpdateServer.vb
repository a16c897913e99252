' Stand-in for the dictionary's update server, which can't be had here. It answers GET with the file
' of a folder at the request's path, on 127.0.0.1 only; the program reaches it through the proxy
' setting http_proxy=http://127.0.0.1:<port>, so the request line may carry the whole URL.
Public Module UpdateServer

    ''' <summary>Usage: UpdateServer.exe folder port</summary>
    Public Sub Main(args As String())
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(1)))
        listener.Start()
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Answer(client.GetStream(), args(0))
            End Using
        Loop
    End Sub

    Private Sub Answer(stream As NetworkStream, folder As String)
        Dim reader As New StreamReader(stream)
        Dim request As String() = reader.ReadLine().Split(" "c)
        Do While reader.ReadLine() <> ""
        Loop
        Dim path As String = New Uri(New Uri("http://127.0.0.1"), request(1)).AbsolutePath
        Dim file As String = IO.Path.Combine(folder, Uri.UnescapeDataString(path).TrimStart("/"c))
        Dim status As String = "404 Not Found"
        Dim body As Byte() = {}
        If request(0) = "GET" AndAlso IO.File.Exists(file) Then
            status = "200 OK"
            body = IO.File.ReadAllBytes(file)
        End If
        Dim head As Byte() = Text.Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(head, 0, head.Length)
        stream.Write(body, 0, body.Length)
    End Sub

End Module
