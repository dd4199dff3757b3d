' Asks WinHTTP which proxy to use for a destination URL by running a proxy auto-config script. The
' script comes from the current user's Internet Explorer settings or from a URL the caller passes
' in. GetProxyForUrlUsingPac opens a WinHTTP session and reads the IE configuration into the
' IEProxyConfig field. From that and the PacUri argument it builds a WINHTTP_AUTOPROXY_OPTIONS
' value, and it calls WinHttpGetProxyForUrl only when one of those sources enabled auto-proxy. It
' closes the session before returning the proxy string. The structures mirror the native WinHTTP
' layouts and marshal their strings as wide-character pointers.
Imports System.Runtime.InteropServices

Public Class GET_ProxyPacUrl

    '-----------------------------------------
    '************ Windows API定義 *************
    '-----------------------------------------
    Private Structure WINHTTP_CURRENT_USER_IE_PROXY_CONFIG
        ''' <summary>
        ''' Filled by WinHttpGetIEProxyConfigForCurrentUser through a ByRef argument, so the field
        ''' order must match the native structure.
        ''' </summary>
        Public fAutoDetect As Boolean
        <MarshalAs(UnmanagedType.LPWStr)> _
        Public lpszAutoConfigUrl As String
        <MarshalAs(UnmanagedType.LPWStr)> _
        Public lpszProxy As String
        <MarshalAs(UnmanagedType.LPWStr)> _
        Public lpszProxyBypass As String
    End Structure

    Public Structure WINHTTP_AUTOPROXY_OPTIONS
        ''' <summary>
        ''' Set to either the auto-detect flag or the config-URL flag, never both, because each
        ''' branch of GetProxyForUrlUsingPac assigns it rather than combining values.
        ''' </summary>
        Public dwFlags As Integer         'int  = 0x00000001;
        ''' <summary>
        ''' DHCP (&amp;H1) Or DNS_A (&amp;H2) gives 3, so both discovery methods are tried when
        ''' auto-detect is chosen.
        ''' </summary>
        Public dwAutoDetectFlags As Integer 'int  = 0x00000001 + 0x00000002
        <MarshalAs(UnmanagedType.LPWStr)> _
        Public lpszAutoConfigUrl As String 'LPCWSTR lpszAutoConfigUrl = NULL;
        Public lpvReserved As Integer     'LPVOID lpvReserved = 0;
        Public dwReserved As Integer      'DWORD dwReserved = 0;
        Public fAutoLogonIfChallenged As Boolean 'BOOL fAutoLogonIfChallenged = false;

    End Structure

#Region "NOTE"
    '-----------------------------------------
    '******************** NOTE *******************
    '
    'WINHTTP_AUTOPROXY_OPTIONS構造体を渡す
    '
    '-----------------------------------------
#End Region


    Public Enum WINHTTP_Access_Type As Integer
        WINHTTP_ACCESS_TYPE_DEFAULT_PROXY = 0
        WINHTTP_ACCESS_TYPE_NO_PROXY = 1
        WINHTTP_ACCESS_TYPE_NAMED_PROXY = 3
    End Enum

#Region "NOTE"
    '-----------------------------------------
    '******************** NOTE *******************
    'WinHttpOpenの第2引数に渡す
    'dwAccessType 
    '
    ' WINHTTP_ACCESS_TYPE_DEFAULT_PROXY
    '       デフォルトのプロキシ設定を使用する
    '
    ' WINHTTP_ACCESS_TYPE_NO_PROXY
    '       プロキシを使用しない。
    '
    ' WINHTTP_ACCESS_TYPE_NAMED_PROXY
    '         明示的に設定されたプロキシを使用する
    '
    '-----------------------------------------
