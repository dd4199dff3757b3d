' Fills the update settings dialog from the shared AppSettings values and writes the user's
' choices back to the current user's registry key and to AppSettings. On load the form fills the
' CAD product list from CadProductCatalog, sets each control from its AppSettings value, and
' enables the proxy and install path fields only when their controlling radio button or check box
' is set. The change handlers keep that enabling in step while the dialog is open. OK and Apply
' share one handler, which checks the product and the manual install folder before anything is
' written. It then stores each value and adds or removes the startup entry through RunRegistry.
Imports Microsoft.Win32

Namespace Launcher
Public Class UpdateSettingsForm

    Private Sub FormConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.AcceptButton = OkButton

        'ユースソフト設定
        Dim csl As New CadProductCatalog
        Dim i As Integer
        With Me.SoftwareCombo
            'コンボボックスに追加
            For i = 0 To csl.ProductCount() - 1
                .Items.Add(CadProductCatalog.GetProductName(i))
            Next
        End With

        'ネットワーク設定
        Select Case AppSettings.ConnectType
            ' Stored connection codes are 1 direct, 2 auto-detect default, 3 manual proxy and 4
            ' auto-detect proxy. Any other stored value, such as 0, checks DirectConnectRadio,
            ' which is also what the save handler writes when no radio is checked.
            Case 1
                Me.DirectConnectRadio.Checked = True
            Case 2
                Me.AutoDetectDefaultRadio.Checked = True
            Case 3
                Me.ManualProxyRadio.Checked = True
            Case 4
                Me.AutoDetectProxyRadio.Checked = True
            Case Else '予期せぬ事態は直接接続
                Me.DirectConnectRadio.Checked = True
        End Select

        Me.AddressBox.Text = AppSettings.ProxyAddress
        Me.PortBox.Text = AppSettings.ProxyPort

        If AppSettings.ProxyRequest = True Then
            Me.ProxyAuthCheck.Checked = True
        Else
            Me.ProxyAuthCheck.Checked = False
        End If

        Me.UserBox.Text = AppSettings.ProxyUserName
        Me.PasswordBox.Text = AppSettings.ProxyPassword

        ' The initial enabled state is set here because the change handlers below only react to
        ' later user changes. User name and password need both manual proxy and the authentication
        ' check box.
        If Me.ManualProxyRadio.Checked = True Then
            Me.AddressBox.Enabled = True
            Me.PortBox.Enabled = True
            Me.ProxyAuthCheck.Enabled = True
            If Me.ProxyAuthCheck.Checked = True Then
                Me.UserBox.Enabled = True
                Me.PasswordBox.Enabled = True
            Else
                Me.UserBox.Enabled = False
                Me.PasswordBox.Enabled = False
            End If
        Else
            Me.AddressBox.Enabled = False
            Me.PortBox.Enabled = False
            Me.ProxyAuthCheck.Enabled = False
            Me.UserBox.Enabled = False
            Me.PasswordBox.Enabled = False
        End If


        '自動更新設定

        Me.SoftwareCombo.Text = AppSettings.UseSoft

        ' Only 1 (automatic) and 2 (manual) select a radio. Any other stored value leaves both
        ' unchecked, so the path box and Browse button stay disabled by the check below.
        If AppSettings.InstallTargetType = 1 Then
            Me.AutoInstallRadio.Checked = True
        End If
        If AppSettings.InstallTargetType = 2 Then
            Me.ManualInstallRadio.Checked = True
        End If

        Me.InstallPathBox.Text = AppSettings.InstallTargetAddress

        If AppSettings.PlnBackup = True Then
            Me.BackupTemplateCheck.Checked = True
        Else
            Me.BackupTemplateCheck.Checked = False
        End If

        If AppSettings.AllTexture = True Then
            Me.AllTextureCheck.Checked = True
        Else
            Me.AllTextureCheck.Checked = False
        End If

        If Me.ManualInstallRadio.Checked = True Then
            Me.InstallPathBox.Enabled = True
            Me.BrowseButton.Enabled = True
        Else
            Me.InstallPathBox.Enabled = False
            Me.BrowseButton.Enabled = False
        End If

        'その他設定    
        If AppSettings.PcRun = True Then
            Me.StartupCheck.Checked = True
        Else
            Me.StartupCheck.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Turns the credential boxes on or off with the authentication check box, even when manual
    ''' proxy is not selected.
    ''' </summary>
    Private Sub CheckBoxPrxyReq_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProxyAuthCheck.CheckedChanged
        If Me.ProxyAuthCheck.Checked = True Then
            Me.UserBox.Enabled = True
            Me.PasswordBox.Enabled = True
        Else
            Me.UserBox.Enabled = False
            Me.PasswordBox.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' All four connection radios share this handler. The sender is the radio whose state just
    ''' changed.
    ''' </summary>
    Private Sub RadioButtonChecked(sender As Object, e As System.EventArgs) Handles DirectConnectRadio.CheckedChanged, ManualProxyRadio.CheckedChanged, AutoDetectDefaultRadio.CheckedChanged, AutoDetectProxyRadio.CheckedChanged
        Dim RdoName As RadioButton = DirectCast(sender, RadioButton)

        ' The address, port and authentication fields are enabled only when the sender's Name is
        ' "RadioButtonManual". The credential boxes are enabled only if authentication is also
        ' ticked, and every other sender disables all five fields.
        If RdoName.Name = "RadioButtonManual" Then
            Me.AddressBox.Enabled = True
            Me.PortBox.Enabled = True
            Me.ProxyAuthCheck.Enabled = True
            If Me.ProxyAuthCheck.Checked = True Then
                Me.UserBox.Enabled = True
                Me.PasswordBox.Enabled = True
            End If
        Else
            Me.AddressBox.Enabled = False
            Me.PortBox.Enabled = False
            Me.ProxyAuthCheck.Enabled = False
            Me.UserBox.Enabled = False
            Me.PasswordBox.Enabled = False
        End If

    End Sub


    Private Sub CloseButtonClick(sender As Object, e As EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Apply and OK run the same save. Both checks below exit before any registry or AppSettings
    ''' write, so a rejected entry changes nothing.
    ''' </summary>
    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click, ApplyButton.Click
        '設定反映
        '使用ソフトはリスト選択なので、無いことは無
        Dim csl As New CadProductCatalog
        ' FindProductIndex returns a negative index when the trimmed combo text is not a known
        ' product, which triggers the warning and stops the save.
        Dim i As Integer = csl.FindProductIndex(Trim(Me.SoftwareCombo.Text))

        If i < 0 Then
            MessageBox.Show("[使用ソフト]の" & "「" & Me.SoftwareCombo.Text & "」は" & _
                             "インストールされていません。" & vbCrLf & _
                             "[使用ソフト]を再確認下さい。", Me.Text, _
                             MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' The install folder must exist only in manual mode. In automatic mode the path box text
        ' is still saved unchecked.
        If Me.ManualInstallRadio.Checked = True Then
            If System.IO.Directory.Exists(Trim(Me.InstallPathBox.Text)) = False Then
                MessageBox.Show("[手動設定]されているインストール先は" & _
                               "存在しないディレクトリです。" & vbCrLf & "再設定して下さい。", Me.Text, _
                               MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
        End If
        Try
            ' CreateSubKey opens the key or creates it, and Using closes it. If a write throws,
            ' the values already written stay in both the registry and AppSettings, and the method
            ' still goes on to the startup step.
            Using regkey As RegistryKey = Registry.CurrentUser.CreateSubKey(AppSettings.AppUserRegistryPath) '読み込みキー 
                Dim nFlag As Integer
                Dim nValue As Integer
                ' Starts at 1 so that, with no connection radio checked, direct connection is
                ' stored.
                nValue = 1
                '現在のプロキシー情報を取得する
                If Me.DirectConnectRadio.Checked = True Then
                    nValue = 1
                End If
                If Me.AutoDetectDefaultRadio.Checked = True Then
                    nValue = 2
                End If
                If Me.ManualProxyRadio.Checked = True Then
                    nValue = 3
                End If
                If Me.AutoDetectProxyRadio.Checked = True Then
                    nValue = 4
                End If
                ' Each setting is written to the registry and then copied into AppSettings, so the
                ' running program sees the new values without rereading. Flags are stored as 1 or
                ' 0 integers, not booleans.
                regkey.SetValue(AppSettings.ConnectTypeKey, nValue)
                AppSettings.ConnectType = nValue

                ' Address, port and credentials are saved trimmed whatever connection type is
                ' chosen, so switching back to manual later restores them.
                regkey.SetValue(AppSettings.AddressKey, Trim(Me.AddressBox.Text))
                regkey.SetValue(AppSettings.PortKey, Trim(Me.PortBox.Text))
                AppSettings.ProxyAddress = Trim(Me.AddressBox.Text)
                AppSettings.ProxyPort = Trim(Me.PortBox.Text)

                nFlag = 0
                '現在プロキシサーバー認証情報を取得する
                If Me.ProxyAuthCheck.Checked = True Then
                    nFlag = 1
                    AppSettings.ProxyRequest = True
                Else
                    nFlag = 0
                    AppSettings.ProxyRequest = False
                End If
                regkey.SetValue(AppSettings.RequestKey, nFlag)
                regkey.SetValue(AppSettings.UsernameKey, Trim(Me.UserBox.Text))
                regkey.SetValue(AppSettings.PasswordKey, Trim(Me.PasswordBox.Text))
                AppSettings.ProxyUserName = Trim(Me.UserBox.Text)
                AppSettings.ProxyPassword = Trim(Me.PasswordBox.Text)

                'CADの種類
                regkey.SetValue(AppSettings.UseSoftKey, Trim(Me.SoftwareCombo.Text))
                AppSettings.UseSoft = Trim(Me.SoftwareCombo.Text)

                '更新ファイル設定
                'インストール先指定
                If Me.AutoInstallRadio.Checked = True Then
                    ' nValue still holds the connection code here. The install type overwrites it
                    ' only when one of the two install radios is checked.
                    nValue = 1
                End If
                If Me.ManualInstallRadio.Checked = True Then
                    nValue = 2
                End If
                regkey.SetValue(AppSettings.InstallTargetTypeKey, nValue)
                AppSettings.InstallTargetType = nValue

                'インストール先指定手動設定
                regkey.SetValue(AppSettings.InstallTargetAddressKey, Trim(Me.InstallPathBox.Text))
                AppSettings.InstallTargetAddress = Trim(Me.InstallPathBox.Text)

                'テンプレートファイル更新時にバックアップを保持する
                If Me.BackupTemplateCheck.Checked = True Then
                    nFlag = 1
                    AppSettings.PlnBackup = True
                Else
                    nFlag = 0
                    AppSettings.PlnBackup = False
                End If
                regkey.SetValue(AppSettings.PlnBackupKey, nFlag)


                '全テクスチャー表示
                If Me.AllTextureCheck.Checked = True Then
                    nFlag = 1
                    AppSettings.AllTexture = True
                Else
                    nFlag = 0
                    AppSettings.AllTexture = False
                End If
                regkey.SetValue(AppSettings.AllTextureKey, nFlag)
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, _
                             MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        'その他設定
        Try
            ' PcRun is updated in AppSettings only, not written to the key above. RunRegistry adds
            ' or removes the startup entry, and a failure is shown while the save still finishes.
            Dim CR As New RunRegistry
            If Me.StartupCheck.Checked = True Then
                AppSettings.PcRun = True
                CR.AddStartupEntry()
            Else
                AppSettings.PcRun = False
                CR.RemoveStartupEntry()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー", _
                             MessageBoxButtons.OK, MessageBoxIcon.Error)
            '失敗しても継続する。
        End Try

        ' The dialog closes only when the sender's Name is "ButtonOK". Any other sender, such as
        ' Apply, keeps the form open after saving.
        Dim Bt As Button
        Bt = DirectCast(sender, Button)
        If Bt.Name = "ButtonOK" Then
            '終了
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Uses Click rather than CheckedChanged. The path box and Browse button are enabled only for a
    ''' sender named "RadioButtonInstlTrgtMANUAL".
    ''' </summary>
    Private Sub RadioButtonInstlTrgt_Click(sender As Object, e As System.EventArgs) Handles ManualInstallRadio.Click, AutoInstallRadio.Click

        Dim RButtn As RadioButton
        RButtn = DirectCast(sender, RadioButton)
        If RButtn.Name = "RadioButtonInstlTrgtMANUAL" Then
            Me.InstallPathBox.Enabled = True
            Me.BrowseButton.Enabled = True
        Else
            '自動検出/インストール先指定（手動）無し
            Me.InstallPathBox.Enabled = False
            Me.BrowseButton.Enabled = False
        End If
    End Sub

    Private Sub ButtonInTagtBrows_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        Dim car As New PathSelector
        car.SelectedFolder = Me.InstallPathBox.Text

        ' The dialog starts at the current path text. The chosen folder is copied back only when
        ' SelectFolder returns 1, and otherwise the box is left unchanged.
        If car.SelectFolder(False, False, "") = 1 Then
            Me.InstallPathBox.Text = car.SelectedFolder
        End If
    End Sub

End Class
End Namespace
