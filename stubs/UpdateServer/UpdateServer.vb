' Stand-in for the program's update server (updates.example and d01belveza.example), which this machine
' can't reach: it serves the files of a folder by the request's path over HTTP on 127.0.0.1, whatever the
' host name. The program reaches it through http_proxy=http://127.0.0.1:PORT.
' Start: mono UpdateServer.exe FOLDER PORT

Public Module UpdateServer
    Sub Main(args As String())
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(1)))
        listener.Start()
        Serve(args(0), listener)
    End Sub

    Public Sub Serve(root As String, listener As TcpListener)
        Do
            Using client = listener.AcceptTcpClient(), stream = client.GetStream()
                Try
                    Dim reader As New StreamReader(stream, Encoding.ASCII)
                    Dim target = reader.ReadLine().Split(" "c)(1)
                    Do While reader.ReadLine() <> ""
                    Loop
                    If Not target.StartsWith("/") Then target = New Uri(target).AbsolutePath
                    Dim file = Path.Combine(root, Uri.UnescapeDataString(target).TrimStart("/"c))
                    Dim body = If(IO.File.Exists(file), IO.File.ReadAllBytes(file), New Byte() {})
                    Dim status = If(IO.File.Exists(file), "200 OK", "404 Not Found")
                    Dim head = Encoding.ASCII.GetBytes("HTTP/1.0 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                    stream.Write(head, 0, head.Length)
                    stream.Write(body, 0, body.Length)
                Catch ex As Exception
                    Console.Error.WriteLine(ex.Message)
                End Try
            End Using
        Loop
    End Sub
End Module
