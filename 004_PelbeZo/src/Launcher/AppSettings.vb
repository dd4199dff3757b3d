' Holds launcher-wide settings as shared state. Some values can be changed: the update folder, the
' install target, server and proxy connection details, and several flags. Others are fixed names
' for files, folders, web addresses and registry locations. Every member except GetProductCount is
' Shared, so all callers read and write one process-wide copy, and nothing here loads or saves it.
' VersionUrl and PackageUrl are rebuilt on each read from a fixed base plus the current
' UpdateFolder, so UpdateFolder must be set first. The *RegistryPath properties give subkey paths,
' and the *Key properties give value names for callers to pair with them.
Namespace Launcher
''' <summary>
''' The constructor builds an instance with no state of its own. Only GetProductCount needs an
''' instance, and it still reads the shared product list.
''' </summary>
Public Class AppSettings
    '' コンストラクタ
    Public Sub New()

    End Sub

    ''//プロパティ
    Public Shared Property UpdateFolder() As String
        Get
            ' Returns Nothing until the setter has run once, because sUpdateFolder has no
            ' initializer.
            Return sUpdateFolder
        End Get
        Set(ByVal value As String)
            ' A Nothing passed to a string setter is stored as "". A field never set keeps its
            ' initial value, which is Nothing here. Only sInstallTargetAddress and sLastUpdate start
            ' as "".
            If value Is Nothing Then
                sUpdateFolder = ""
            Else
                sUpdateFolder = value
            End If
        End Set
    End Property
    Public Shared Property UseSoft() As String
        Get
            Return sUseSoft
        End Get
        Set(ByVal value As String)
            If value Is Nothing Then
                sUseSoft = ""
            Else
                sUseSoft = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' InstallTargetType starts at 1; ConnectType starts at 0.
    ''' </summary>
    Public Shared Property InstallTargetType() As Integer
        Get
            Return iInstallTargetType
        End Get
        Set(ByVal value As Integer)
            ' Any Integer is stored without a range check, so every caller must agree on what each
            ' number means.
            iInstallTargetType = value
        End Set
    End Property
    Public Shared Property InstallTargetAddress() As String
        Get
            Return sInstallTargetAddress
        End Get
        Set(ByVal value As String)
            If value Is Nothing Then
                sInstallTargetAddress = ""
            Else
                sInstallTargetAddress = value
            End If

        End Set
    End Property
    Public Shared Property PlnBackup() As Boolean
        Get
            Return bPlnBackupFlag
        End Get
        Set(ByVal value As Boolean)
            bPlnBackupFlag = value
        End Set
    End Property
    Public Shared Property AllTexture() As Boolean
        Get
            Return bAllTextureFlag
        End Get
        Set(ByVal value As Boolean)
            bAllTextureFlag = value
        End Set
    End Property

    ''' <summary>
    ''' The server and proxy ports are kept as strings and never parsed, so "8080" and "abc" are
    ''' both stored unchanged.
    ''' </summary>
    Public Shared Property ServerAddress() As String
        Get
            Return sServerAddress
        End Get
        Set(ByVal value As String)
            If value Is Nothing Then
                sServerAddress = ""
            Else
                sServerAddress = value
            End If
        End Set
    End Property
    Public Shared Property ServerPort() As String
        Get
            Return sServerPort
        End Get
        Set(ByVal value As String)
            If value Is Nothing Then
                sServerPort = ""
            Else
                sServerPort = value
            End If
        End Set
    End Property
    Public Shared Property ConnectType() As Integer
        Get
            Return iConnectType
        End Get
        Set(ByVal value As Integer)
            iConnectType = value
        End Set
    End Property
    Public Shared Property ProxyAddress() As String
        Get
            Return sProxyAddress
        End Get
        Set(ByVal value As String)
            If value Is Nothing Then
                sProxyAddress = ""
            Else
                sProxyAddress = value
            End If
        End Set
    End Property
    Public Shared Property ProxyPort() As String
        Get
            Return sProxyPort
        End Get
        Set(ByVal value As String)
            If value Is Nothing Then
                sProxyPort = ""
            Else
                sProxyPort = value
            End If
        End Set
    End Property
    Public Shared Property ProxyUserName() As String
        Get
            Return sProxyUserName
        End Get
        Set(ByVal value As String)
            If value Is Nothing Then
                sProxyUserName = ""
            Else
                sProxyUserName = value
            End If
        End Set
    End Property
    Public Shared Property ProxyPassword() As String
        Get
            Return sProxyPassword
        End Get
        Set(ByVal value As String)
            If value Is Nothing Then
                sProxyPassword = ""
            Else
                sProxyPassword = value
            End If
        End Set
    End Property

    Public Shared Property ProxyRequest() As Boolean
        Get
            Return bProxyRequestFlag
        End Get
        Set(ByVal value As Boolean)
            bProxyRequestFlag = value
        End Set
    End Property

    Public Shared Property LastUpdate() As String
        Get
            Return sLastUpdate
        End Get
        Set(ByVal value As String)
            If value Is Nothing Then
                sLastUpdate = ""
            Else
                sLastUpdate = value
            End If
        End Set
    End Property

    Public Shared Property IsProxyEnabled() As Boolean
        Get
            Return bProxyEnabledFlag
        End Get
        Set(ByVal value As Boolean)
            bProxyEnabledFlag = value
        End Set
    End Property
    Public Shared Property PcRun() As Boolean
        Get
            Return bPcRunFlag
        End Get
        Set(ByVal value As Boolean)
            bPcRunFlag = value
        End Set
    End Property
    Public Shared Property IsSilentMode() As Boolean
        Get
            Return bSilentModeFlag
        End Get
        Set(ByVal value As Boolean)
            bSilentModeFlag = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other string properties, SessionKey and LastCheckedVersion store Nothing as it
    ''' is, so their getters can return Nothing even after a set.
    ''' </summary>
    Public Shared Property SessionKey() As String
        Get
            Return sSessionKey
        End Get
        Set(ByVal value As String)
            sSessionKey = value
        End Set
    End Property
    Public Shared Property LastCheckedVersion() As String
        Get
            Return sLastCheckedVersion
        End Get
        Set(ByVal value As String)
            sLastCheckedVersion = value
        End Set
    End Property

    '//定数
    Public Shared ReadOnly Property NoConnectionMessage() As String
        Get
            ' Builds the text anew on each call, with CRLF breaks. It says the connection failed
            ' and asks the user to check three things, each separated by a blank line: the
            ' internet connection, the proxy settings in this system's settings screen, and
            ' whether security software or a firewall is blocking the connection.
            Return "インターネットに接続できませんでした。" & vbCrLf & vbCrLf & _
                "・インターネットに接続されていることをご確認下さい。" & vbCrLf & vbCrLf & _
                "・プロキシをご使用されている場合は、本システムの[システム設定]-[インターネット接続の設定]にて設定をご確認下さい。" & vbCrLf & _
                "  プロキシの設定情報については、御社システム管理者にお問い合わせ下さい。" & vbCrLf & vbCrLf & _
                "・セキュリティソフトまたはファイアーウォールによって接続を遮断されている場合、" & vbCrLf & _
                "  本システムの通信を許可するように、セキュリティソフトまたはファイアーウォールの設定を行って下さい。" & vbCrLf & _
                "  設定方法については、セキュリティソフトまたはファイアーウォールのマニュアルをご参照下さい。"
        End Get
    End Property
    ''' <summary>
    ''' Backed by private fields set only by their initializers, so this value and AppRegistryPath
    ''' never change at run time.
    ''' </summary>
    Public Shared ReadOnly Property OpenCommandPath() As String
        Get
            Return sOpenCommandPath
        End Get
    End Property
    Public Shared ReadOnly Property AppRegistryPath() As String
        Get
            Return sAppRegistryPath
        End Get
    End Property

    Public Shared Function GetProductName(ByVal index As Integer) As String
        ' The index goes straight into the array, so the valid range is 0 to 6 for the seven
        ' names. GetProductName(0) returns the first entry, and 7 or -1 throws
        ' IndexOutOfRangeException.
        Return sProductNames(index)
    End Function
    ''' <summary>
    ''' Needs an instance, as in New AppSettings().GetProductCount(), which returns 7 for the
    ''' current list.
    ''' </summary>
    Public Function GetProductCount() As Integer
        Return sProductNames.Length
    End Function

    Public Shared ReadOnly Property VersionFileName() As String
        Get
            Return "ver.txt"
        End Get
    End Property
    Public Shared ReadOnly Property VersionUrl() As String
        Get
            ' Nothing adds a separator, so UpdateFolder must end with "/" or be empty. For
            ' example, "abc/" gives ".../portal/abc/ver.txt". An unset UpdateFolder concatenates
            ' as "". The file name here is a literal, so changing VersionFileName does not change
            ' this URL.
            Return "http://www.download.example/portal/" & sUpdateFolder & "ver.txt"
        End Get
    End Property

    Public Shared ReadOnly Property DownloadFolderName() As String
        Get
            Return "DL"
        End Get
    End Property

    Public Shared ReadOnly Property PackageUrl() As String
        Get
            ' Built the same way as VersionUrl. The file name is again a literal that only matches
            ' PackageFileName by repetition.
            Return "http://www.download.example/portal/" & sUpdateFolder & "PelbeZo.zip"
        End Get
    End Property
    Public Shared ReadOnly Property PackageFileName() As String
        Get
            Return "PelbeZo.zip"
        End Get
    End Property
    Public Shared ReadOnly Property UpdaterFileName() As String      'アップデートファイル
        Get
            Return "Update.exe"
        End Get
    End Property
    Public Shared ReadOnly Property TempFolderName() As String      '一時保存先フォルダ
        Get
            Return "tmp"
        End Get
    End Property
    Public Shared ReadOnly Property DownloadDataFolderName() As String
        Get
            Return "DLDATA"
        End Get
    End Property
    Public Shared ReadOnly Property NewVersionTag() As String
        Get
            Return "normelor2014new"
        End Get
    End Property
    Public Shared ReadOnly Property SecretKeyword() As String
        Get
            Return "SECRET_PLACEHOLDER"
        End Get
    End Property

    'レジストリ操作用関数郡
    Public Shared ReadOnly Property RunRegistryPath() As String 'レジストリパス(起動時実行設定）
        Get
            ' A path relative to a hive chosen by the caller. RunRegistry opens it under
            ' HKEY_CURRENT_USER, and Windows starts each program listed there at logon.
            Return "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"
        End Get
    End Property
    Public Shared ReadOnly Property RunValueName() As String 'レジストリキー(起動時実行設定）
        Get
            ' AddStartupEntry and RemoveStartupEntry both use this value name. If it changes,
            ' entries already written under the old name are no longer removed.
            Return "PelbeZo"
        End Get
    End Property
    Public Shared ReadOnly Property UpdateSysRegistryPath() As String 'レジストリパス(アプデシステム設定）
        Get
            ' Like the other registry paths below, this is relative, and the caller decides which
            ' hive it is opened under.
            Return "Software\NORMELOR\NormelorUpdateSys"
        End Get
    End Property
    Public Shared ReadOnly Property AppUserRegistryPath() As String 'レジストリパス(PelbeZo設定）
        Get
            Return "Software\NORMELOR\PelbeZo"
        End Get
    End Property
    Public Shared ReadOnly Property UserRegistryPath() As String 'レジストリパス(RIKユーザー設定）
        Get
            Return "Software\NORMELOR\RIKuser"
        End Get
    End Property

    Public Shared ReadOnly Property ConnectTypeKey() As String '接続方法
        Get
            Return "ConnectType"
        End Get
    End Property
    Public Shared ReadOnly Property AddressKey() As String 'アドレス
        Get
            Return "Address"
        End Get
    End Property
    Public Shared ReadOnly Property PortKey() As String 'ポート
        Get
            Return "Port"
        End Get
    End Property
    Public Shared ReadOnly Property RequestKey() As String
        Get
            Return "Request"
        End Get
    End Property
    Public Shared ReadOnly Property UsernameKey() As String 'ユーザー名
        Get
            Return "username"
        End Get
    End Property
    Public Shared ReadOnly Property PasswordKey() As String 'パスワード
        Get
            Return "password"
        End Get
    End Property
    Public Shared ReadOnly Property UseSoftKey() As String 'ソフトパラメータ
        Get
            Return "UseSoft"
        End Get
    End Property
    Public Shared ReadOnly Property InstallTargetTypeKey() As String 'インストール先タイプ
        Get
            Return "InstallTargetType"
        End Get
    End Property
    Public Shared ReadOnly Property InstallTargetAddressKey() As String 'インストール先アドレス
        Get
            Return "InstallTargetAddress"
        End Get
    End Property
    Public Shared ReadOnly Property PlnBackupKey() As String 'Planフォルダのバックアップファイルを保持するかを示すフラグ
        Get
            Return "PlnBackup"
        End Get
    End Property
    Public Shared ReadOnly Property AllTextureKey() As String
        Get
            Return "AllTexture"
        End Get
    End Property
    Public Shared ReadOnly Property UserIdKey() As String 'LoginID
        Get
            Return "UserID"
        End Get
    End Property
    Public Shared ReadOnly Property UserPasswordKey() As String 'LoginPW
        Get
            Return "UserPW"
        End Get
    End Property
    Public Shared ReadOnly Property LastUpdateKey() As String
        Get
            Return "LastUpdate"
        End Get
    End Property
    Public Shared ReadOnly Property PcRunKey() As String
        Get
            Return "PcRUN"
        End Get
    End Property


    '//フィールド
    Private Shared sUpdateFolder As String
    Private Shared sUseSoft As String
    ''' <summary>
    ''' Starts at 1 rather than the Integer default of 0. iConnectType below keeps the default 0.
    ''' </summary>
    Private Shared iInstallTargetType As Integer = 1
    Private Shared sInstallTargetAddress As String = ""
    Private Shared bPlnBackupFlag As Boolean
    Private Shared bAllTextureFlag As Boolean
    Private Shared sServerAddress As String
    Private Shared sServerPort As String
    Private Shared iConnectType As Integer
    Private Shared sProxyAddress As String
    Private Shared sProxyPort As String
    Private Shared sProxyUserName As String
    Private Shared sProxyPassword As String
    Private Shared bProxyRequestFlag As Boolean
    ''' <summary>
    ''' Starts as "" so LastUpdate never returns Nothing, even before any set.
    ''' </summary>
    Private Shared sLastUpdate As String = ""
    Private Shared bProxyEnabledFlag As Boolean
    Private Shared bPcRunFlag As Boolean
    Private Shared bSilentModeFlag As Boolean
    Private Shared sSessionKey As String
    Private Shared sLastCheckedVersion As String
    Private Shared sOpenCommandPath As String = "shell\open\command"
    Private Shared sAppRegistryPath As String = "SOFTWARE\NORMELOR\RIK物件管理システム"
    ''' <summary>
    ''' The order of these seven names fixes the index each one has in GetProductName, so inserting
    ''' a name shifts the later indices.
    ''' </summary>
    Private Shared sProductNames() As String = New String() {"BELRETO", "BELRETO21", "BELRETO LT", "expot", "ViewSTYLE", "NormelorFileManager", "ArchiCAD"}

End Class
End Namespace
