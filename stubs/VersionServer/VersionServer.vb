'' Stand-in for the program's website, which can't be reached here: serves the version file named on
'' the command line to a GET of /programs/csalert/version.dat on 127.0.0.1 and the port given, and
'' 404 to anything else. The program reaches it through Mono's http_proxy setting, so a request
'' line may carry the whole URL: "GET http://www.galdavel.com/programs/csalert/version.dat HTTP/1.1".
'' Usage: VersionServer.exe <port> <version file>

Module VersionServer

    Sub Main(ByVal Args() As String)
        Dim Listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, CInt(Args(0)))
        Listener.Start()

        Do
            Using Client As Net.Sockets.TcpClient = Listener.AcceptTcpClient(), Stream As IO.Stream = Client.GetStream()
                Dim Reader As New IO.StreamReader(Stream)
                Dim Request() As String = Split(Reader.ReadLine() & "", " ")
                Do While Reader.ReadLine() <> ""
                Loop

                ' The path is what follows the host in a whole URL
                Dim Path As String = If(Request.Length > 1, Request(1), "")
                If Path.StartsWith("http://") Then Path = Path.Substring(Path.IndexOf("/", 7))

                Dim Status As String = "404 Not Found"
                Dim Body() As Byte = {}
                If Request(0) = "GET" And Path = "/programs/csalert/version.dat" Then
                    Status = "200 OK"
                    Body = IO.File.ReadAllBytes(Args(1))
                End If

                Dim Head() As Byte = Text.Encoding.ASCII.GetBytes("HTTP/1.1 " & Status & vbCrLf & "Content-Length: " & Body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                Stream.Write(Head, 0, Head.Length)
                Stream.Write(Body, 0, Body.Length)
            End Using
        Loop
    End Sub

End Module
