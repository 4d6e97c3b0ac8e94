' Stand-in for the vendor's update server, for local runs and tests.
' Answers "GET http://host/path/name" (proxy style) or "GET /path/name" with the
' content of <folder>/name, or 404 when that file is missing.
' Usage: mono UpdateServer.exe <folder> <port>, then start the program with
' http_proxy=http://127.0.0.1:<port>/ so its WebClient asks here.
Public Module UpdateServer

    Public Function Start(ByVal folder As String, ByVal port As Integer) As Net.Sockets.TcpListener
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, port)
        listener.Start()
        Dim worker As New Threading.Thread(Sub() Serve(listener, folder))
        worker.IsBackground = True
        worker.Start()
        Return listener
    End Function

    Private Sub Serve(ByVal listener As Net.Sockets.TcpListener, ByVal folder As String)
        Do
            Dim client As Net.Sockets.TcpClient
            Try
                client = listener.AcceptTcpClient()
            Catch ex As Exception
                Exit Sub ' listener stopped
            End Try
            Using client
                Dim stream = client.GetStream()
                Dim reader As New IO.StreamReader(stream)
                Dim request As String = reader.ReadLine()
                If request Is Nothing Then Continue Do ' connected and closed without asking
                Do While reader.ReadLine() <> ""
                Loop
                Dim path As String = request.Split(" "c)(1)
                Dim file As String = IO.Path.Combine(folder, path.Substring(path.LastIndexOf("/") + 1))
                Dim body As Byte() = New Byte() {}
                Dim status As String = "404 Not Found"
                If IO.File.Exists(file) Then
                    body = IO.File.ReadAllBytes(file)
                    status = "200 OK"
                End If
                Dim head As String = "HTTP/1.1 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf
                Dim headBytes As Byte() = Text.Encoding.ASCII.GetBytes(head)
                stream.Write(headBytes, 0, headBytes.Length)
                stream.Write(body, 0, body.Length)
            End Using
        Loop
    End Sub

    Sub Main(ByVal args As String())
        Dim listener = Start(args(0), CInt(args(1)))
        Console.WriteLine("listening on 127.0.0.1:" & CType(listener.LocalEndpoint, Net.IPEndPoint).Port)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

End Module
