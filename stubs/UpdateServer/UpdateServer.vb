' Stand-in for the update server at www.palette-tools.example: serves the files of a folder
' on 127.0.0.1. Start: mono UpdateServer.exe FOLDER PORT; the program reaches it with
' http_proxy=http://127.0.0.1:PORT, its URL unchanged.
Module UpdateServer
    Sub Main(args As String())
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, CInt(args(1)))
        listener.Start()
        Do
            Using client As Net.Sockets.TcpClient = listener.AcceptTcpClient()
                Dim stream As IO.Stream = client.GetStream()
                Dim reader As New IO.StreamReader(stream)
                ' "GET http://www.palette-tools.example/versions.xml HTTP/1.1" through a proxy
                Dim target As New Uri(New Uri("http://127.0.0.1/"), reader.ReadLine().Split(" "c)(1))
                Do While reader.ReadLine() <> ""
                Loop
                Dim file As String = IO.Path.Combine(args(0), target.AbsolutePath.TrimStart("/"c))
                Dim body As Byte() = New Byte() {}
                Dim status As String = "404 Not Found"
                If IO.File.Exists(file) Then
                    body = IO.File.ReadAllBytes(file)
                    status = "200 OK"
                End If
                Dim head As Byte() = Text.Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(head, 0, head.Length)
                stream.Write(body, 0, body.Length)
            End Using
        Loop
    End Sub
End Module
