' Stand-in for the program's update sites, which can't be reached here. Listens on 127.0.0.1 at
' the port it is given and answers a GET for version.txt, under any host the request names,
' with the version it is given; anything else gets 404. The program reaches it as its proxy:
'   mono UpdateSite.exe 8099 1.2.0.0
'   http_proxy=http://127.0.0.1:8099 mono SyreTix.exe
Module UpdateSite

    Sub Main(args As String())
        Dim listener As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("Serving version " & args(1) & " on 127.0.0.1:" & args(0))
        Do
            Using client As System.Net.Sockets.TcpClient = listener.AcceptTcpClient(), stream As System.IO.Stream = client.GetStream()
                Dim reader As New System.IO.StreamReader(stream)
                Dim request As String() = (If(reader.ReadLine(), "") & "  ").Split(" "c)
                Do While Not String.IsNullOrEmpty(reader.ReadLine())
                Loop
                Dim found As Boolean = request(0) = "GET" AndAlso request(1).Split("?"c)(0).EndsWith("/version.txt")
                Dim body As Byte() = System.Text.Encoding.UTF8.GetBytes(If(found, args(1), "Not Found"))
                Dim head As Byte() = System.Text.Encoding.ASCII.GetBytes(If(found, "HTTP/1.1 200 OK", "HTTP/1.1 404 Not Found") & vbCrLf &
                    "Content-Type: text/plain" & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(head, 0, head.Length)
                stream.Write(body, 0, body.Length)
            End Using
        Loop
    End Sub

End Module
