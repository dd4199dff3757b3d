' Holds a proxy host, port and mode number. ApplyProxyMode turns the mode into a SessionOption and
' passes it to UrlMkSetSessionOption in urlmon.dll with option code &H26. Mode 1 chooses Direct, 2
' chooses None, and 3 uses a fixed "host:port" proxy. Mode 4 uses a proxy found through a PAC
' lookup. Any other mode leaves the session untouched. Host, Port and Mode must be set before
' ApplyProxyMode is called for the change to use them.
Option Strict Off
Imports System.Runtime.InteropServices

Namespace Launcher
''' <summary>
''' プロキシ情報を操作するクラスです。
''' </summary>
Public Class ProxyConfigurator

    ''' <summary>
    ''' プロキシサーバ名
    ''' </summary>
    Private proxyHost As String = ""

    ''' <summary>
    ''' プロキシポート
    ''' </summary>
    Private proxyPort As String = ""

    ''' <summary>
    ''' プロキシ設定モード
    ''' </summary>
    Private proxyMode As Integer

    Private Const ReservedValue As Integer = 0
    Private Const InitialPort As Integer = 1
    ' URLMonのセッション情報を操作するためのWin32APIの再定義
    Public Declare Function UrlMkSetSessionOption Lib "urlmon.dll" (ByVal p0 As Int32, _
            ByRef p1 As SessionOption, ByVal p2 As Int32, ByVal p3 As Int32) As Int32


    ''' <summary>
    ''' プロキシ情報を変更するための構造体
    ''' </summary>
    Public Structure SessionOption
        ''' <summary>
        ''' Structures default to sequential layout, so this field order is the layout the DLL
        ''' reads. Reordering or adding fields changes what it receives.
        ''' </summary>
        Public [Option] As ProxyType
        Public Proxy As String
        Public Bypass As String
    End Structure

    ''' <summary>
    ''' プロキシを変更するための値
    ''' </summary>
    Public Enum ProxyType As Integer
        None = 0
        Direct = 1
        Proxy = 3
        AutoDetect = 4
    End Enum

    Public Sub New()
        ' Option Strict Off lets the Integer 1 be converted to the string "1" here, so a fresh
        ' instance has Port "1" and Host "".
        proxyPort = InitialPort
    End Sub


    ''' <summary>
    ''' プロキシサーバ名の設定・取得を行います。
    ''' </summary>
    ''' <value>プロキシサーバ名を文字列で指定します。</value>
    ''' <returns>プロキシサーバ名を文字列で返します。</returns>
    Public Property Host() As String
        Get
            Return proxyHost
        End Get
        Set(value As String)
            proxyHost = value
        End Set
    End Property

    ''' <summary>
    ''' プロキシポートの設定・取得を行います。
    ''' </summary>
    ''' <value>プロキシポートを文字列で指定します。</value>
    ''' <returns>プロキシポートを文字列で返します。</returns>
    Public Property Port() As String
        Get
            Return proxyPort
        End Get
        Set(value As String)
            proxyPort = value
        End Set
    End Property

    ''' <summary>
    ''' プロキシ設定モードの設定・取得を行います。
    ''' </summary>
    ''' <value>プロキシ設定モードを指定します。</value>
    ''' <returns>プロキシ設定モードを返します。</returns>
    Public Property Mode() As Integer
        Get
            Return proxyMode
        End Get
        Set(value As Integer)
            proxyMode = value
        End Set
    End Property

    Private Function ApplySessionOption(ByVal opt As ProxyType, ByVal proxy As String, ByVal bypass As String) As Boolean

        Dim sessionOpt As SessionOption
        sessionOpt.Option = opt
        sessionOpt.Proxy = proxy
        sessionOpt.Bypass = bypass

        Try
            ' A nonzero return is reported as False. ApplyProxyMode does not read this result, so
            ' only exceptions reach its caller.
            If UrlMkSetSessionOption(&H26, sessionOpt, Marshal.SizeOf(sessionOpt), ReservedValue) <> 0 Then
                Return False
            End If
        Catch ex As System.Exception
            Throw New Exception("UrlMkSetSessionOptionエラー:" & ex.Message, ex)
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Modeプロパティに従ってプロキシ設定を適用します。
    ''' </summary>
    Public Sub ApplyProxyMode()
        Try
            Select Case proxyMode
                Case 1
                    ApplySessionOption(ProxyType.Direct, "", "")
                Case 2
                    ApplySessionOption(ProxyType.None, "", "")
                Case 3
                    ' Host "gw" with Port "8080" gives "gw:8080"; an unset Host gives ":1".
                    ApplySessionOption(ProxyType.Proxy, proxyHost & ":" & proxyPort, "")
                Case 4
                    Dim url As String = "http://www.yahoo.co.jp/"
                    Dim autoProxy As HAccess.GET_ProxyPacUrl
                    Dim pacString As String = ""
                    autoProxy = New HAccess.GET_ProxyPacUrl()
                    Try
                        ' Any failure of the PAC lookup is swallowed and leaves pacString empty,
                        ' so the session falls back to the None option below.
                        pacString = autoProxy.GetProxyForUrlUsingPac(url, "")
                    Catch
                    End Try
                    If pacString <> "" Then
                        ApplySessionOption(ProxyType.Proxy, pacString, "")
                    Else
                        ApplySessionOption(ProxyType.None, "", "")
                    End If
                Case Else
            End Select
        Catch ex As System.Exception
            ' Rewraps any exception, including the prefixed one from ApplySessionOption, and keeps
            ' it as the inner exception.
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub

End Class
End Namespace
