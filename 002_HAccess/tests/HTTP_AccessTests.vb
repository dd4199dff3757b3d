Imports System
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading
Imports HAccess
Imports Xunit

''' <summary>
''' Drives HTTP_Access as the program's callers do, against an HTTP server on 127.0.0.1 that asks
''' for basic auth ("user"/"pw"), answers /busy with 408 and serves /proxy.pac.
''' </summary>
Public Class HTTP_AccessTests
    Implements IDisposable

    Private ReadOnly listener As New HttpListener()
    Private ReadOnly port As Integer

    Public Sub New()
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        listener.Prefixes.Add(Url(""))
        listener.Start()
        Dim server As New Thread(AddressOf Serve)
        server.IsBackground = True
        server.Start()
    End Sub

    Private Function Url(ByVal path As String) As String
        Return "http://127.0.0.1:" & port & "/" & path
    End Function

    Private Sub Serve()
        Try
            Do
                Dim ctx As HttpListenerContext = listener.GetContext()
                Dim body As String = ""
                Select Case ctx.Request.Url.AbsolutePath
                    Case "/busy"
                        ctx.Response.StatusCode = 408
                    Case "/proxy.pac"
                        body = "function FindProxyForURL(url, host) { return host == ""pelbezo.invalid"" ? ""PROXY 127.0.0.1:" & port & "; PROXY 127.0.0.1:9"" : ""DIRECT""; }"
                    Case Else
                        If ctx.Request.Headers("Authorization") = "Basic " & Convert.ToBase64String(Encoding.ASCII.GetBytes("user:pw")) Then
                            body = "本文" & ctx.Request.Url.AbsolutePath
                        Else
                            ctx.Response.StatusCode = 401
                            ctx.Response.AddHeader("WWW-Authenticate", "Basic realm=""site""")
                        End If
                End Select
                Dim data As Byte() = Encoding.UTF8.GetBytes(body)
                ctx.Response.ContentLength64 = data.Length
                ctx.Response.OutputStream.Write(data, 0, data.Length)
                ctx.Response.Close()
            Loop
        Catch
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Close()
    End Sub

    <Fact>
    Public Sub GetResponseStream_FetchesPageWithSiteCredentials()
        Dim ha As New HTTP_Access(1, False, True)
        ha.uri = Url("page")
        ha.Cusername = "user"
        ha.Cpassword = "pw"
        Using reader As New StreamReader(ha.GetResponseStream(), Encoding.UTF8)
            Assert.Equal("本文/page", reader.ReadToEnd())
        End Using
        Assert.Equal(Encoding.UTF8.GetByteCount("本文/page"), ha.GetDataSize())
    End Sub

    <Fact>
    Public Sub File_HttpDownLoad_SavesFileWithSiteCredentials()
        Dim path As String = IO.Path.GetTempFileName()
        Try
            Dim ha As New HTTP_Access()
            ha.uri = Url("file.txt")
            ha.downfile = path
            ha.Cusername = "user"
            ha.Cpassword = "pw"
            ha.File_HttpDownLoad(1, False, True)
            Assert.Equal("本文/file.txt", File.ReadAllText(path, Encoding.UTF8))
        Finally
            File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub File_HttpDownLoad_ReportsErrorStatusWithAdvice()
        Dim ha As New HTTP_Access()
        ha.uri = Url("busy")
        ha.downfile = IO.Path.Combine(IO.Path.GetTempPath(), "busy.txt")
        Dim ex As ApplicationException = Assert.Throws(Of ApplicationException)(Sub() ha.File_HttpDownLoad(1, False, False))
        Assert.StartsWith(".レスポンスエラー" & vbCrLf & "ただいま大変混み合っている可能性があります。", ex.Message)
        Assert.Contains(vbCrLf & "408：", ex.Message)
    End Sub

    <Fact>
    Public Sub Get_WebRequest_ProxyMode3WithoutAddressFails()
        Dim ha As New HTTP_Access(3, False, False)
        ha.uri = Url("page")
        Dim ex As ApplicationException = Assert.Throws(Of ApplicationException)(Function() ha.Get_WebRequest())
        Assert.Equal("Proxyセッティングエラー:アドレスが未入力です。", ex.Message)
    End Sub

    <Fact>
    Public Sub Get_WebRequest_ProxyMode4TakesProxyFromPacFile()
        Dim ha As New HTTP_Access(4, False, False)
        ha.uri = "http://pelbezo.invalid/page"
        ha.Ppacurl = Url("proxy.pac")
        Dim req As HttpWebRequest = ha.Get_WebRequest()
        Assert.Equal(New Uri(Url("")), req.Proxy.GetProxy(req.RequestUri))
    End Sub

End Class
