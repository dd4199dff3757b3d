Imports System.IO
Imports Microsoft.Win32
Imports System.ComponentModel
Imports System.Runtime.InteropServices

Namespace Launcher
Partial Public Class MainForm
    Inherits Form

#Region "メンバー変数の定義"
#End Region

#Region "関数定義"

    Private Sub OnUpdateClick(sender As System.Object, e As System.EventArgs) Handles UpdateButton.Click
        'リストビューに表示がない場合は更新せず終了
        If ResultsListView.Items.Count = 0 Then
            MessageBox.Show("最新データが一覧にありません。" & vbNewLine & "[" & Trim(ExportButton.Text) & "]をクリックして、最新状況をご確認下さい。", "アップデート", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        'チェックするアイテムがあるか見つける
        Dim checkItem As Boolean = False
        For i As Integer = 0 To ResultsListView.Items.Count - 1
            If ResultsListView.Items(i).Checked = True Then
                checkItem = True
                Exit For
            End If
        Next

        If Not checkItem Then
            MessageBox.Show("チェックされているデータがありません。", "アップデート", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        Try
            LoadCustomerInfo()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ClearFileList()
            Return
        End Try

        '選択項目を調べる
        Dim select0 As Integer = 0
        Try
            select0 = CInt(FindSoftwareIndex())
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ClearFileList()
            Return
        End Try

        Try
            ResolveSoftwarePaths(select0)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ClearFileList()
            Return
        End Try

        Try
            CheckRunningApplications()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End Try

        'アップデート用のフォルダを削除して、新たに作る
        If Directory.Exists(ExecutableDirectory & "\" & AppSettings.DownloadDataFolderName) Then
            My.Computer.FileSystem.DeleteDirectory(ExecutableDirectory & "\" & AppSettings.DownloadDataFolderName, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently, FileIO.UICancelOption.DoNothing)
        End If
        Directory.CreateDirectory(ExecutableDirectory & "\" & AppSettings.DownloadDataFolderName)


        Dim res As DialogResult = MessageBox.Show("利用規約に同意の上、アップデートを実行しますか？", "アップデート", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If res = Windows.Forms.DialogResult.No Then Return

        'ファイルをアップデートする
        ActiveSelection = New ProgressDialog("", AddressOf DownloadFiles, 100)
        Dim dialogrslt As DialogResult = ActiveSelection.ShowDialog(Me)
        If dialogrslt = Windows.Forms.DialogResult.Cancel Then
            MessageBox.Show("キャンセルが実行されました。　　　", "アップデート", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf dialogrslt = Windows.Forms.DialogResult.Abort Then
            Dim errorEx As Exception = ActiveSelection.Error
            MessageBox.Show("エラー: " & errorEx.Message, "アップデート", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf dialogrslt = Windows.Forms.DialogResult.OK Then

            MessageBox.Show("アップデートを完了しました         ", "アップデート", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
        ActiveSelection.Dispose()

        'アップデートリスト作成
        Dim checkMaterialSearch As Boolean = False
        Dim exeMaterialSearch As String = ""
        Dim projectMaterialSearch As String = ""
        If dialogrslt = Windows.Forms.DialogResult.OK Then
            Dim listndx As Integer = 0
            For i As Integer = 0 To ResultsListView.Items.Count - 1
                If ResultsListView.Items(i - listndx).Checked = True Then
                    If ResultsListView.Items(i - listndx).Text.Contains("材料検索") And ResultsListView.Items(i - listndx).SubItems(1).Tag.ToString.Contains("MaterialSearch") Then
                        exeMaterialSearch = CStr(ResultsListView.Items(i - listndx).SubItems(1).Tag)
                        projectMaterialSearch = CStr(ResultsListView.Items(i - listndx).SubItems(2).Tag)
                        Console.WriteLine(exeMaterialSearch)
                        Console.WriteLine(projectMaterialSearch)
                        checkMaterialSearch = True
                    End If
                    ResultsListView.Items.RemoveAt(i - listndx)
                    listndx += 1
                End If
            Next
            NotesTextBox.Text = ""

            'アップデートが完了した項目（最新データをダウンロードした）時に最終更新日時をレジストリに設定する
            Try
                Dim rkey As RegistryKey
                rkey = Registry.CurrentUser.CreateSubKey(AppSettings.AppUserRegistryPath)
                AppSettings.LastUpdate = DateTime.Now.ToString("g")
                rkey.SetValue(AppSettings.LastUpdateKey, Trim(AppSettings.LastUpdate))
                rkey.Close()
                TitleLabel.Text = "最終アップデート：" & AppSettings.LastUpdate
            Catch ex As Exception
                MessageBox.Show(ex.Message, "最終更新日時の設定", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

        Try
            Dim personal0 As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData)
            personal0 &= "\Graphisoft"
            If Trim(AppSettings.UseSoft).Contains("BELRETO") Then
                DeleteDirectory(personal0 & "\BELRETO21 ｷｬｯｼｭ ﾌｫﾙﾀﾞ")
                DeleteDirectory(personal0 & "\BELRETO21 キャッシュフォルダ")
                DeleteDirectory(personal0 & "\BELRETO LT ｷｬｯｼｭ ﾌｫﾙﾀﾞ")
                DeleteDirectory(personal0 & "\BELRETO LT キャッシュフォルダ")
                DeleteDirectory(personal0 & "\BELRETO-64 キャッシュフォルダ")
            End If
            If Trim(AppSettings.UseSoft).Contains("expot") Then
                DeleteDirectory(personal0 & "\expot キャッシュフォルダ")
            End If
            If Trim(AppSettings.UseSoft).Contains("ArchiCAD") Or Trim(AppSettings.UseSoft).Contains("ARCHICAD") Then
                DeleteDirectory(personal0 & "\ArchiCAD キャッシュフォルダ")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "キャッシュ削除エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Try
            If checkMaterialSearch And File.Exists(LastKey & exeMaterialSearch) Then


                'sLinkPath is the location where you want to put the shortcut.
                Dim sLinkPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory), "RIKCAD材料検索.lnk")

                'is the application being referenced by the shortcut 
                Dim sPath As String = LastKey & exeMaterialSearch

                Dim wsh As c.IShellLinkFactory
                wsh = CType(Activator.CreateInstance(Type.GetTypeFromCLSID(New Guid("72C24DD5-D70A-438B-8A42-98424B88AFB8"))), c.IShellLinkFactory)

                Dim shortcut As c.IShellLink = DirectCast(wsh.CreateShortcut(sLinkPath), c.IShellLink)

                shortcut.TargetPath = sPath
                shortcut.WorkingDirectory = LastKey & projectMaterialSearch
                shortcut.WindowStyle = 1
                shortcut.Description = ""
                shortcut.IconLocation = sPath & ",0"

                shortcut.Save()


                Marshal.ReleaseComObject(shortcut)
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Function GetItemCount() As Object
        Return ResultsListView.Items.Count
    End Function


    ''' <summary>リストビューの状態を返す</summary>
    ''' <returns>チェック状態</returns>
    ''' <remarks></remarks>
    Private Function IsItemChecked(ByVal a As Integer) As Boolean
        If ResultsListView.Items.Item(a).Checked = True Then Return True
        Return False
    End Function


    ''' <summary>リストビューの情報を返す</summary>
    ''' <returns>ファイルパス</returns>
    ''' <remarks></remarks>
    Private Function GetItemTag(ByVal a As Integer, ByVal b As Integer) As String

        Return CStr(ResultsListView.Items.Item(a).SubItems(b).Tag)

    End Function

    ''' <summary>リストビューの情報を返す</summary>
    ''' <returns>テキスト</returns>
    ''' <remarks></remarks>
    Private Function GetSubItemText(ByVal a As Integer, ByVal b As Integer) As String
        Return ResultsListView.Items.Item(a).SubItems(b).Text
    End Function
    Private Function GetItemText(ByVal a As Integer) As String
        Return ResultsListView.Items.Item(a).Text
    End Function

    Private Sub EnableDialogButton()
        ActiveSelection.CancelAsyncButton.Enabled = True
    End Sub
    Private Sub DisableDialogButton()
        ActiveSelection.CancelAsyncButton.Enabled = False
    End Sub

    Private Sub DownloadFiles(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Dim bgWorker As BackgroundWorker = CType(sender, BackgroundWorker)

        '「中止」ボタンを有効にする（別スレッドで実行）
        Me.Invoke(New VoidAction(AddressOf EnableDialogButton))

        Dim cipher As StringCipher
        Dim remoteFilesize As Long
        Dim filenum As Integer
        Dim localPath As String
        Dim localStream As FileStream
        Dim request As DownloadRequest
        Dim ayfromDB() As String
        Dim addAy() As String

        'BackgroundWorkerから引数として渡されたデータを取得する
        Dim num As Integer = CInt(e.Argument)

        Dim remoteStream As Stream
        Dim categorylistAy() As String

        'リストビューにあるファイルのダウンロードとファイルの解凍をする（ダウンロード対象は、リストビューにあるファイル）

        Dim lineCount As Integer

        Dim addworklist As String

        Dim serverlistAy() As String
        ReDim Preserve serverlistAy(0)
        serverlistAy(0) = ""
        Dim fileslistAy() As String
        ReDim Preserve fileslistAy(0)
        fileslistAy(0) = ""
        ReDim Preserve ayfromDB(0)
        ayfromDB(0) = ""
        ReDim Preserve categorylistAy(0)
        categorylistAy(0) = ""
        ReDim Preserve addAy(0)
        addAy(0) = ""

        Dim workPath As String
        Dim extractor As SevenZipExtractor

        remoteStream = Nothing
        localStream = Nothing

        request = New DownloadRequest(AppSettings.ConnectType, AppSettings.ProxyRequest, False)

        request.UserId = AppSettings.ProxyAddress
        request.UserPassword = AppSettings.ProxyPort
        request.ProxyAddress = AppSettings.ProxyUserName
        request.ProxyPort = AppSettings.ProxyPassword
        request.AccountId = AppSettings.ServerAddress

        cipher = New StringCipher()
        request.AccountPassword = cipher.Decrypt(Trim(AppSettings.ServerPort))

        filenum = 1

        lineCount = CInt(ResultsListView.Invoke(New ObjectProvider(AddressOf GetItemCount)))

        For i As Integer = 0 To lineCount - 1
            Dim checkDelegate As IntPredicate = New IntPredicate(AddressOf IsItemChecked)
            If ResultsListView.Invoke(checkDelegate, i) = True Then

                Dim tagDelegate As IntPairStringFactory = New IntPairStringFactory(AddressOf GetItemTag)

                ReDim Preserve fileslistAy(filenum - 1)
                fileslistAy(filenum - 1) = CStr(ResultsListView.Invoke(tagDelegate, i, 0))

                ReDim Preserve serverlistAy(filenum - 1)
                serverlistAy(filenum - 1) = CStr(ResultsListView.Invoke(tagDelegate, i, 4))

                localPath = ExecutableDirectory & "\" & AppSettings.DownloadDataFolderName & "\" & serverlistAy(filenum - 1)

                ReDim Preserve ayfromDB(filenum - 1)
                ayfromDB(filenum - 1) = CStr(ResultsListView.Invoke(tagDelegate, i, 2))

                ReDim Preserve addAy(filenum - 1)
                addAy(filenum - 1) = CStr(ResultsListView.Invoke(tagDelegate, i, 1))

                Dim textDelegate As IntPairStringFactory = New IntPairStringFactory(AddressOf GetSubItemText)

                ReDim Preserve categorylistAy(filenum - 1)
                categorylistAy(filenum - 1) = CStr(ResultsListView.Invoke(textDelegate, i, 1))

                Dim nameDelegate As IntStringFactory = New IntStringFactory(AddressOf GetItemText)
                Dim itemName As String = CStr(ResultsListView.Invoke(nameDelegate, i))

                Dim currentbytes As Long = 0
                Dim currentProgress As Integer = 0

                Try
                    request.RemotePath = fileslistAy(filenum - 1)
                    request.LocalPath = localPath
                    'サーバーアプリケーションからのデータを取得するストリームを取得する
                    remoteStream = request.GetResponseStream()
                    'ダウンロードしたファイルを保存するストリームを取得
                    localStream = request.GetLocalFileStream()
                    'ダウンロードするファイルの大きさを取得
                    remoteFilesize = request.GetContentLength()

                    'バージョン管理用ファイルのダウンロード容量をステータスに設定
                    ActiveSelection.NameText = itemName
                    ActiveSelection.DataSizeText = "ダウンロード容量：" & ResultsListView.Invoke(textDelegate, i, 2)

                    'ダウンロードの実行
                    Dim buffer As Byte() = New Byte(1023) {}
                    Dim readSize As Integer

                    Do While True
                        'remoteStreamにあるデータをbufferに読み込む
                        readSize = remoteStream.Read(buffer, 0, buffer.Length)
                        If readSize = 0 Then Exit Do
                        'localStreamに書き込む
                        localStream.Write(buffer, 0, readSize)

                        currentbytes += readSize

                        currentProgress = CInt(currentbytes / remoteFilesize * 100)
                        bgWorker.ReportProgress(currentProgress, currentProgress.ToString() & "% 終了しました")

                        If bgWorker.CancellationPending Then
                            e.Cancel = True
                            'キャンセルされたときは止める
                            If Not localStream Is Nothing Then
                                localStream.Close()
                            End If
                            If Not remoteStream Is Nothing Then
                                remoteStream.Close()
                            End If

                            DeleteDirectory(ExecutableDirectory & "\" & AppSettings.DownloadDataFolderName)
                            Return
                        End If
                    Loop

                    filenum += 1

                Finally
                    '閉じる
                    If Not localStream Is Nothing Then
                        localStream.Close()
                    End If
                    If Not remoteStream Is Nothing Then
                        remoteStream.Close()
                    End If

                End Try

            End If

        Next

        '「中止」ボタンを無効にする（別スレッドで実行）
        Me.Invoke(New VoidAction(AddressOf DisableDialogButton))

        'アップデートファイルの解凍処理前処理

        For p As Integer = 0 To serverlistAy.Length - 1
            workPath = ""
            If AppSettings.InstallTargetType = 2 Then
                LastKey = AppSettings.InstallTargetAddress
            End If
            Select Case categorylistAy(p)
                Case Categories(3)
                    workPath = LastKey & ayfromDB(p)
                    If AppSettings.PlnBackup Then
                        If File.Exists(LastKey & addAy(p)) Then
                            Try
                                Dim rikcadprojectfolder As String = Path.GetDirectoryName(LastKey & "\" & addAy(p))
                                File.Copy(LastKey & "\" & addAy(p), rikcadprojectfolder & "\" & Now.ToString("yyyyMMddHHmmss") & "_PLN.bak", True)
                            Catch ex As Exception
                            End Try
                        End If
                    End If

                Case Categories(7)
                    workPath = LastMessage & ayfromDB(p)
                Case Else
                    workPath = LastKey & ayfromDB(p)

            End Select


            If Not Directory.Exists(workPath) Then
                Directory.CreateDirectory(workPath)
            End If

            '解凍
            Try
                Dim fromPath As String, sdi As String()
                fromPath = ExecutableDirectory & "\" & AppSettings.DownloadDataFolderName & "\" & serverlistAy(p)
                extractor = New SevenZipExtractor()

                Select Case categorylistAy(p)
                    Case Categories(2)

                        SevenZipExtractor.Extract(fromPath, ExecutableDirectory & "\" & AppSettings.DownloadDataFolderName)

                        sdi = New String() {ExecutableDirectory, "\", AppSettings.DownloadDataFolderName, "\", System.IO.Path.GetFileNameWithoutExtension(ExecutableDirectory & "\" & AppSettings.DownloadDataFolderName & "\" & serverlistAy(p))}
                        addworklist = String.Concat(sdi)
                        Dim subdir As String
                        For Each subdir In Directory.GetDirectories(addworklist, "*", SearchOption.TopDirectoryOnly)
                            Try

                                If subdir.EndsWith("\ﾃｸｽﾁｬｰ") Then
                                    My.Computer.FileSystem.MoveDirectory(subdir, workPath & "\" & "ﾃｸｽﾁｬｰ", True)
                                Else
                                    Dim du As Integer = subdir.LastIndexOf("\")
                                    If du <> -1 Then
                                        My.Computer.FileSystem.MoveDirectory(subdir, workPath & subdir.Substring(du), True)
                                    Else
                                        My.Computer.FileSystem.MoveDirectory(subdir, workPath, True)
                                    End If
                                End If
                            Catch ex As Exception
                                MessageBox.Show(serverlistAy(p) & ControlChars.NewLine & subdir & ControlChars.NewLine & workPath & ControlChars.NewLine & ex.Message, "インストールMoveエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End Try
                        Next

                        Dim movefile As String
                        For Each movefile In Directory.GetFiles(addworklist, "*", SearchOption.TopDirectoryOnly)
                            Try
                                My.Computer.FileSystem.MoveFile(movefile, workPath & "\" & Path.GetFileName(movefile), True)
                            Catch ex As Exception
                                MessageBox.Show(serverlistAy(p) & ControlChars.NewLine & movefile & ControlChars.NewLine & workPath & ControlChars.NewLine & ex.Message, "インストールMoveエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End Try
                        Next

                    Case Else
                        SevenZipExtractor.Extract(fromPath, workPath)

                End Select
                ActiveSelection.NameText = "インストール中 . . . . ."
                ActiveSelection.DataSizeText = ""

                Dim currentcount As Integer = CInt((p + 1) / (filenum - 1) * 100)
                bgWorker.ReportProgress(currentcount, currentcount.ToString() & "% 終了しました")

            Catch ex As Exception
                MessageBox.Show(serverlistAy(p) & ControlChars.NewLine & workPath & ControlChars.NewLine & ex.Message, "インストールエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try


        Next
        DeleteDirectory(ExecutableDirectory & "\" & AppSettings.DownloadDataFolderName)


    End Sub

    Private Sub NavigateToLogin(ByVal reload As Boolean)
        If reload Then
            PreviewBrowser.Visible = False
            PreviewBrowser.Dock = DockStyle.Fill
            PreviewBrowser.BringToFront()
            Try
                LoadCustomerInfo()
            Catch ex As Exception
                PreviewBrowser.Navigate("")
                Do While PreviewBrowser.ReadyState <> WebBrowserReadyState.Complete
                    Application.DoEvents()
                Loop
                MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End Try
        End If
        If AppSettings.IsSilentMode Then
            PreviewBrowser.Visible = False
            PreviewBrowser.Navigate("https://portal.example/my/login")
            Do While PreviewBrowser.ReadyState <> WebBrowserReadyState.Complete
                Application.DoEvents()
            Loop
            PreviewBrowser.Document.All.GetElementsByName("support_id")(0).InnerText = AppSettings.ServerAddress
            Dim cipher As StringCipher = New StringCipher()
            PreviewBrowser.Document.All.GetElementsByName("support_password")(0).InnerText = cipher.Decrypt(Trim(AppSettings.ServerPort))
            PreviewBrowser.Document.Forms(0).InvokeMember("submit")
            AppSettings.IsSilentMode = False
        End If
    End Sub

    Private Sub ApplyProductLayout()
        If AppSettings.UseSoft = "" Or AppSettings.UseSoft.Contains("ArchiCAD") Then
            SearchButton.Visible = False
            ReloadButton.Visible = False
            CommandButton4.Visible = False
            InfoLabel6.Visible = False
            ListView2.Visible = False
            FileListView.MinimumSize = New Size(684, 441)
            ForwardButton.Location = New Point(-1, 285)
            BackButton.Location = New Point(-1, 345)
        End If
        If AppSettings.UseSoft.Contains("BELRETO") Then
            SearchButton.Visible = True
            ReloadButton.Visible = True
            CommandButton4.Visible = True
            InfoLabel6.Visible = True
            ListView2.Visible = True
            FileListView.MinimumSize = New Size(684, 241)
            CommandButton4.Location = New Point(-1, 285)
            ForwardButton.Location = New Point(-1, 405)
            BackButton.Location = New Point(-1, 525)
        End If
    End Sub

#End Region

#Region "イベント"
    Private Sub OnSetupClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LoginButton.Click, LoginLabel.Click
        ErrorLabel.Update()
        ValueLabel.Update()
        CreatedLabel.Update()
        OwnerLabel.Update()
        Dim credentialsForm As Form = New SupportCredentialsForm()
        credentialsForm.ShowDialog(Me)
        credentialsForm.Dispose()
        If AppSettings.IsSilentMode Then
            ErrorLabel.Text = AppSettings.SessionKey
            ValueLabel.Text = AppSettings.ServerAddress
            ErrorLabel.Update()
            ValueLabel.Update()
            CreatedLabel.Text = AppSettings.SessionKey
            OwnerLabel.Text = AppSettings.ServerAddress
            CreatedLabel.Update()
            OwnerLabel.Update()
            ClearFileList()
            NavigateToLogin(True)
            CheckMaintenance()
        End If
    End Sub


    Private Sub FocusListView(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.ActiveControl = ResultsListView
    End Sub

    Private Sub OnFormResize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        OptionsGroupBox.Height = OptionsGroupBox.MinimumSize.Height + (Me.Height - 700)
        ResultsListView.Height = ResultsListView.MinimumSize.Height + (Me.Height - 700)
        FileListView.Height = FileListView.MinimumSize.Height + (Me.Height - 700)

    End Sub

    Private Sub OnMinimizeClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinimizeButton.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub OnCloseClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub OnDragMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove, HeaderPictureBox.MouseMove
        If (e.Button And System.Windows.Forms.MouseButtons.Left) = System.Windows.Forms.MouseButtons.Left Then
            Me.Left += e.X - DragOffset.X
            Me.Top += e.Y - DragOffset.Y
        End If
    End Sub

    Private Sub OnConfigClick(sender As Object, e As EventArgs) Handles Button_configNet.Click, Button_configAutoup.Click
        Dim clickbutton As Button
        Dim settingForm As New UpdateSettingsForm
        clickbutton = CType(sender, Button)
        Dim selectname As String = clickbutton.Name


        Select Case selectname
            Case "Button_configAutoup"
                settingForm.SettingsTabs.SelectedTab = settingForm.SettingsTabs.TabPages(0)
            Case "Button_configNet"
                settingForm.SettingsTabs.SelectedTab = settingForm.SettingsTabs.TabPages(1)
            Case Else
                settingForm.SettingsTabs.SelectedTab = settingForm.SettingsTabs.TabPages(0)
        End Select

        settingForm.ShowDialog(Me)
        If settingForm.DialogResult = System.Windows.Forms.DialogResult.OK Then
            ClearFileList()
        End If
        settingForm.Dispose()
        ApplyProductLayout()
    End Sub
#End Region

End Class
End Namespace
