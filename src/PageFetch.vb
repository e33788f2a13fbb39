''' <summary>
''' Fetches one page in the background. rs9â stays True while the fetch runs, óyìådáxvá5g is True
''' when it failed or was cancelled, and bfhìsqnþfðk9 holds the page.
''' </summary>
Public Class èûíiviélâö
    Public rs9â As Boolean
    Public óyìådáxvá5g As Boolean
    Public bfhìsqnþfðk9 As String = ""
    Private request As HttpWebRequest

    ''' <summary>
    ''' Starts the fetch of url. With usePost the postData is sent as a form. With useProxy the
    ''' request goes through proxy ("host:port"), or through the system's proxy when proxy is "";
    ''' without it the request goes straight to the site.
    ''' </summary>
    Public Sub qóþøþöõazêëj(ByVal url As String, ByVal usePost As Boolean, ByVal postData As String, ByVal proxy As String, ByVal useProxy As Boolean)
        rs9â = True
        óyìådáxvá5g = False
        bfhìsqnþfðk9 = ""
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
                bfhìsqnþfðk9 = reader.ReadToEnd()
            End Using
        Catch ex As Exception
            óyìådáxvá5g = True
        End Try
        rs9â = False
    End Sub

    Public Sub CANCEL()
        óyìådáxvá5g = True
        If request IsNot Nothing Then request.Abort()
    End Sub
End Class
