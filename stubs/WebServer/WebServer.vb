' Stand-in for the outside web servers (the update feed and the sites the program opens). Run
' as: WebServer.exe PORT ROOT. It listens on 127.0.0.1:PORT and, as the proxy that http_proxy
' names, answers "GET http://host/path" (or "GET /path" with a Host header) with the file
' ROOT/host/path, index.html for a folder, and 404 for anything else. It prints each request.
Module WebServer
    Sub Main(ByVal args As String())
        Dim root As String = Path.GetFullPath(args(1))
        Dim listener As New TcpListener(IPAddress.Loopback, Integer.Parse(args(0)))
        listener.Start()
        Console.WriteLine("Serving {0} on 127.0.0.1:{1}", root, args(0))
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Try
                    Answer(client.GetStream(), root)
                Catch ex As Exception
                    Console.WriteLine(ex.Message)
                End Try
            End Using
        Loop
    End Sub

    Private Sub Answer(ByVal stream As NetworkStream, ByVal root As String)
        Dim reader As New StreamReader(stream)
        Dim request As String() = reader.ReadLine().Split(" "c)
        Dim host As String = ""
        Dim header As String = reader.ReadLine()
        Do While Not String.IsNullOrEmpty(header)
            If header.StartsWith("Host:", StringComparison.OrdinalIgnoreCase) Then host = header.Substring(5).Trim()
            header = reader.ReadLine()
        Loop
        Dim target As New Uri(If(request(1).StartsWith("/"), "http://" & host & request(1), request(1)))
        Dim file As String = Path.GetFullPath(Path.Combine(root, target.Host & Uri.UnescapeDataString(target.AbsolutePath)))
        If Directory.Exists(file) Then file = Path.Combine(file, "index.html")
        Dim found As Boolean = file.StartsWith(root) AndAlso IO.File.Exists(file)
        Dim body As Byte() = If(found, IO.File.ReadAllBytes(file), Text.Encoding.ASCII.GetBytes("Not Found"))
        Dim status As String = If(found, "200 OK", "404 Not Found")
        Console.WriteLine("{0} {1} {2}", request(0), target.AbsoluteUri, status)
        Dim head As Byte() = Text.Encoding.ASCII.GetBytes(String.Format("HTTP/1.0 {0}{3}Content-Type: {1}{3}Content-Length: {2}{3}Connection: close{3}{3}",
            status, If(file.EndsWith(".xml"), "text/xml", "text/html"), body.Length, vbCrLf))
        stream.Write(head, 0, head.Length)
        stream.Write(body, 0, body.Length)
    End Sub
End Module
