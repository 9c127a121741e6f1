''' <summary>
''' Stand-in for the news site http://asmptechnologies.com/asmpnews/, which can't be reached here.
''' Reached as the program's HTTP proxy, it listens on 127.0.0.1 only and answers a GET of any URL
''' with the file of that URL's last name from a folder, 404 when there is none.
''' Use: NewsSite.exe PORT FOLDER (port 0 takes a free one); it prints the proxy's address.
''' </summary>
Module NewsSite

    Sub Main(ByVal args As String())
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("http://" & listener.LocalEndpoint.ToString() & "/")
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Dim stream As NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream)
                Dim url As String = reader.ReadLine().Split(" "c)(1)
                Do While reader.ReadLine() <> ""
                Loop
                Dim page As String = Path.Combine(args(1), url.Substring(url.LastIndexOf("/"c) + 1))
                Dim body As Byte() = Encoding.UTF8.GetBytes("Not Found")
                Dim status As String = "404 Not Found"
                If File.Exists(page) Then
                    body = File.ReadAllBytes(page)
                    status = "200 OK"
                End If
                Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.0 " & status & vbCrLf & "Content-Type: text/plain" & vbCrLf & _
                    "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(head, 0, head.Length)
                stream.Write(body, 0, body.Length)
            End Using
        Loop
    End Sub
End Module
