' Stand-in for the web server behind the program's update URL: it listens on 127.0.0.1:8931 and
' answers a GET with the file that the request's path names under the folder given as its argument
' (start.sh gives it www beside this file), or with 404. The program reaches it as its HTTP proxy
' (http_proxy), so the request line holds the whole URL, as in
' "GET http://host/appsbox/checkforupdates.txt HTTP/1.1"; the path is taken from it.
Public Module UpdateServer

    Public Const Port As Integer = 8931

    Public Sub Main(args() As String)
        Dim root As String = Path.GetFullPath(args(0))
        Dim listener As New TcpListener(IPAddress.Loopback, Port)
        listener.Start()
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Dim stream As NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream, Encoding.ASCII)
                Dim requestLine() As String = reader.ReadLine().Split(" "c)
                Do While reader.ReadLine() <> ""
                Loop
                Dim target As New Uri(New Uri("http://localhost/"), requestLine(1))
                Dim file As String = Path.Combine(root, Uri.UnescapeDataString(target.AbsolutePath).TrimStart("/"c))
                Dim status As String = "404 Not Found"
                Dim body() As Byte = {}
                If requestLine(0) = "GET" AndAlso IO.File.Exists(file) Then
                    status = "200 OK"
                    body = IO.File.ReadAllBytes(file)
                End If
                Dim head() As Byte = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Type: text/plain" & vbCrLf &
                                                           "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(head, 0, head.Length)
                stream.Write(body, 0, body.Length)
            End Using
        Loop
    End Sub

End Module
