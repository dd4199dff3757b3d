' Builds an HttpWebRequest from settings held in fields, applies site credentials and one of four
' proxy modes, fetches the response, and can save the body to a file. Callers set the properties
' and then call File_HttpDownLoad for the whole path from request to file. For the separate pieces
' they call Get_WebRequest, Get_WebResponse or GetResponseStream instead. Each of these first
' rebuilds _webreq through HTTP_Request, and Credential and Proxy_Setting only write to the
' request built there. The last response is kept in _webres, which GetDataSize reads and the
' download and stream methods close on failure. Failures are rethrown with a step label or prefix
' in the message.
Imports System.Net
Imports System.IO
''' <summary>
''' Http通信設定をしてダウンロードを行うクラス
''' </summary>
''' <remarks></remarks>
Public Class HTTP_Access

    ''' <summary>
    ''' アクセス先のURI
    ''' </summary>
    ''' <remarks></remarks>
    Private _uri As String

    ''' <summary>
    ''' ダウンロードファイルの出力先ディレクトリ
    ''' </summary>
    ''' <remarks></remarks>
    Private _downfile As String

    ''' <summary>
    ''' プロキシサーバのIPアドレス及びホスト名
    ''' </summary>
    ''' <remarks></remarks>
    Private _Paddress As String

    ''' <summary>
    ''' プロキシを利用する際のポート番号
    ''' </summary>
    ''' <remarks></remarks>
    Private _Pport As String

    ''' <summary>
    ''' プロキシを利用する場合の認証用ユーザ名
    ''' </summary>
    ''' <remarks></remarks>
    Private _Pusername As String

    ''' <summary>
    ''' プロキシを利用する場合の認証用パスワード
    ''' </summary>
    ''' <remarks></remarks>
    Private _Ppassword As String

    ''' <summary>
    ''' アクセス先に認証がいるときの認証用ユーザ名
    ''' </summary>
    ''' <remarks></remarks>
    Private _Cusername As String

    ''' <summary>
    ''' アクセス先に認証がいるときの認証用パスワード
    ''' </summary>
    ''' <remarks></remarks>
    Private _Cpassword As String

    ''' <summary>
    ''' HttpWebRequest
    ''' </summary>
    ''' <remarks></remarks>
    Private _webreq As HttpWebRequest

    ''' <summary>
    ''' HttpWebResponse
    ''' </summary>
    ''' <remarks></remarks>
    Private _webres As HttpWebResponse

    ''' <summary>
    ''' プロキシ設定フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private _setflg As Integer

    ''' <summary>
    ''' プロキシ認証の有無
    ''' </summary>
    ''' <remarks></remarks>
    Private _userpw_req As Boolean

    ''' <summary>
    ''' アクセス先の認証の有無
    ''' </summary>
    ''' <remarks></remarks>
    Private _cre_req As Boolean

    ''' <summary>
    ''' プロキシPAC URL
    ''' </summary>
    ''' <remarks></remarks>
    Private _Ppacurl As String

    ''' <summary>
    ''' UserAGENT設定フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private _UseragentFlg As Boolean = False

    ''' <summary>
    ''' UserAGENT文字列
    ''' </summary>
    ''' <remarks></remarks>
    Private _Useragent As String

    ''' <summary>
    ''' HTTPリクエストヘッダ処理を行うかのｆラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private _req_HeaderFlg As Boolean = False

    ''' <summary>
    ''' HTTPリクエストヘッダのHTTP Methodを設定
    ''' </summary>
    ''' <remarks></remarks>
    Private _req_Method As String

    ''' <summary>
    ''' HTTPリクエストヘッダのHTTPバージョンを設定
    ''' </summary>
    ''' <remarks></remarks>
    Private _req_ProtocolVersion As Version

    ''' <summary>
    ''' HTTPリクエストヘッダのContent-Typeを設定
    ''' </summary>
    ''' <remarks></remarks>
    Private _req_ContentType As String

    ''' <summary>
    ''' HTTPリクエストヘッダのDateに設定
    ''' </summary>
    ''' <remarks></remarks>
    Private _req_Date As Date

    ''' <summary>
    ''' HTTPリクエストヘッダのHostに設定
    ''' </summary>
    ''' <remarks></remarks>
    Private _req_Host As String

    ''' <summary>
    ''' HTTPリクエストヘッダのNameに設定
    ''' </summary>
    ''' <remarks></remarks>
    Private _req_HeadersName As String

    ''' <summary>
    ''' HTTPリクエストヘッダのVauleに設定
    ''' </summary>
    ''' <remarks></remarks>
    Private _req_HeadersVaule As String

    ''' <summary>
    ''' HttpWebRequestのタイムアウト時間
    ''' </summary>
    ''' <remarks></remarks>
    Private _req_Timeout As Integer = 25000

    ''' <summary>
    ''' HTTP_Accessコンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' Only this constructor blanks the strings; _setflg stays 0, which matches no case in
        ' Proxy_Setting, so Get_WebRequest leaves the proxy that HttpWebRequest.Create assigned.
        _uri = ""
        _downfile = ""
        _Paddress = ""
        _Pport = ""
        _Pusername = ""
        _Ppassword = ""
        _Ppacurl = ""
    End Sub

    ''' <summary>
    ''' HTTP_Accessコンストラクタ
    ''' </summary>
    ''' <param name="setflg"></param>
    ''' <param name="userpw_req"></param>
    ''' <param name="cre_req"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal setflg As Integer, ByVal userpw_req As Boolean, ByVal cre_req As Boolean)
        ' Stores the flags that Get_WebRequest passes on, but leaves every string field Nothing;
        ' the IsNullOrEmpty checks in Proxy_Setting and VB treating Nothing as "" in the PAC
        ' lookup both cope with that.
        _setflg = setflg
        _userpw_req = userpw_req
        _cre_req = cre_req
    End Sub

    ''' <summary>
    ''' アクセス先のURI
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property uri() As String
        Get
            Return _uri
        End Get
        Set(ByVal Value As String)
            _uri = Value
        End Set
    End Property

    ''' <summary>
    ''' ダウンロードしたファイルの格納先を指定
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property downfile() As String
        Get
            Return _downfile
        End Get
        Set(ByVal Value As String)
            _downfile = Value
        End Set
    End Property

    ''' <summary>
    ''' プロキシサーバのIPアドレス、ホスト名を指定
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property Paddress() As String
        Get
            Return _Paddress
        End Get
        Set(ByVal Value As String)
            _Paddress = Value
        End Set
    End Property

    ''' <summary>
    ''' プロキシ設定時のプロキシサーバのポートを指定
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property Pport() As String
        Get
            Return _Pport
        End Get
        Set(ByVal Value As String)
            _Pport = Value
        End Set
    End Property

    ''' <summary>
    ''' プロキシ認証が必要なときプロキシを使うためのユーザー名を指定
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property Pusername() As String
        Get
            Return _Pusername
        End Get
        Set(ByVal Value As String)
            _Pusername = Value
        End Set
    End Property

    ''' <summary>
    ''' プロキシ認証が必要なときプロキシを使うためのパスワードを指定
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property Ppassword() As String
        Get
            Return _Ppassword
        End Get
        Set(ByVal Value As String)
            _Ppassword = Value
        End Set
    End Property

    ''' <summary>
    ''' Web資格証明（失効しても対象のプロトコル、領域、認証形式が同じデータを要求なら使用する）ユーザー名を指定
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property Cusername() As String
        Get
            Return _Cusername
        End Get
        Set(ByVal Value As String)
            _Cusername = Value
        End Set
    End Property

    ''' <summary>
    ''' Web資格証明（失効しても対象のプロトコル、領域、認証形式が同じデータを要求なら使用する）パスワードを指定
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property Cpassword() As String
        Get
            Return _Cpassword
        End Get
        Set(ByVal Value As String)
            _Cpassword = Value
        End Set
    End Property

    ''' <summary>
    ''' プロキシPAC URLを指定
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property Ppacurl() As String
        Get
            Return _Ppacurl
        End Get
        Set(ByVal Value As String)
            _Ppacurl = Value
        End Set
    End Property

    ''' <summary>
    ''' HttpWebRequestのUseragentを変更するかフラグで指定
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property UseragentFlg() As Boolean
        Get
            Return _UseragentFlg
        End Get
        Set(ByVal Value As Boolean)
            _UseragentFlg = Value
        End Set
    End Property

    ''' <summary>
    ''' HttpWebRequestのUseragentを指定
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property Useragent() As String
        Get
            Return _Useragent
        End Get
        Set(ByVal Value As String)
            _Useragent = Value
        End Set

    End Property

    ''' <summary>
    ''' ユーザー定義HTTPリクエスト処理を行うフラグを指定
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property req_HeaderFlg() As Boolean
        Get
            Return _req_HeaderFlg
        End Get
        Set(ByVal Value As Boolean)
            _req_HeaderFlg = Value
        End Set
    End Property

    ''' <summary>
    ''' HTTPリクエストヘッダのHTTP Methodを設定
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property req_Method() As String
        Get
            Return _req_Method
        End Get
        Set(ByVal Value As String)
            _req_Method = Value
        End Set
    End Property

    ''' <summary>
    ''' HTTPリクエストヘッダのHTTPバージョンを設定（固定しているため1.1のみ)
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property req_ProtocolVersion() As Version
        Get
            Return _req_ProtocolVersion
        End Get
        Set(ByVal Value As Version)
            _req_ProtocolVersion = Value
        End Set
    End Property

    ''' <summary>
    ''' HTTPリクエストヘッダのContent-Typeを設定
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property req_ContentType() As String
        Get
            Return _req_ContentType
        End Get
        Set(ByVal Value As String)
            _req_ContentType = Value
        End Set
    End Property

    ''' <summary>
    ''' HTTPリクエストヘッダのHostに設定（256バイト以下）
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property req_Host() As String
        Get
            Return _req_Host
        End Get
        Set(ByVal Value As String)
            _req_Host = Value
        End Set
    End Property

    ''' <summary>
    ''' HTTPリクエストヘッダのDateを設定
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property req_Date() As Date
        Get
            Return _req_Date
        End Get
        Set(ByVal Value As Date)
            _req_Date = Value
        End Set
    End Property

    ''' <summary>
    ''' HTTPリクエストヘッダのNameに設定
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property req_HeadersName() As String
        Get
            Return _req_HeadersName
        End Get
        Set(ByVal Value As String)
            _req_HeadersName = Value
        End Set
    End Property

    ''' <summary>
    ''' HTTPリクエストヘッダのVauleに設定
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property req_HeadersVaule() As String
        Get
            Return _req_HeadersVaule
        End Get
        Set(ByVal Value As String)
            _req_HeadersVaule = Value
        End Set
    End Property


    ''' <summary>
    ''' HttpWebRequestのタイムアウト時間を設定
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property req_Timeout() As String
        Get
            ' The Integer field is returned as text, for example "25000".
            Return _req_Timeout
        End Get
        Set(ByVal Value As String)
            ' The value is converted to Integer on assignment, so non-numeric text throws
            ' InvalidCastException; the number is in milliseconds, as HttpWebRequest.Timeout
            ' expects, so the default 25000 is 25 seconds.
            _req_Timeout = Value
        End Set
    End Property

    ''' <summary>
    ''' HTTP Request処理を実行
    ''' </summary>
    ''' <param name="uri">接続先URI</param>
    ''' <remarks></remarks>
    Public Sub HTTP_Request(ByVal uri As String)
        Try
            ' Each call replaces any earlier request, so credentials and proxy must be applied
            ' after this; a non-HTTP URI such as an ftp one makes Create return another request
            ' type, and the cast fails as a Requestエラー.
            _webreq = CType(HttpWebRequest.Create(uri), System.Net.HttpWebRequest)
            _webreq.Timeout = _req_Timeout
            If _UseragentFlg Then
                _webreq.UserAgent = _Useragent
            End If
            ' Every header field is applied without checks once the flag is on, so all of them
            ' need values first; for example, a Nothing _req_HeadersName makes Headers.Add throw.
            If _req_HeaderFlg Then
                _webreq.Method = _req_Method
                _webreq.ProtocolVersion = _req_ProtocolVersion
                _webreq.ContentType = _req_ContentType
                _webreq.Date = _req_Date
                _webreq.Host = _req_Host
                _webreq.Headers.Add(_req_HeadersName, _req_HeadersVaule)
            End If

        Catch ex As Exception
            Throw New Exception("Requestエラー:" & ex.Message, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Http接続先の認証を行う場合の資格証明データの設定
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Credential()
        Try

            ' Writes to the request from the last HTTP_Request; if none has been built yet, the
            ' NullReferenceException surfaces as a Credentialエラー.
            _webreq.Credentials = New System.Net.NetworkCredential(_Cusername, _Cpassword)

        Catch ex As Exception
            Throw New Exception("Credentialエラー:" & ex.Message, ex)
        End Try
    End Sub


    ''' <summary>
    ''' 接続先がプロキシをはさんでいる時の設定
    ''' </summary>
    ''' <param name="setflg"></param>
    ''' <param name="address"></param>
    ''' <param name="port"></param>
    ''' <param name="userpw_req"></param>
    ''' <param name="username"></param>
    ''' <param name="password"></param>
    ''' <remarks></remarks>
    Public Sub Proxy_Setting(ByVal setflg As Integer, _
                             ByVal address As String, _
                             ByVal port As String, _
                             ByVal userpw_req As Boolean, _
                             ByVal username As String, _
                             ByVal password As String)
        Try

            ' Reads only its parameters, except case 4, which takes the script URL from _Ppacurl;
            ' a setflg outside 1 to 4 leaves _webreq.Proxy as it was.
            Select Case setflg

                Case 1
                    ' プロキシを使用しない場合――常に最初の試行 
                    _webreq.Proxy = Nothing

                Case 2
                    ' システムの既定のプロキシ設定を使用する場合は、単に DefaultWebProxy を呼び出す( ブラウザの設定に依存する） 
                    _webreq.Proxy = WebRequest.DefaultWebProxy

                Case 3

                    'アドレスを設定
                    '(アドレスは必須なので、未入力だったら例外を発生させる)
                    If String.IsNullOrEmpty(address) Then
                        Throw New Exception("アドレスが未入力です。")
                    End If

                    'ポートを設定
                    '(ポートは必須なので、未入力だったら例外を発生させる)
                    If String.IsNullOrEmpty(port) Then
                        Throw New Exception("ポートが未入力です。")
                    End If

                    'プロクシのインスタンス生成
                    Dim wpx As New WebProxy(address & ":" & port)

                    'ユーザー名とパスワードを設定
                    If userpw_req Then
                        ' The credentials are attached to the proxy, not to the request, so they
                        ' answer only the proxy's challenge.
                        wpx.Credentials = New NetworkCredential(username, password)
                    End If
                    _webreq.Proxy = wpx

                Case 4

                    ' The script decides the proxy per destination, so the lookup uses the
                    ' address of this request.
                    Dim destinationURL As String = _webreq.RequestUri.AbsoluteUri

                    ' A new helper is created for each lookup, so its IEProxyConfig field is not
                    ' shared between requests.
                    Dim walkPAC As New GET_ProxyPacUrl

                    'プロキシを取得するページのアドレス
                    Dim proxystr As String = ""
                    Try
                        ' Any failure of the lookup is swallowed and leaves proxystr empty, which
                        ' sends control to the system-proxy fallback below.
                        proxystr = walkPAC.GetProxyForUrlUsingPac(destinationURL, _Ppacurl)
                    Catch
                    End Try


                    If proxystr <> "" Then
                        ' WinHTTP lists the proxies in order of preference, separated by
                        ' semicolons or spaces: the first is used, and DIRECT means none.
                        Dim firstProxy As String = proxystr.Split(New Char() {";"c, " "c}, StringSplitOptions.RemoveEmptyEntries)(0)
                        ' A WebProxy built without an address makes the request go direct.
                        Dim wpx As WebProxy = If(firstProxy = "DIRECT", New WebProxy(), New WebProxy(firstProxy))
                        _webreq.Proxy = wpx

                    Else
                        Dim wpx As System.Net.IWebProxy

                        ' Used when no script applied or the lookup failed: the system proxy
                        ' settings, authenticated with the current user's default credentials.
                        wpx = WebRequest.GetSystemWebProxy
                        wpx.Credentials = CredentialCache.DefaultCredentials
                        _webreq.Proxy = wpx
                    End If

            End Select
        Catch ex As Exception
            Throw New Exception("Proxyセッティングエラー:" & ex.Message, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Http通信を行うWebRequestオブジェクトを取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Get_WebRequest() As HttpWebRequest

        Dim wx As System.Net.WebException

        Try

            ' The order is fixed because credentials and proxy write to the request that
            ' HTTP_Request has just created from _uri.
            HTTP_Request(_uri)

            If _cre_req Then
                Credential()
            End If

            Proxy_Setting(_setflg, _Paddress, _Pport, _userpw_req, _Pusername, _Ppassword)

        Catch wx
            ' A ProtocolError carries the server's response, and its status goes into the message;
            ' a 408, for example, adds the busy-server text and then "408：" with the status
            ' description.
            If wx.Status = WebExceptionStatus.ProtocolError Then
                Using wxRes As HttpWebResponse = wx.Response
                    Dim svMessage As String = ""
                    Select Case wxRes.StatusCode
                        Case HttpStatusCode.RequestTimeout
                            svMessage = "ただいま大変混み合っている可能性があります。" & vbCrLf & _
                                        "お手数ですがしばらく時間をおいてから再度アクセスしてみてください。" & vbCrLf & vbCrLf
                    End Select
                    Throw New ApplicationException("レスポンスエラー" & vbCrLf & svMessage & _
                                       CInt(wxRes.StatusCode) & "：" & wxRes.StatusDescription & vbCrLf & _
                                       wx.Message)
                End Using
            Else
                Throw New ApplicationException(wx.Message)
            End If
        Catch ex As Exception
            ' The new exception carries only the message text, not the original exception as an
            ' inner one.
            Throw New ApplicationException(ex.Message)
        End Try
        ' The request is configured but not sent; nothing goes out until GetResponse is called on
        ' it.
        Return Me._webreq
    End Function

    ''' <summary>
    ''' HttpWebRequestの後作成されたインスタンスを使用してレスポンスオブジェクトを設定
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub HTTP_Response()
        Dim wx As System.Net.WebException

        Try
            ' Needs _webreq already set up by Get_WebRequest or File_HttpDownLoad; this sends it
            ' and waits up to the configured timeout.
            _webres = CType(_webreq.GetResponse(), System.Net.HttpWebResponse)
        Catch wx

            If wx.Status = WebExceptionStatus.ProtocolError Then
                Using wxRes As HttpWebResponse = wx.Response
                    Dim svMessage As String = ""
                    Select Case wxRes.StatusCode
                        Case HttpStatusCode.RequestTimeout
                            svMessage = "ただいま大変混み合っている可能性があります。" & vbCrLf & _
                                        "お手数ですがしばらく時間をおいてから再度アクセスしてみてください。" & vbCrLf & vbCrLf
                    End Select
                    Throw New ApplicationException("レスポンスエラー" & vbCrLf & svMessage & _
                                       CInt(wxRes.StatusCode) & "：" & wxRes.StatusDescription & vbCrLf & _
                                       wx.Message)
                End Using
            Else
                ' The '-' here and the '/' below show which kind of failure occurred in this step.
                Throw New ApplicationException("-" & wx.Message)
            End If
        Catch ex As Exception
            ' An exception thrown inside the WebException handler above does not reach this
            ' handler, so a message never gets both prefixes.
            Throw New ApplicationException("/" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' HttpWebRequestの後作成されたインスタンスを使用してレスポンスオブジェクトを返す
    ''' </summary>
    ''' <remarks></remarks>
    Public Function Get_WebResponse() As HttpWebResponse
        Dim wx As System.Net.WebException

        Try
            ' Rebuilds the request from the fields, so each call sends a new request; an
            ' ApplicationException from Get_WebRequest passes through the generic handler below
            ' with its message unchanged.
            Get_WebRequest()
            _webres = CType(_webreq.GetResponse(), System.Net.HttpWebResponse)
        Catch wx
            If wx.Status = WebExceptionStatus.ProtocolError Then
                Using wxRes As HttpWebResponse = wx.Response
                    Dim svMessage As String = ""
                    Select Case wxRes.StatusCode
                        Case HttpStatusCode.RequestTimeout
                            svMessage = "ただいま大変混み合っている可能性があります。" & vbCrLf & _
                                        "お手数ですがしばらく時間をおいてから再度アクセスしてみてください。" & vbCrLf & vbCrLf
                    End Select
                    Throw New ApplicationException("レスポンスエラー" & vbCrLf & svMessage & _
                                       CInt(wxRes.StatusCode) & "：" & wxRes.StatusDescription & vbCrLf & _
                                       wx.Message)
                End Using
            Else
                Throw New ApplicationException(wx.Message)
            End If
        Catch ex As Exception
            Throw New ApplicationException(ex.Message)
        End Try
        ' The caller owns the returned response and should close it; it also stays in _webres for
        ' GetDataSize.
        Return Me._webres
    End Function

    ''' <summary>
    ''' コンテンツ本文を含むストリームを返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetResponseStream() As Stream
        Dim stream As Stream = Nothing
        Try


            Get_WebRequest()
            HTTP_Response()
            ' The stream is returned open; closing it and the response is left to the caller.
            stream = _webres.GetResponseStream()

        Catch ex As Exception
            ' _webres may still hold a response from an earlier call, because HTTP_Response
            ' replaces it only on success; that response is closed here too.
            If _webres IsNot Nothing Then
                _webres.Close()
            End If
            Throw New Exception("GetResponseStreamエラー" & vbCrLf & ex.Message, ex)
        End Try
        Return stream
    End Function

    ''' <summary>
    ''' ファイルストリームを作成し返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FileStream() As FileStream
        Dim fstrm As FileStream = Nothing

        Try
            ' FileMode.Create overwrites an existing file at _downfile; the stream is returned
            ' open for the caller to write and dispose.
            fstrm = New FileStream(_downfile, FileMode.Create, FileAccess.Write)
        Catch ex As Exception
            Throw New Exception("FileStream作成エラー" & vbCrLf & ex.Message, ex)
        End Try
        Return fstrm
    End Function

    ''' <summary>
    ''' Content-Lengthのヘッダ値を返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetDataSize() As Long
        Dim size As Long
        Try
            If _webres IsNot Nothing Then
                ' ContentLength is -1 when the response has no Content-Length header; 0 is
                ' returned when no response has been fetched yet.
                size = _webres.ContentLength
            End If
        Catch ex As Exception
            Throw New Exception("GetDataSizeエラー" & vbCrLf & ex.Message, ex)
        End Try
        Return size
    End Function


    ''' <summary>
    ''' ファイルのダウンロード
    ''' </summary>
    ''' <param name="setflg"></param>
    ''' <param name="userpw_req"></param>
    ''' <param name="cre_req"></param>
    ''' <remarks></remarks>
    Public Sub File_HttpDownLoad(ByVal setflg As Integer, _
                                 ByVal userpw_req As Boolean, _
                                 ByVal cre_req As Boolean)
        Try
            ' Uses the setflg, userpw_req and cre_req arguments rather than the fields set by the
            ' constructor; address, port, user names and passwords still come from the fields.
            HTTP_Request(_uri)

            If cre_req Then
                Credential()
            End If


            Proxy_Setting(setflg, _Paddress, _Pport, userpw_req, _Pusername, _Ppassword)


            HTTP_Response()

        Catch ex As Exception
            If _webres IsNot Nothing Then
                _webres.Close()
            End If
            ' The '.' prefix stacks on inner ones; for example, a network failure inside
            ' HTTP_Response reads as ".-" followed by the original message.
            Throw New ApplicationException("." & ex.Message)
        End Try
        '以下のサンプルのStream.Read時のデータ格納先固定10240はあくまでサンプルです
        '通常超えないサイズであればOKです
        '例外処理も いい加減でごめんなさい
        '↓例外の場合Read(byte()...のデータは検証好きなように変更してください

        Try
            ' Both streams are disposed by their Using blocks; the response itself is closed in
            ' Finally.
            Using bResStrm As Stream = _webres.GetResponseStream()
                Using fstrm As New FileStream(_downfile, FileMode.Create, FileAccess.Write)
                    ' 10239 is the upper bound, so the buffer holds 10240 bytes.
                    Dim bBfr(10239) As Byte
                    Dim lrCnt As Integer
                    Do
                        ' Read may return fewer bytes than asked, so only lrCnt bytes are written;
                        ' a 25,000-byte body read in full chunks goes 10240, 10240, 4520, and then
                        ' a 0 ends the loop.
                        lrCnt = bResStrm.Read(bBfr, 0, bBfr.Length)
                        If lrCnt = 0 Then Exit Do
                        fstrm.Write(bBfr, 0, lrCnt)
                    Loop
                End Using
            End Using

        Catch wx As System.Net.WebException
            ' Here a WebException comes from reading the body, and its message is built the same
            ' way as in Get_WebRequest.
            If wx.Status = WebExceptionStatus.ProtocolError Then
                Using wxRes As HttpWebResponse = wx.Response
                    Dim svMessage As String = ""
                    Select Case wxRes.StatusCode
                        Case HttpStatusCode.RequestTimeout
                            svMessage = "ただいま大変混み合っている可能性があります。" & vbCrLf & _
                                        "お手数ですがしばらく時間をおいてから再度アクセスしてみてください。" & vbCrLf & vbCrLf
                    End Select
                    Throw New ApplicationException("レスポンスエラー" & vbCrLf & svMessage & _
                                       CInt(wxRes.StatusCode) & "：" & wxRes.StatusDescription & vbCrLf & _
                                       wx.Message)
                End Using
            Else
                Throw New ApplicationException(wx.Message)
            End If
        Catch ex As Exception

            Throw New ApplicationException(ex.Message)
        Finally
            ' Runs on success and on error, so the response is released after every download that
            ' got this far.
            If _webres IsNot Nothing Then
                _webres.Close()
            End If
        End Try

    End Sub


End Class