#End Region

    Public Structure WINHTTP_PROXY_INFO
        Public dwAccessType As Integer
        <MarshalAs(UnmanagedType.LPWStr)> _
        Public lpszProxy As String
        <MarshalAs(UnmanagedType.LPWStr)> _
        Public lpszProxyBypass As String

    End Structure

    ''' <summary>
    ''' Kept at class level rather than as a local, so each lookup on this instance replaces what
    ''' the previous one read.
    ''' </summary>
    Private IEProxyConfig As WINHTTP_CURRENT_USER_IE_PROXY_CONFIG

    Const WINHTTP_AUTOPROXY_AUTO_DETECT As Integer = &H1
    Const WINHTTP_AUTOPROXY_CONFIG_URL As Integer = &H2

    Const WINHTTP_AUTO_DETECT_TYPE_DHCP As Integer = &H1
    Const WINHTTP_AUTO_DETECT_TYPE_DNS_A As Integer = &H2
    Const WINHTTP_NO_PROXY_NAME As String = Nothing
    Const WINHTTP_NO_PROXY_BYPASS As String = Nothing


    ''' <summary>
    ''' Cleared at the start of each lookup; True means some source supplied options, and that is
    ''' the only case where WinHttpGetProxyForUrl runs.
    ''' </summary>
    Private fDoAutoProxy As Boolean

    Private Declare Function WinHttpGetProxyForUrl Lib "winhttp.dll" _
            (ByVal hSession As IntPtr, _
            <MarshalAs(UnmanagedType.LPWStr)> ByVal lpcwszUrl As String, _
            ByRef autoproxyOptions As WINHTTP_AUTOPROXY_OPTIONS, _
            ByRef proxyInfo As WINHTTP_PROXY_INFO) As Boolean

    Private Declare Function WinHttpOpen Lib "winhttp.dll" _
            ( _
            <MarshalAs(UnmanagedType.VBByRefStr)> ByRef pwszUserAgent As String, _
            ByVal dwAccessType As Integer, ByVal pwszProxyName As Integer, _
            ByVal pwszProxyBypass As Integer, ByVal dwFlags As Integer) As IntPtr

    Private Declare Function WinHttpCloseHandle Lib "winhttp.dll" _
            (ByVal hInternet As IntPtr) _
            As Boolean


    Private Declare Function WinHttpGetIEProxyConfigForCurrentUser Lib "WinHTTP.dll" _
                                (ByRef proxyConfig As WINHTTP_CURRENT_USER_IE_PROXY_CONFIG) _
                                 As Integer

    ''' <summary>
    ''' Returns the proxy list that WinHTTP produces for DestinationUrl, or an empty string when no
    ''' auto-proxy source is configured or the lookup fails; an empty or Nothing PacUri leaves the
    ''' IE settings in charge.
    ''' </summary>
    Public Function GetProxyForUrlUsingPac(ByVal DestinationUrl As String, _
            ByVal PacUri As String) As String

        Dim walkpxy_r As Boolean
        Dim HINTERNET As IntPtr
        Dim WINHTTP_PROXY_INFO As WINHTTP_PROXY_INFO
        Dim WINHTTP_AUTOPROXY_OPTIONS As WINHTTP_AUTOPROXY_OPTIONS

        Try
            HINTERNET = WinHttpOpen("", WINHTTP_Access_Type.WINHTTP_ACCESS_TYPE_DEFAULT_PROXY, WINHTTP_NO_PROXY_NAME, WINHTTP_NO_PROXY_BYPASS, 0)
        Catch ex As Exception
            Throw New Exception("HTTPセッションオープンエラー:" & ex.Message, ex)
        End Try

        Dim Retval2 As Integer

        'ローカルのプロキシ検疫
        IEProxyConfig.fAutoDetect = False
        ' A nonzero result means IEProxyConfig now holds the user's settings; on failure both
        ' IE-based branches below are skipped.
        Retval2 = WinHttpGetIEProxyConfigForCurrentUser(IEProxyConfig)

        WINHTTP_AUTOPROXY_OPTIONS = New WINHTTP_AUTOPROXY_OPTIONS
        WINHTTP_PROXY_INFO = New WINHTTP_PROXY_INFO

        fDoAutoProxy = False

        '優先順番1位：自動検出設定するスクリプト URLの取得
        If Retval2 > 0 Then
            If IEProxyConfig.fAutoDetect Then
                WINHTTP_AUTOPROXY_OPTIONS.dwFlags = WINHTTP_AUTOPROXY_AUTO_DETECT
                WINHTTP_AUTOPROXY_OPTIONS.dwAutoDetectFlags = WINHTTP_AUTO_DETECT_TYPE_DHCP _
                                                    Or WINHTTP_AUTO_DETECT_TYPE_DNS_A
                fDoAutoProxy = True
            End If
            '優先順番2位：自動構成 （スクリプト）URLの取得 
            If IEProxyConfig.lpszAutoConfigUrl <> "" Then
                ' Overwrites the auto-detect flag set just above, so when IE has both auto-detect
                ' and a script URL only the script is used; a Nothing URL compares equal to "" in
                ' VB and counts as absent.
                WINHTTP_AUTOPROXY_OPTIONS.dwFlags = WINHTTP_AUTOPROXY_CONFIG_URL
                WINHTTP_AUTOPROXY_OPTIONS.lpszAutoConfigUrl = IEProxyConfig.lpszAutoConfigUrl
                fDoAutoProxy = True
            End If
        End If

        '優先順番3位：自動構成 （スクリプト）URLの設定 
        If PacUri <> "" Then
            ' Assigned last, so a non-empty PacUri wins over both IE settings; for example, IE
            ' auto-detect on plus a PacUri gives dwFlags = &H2 with PacUri as the script.
            WINHTTP_AUTOPROXY_OPTIONS.dwFlags = WINHTTP_AUTOPROXY_CONFIG_URL
            WINHTTP_AUTOPROXY_OPTIONS.lpszAutoConfigUrl = PacUri
            fDoAutoProxy = True
        End If

        Try
            
            If fDoAutoProxy Then
                ' When this call is skipped, walkpxy_r keeps its default False, and the method
                ' returns an empty string.
                walkpxy_r = WinHttpGetProxyForUrl(HINTERNET, DestinationUrl, WINHTTP_AUTOPROXY_OPTIONS, WINHTTP_PROXY_INFO)
            End If
            
        Catch ex As Exception
            Throw New Exception("プロキシURLの取得エラー:" & ex.Message, ex)
        End Try

        '----------------------------------------------------------------------------------------------------
        'セッションのクローズ
        '-----------------------------------------------------------------------------------------------------
        If HINTERNET <> Nothing Then
            Try
                ' Comparing with Nothing tests for IntPtr.Zero, so a session that failed to open
                ' is not closed.
                WinHttpCloseHandle(HINTERNET)
            Catch ex As Exception
                Throw New Exception("HTTPセッションクローズエラー:" & _
                                    ex.Message, ex)
            End Try
        End If
       
        '=====================================================================================================

        If (walkpxy_r) Then
            ' The raw WinHTTP proxy list is returned unparsed; HTTP_Access.Proxy_Setting takes its
            ' first entry.
            Return WINHTTP_PROXY_INFO.lpszProxy
        Else
            Return ""
        End If

    End Function

End Class
