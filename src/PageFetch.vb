''' <summary>
''' Fetches one page in the background. Running stays True while the fetch runs, Failed is True
''' when it failed or was cancelled, and Page holds the page.
''' </summary>
Public Class PageFetch
    Public Running As Boolean
    Public Failed As Boolean
    Public Page As String = ""
    Private request As HttpWebRequest

    ''' <summary>
    ''' Starts the fetch of url. With usePost the postData is sent as a form. With useProxy the
    ''' request goes through proxy ("host:port"), or through the system's proxy when proxy is "";
    ''' without it the request goes straight to the site.
    ''' </summary>
    Public Sub Start(ByVal url As String, ByVal usePost As Boolean, ByVal postData As String, ByVal proxy As String, ByVal useProxy As Boolean)
        Running = True
        Failed = False
        Page = ""
        Dim worker As New Threading.Thread(Sub() Fetch(url, usePost, postData, proxy, useProxy))
        worker.IsBackground = True
        worker.Start()
    End Sub

    Private Sub Fetch(ByVal url As String, ByVal usePost As Boolean, ByVal postData As String, ByVal proxy As String, ByVal useProxy As Boolean)
        Try
            request = CType(WebRequest.Create(url), HttpWebRequest)
            request.Timeout = 30000
            If Not useProxy Then
                request.Proxy = Nothing
            ElseIf proxy = "" Then
                request.Proxy = WebRequest.GetSystemWebProxy()
            Else
                request.Proxy = New WebProxy("http://" & proxy & "/")
            End If
            If usePost Then
                request.Method = "POST"
                request.ContentType = "application/x-www-form-urlencoded"
                Dim body() As Byte = Encoding.UTF8.GetBytes(postData)
                request.GetRequestStream().Write(body, 0, body.Length)
            End If
            Using response As WebResponse = request.GetResponse(), reader As New StreamReader(response.GetResponseStream())
                Page = reader.ReadToEnd()
            End Using
        Catch ex As Exception
            Failed = True
        End Try
        Running = False
    End Sub

    Public Sub Cancel()
        Failed = True
        If request IsNot Nothing Then request.Abort()
    End Sub
End Class
