Namespace Launcher
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpdateSettingsForm
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SettingsTabs = New System.Windows.Forms.TabControl()
        Me.BasicTab = New System.Windows.Forms.TabPage()
        Me.OtherGroup = New System.Windows.Forms.GroupBox()
        Me.SoftwareNote = New System.Windows.Forms.Label()
        Me.AllTextureCheck = New System.Windows.Forms.CheckBox()
        Me.BackupTemplateCheck = New System.Windows.Forms.CheckBox()
        Me.SoftwareCombo = New System.Windows.Forms.ComboBox()
        Me.SoftwareLabel = New System.Windows.Forms.Label()
        Me.InstallTargetGroup = New System.Windows.Forms.GroupBox()
        Me.BrowseButton = New System.Windows.Forms.Button()
        Me.InstallPathBox = New System.Windows.Forms.TextBox()
        Me.ManualInstallRadio = New System.Windows.Forms.RadioButton()
        Me.AutoInstallRadio = New System.Windows.Forms.RadioButton()
        Me.ProxyTab = New System.Windows.Forms.TabPage()
        Me.AuthGroup = New System.Windows.Forms.GroupBox()
        Me.ProxyAuthCheck = New System.Windows.Forms.CheckBox()
        Me.PasswordBox = New System.Windows.Forms.TextBox()
        Me.PasswordLabel = New System.Windows.Forms.Label()
        Me.UserBox = New System.Windows.Forms.TextBox()
        Me.UserLabel = New System.Windows.Forms.Label()
        Me.PortBox = New System.Windows.Forms.TextBox()
        Me.AddressBox = New System.Windows.Forms.TextBox()
        Me.PortLabel = New System.Windows.Forms.Label()
        Me.AddressLabel = New System.Windows.Forms.Label()
        Me.ProxyGroup = New System.Windows.Forms.GroupBox()
        Me.AutoDetectProxyRadio = New System.Windows.Forms.RadioButton()
        Me.ManualProxyRadio = New System.Windows.Forms.RadioButton()
        Me.AutoDetectDefaultRadio = New System.Windows.Forms.RadioButton()
        Me.DirectConnectRadio = New System.Windows.Forms.RadioButton()
        Me.OtherTab = New System.Windows.Forms.TabPage()
        Me.StartupCheck = New System.Windows.Forms.CheckBox()
        Me.ApplyButton = New System.Windows.Forms.Button()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.SettingsTabs.SuspendLayout()
        Me.BasicTab.SuspendLayout()
        Me.OtherGroup.SuspendLayout()
        Me.InstallTargetGroup.SuspendLayout()
        Me.ProxyTab.SuspendLayout()
        Me.AuthGroup.SuspendLayout()
        Me.ProxyGroup.SuspendLayout()
        Me.OtherTab.SuspendLayout()
        Me.SuspendLayout()
        '
        'SettingsTabs
        '
        Me.SettingsTabs.Controls.Add(Me.BasicTab)
        Me.SettingsTabs.Controls.Add(Me.ProxyTab)
        Me.SettingsTabs.Controls.Add(Me.OtherTab)
        Me.SettingsTabs.Location = New System.Drawing.Point(10, 10)
        Me.SettingsTabs.Name = "TabControl"
        Me.SettingsTabs.Padding = New System.Drawing.Point(15, 6)
        Me.SettingsTabs.SelectedIndex = 0
        Me.SettingsTabs.Size = New System.Drawing.Size(407, 381)
        Me.SettingsTabs.TabIndex = 13
        '
        'BasicTab
        '
        Me.BasicTab.Controls.Add(Me.OtherGroup)
        Me.BasicTab.Controls.Add(Me.SoftwareCombo)
        Me.BasicTab.Controls.Add(Me.SoftwareLabel)
        Me.BasicTab.Controls.Add(Me.InstallTargetGroup)
        Me.BasicTab.Location = New System.Drawing.Point(4, 27)
        Me.BasicTab.Name = "TabPageBasic"
        Me.BasicTab.Size = New System.Drawing.Size(399, 350)
        Me.BasicTab.TabIndex = 2
        Me.BasicTab.Text = "自動更新の設定"
        Me.BasicTab.UseVisualStyleBackColor = True
        '
        'OtherGroup
        '
        Me.OtherGroup.Controls.Add(Me.SoftwareNote)
        Me.OtherGroup.Controls.Add(Me.AllTextureCheck)
        Me.OtherGroup.Controls.Add(Me.BackupTemplateCheck)
        Me.OtherGroup.Location = New System.Drawing.Point(10, 207)
        Me.OtherGroup.Name = "GroupBox5"
        Me.OtherGroup.Size = New System.Drawing.Size(374, 107)
        Me.OtherGroup.TabIndex = 10
        Me.OtherGroup.TabStop = False
        Me.OtherGroup.Text = "その他"
        '
        'SoftwareNote
        '
        Me.SoftwareNote.AutoSize = True
        Me.SoftwareNote.Location = New System.Drawing.Point(12, 20)
        Me.SoftwareNote.Name = "Label5"
        Me.SoftwareNote.Size = New System.Drawing.Size(191, 12)
        Me.SoftwareNote.TabIndex = 3
        Me.SoftwareNote.Text = "※使用ソフトがRIKCADのみ有効です。"
        '
        'AllTextureCheck
        '
        Me.AllTextureCheck.AutoSize = True
        Me.AllTextureCheck.Location = New System.Drawing.Point(14, 69)
        Me.AllTextureCheck.Name = "CheckBoxAlltexture"
        Me.AllTextureCheck.Size = New System.Drawing.Size(229, 16)
        Me.AllTextureCheck.TabIndex = 2
        Me.AllTextureCheck.Text = "全テクスチャのインストールをリストに表示する"
        Me.AllTextureCheck.UseVisualStyleBackColor = True
        '
        'BackupTemplateCheck
        '
        Me.BackupTemplateCheck.AutoSize = True
        Me.BackupTemplateCheck.Location = New System.Drawing.Point(14, 43)
        Me.BackupTemplateCheck.Name = "CheckBoxPlnFileBackup"
        Me.BackupTemplateCheck.Size = New System.Drawing.Size(246, 16)
        Me.BackupTemplateCheck.TabIndex = 0
        Me.BackupTemplateCheck.Text = "テンプレートファイルを更新時にバックアップを取る"
        Me.BackupTemplateCheck.UseVisualStyleBackColor = True
        '
        'SoftwareCombo
        '
        Me.SoftwareCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SoftwareCombo.FormattingEnabled = True
        Me.SoftwareCombo.Location = New System.Drawing.Point(111, 18)
        Me.SoftwareCombo.Name = "ComboBoxUseSoft"
        Me.SoftwareCombo.Size = New System.Drawing.Size(204, 20)
        Me.SoftwareCombo.TabIndex = 9
        '
        'SoftwareLabel
        '
        Me.SoftwareLabel.AutoSize = True
        Me.SoftwareLabel.Location = New System.Drawing.Point(18, 21)
        Me.SoftwareLabel.Name = "labelSoft"
        Me.SoftwareLabel.Size = New System.Drawing.Size(79, 12)
        Me.SoftwareLabel.TabIndex = 8
        Me.SoftwareLabel.Text = "使用ソフトウェア"
        '
        'InstallTargetGroup
        '
        Me.InstallTargetGroup.Controls.Add(Me.BrowseButton)
        Me.InstallTargetGroup.Controls.Add(Me.InstallPathBox)
        Me.InstallTargetGroup.Controls.Add(Me.ManualInstallRadio)
        Me.InstallTargetGroup.Controls.Add(Me.AutoInstallRadio)
        Me.InstallTargetGroup.Location = New System.Drawing.Point(10, 53)
        Me.InstallTargetGroup.Name = "GroupBox3"
        Me.InstallTargetGroup.Size = New System.Drawing.Size(374, 136)
        Me.InstallTargetGroup.TabIndex = 2
        Me.InstallTargetGroup.TabStop = False
        Me.InstallTargetGroup.Text = "更新データのインストール先"
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(277, 93)
        Me.BrowseButton.Name = "ButtonInTagtBrows"
        Me.BrowseButton.Size = New System.Drawing.Size(83, 23)
        Me.BrowseButton.TabIndex = 3
        Me.BrowseButton.Text = "参照"
        Me.BrowseButton.UseVisualStyleBackColor = True
        '
        'InstallPathBox
        '
        Me.InstallPathBox.Location = New System.Drawing.Point(17, 70)
        Me.InstallPathBox.Name = "TextBoxInstlTrgt"
        Me.InstallPathBox.Size = New System.Drawing.Size(343, 19)
        Me.InstallPathBox.TabIndex = 2
        '
        'ManualInstallRadio
        '
        Me.ManualInstallRadio.AutoSize = True
        Me.ManualInstallRadio.Location = New System.Drawing.Point(18, 48)
        Me.ManualInstallRadio.Name = "RadioButtonInstlTrgtMANUAL"
        Me.ManualInstallRadio.Size = New System.Drawing.Size(100, 16)
        Me.ManualInstallRadio.TabIndex = 1
        Me.ManualInstallRadio.TabStop = True
        Me.ManualInstallRadio.Text = "手動で設定する"
        Me.ManualInstallRadio.UseVisualStyleBackColor = True
        '
        'AutoInstallRadio
        '
        Me.AutoInstallRadio.AutoSize = True
        Me.AutoInstallRadio.Checked = True
        Me.AutoInstallRadio.Location = New System.Drawing.Point(18, 26)
        Me.AutoInstallRadio.Name = "RadioButtonInstlTrgtAUTO"
        Me.AutoInstallRadio.Size = New System.Drawing.Size(111, 16)
        Me.AutoInstallRadio.TabIndex = 0
        Me.AutoInstallRadio.TabStop = True
        Me.AutoInstallRadio.Text = "自動検出 ※推奨"
        Me.AutoInstallRadio.UseVisualStyleBackColor = True
        '
        'ProxyTab
        '
        Me.ProxyTab.Controls.Add(Me.AuthGroup)
        Me.ProxyTab.Controls.Add(Me.ProxyGroup)
        Me.ProxyTab.Location = New System.Drawing.Point(4, 27)
        Me.ProxyTab.Name = "TabPageProxy"
        Me.ProxyTab.Padding = New System.Windows.Forms.Padding(3)
        Me.ProxyTab.Size = New System.Drawing.Size(399, 350)
        Me.ProxyTab.TabIndex = 1
        Me.ProxyTab.Text = "インターネットの設定"
        Me.ProxyTab.UseVisualStyleBackColor = True
        '
        'AuthGroup
        '
        Me.AuthGroup.Controls.Add(Me.ProxyAuthCheck)
        Me.AuthGroup.Controls.Add(Me.PasswordBox)
        Me.AuthGroup.Controls.Add(Me.PasswordLabel)
        Me.AuthGroup.Controls.Add(Me.UserBox)
        Me.AuthGroup.Controls.Add(Me.UserLabel)
        Me.AuthGroup.Controls.Add(Me.PortBox)
        Me.AuthGroup.Controls.Add(Me.AddressBox)
        Me.AuthGroup.Controls.Add(Me.PortLabel)
        Me.AuthGroup.Controls.Add(Me.AddressLabel)
        Me.AuthGroup.Location = New System.Drawing.Point(9, 178)
        Me.AuthGroup.Name = "GroupBox2"
        Me.AuthGroup.Size = New System.Drawing.Size(379, 148)
        Me.AuthGroup.TabIndex = 7
        Me.AuthGroup.TabStop = False
        Me.AuthGroup.Text = "認証"
        '
        'ProxyAuthCheck
        '
        Me.ProxyAuthCheck.AutoSize = True
        Me.ProxyAuthCheck.Location = New System.Drawing.Point(82, 47)
        Me.ProxyAuthCheck.Name = "CheckBoxPrxyReq"
        Me.ProxyAuthCheck.Size = New System.Drawing.Size(249, 16)
        Me.ProxyAuthCheck.TabIndex = 8
        Me.ProxyAuthCheck.Text = "プロキシサーバはユーザ名・パスワードを要求する"
        Me.ProxyAuthCheck.UseVisualStyleBackColor = True
        '
        'PasswordBox
        '
        Me.PasswordBox.Location = New System.Drawing.Point(82, 102)
        Me.PasswordBox.Name = "TextBoxPW"
        Me.PasswordBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordBox.Size = New System.Drawing.Size(182, 19)
        Me.PasswordBox.TabIndex = 7
        '
        'PasswordLabel
        '
        Me.PasswordLabel.Location = New System.Drawing.Point(21, 105)
        Me.PasswordLabel.Name = "Label4"
        Me.PasswordLabel.Size = New System.Drawing.Size(52, 12)
        Me.PasswordLabel.TabIndex = 6
        Me.PasswordLabel.Text = "パスワード"
        Me.PasswordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserBox
        '
        Me.UserBox.Location = New System.Drawing.Point(82, 72)
        Me.UserBox.Name = "TextBoxUser"
        Me.UserBox.Size = New System.Drawing.Size(182, 19)
        Me.UserBox.TabIndex = 5
        '
        'UserLabel
        '
        Me.UserLabel.Location = New System.Drawing.Point(26, 75)
        Me.UserLabel.Name = "Label3"
        Me.UserLabel.Size = New System.Drawing.Size(47, 12)
        Me.UserLabel.TabIndex = 4
        Me.UserLabel.Text = "ユーザ名"
        Me.UserLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PortBox
        '
        Me.PortBox.Location = New System.Drawing.Point(315, 19)
        Me.PortBox.Name = "TextBoxPort"
        Me.PortBox.Size = New System.Drawing.Size(46, 19)
        Me.PortBox.TabIndex = 3
        '
        'AddressBox
        '
        Me.AddressBox.Location = New System.Drawing.Point(82, 19)
        Me.AddressBox.Name = "TextBoxAddress"
        Me.AddressBox.Size = New System.Drawing.Size(182, 19)
        Me.AddressBox.TabIndex = 2
        '
        'PortLabel
        '
        Me.PortLabel.AutoSize = True
        Me.PortLabel.Location = New System.Drawing.Point(270, 22)
        Me.PortLabel.Name = "Label2"
        Me.PortLabel.Size = New System.Drawing.Size(39, 12)
        Me.PortLabel.TabIndex = 1
        Me.PortLabel.Text = "ポート："
        '
        'AddressLabel
        '
        Me.AddressLabel.Location = New System.Drawing.Point(32, 22)
        Me.AddressLabel.Name = "Label1"
        Me.AddressLabel.Size = New System.Drawing.Size(41, 12)
        Me.AddressLabel.TabIndex = 0
        Me.AddressLabel.Text = "アドレス"
        Me.AddressLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ProxyGroup
        '
        Me.ProxyGroup.Controls.Add(Me.AutoDetectProxyRadio)
        Me.ProxyGroup.Controls.Add(Me.ManualProxyRadio)
        Me.ProxyGroup.Controls.Add(Me.AutoDetectDefaultRadio)
        Me.ProxyGroup.Controls.Add(Me.DirectConnectRadio)
        Me.ProxyGroup.Location = New System.Drawing.Point(6, 13)
        Me.ProxyGroup.Name = "GroupBox1"
        Me.ProxyGroup.Size = New System.Drawing.Size(379, 146)
        Me.ProxyGroup.TabIndex = 6
        Me.ProxyGroup.TabStop = False
        Me.ProxyGroup.Text = "プロキシ"
        '
        'AutoDetectProxyRadio
        '
        Me.AutoDetectProxyRadio.AutoSize = True
        Me.AutoDetectProxyRadio.Location = New System.Drawing.Point(20, 81)
        Me.AutoDetectProxyRadio.Name = "RadioButtonGetWebProxy"
        Me.AutoDetectProxyRadio.Size = New System.Drawing.Size(225, 16)
        Me.AutoDetectProxyRadio.TabIndex = 6
        Me.AutoDetectProxyRadio.TabStop = True
        Me.AutoDetectProxyRadio.Text = "自動検出(インターネットオプションから取得)"
        Me.AutoDetectProxyRadio.UseVisualStyleBackColor = True
        '
        'ManualProxyRadio
        '
        Me.ManualProxyRadio.AutoSize = True
        Me.ManualProxyRadio.Location = New System.Drawing.Point(20, 109)
        Me.ManualProxyRadio.Name = "RadioButtonManual"
        Me.ManualProxyRadio.Size = New System.Drawing.Size(147, 16)
        Me.ManualProxyRadio.TabIndex = 5
        Me.ManualProxyRadio.TabStop = True
        Me.ManualProxyRadio.Text = "プロキシを手動で設定する"
        Me.ManualProxyRadio.UseVisualStyleBackColor = True
        '
        'AutoDetectDefaultRadio
        '
        Me.AutoDetectDefaultRadio.AutoSize = True
        Me.AutoDetectDefaultRadio.Location = New System.Drawing.Point(20, 53)
        Me.AutoDetectDefaultRadio.Name = "RadioButtonAuto"
        Me.AutoDetectDefaultRadio.Size = New System.Drawing.Size(194, 16)
        Me.AutoDetectDefaultRadio.TabIndex = 4
        Me.AutoDetectDefaultRadio.TabStop = True
        Me.AutoDetectDefaultRadio.Text = "自動検出(デフォルトプロキシを取得)"
        Me.AutoDetectDefaultRadio.UseVisualStyleBackColor = True
        '
        'DirectConnectRadio
        '
        Me.DirectConnectRadio.AutoSize = True
        Me.DirectConnectRadio.Checked = True
        Me.DirectConnectRadio.Location = New System.Drawing.Point(20, 25)
        Me.DirectConnectRadio.Name = "RadioButtonDirect"
        Me.DirectConnectRadio.Size = New System.Drawing.Size(157, 16)
        Me.DirectConnectRadio.TabIndex = 3
        Me.DirectConnectRadio.TabStop = True
        Me.DirectConnectRadio.Text = "プロキシ無し(直接接続する)"
        Me.DirectConnectRadio.UseVisualStyleBackColor = True
        '
        'OtherTab
        '
        Me.OtherTab.Controls.Add(Me.StartupCheck)
        Me.OtherTab.Location = New System.Drawing.Point(4, 27)
        Me.OtherTab.Name = "TabPageOther"
        Me.OtherTab.Padding = New System.Windows.Forms.Padding(3)
        Me.OtherTab.Size = New System.Drawing.Size(399, 350)
        Me.OtherTab.TabIndex = 0
        Me.OtherTab.Text = "その他"
        Me.OtherTab.UseVisualStyleBackColor = True
        '
        'StartupCheck
        '
        Me.StartupCheck.AutoSize = True
        Me.StartupCheck.BackColor = System.Drawing.Color.Transparent
        Me.StartupCheck.Checked = True
        Me.StartupCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StartupCheck.Location = New System.Drawing.Point(17, 32)
        Me.StartupCheck.Name = "CheckBoxPCRun"
        Me.StartupCheck.Size = New System.Drawing.Size(269, 16)
        Me.StartupCheck.TabIndex = 7
        Me.StartupCheck.Text = "コンピュータの起動時に最新バージョンのチェックをする"
        Me.StartupCheck.UseVisualStyleBackColor = False
        '
        'ApplyButton
        '
        Me.ApplyButton.Location = New System.Drawing.Point(10, 401)
        Me.ApplyButton.Name = "ButtonApply"
        Me.ApplyButton.Size = New System.Drawing.Size(90, 23)
        Me.ApplyButton.TabIndex = 12
        Me.ApplyButton.Text = "適用"
        Me.ApplyButton.UseVisualStyleBackColor = True
        Me.ApplyButton.Visible = False
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Location = New System.Drawing.Point(323, 401)
        Me.CancelButton.Name = "ButtonCancel"
        Me.CancelButton.Size = New System.Drawing.Size(90, 23)
        Me.CancelButton.TabIndex = 11
        Me.CancelButton.Text = "キャンセル"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'OkButton
        '
        Me.OkButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OkButton.Location = New System.Drawing.Point(227, 401)
        Me.OkButton.Name = "ButtonOK"
        Me.OkButton.Size = New System.Drawing.Size(90, 23)
        Me.OkButton.TabIndex = 10
        Me.OkButton.Text = "OK"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'UpdateSettingsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(432, 433)
        Me.Controls.Add(Me.SettingsTabs)
        Me.Controls.Add(Me.ApplyButton)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.OkButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormConfig"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定"
        Me.SettingsTabs.ResumeLayout(False)
        Me.BasicTab.ResumeLayout(False)
        Me.BasicTab.PerformLayout()
        Me.OtherGroup.ResumeLayout(False)
        Me.OtherGroup.PerformLayout()
        Me.InstallTargetGroup.ResumeLayout(False)
        Me.InstallTargetGroup.PerformLayout()
        Me.ProxyTab.ResumeLayout(False)
        Me.AuthGroup.ResumeLayout(False)
        Me.AuthGroup.PerformLayout()
        Me.ProxyGroup.ResumeLayout(False)
        Me.ProxyGroup.PerformLayout()
        Me.OtherTab.ResumeLayout(False)
        Me.OtherTab.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SettingsTabs As System.Windows.Forms.TabControl
    Friend WithEvents BasicTab As System.Windows.Forms.TabPage
    Friend WithEvents OtherGroup As System.Windows.Forms.GroupBox
    Friend WithEvents SoftwareNote As System.Windows.Forms.Label
    Friend WithEvents AllTextureCheck As System.Windows.Forms.CheckBox
    Friend WithEvents BackupTemplateCheck As System.Windows.Forms.CheckBox
    Friend WithEvents SoftwareCombo As System.Windows.Forms.ComboBox
    Friend WithEvents SoftwareLabel As System.Windows.Forms.Label
    Friend WithEvents InstallTargetGroup As System.Windows.Forms.GroupBox
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents InstallPathBox As System.Windows.Forms.TextBox
    Friend WithEvents ManualInstallRadio As System.Windows.Forms.RadioButton
    Friend WithEvents AutoInstallRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ProxyTab As System.Windows.Forms.TabPage
    Friend WithEvents AuthGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ProxyAuthCheck As System.Windows.Forms.CheckBox
    Friend WithEvents PasswordBox As System.Windows.Forms.TextBox
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents UserBox As System.Windows.Forms.TextBox
    Friend WithEvents UserLabel As System.Windows.Forms.Label
    Friend WithEvents PortBox As System.Windows.Forms.TextBox
    Friend WithEvents AddressBox As System.Windows.Forms.TextBox
    Friend WithEvents PortLabel As System.Windows.Forms.Label
    Friend WithEvents AddressLabel As System.Windows.Forms.Label
    Friend WithEvents ProxyGroup As System.Windows.Forms.GroupBox
    Friend WithEvents AutoDetectProxyRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ManualProxyRadio As System.Windows.Forms.RadioButton
    Friend WithEvents AutoDetectDefaultRadio As System.Windows.Forms.RadioButton
    Friend WithEvents DirectConnectRadio As System.Windows.Forms.RadioButton
    Friend WithEvents OtherTab As System.Windows.Forms.TabPage
    Friend WithEvents StartupCheck As System.Windows.Forms.CheckBox
    Friend WithEvents ApplyButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents OkButton As System.Windows.Forms.Button
End Class
End Namespace
