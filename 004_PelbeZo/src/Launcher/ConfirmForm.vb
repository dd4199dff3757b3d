Imports Microsoft.Win32
Imports System.Reflection
Imports System.IO

Namespace Launcher
Public Class ConfirmForm
    'Updateコマンドについては、
    '-test：開発テスト用のバージョンをアップデートする
    '-replace：すべての解凍対象ファイル・フォルダを強制的にバックアップして新しいものへ置き換える
    '-autorun：PC起動時に起動された場合
    'config：システム設定へ直指定
    '1：最新バージョンのシステムへアップデートした場合、再起動にあたり渡されるデータ（システム内部で使用）

    Dim strMyPath As String
    Dim Update As String

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.strMyPath = System.IO.Path.GetDirectoryName( _
        System.Reflection.Assembly.GetExecutingAssembly().Location _
        )
        Call InitializeComponent()

        Dim Command As String
        For Each Command In My.Application.CommandLineArgs
            Update = Command
        Next

    End Sub

    ''' <summary>
    ''' このフォームがロードした時の処理
    ''' </summary>
    ''' <param name="sender">イベントを発生させたオブジェクト</param>
    ''' <param name="e">イベントオブジェクト</param>
    Private Sub ConfirmForm_Load(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles MyBase.Load

        AppSettings.UseSoft = ""
        AppSettings.InstallTargetType = 1
        AppSettings.InstallTargetAddress = ""
        AppSettings.PlnBackup = True
        AppSettings.AllTexture = False
        AppSettings.ServerAddress = ""
        AppSettings.ServerPort = ""
        AppSettings.ConnectType = 2
        AppSettings.ProxyAddress = ""
        AppSettings.ProxyPort = ""
        AppSettings.ProxyUserName = ""
        AppSettings.ProxyPassword = ""
        AppSettings.ProxyRequest = False
        AppSettings.LastUpdate = ""

        '===========================================================================================RegistryKey
        'RIKコンシェルのレジストリから動作設定読み込み
        Dim sys_regist_exist_flg As Boolean = False
        Try
            Using regkey As Microsoft.Win32.RegistryKey = _
                    Microsoft.Win32.Registry.CurrentUser.OpenSubKey( _
                    AppSettings.AppUserRegistryPath, False)

                If regkey Is Nothing Then
                    '（IT対応）レジストリ参照先が自動更新のものである場合の処理
                    Try
                        Using regkey2 As Microsoft.Win32.RegistryKey = _
                        Microsoft.Win32.Registry.CurrentUser.OpenSubKey(AppSettings.UpdateSysRegistryPath, False)
                            If regkey2 IsNot Nothing Then
                                sys_regist_exist_flg = True

                                AppSettings.UseSoft = DirectCast(regkey2.GetValue(AppSettings.UseSoftKey, ""), String)
                                AppSettings.InstallTargetType = CInt(regkey2.GetValue(AppSettings.InstallTargetTypeKey))
                                AppSettings.InstallTargetAddress = DirectCast(regkey2.GetValue(AppSettings.InstallTargetAddressKey, ""), String)
                                If CInt(regkey2.GetValue(AppSettings.PlnBackupKey)) = 1 Then
                                    AppSettings.PlnBackup = True
                                End If
                                If CInt(regkey2.GetValue(AppSettings.AllTextureKey)) = 1 Then
                                    AppSettings.AllTexture = True
                                End If
                                AppSettings.ConnectType = CInt(regkey2.GetValue(AppSettings.ConnectTypeKey))
                                AppSettings.ProxyAddress = DirectCast(regkey2.GetValue(AppSettings.AddressKey, ""), String)
                                AppSettings.ProxyPort = DirectCast(regkey2.GetValue(AppSettings.PortKey, ""), String)
                                AppSettings.ProxyUserName = DirectCast(regkey2.GetValue(AppSettings.UsernameKey, ""), String)
                                AppSettings.ProxyPassword = DirectCast(regkey2.GetValue(AppSettings.PasswordKey, ""), String)
                                If CInt(regkey2.GetValue(AppSettings.RequestKey)) = 1 Then
                                    AppSettings.ProxyRequest = True
                                End If
                                AppSettings.LastUpdate = DirectCast(regkey2.GetValue(AppSettings.LastUpdateKey, ""), String)
                            End If
                        End Using
                    Catch ex As Exception
                        MessageBox.Show(ex.Message & vbCrLf & vbCrLf, "自動更新レジストリ参照エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Else
                    AppSettings.UseSoft = DirectCast(regkey.GetValue(AppSettings.UseSoftKey, ""), String)
                    AppSettings.InstallTargetType = CInt(regkey.GetValue(AppSettings.InstallTargetTypeKey))
                    AppSettings.InstallTargetAddress = DirectCast(regkey.GetValue(AppSettings.InstallTargetAddressKey, ""), String)
                    If CInt(regkey.GetValue(AppSettings.PlnBackupKey)) = 1 Then
                        AppSettings.PlnBackup = True
                    End If
                    If CInt(regkey.GetValue(AppSettings.AllTextureKey)) = 1 Then
                        AppSettings.AllTexture = True
                    End If
                    AppSettings.ConnectType = CInt(regkey.GetValue(AppSettings.ConnectTypeKey))
                    AppSettings.ProxyAddress = DirectCast(regkey.GetValue(AppSettings.AddressKey, ""), String)
                    AppSettings.ProxyPort = DirectCast(regkey.GetValue(AppSettings.PortKey, ""), String)
                    AppSettings.ProxyUserName = DirectCast(regkey.GetValue(AppSettings.UsernameKey, ""), String)
                    AppSettings.ProxyPassword = DirectCast(regkey.GetValue(AppSettings.PasswordKey, ""), String)
                    If CInt(regkey.GetValue(AppSettings.RequestKey)) = 1 Then
                        AppSettings.ProxyRequest = True
                    End If
                    AppSettings.LastUpdate = DirectCast(regkey.GetValue(AppSettings.LastUpdateKey, ""), String)
                End If

            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & vbCrLf, "設定取得エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        If sys_regist_exist_flg = True Then
            Try
                Using regkey As Microsoft.Win32.RegistryKey = _
                        Microsoft.Win32.Registry.CurrentUser.CreateSubKey(AppSettings.AppUserRegistryPath)

                    '設定値を書き込む
                    regkey.SetValue(AppSettings.UseSoftKey, Trim(AppSettings.UseSoft))
                    regkey.SetValue(AppSettings.InstallTargetTypeKey, AppSettings.InstallTargetType)
                    regkey.SetValue(AppSettings.InstallTargetAddressKey, Trim(AppSettings.InstallTargetAddress))
                    If AppSettings.PlnBackup = True Then
                        regkey.SetValue(AppSettings.PlnBackupKey, 1)
                    Else
                        regkey.SetValue(AppSettings.PlnBackupKey, 0)
                    End If
                    If AppSettings.AllTexture = True Then
                        regkey.SetValue(AppSettings.AllTextureKey, 1)
                    Else
                        regkey.SetValue(AppSettings.AllTextureKey, 0)
                    End If
                    regkey.SetValue(AppSettings.ConnectTypeKey, AppSettings.ConnectType)
                    regkey.SetValue(AppSettings.AddressKey, Trim(AppSettings.ProxyAddress))
                    regkey.SetValue(AppSettings.PortKey, Trim(AppSettings.ProxyPort))
                    regkey.SetValue(AppSettings.UsernameKey, Trim(AppSettings.ProxyUserName))
                    regkey.SetValue(AppSettings.PasswordKey, Trim(AppSettings.ProxyPassword))

                    If AppSettings.ProxyRequest = True Then
                        regkey.SetValue(AppSettings.RequestKey, 1)
                    Else
                        regkey.SetValue(AppSettings.RequestKey, 0)
                    End If
                    regkey.SetValue(AppSettings.LastUpdateKey, AppSettings.LastUpdate)
                End Using
            Catch ex As Exception
                MessageBox.Show(ex.Message & vbCrLf & vbCrLf, "設定書き込みエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        End If

        Dim autoReg_exist_flg As Boolean = False
        Try
            Using regkey As Microsoft.Win32.RegistryKey = _
                    Microsoft.Win32.Registry.CurrentUser.OpenSubKey(AppSettings.UserRegistryPath, False)

                If regkey Is Nothing Then '見つからなかった

                    '（IT対応）現行のレジストリが旧レジストリを参照するように
                    Try
                        Using regkey2 As Microsoft.Win32.RegistryKey = _
                                    Microsoft.Win32.Registry.CurrentUser.OpenSubKey(AppSettings.UpdateSysRegistryPath, False)
                            If regkey2 IsNot Nothing Then
                                autoReg_exist_flg = True
                                AppSettings.ServerAddress = DirectCast(regkey2.GetValue(AppSettings.UserIdKey, ""), String)
                                AppSettings.ServerPort = DirectCast(regkey2.GetValue(AppSettings.UserPasswordKey, ""), String)
                            End If
                        End Using
                    Catch ex As Exception
                        MessageBox.Show(ex.Message & vbCrLf & vbCrLf, "自動更新レジストリ参照エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Else
                    AppSettings.ServerAddress = DirectCast(regkey.GetValue(AppSettings.UserIdKey, ""), String)
                    AppSettings.ServerPort = DirectCast(regkey.GetValue(AppSettings.UserPasswordKey, ""), String)
                End If

            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & vbCrLf, "設定取得エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        If autoReg_exist_flg = True Then
            Try
                Using regkey As Microsoft.Win32.RegistryKey = _
                        Microsoft.Win32.Registry.CurrentUser.CreateSubKey(AppSettings.UserRegistryPath)
                    '設定値を書き込む
                    Dim clsRegistCrypto As New StringCipher

                    AppSettings.ServerPort = clsRegistCrypto.Encrypt(Trim(AppSettings.ServerPort))

                    regkey.SetValue(AppSettings.UserIdKey, Trim(AppSettings.ServerAddress))
                    regkey.SetValue(AppSettings.UserPasswordKey, Trim(AppSettings.ServerPort))
                End Using
            Catch ex As Exception
                MessageBox.Show(ex.Message & vbCrLf & vbCrLf, "設定書き込みエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

        Dim exe_path As String
        exe_path = ""
        Try
            Using regkey As Microsoft.Win32.RegistryKey = _
                    Microsoft.Win32.Registry.CurrentUser.OpenSubKey(AppSettings.AppUserRegistryPath, False)

                If regkey IsNot Nothing Then
                    exe_path = DirectCast(regkey.GetValue("", ""), String)
                End If

            End Using
        Catch ex As Exception
            '設定が開けない場合は、処理を抜ける
        End Try

        '実行パスの設定
        If exe_path <> System.Reflection.Assembly.GetExecutingAssembly().Location Then
            Try
                Using regkey As Microsoft.Win32.RegistryKey = _
                        Microsoft.Win32.Registry.CurrentUser.CreateSubKey(AppSettings.AppUserRegistryPath)
                    regkey.SetValue("", System.Reflection.Assembly.GetExecutingAssembly().Location)
                End Using
            Catch ex As Exception
                '設定が開けない場合は、処理を抜ける
            End Try
        End If

        '=================================================================================================PC起動設定の読み込み
        Try
            Using regkey As Microsoft.Win32.RegistryKey = _
                Microsoft.Win32.Registry.CurrentUser.OpenSubKey(AppSettings.RunRegistryPath, False)

                If regkey Is Nothing Then
                    AppSettings.PcRun = True
                Else
                    Dim pc_start_check As String = DirectCast(regkey.GetValue(AppSettings.RunValueName, ""), String)
                    If pc_start_check = "" Then
                        AppSettings.PcRun = False
                    Else
                        AppSettings.PcRun = True
                    End If
                End If
                CheckBoxPcRun.Checked = AppSettings.PcRun
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & vbCrLf, "起動設定取得エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        '==================================================================================================初回システム読込
        '------------------------------------------------------------------------------------------------テストモード処理
        AppSettings.UpdateFolder = ""
        If Update = "-test" Then
            AppSettings.UpdateFolder = "dev_test/"
        Else
            AppSettings.UpdateFolder = ""
        End If

        '------------------------------------------------------------------------------------------------更新起動処理
        If Update <> "" Then
            If Update = "config" Then '設定画面へ直指定

                Dim frm As New UpdateSettingsForm
                frm.Show()
                Me.Close()
                Exit Sub

            ElseIf Update = "1" Then '最新版が起動した場合（※ｶｽﾀﾑﾒｯｾｰｼができてないため文字は全文入れる）

                MessageBox.Show("最新バージョンのシステムへの更新を完了しました。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

                'リロード
                Call ShowMainForm()
                Me.Close()

                Exit Sub

            End If

        End If

        '-----------------------------------------------------------------------------------------------最新データダウンロード処理

        If Update <> "-replace" Then
            'Replaceディレクトリの削除
            Try
                Call DeleteDirectoryIfExists(Me.strMyPath & "\Replace")
            Catch ex As Exception
                '削除できない場合は何もしない
            End Try
        End If

        Try
            Call DeleteDirectoryIfExists(Me.strMyPath & "\" & AppSettings.DownloadDataFolderName)     'ダウンロードファイルの削除
        Catch ex As Exception
            '削除できない場合は何もしない
        End Try

        Dim s3 As String = Me.strMyPath & "\" & AppSettings.VersionFileName
        Dim oADO3 As New DownloadRequest
        oADO3.hostPath = AppSettings.VersionUrl
        oADO3.saveFilePath = s3
        oADO3.BasicID = AppSettings.ProxyAddress
        oADO3.BasicPassword = AppSettings.ProxyPort
        oADO3.ProxyAddress = AppSettings.ProxyUserName
        oADO3.ProxyPort = AppSettings.ProxyPassword
        oADO3.VersionTag = AppSettings.NewVersionTag
        oADO3.SecretKeyword = AppSettings.SecretKeyword
        Try
            oADO3.getDownData(AppSettings.ConnectType, AppSettings.ProxyRequest, True)
        Catch ex As Exception

            If Update = "-autorun" Then
                '自動起動の場合は、ここで停止
                Me.Close()
                Exit Sub
            End If
            Dim s4 As String = ex.Message
            MessageBox.Show(s4, "起動確認エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Call ShowMainForm()
            Me.Close()
            Exit Sub
        End Try

        Dim str_new_version As String = ""
        Try
            Dim ContentsEncoding As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift_jis")
            str_new_version = System.IO.File.ReadAllText(s3, ContentsEncoding)
        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & vbCrLf, "バージョンチェックエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Call ShowMainForm()
            Me.Close()
            Exit Sub
        End Try

        'ファイルの読み取り専用属性を削除
        Dim oFII As System.IO.FileInfo = New System.IO.FileInfo(s3)
        If (oFII.Attributes And System.IO.FileAttributes.ReadOnly) = System.IO.FileAttributes.ReadOnly Then
            oFII.Attributes = System.IO.FileAttributes.Normal
        End If

        'ファイル削除
        Try
            System.IO.File.Delete(s3)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "バージョンファイル削除エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Call ShowMainForm()
            Me.Close()
            Exit Sub
        End Try

        Dim fv As FileVersionInfo = _
        FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly().Location)

        If str_new_version.CompareTo(fv.FileVersion.ToString) <= 0 Then

            If Update = "-autorun" Then
                '自動起動の場合は、ここで停止
                Me.Close()
                Exit Sub
            End If
            Call ShowMainForm()
            Me.Close()
            Exit Sub

        End If

    End Sub

    ''' <summary>
    ''' 本体システムを起動
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ShowMainForm()

        '本体システムの起動
        Dim Sdefault As New MainForm
        Call SplashForm.Show(Sdefault)
        Sdefault.Show()

    End Sub

    ''' <summary>
    ''' 最新バージョンへアップデートする
    ''' </summary>
    ''' <param name="sender">イベントを発生させたオブジェクト</param>
    ''' <param name="e">イベントオブジェクト</param>
    Private Sub ButtonSysUpdate_Click(ByVal sender As System.Object, e As System.EventArgs) Handles UpdateButton.Click
        Try

            Dim clsregist As RunRegistry = New RunRegistry

            If CheckBoxPcRun.Checked = True Then
                AppSettings.PcRun = True
                clsregist.AddStartupEntry()
            Else
                AppSettings.PcRun = False
                clsregist.RemoveStartupEntry()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        If IO.Directory.Exists(strMyPath & "\" & AppSettings.DownloadFolderName) Then '更新ファイルフォルダが存在すれば削除

            My.Computer.FileSystem.DeleteDirectory(strMyPath & "\" & AppSettings.DownloadFolderName, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently, FileIO.UICancelOption.DoNothing)

        End If
        IO.Directory.CreateDirectory(strMyPath & "\" & AppSettings.DownloadFolderName) '更新ファイルフォルダの新規作成処理

        Dim clsInterMail_SoftVersionCheck As New DownloadRequest
        clsInterMail_SoftVersionCheck.hostPath = AppSettings.PackageUrl
        clsInterMail_SoftVersionCheck.saveFilePath = strMyPath & "\" & AppSettings.DownloadFolderName & "\" & AppSettings.PackageFileName
        clsInterMail_SoftVersionCheck.BasicID = AppSettings.ProxyAddress
        clsInterMail_SoftVersionCheck.BasicPassword = AppSettings.ProxyPort
        clsInterMail_SoftVersionCheck.ProxyAddress = AppSettings.ProxyUserName
        clsInterMail_SoftVersionCheck.ProxyPort = AppSettings.ProxyPassword
        clsInterMail_SoftVersionCheck.VersionTag = AppSettings.NewVersionTag
        clsInterMail_SoftVersionCheck.SecretKeyword = AppSettings.SecretKeyword
        Try
            clsInterMail_SoftVersionCheck.getDownData(AppSettings.ConnectType, AppSettings.ProxyRequest, True)
        Catch ex As Exception
            Dim stra As String = ex.Message
            If stra.Contains("408:") = False Then
                stra = AppSettings.NoConnectionMessage & vbCrLf & vbCrLf & ex.Message
            End If
            MessageBox.Show(stra, "バージョンチェックエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Dim frm As New MainForm
            frm.Show()
            Me.Close()
            Exit Sub
        End Try

        '-------------------------------------------------------ソフトウェア解凍処理
        Try
            '解凍先フォルダをリセット
            Call DeleteDirectoryIfExists(Me.strMyPath & "\" & AppSettings.TempFolderName)
            IO.Directory.CreateDirectory(Me.strMyPath & "\" & AppSettings.TempFolderName)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "解凍先ディレクトリの作成エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Dim fm As New MainForm
            fm.Show()
            Me.Close()
            Exit Sub
        End Try

        Try
            Dim clsUnZip As New SevenZipExtractor '解凍処理

            clsUnZip.Extract(Me.strMyPath & "\" & AppSettings.DownloadFolderName & "\" & AppSettings.PackageFileName, Me.strMyPath & "\" & AppSettings.TempFolderName)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "解凍エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Dim frm As New MainForm
            frm.Show()
            Me.Close()
            Exit Sub
        End Try
        '-------------------------------------------------------ソフトウェア解凍処理　ここまで

        Try
            '-------------------------------------------------------Update.exeの起動
            Dim p As System.Diagnostics.Process = System.Diagnostics.Process.Start(Me.strMyPath & "\" & AppSettings.UpdaterFileName)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Updateプログラム起動エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Dim frm As New MainForm
            frm.Show()
            Me.Close()
            Exit Sub
        End Try

        '-------------------------------------------------------終了処理
        Me.Close()

    End Sub

    ''' <summary>
    ''' キャンセルボタンをクリックした場合は、最新版のアップデートをせずシステムを閉じる
    ''' </summary>
    ''' <param name="sender">イベントを発生させたオブジェクト</param>
    ''' <param name="e">イベントオブジェクト</param>
    Private Sub ButtonCancel_Click(ByVal sender As System.Object, e As System.EventArgs) Handles CancelButton.Click
        Try

            Dim clsregist As RunRegistry = New RunRegistry

            If CheckBoxPcRun.Checked = True Then
                AppSettings.PcRun = True
                clsregist.AddStartupEntry()
            Else
                AppSettings.PcRun = False
                clsregist.RemoveStartupEntry()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Me.Close()
    End Sub


    ''' <summary>
    ''' フォルダを削除するサブルーチン
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DeleteDirectoryIfExists(ByVal delete_dir As String)
        If IO.Directory.Exists(delete_dir) = True Then '実行中のフォルダが存在する場合
            My.Computer.FileSystem.DeleteDirectory(delete_dir, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently, FileIO.UICancelOption.DoNothing)
        End If
    End Sub

End Class
End Namespace
