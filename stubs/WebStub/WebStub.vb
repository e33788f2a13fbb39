''' <summary>
''' A stand-in for the web, since no site can be reached from here: an HTTP proxy on 127.0.0.1
''' that serves each requested host's pages from sites\host\ (a 404 for what is not there) and
''' answers the archive's listing address (web.archive.org/web/*/host) from captures.txt, one
''' "host yyyy-mm-dd" a line. The host slow.example answers after five seconds.
''' </summary>
Public Class WebServer
    Private ReadOnly root As String
    Private listener As TcpListener
    Public ReadOnly Property Port As Integer

    Public Sub New(ByVal rootFolder As String, ByVal listenPort As Integer)
        root = rootFolder
        listener = New TcpListener(IPAddress.Loopback, listenPort)
        listener.Start()
        Port = CType(listener.LocalEndpoint, IPEndPoint).Port
        Dim acceptLoop As New Threading.Thread(AddressOf AcceptClients) With {.IsBackground = True}
        acceptLoop.Start()
    End Sub

    Public Sub [Stop]()
        listener.Stop()
    End Sub

    Private Sub AcceptClients()
        Try
            Do
                Dim client As TcpClient = listener.AcceptTcpClient()
                Threading.ThreadPool.QueueUserWorkItem(Sub() Answer(client))
            Loop
        Catch ex As SocketException
        End Try
    End Sub

    Private Sub Answer(ByVal client As TcpClient)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Dim reader As New StreamReader(stream, Encoding.ASCII)
            ' Neither the method nor any request body is read here, so a POST gets the same file a
            ' GET would. A real web server would receive the posted form data.
            Dim target As String = reader.ReadLine().Split(" "c)(1)
            Dim host As String = ""
            Dim line As String = reader.ReadLine()
            Do While line <> ""
                If line.ToLower.StartsWith("host:") Then host = line.Substring(5).Trim
                line = reader.ReadLine()
            Loop
            If target.StartsWith("http://") Then
                Dim uri As New Uri(target)
                host = uri.Host
                target = uri.AbsolutePath
            End If
            host = host.Split(":"c)(0).ToLower
            If host = "slow.example" Then Threading.Thread.Sleep(5000)
            Dim status As String = "200 OK"
            Dim body As String
            If host = "web.archive.org" And target.StartsWith("/web/*/") Then
                body = Listing(target.Substring(7).Trim("/"c).ToLower)
            Else
                body = Page(host, target)
                If body Is Nothing Then
                    status = "404 Not Found"
                    body = "<html><body><h1>404 Not Found</h1></body></html>"
                End If
            End If
            Dim content() As Byte = Encoding.UTF8.GetBytes(body)
            Dim head() As Byte = Encoding.ASCII.GetBytes("HTTP/1.0 " & status & vbCrLf & "Content-Type: text/html; charset=utf-8" & vbCrLf & "Content-Length: " & content.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
            Try
                stream.Write(head, 0, head.Length)
                stream.Write(content, 0, content.Length)
            Catch ex As IOException
                ' The program cancelled the fetch and closed its end.
            End Try
        End Using
    End Sub

    Private Function Page(ByVal host As String, ByVal path As String) As String
        If path.EndsWith("/") Then path &= "index.html"
        For Each name As String In {host, If(host.StartsWith("www."), host.Substring(4), "www." & host)}
            Dim file As String = IO.Path.Combine(root, "sites", name, path.TrimStart("/"c))
            If IO.File.Exists(file) And Not path.Contains("..") Then Return IO.File.ReadAllText(file)
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The archive's listing of a host: a "Pages:" line (ten captures a page) and one line per
    ''' capture date, or "Sorry, no matches." for a host without captures.
    ''' </summary>
    Private Function Listing(ByVal host As String) As String
        If host.StartsWith("www.") Then host = host.Substring(4)
        Dim dates = (From l In IO.File.ReadAllLines(IO.Path.Combine(root, "captures.txt"))
                     Let parts = l.Split(" "c) Where parts.Length = 2 AndAlso parts(0).ToLower = host
                     Select Date.ParseExact(parts(1), "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)).OrderBy(Function(d) d).ToList
        If dates.Count = 0 Then Return "<html><body><p>Sorry, no matches.</p></body></html>"
        Dim text As New StringBuilder("<html><head><title>Archive: " & host & "</title></head><body><p>Pages:")
        For pageNumber As Integer = 1 To (dates.Count + 9) \ 10
            text.Append(" " & pageNumber)
        Next
        text.Append("</p>")
        For Each captured As Date In dates
            text.Append("<p>" & captured.ToString("MMM dd, yyyy", Globalization.CultureInfo.InvariantCulture) & "</p>")
        Next
        Return text.Append("</body></html>").ToString
    End Function
End Class

Module Program
    Sub Main(ByVal args() As String)
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8088)
        Dim server As New WebServer(AppDomain.CurrentDomain.BaseDirectory, port)
        Console.WriteLine("Web stand-in: proxy on 127.0.0.1:" & server.Port)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
