Imports System.Xml
Imports System.IO
Imports Microsoft.Win32

Namespace Launcher
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' 変数
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' ファイル一覧情報保存用

    ' 保存用のフォルダ、ファイル名用

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' メイン処理
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <summary>
    ''' 起動処理
    ''' </summary>
    Private Sub InitializeMainScreen(a As Object, b As EventArgs) Handles MyBase.Load

        ' Startup shows the same panel that the Home button shows.
        DetailPanel.Visible = True
        DetailPanel.Dock = DockStyle.Fill
        DetailPanel.BringToFront()

        GridPanel.Visible = False

        ErrorLabel.Text = ""
        ValueLabel.Text = ""
        InfoLabel7.Text = ""
        ImageMousePictureBox.BackColor = Color.FromArgb(50, 50, 50)
        LogoPictureBox.BackColor = ImageMousePictureBox.BackColor
        OpenButton.BackColor = ImageMousePictureBox.BackColor
        CloseButton.BackColor = ImageMousePictureBox.BackColor
        BannerPictureBox.BackColor = Color.FromArgb(7, 133, 171)
        NextButton.BackColor = BannerPictureBox.BackColor
        RefreshButton.BackColor = BannerPictureBox.BackColor
        StopButton.BackColor = BannerPictureBox.BackColor
        SearchButton.BackColor = BannerPictureBox.BackColor
        ForwardButton.BackColor = BannerPictureBox.BackColor
        ReloadButton.BackColor = BannerPictureBox.BackColor
        BackButton.BackColor = BannerPictureBox.BackColor
        CommandButton4.BackColor = BannerPictureBox.BackColor

        InfoLabel3.BackColor = Color.FromArgb(60, 69, 79)
        InfoLabel6.BackColor = Color.FromArgb(128, 168, 204)
        InfoLabel5.BackColor = Color.FromArgb(128, 168, 204)
        InfoLabel4.BackColor = Color.FromArgb(70, 90, 125)
        InfoLabel3.ForeColor = Color.FromArgb(255, 255, 255)
        InfoLabel6.ForeColor = Color.FromArgb(32, 48, 63)
        InfoLabel5.ForeColor = Color.FromArgb(32, 48, 63)
        InfoLabel4.ForeColor = InfoLabel3.ForeColor

        ' A failure while applying the proxy is ignored, and startup continues with the connection
        ' settings already in place.
        Try
            Dim proxy As New ProxyConfigurator
            proxy.Host = AppSettings.ProxyAddress
            proxy.Port = AppSettings.ProxyPort
            proxy.Mode = AppSettings.ConnectType
            proxy.ApplyProxyMode()

        Catch ex As Exception

        End Try

        Try
            ' Emulation is set from the version of the browser control itself; any failure is
            ' ignored.
            Dim emulation As New BrowserEmulationSetter
            emulation.SetEmulationVersion(PreviewBrowser.Version.ToString())
        Catch ex As Exception

        End Try

        ' ブラウザ初期化
        PreviewBrowser.Visible = False
        PreviewBrowser.Navigate("https://www.support.example/my/login")
        ' IsSilentMode is set before NavigateToLogin(False) runs, so that call already sees it.
        AppSettings.IsSilentMode = True

        Call NavigateToLogin(False)

        ToolbarPanel.Visible = False
        HeaderPanel.Visible = False

        ' Formの背景色
        Me.BackColor = Color.White

        ' WebBrowser制御ボタンは常時非表示
        CommandButton13.Visible = False
        CommandButton12.Visible = False

        ' 保守情報の取得
        Try
            Call LoadCustomerInfo()

        Catch ex As Exception

        End Try

        ' Runs even when loading support data failed.
        Call CheckMaintenance()

        ' 一覧の初期化処理
        Call SetupFileListColumns()

        ' ダウンロードタブのイメージをセット
        ThumbnailImageList.Images.Clear()
        ' Images are added without keys, so items can pick them only by position. Inserting one
        ' here shifts every later index.
        ThumbnailImageList.Images.Add(Global.Resources.ImageResources.NewIcon)
        ThumbnailImageList.Images.Add(Global.Resources.ImageResources.SystemIcon)
        ThumbnailImageList.Images.Add(Global.Resources.ImageResources.LibraryIcon)
        ThumbnailImageList.Images.Add(Global.Resources.ImageResources.TemplateIcon)
        ThumbnailImageList.Images.Add(Global.Resources.ImageResources.PictureIcon)
        ThumbnailImageList.Images.Add(Global.Resources.ImageResources.PreviewIcon)
        ThumbnailImageList.Images.Add(Global.Resources.ImageResources.VisualStudioIcon)
        ThumbnailImageList.Images.Add(Global.Resources.ImageResources.ManagerIcon)
        ThumbnailImageList.Images.Add(Global.Resources.ImageResources.EtcIcon)

        ' Both views share one image list, so large and small icons use the same indices.
        ResultsListView.LargeImageList = ThumbnailImageList
        ResultsListView.SmallImageList = ThumbnailImageList

        ' An empty InstallPath leaves the title blank rather than showing the label with nothing
        ' after it.
        If AppSettings.LastUpdate <> "" Then
            TitleLabel.Text = "最終アップデート：" & AppSettings.LastUpdate
        Else
            TitleLabel.Text = ""
        End If

        StatusLabel.Visible = False

        ' RSSの取得
        Try
            ' Each feed rethrows on failure, so the first feed that fails ends LoadFeeds and the
            ' feeds after it stay empty. The error is shown here and startup carries on.
            Call LoadFeeds()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
        End Try

        ' Runs even when the feeds failed.
        Call ApplyProductLayout()

    End Sub

    ''' <summary>
    ''' RSSの解析
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadFeeds()

        Dim rssRead As UnicodeEscapeDecoder   ' 最新情報を取得するためのRSSクラス

        '最新情報(Facebook)--------------------------------------------------------------------------------------
        Dim RssURL As String = "https://www.facebook.com/feeds/page.php?format=rss20&id=000000000000000"  ' RSS情報取得先URL
        Dim rsslistcount As Integer ' RSS件数
        Try
            ' 指定URLのRSSを読み込む
            rssRead = New UnicodeEscapeDecoder(RssURL)

            ' RSSの件数取得
            rsslistcount = rssRead.GetCount()

            ' ListViewにデータを追加する
            Dim lv_count As Integer = 0
            ' Entry 0 is never read as a label here, and each row's note comes from the entry one
            ' before its label. With a count of 5, i runs from 1 to 4 and at most four rows are
            ' added.
            For i As Integer = 1 To rsslistcount - 1
                If rssRead.GetLabel(i).StartsWith(".") = False And rssRead.GetLabel(i).Contains("<a") = False Then
                    ' Skipped entries leave no row, so rows are addressed by lv_count, not by i.
                    ' With entries 2 and 3 skipped, entry 4 lands in row 1. The list must start
                    ' empty for row 0 to be the first one added here.
                    FileListView.Items.Add(rssRead.GetNote(i - 1))
                    FileListView.Items(lv_count).ForeColor = Color.FromArgb(50, 50, 50)
                    FileListView.Items(lv_count).SubItems.Add(rssRead.GetLabel(i))
                    FileListView.Items(lv_count).SubItems(0).Tag = rssRead.GetTag(i)
                    lv_count = lv_count + 1
                End If
            Next i

        Catch ex As Exception
            ' Only the message is carried over; the original exception type and stack are dropped.
            Throw New System.ApplicationException(ex.Message)

        End Try

        ' 	お知らせ--------------------------------------------------------------------------------------
        RssURL = "http://community.example/blogs/rss/00036"
        Try
            ' 指定URLのRSSを読み込む
            rssRead = New UnicodeEscapeDecoder(RssURL)

            ' RSSの件数取得
            rsslistcount = rssRead.GetCount()

            ' ListViewにデータを追加する
            For i As Integer = 1 To rsslistcount - 1
                ' Unlike the first feed, every entry from 1 to count-1 is added, so entry i always
                ' lands in row i-1. That only holds while ListView2 starts empty.
                ListView2.Items.Add(rssRead.GetNote(i))
                ListView2.Items(i - 1).ForeColor = Color.FromArgb(50, 50, 50)
                ListView2.Items(i - 1).SubItems.Add(rssRead(i))
                ListView2.Items(i - 1).SubItems(0).Tag = rssRead.GetTag(i)
            Next
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)

        End Try

        ' 最新情報(RIKサイト)--------------------------------------------------------------------------------------
        ' 	お知らせ
        RssURL = "http://www.maker.example/news.xml"
        Try
            rssRead = New UnicodeEscapeDecoder(RssURL)
            Dim cnt As Integer = rssRead.GetNewsCount()
            ' The loop counts from 1 but reads index i-1, so entries 0 to cnt-1 are all shown. A
            ' count of 0 adds nothing.
            For i As Integer = 1 To cnt
                ' Rows in this list get no second column; only the text and the link tag are set.
                ListView1.Items.Add("■ " & rssRead(i - 1))
                ListView1.Items(i - 1).ForeColor = Color.FromArgb(50, 50, 50)

                ListView1.Items(i - 1).SubItems(0).Tag = rssRead.GetTag(i - 1)
            Next
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' リンクボタンのダブルクリック処理：FaceBook
    ''' </summary>
    Private Sub OpenFacebookItem(a As Object, b As EventArgs) Handles FileListView.DoubleClick

        ' リストが0件であればreturn
        If FileListView.Items.Count <= 0 Then
            Exit Sub
        End If

        Dim index As Integer = FileListView.SelectedIndices(0)
        Dim url As String = FileListView.SelectedItems(0).SubItems(0).Tag.ToString
        ' Only http and https links are passed to Process.Start, so a tag holding a file path or
        ' another scheme is never launched from this list.
        If url.StartsWith("http://", StringComparison.OrdinalIgnoreCase) OrElse url.StartsWith("https://", StringComparison.OrdinalIgnoreCase) Then
            Call Process.Start(url)
        End If
    End Sub

    ''' <summary>
    ''' リンクボタンのダブルクリック処理：NORMELOR Blog
    ''' </summary>
    Private Sub OpenRikuserItem(a As Object, b As EventArgs) Handles ListView2.DoubleClick

        ' リストが0件であればreturn
        If ListView2.Items.Count <= 0 Then
            Exit Sub
        End If


        Dim index As Integer = ListView2.SelectedIndices(0)
        Dim url As String = ListView2.SelectedItems(0).SubItems(0).Tag.ToString
        ' Same scheme check as the Facebook list.
        If url.StartsWith("http://", StringComparison.OrdinalIgnoreCase) OrElse url.StartsWith("https://", StringComparison.OrdinalIgnoreCase) Then
            Call Process.Start(url)
        End If
    End Sub

    ''' <summary>
    ''' リンクボタンのダブルクリック処理：NORMELOR Link
    ''' </summary>
    Private Sub OpenRikcorpNewsItem(a As Object, b As EventArgs) Handles ListView1.DoubleClick
        ' リストが0件であればreturn
        If ListView1.Items.Count <= 0 Then
            Exit Sub
        End If

        Dim index As Integer = ListView1.SelectedIndices(0)
        Dim url As String = ListView1.SelectedItems(0).SubItems(0).Tag.ToString
        ' Same scheme check as the Facebook list.
        If url.StartsWith("http://", StringComparison.OrdinalIgnoreCase) OrElse url.StartsWith("https://", StringComparison.OrdinalIgnoreCase) Then
            Call Process.Start(url)
        End If
    End Sub


    ''' <summary>
    ''' クリック時：メニューボタン、メニューピクチャーボックスのClickイベントを全てここに向ける
    ''' </summary>
    Private Sub ShowPanelForButton(a As Object, b As EventArgs) _
        Handles NextButton.Click, PreviousButton.Click, RefreshButton.Click, StopButton.Click, ReloadButton.Click, BackButton.Click, ForwardButton.Click, SearchButton.Click, ShopPictureBox.Click, DownloadPictureBox.Click, InquiryPictureBox.Click, AutoupPictureBox.Click, CommandButton4.Click


        Dim menuselect As String = ""
        Dim menutext As String = ""
        Dim SelectButton As Button
        Dim SelectPictureBox As PictureBox

        ' クリックされたのは何か？
        If a.GetType().Equals(GetType(Button)) Then

            ' ボタンがクリックされた
            SelectButton = DirectCast(a, Button)
            menuselect = SelectButton.Name
            menutext = SelectButton.Text

        End If

        If a.GetType().Equals(GetType(PictureBox)) Then

            ' ピクチャがクリックされた
            SelectPictureBox = DirectCast(a, PictureBox)
            menuselect = SelectPictureBox.Name
            menutext = SelectPictureBox.Text

        End If

        ' 選択中
        ContentPanel.BackColor = Color.FromArgb(132, 140, 140)
        NavigationPanel.BackColor = Color.FromArgb(132, 140, 140)
        MenuPanel.BackColor = Color.FromArgb(132, 140, 140)
        SettingsPanel.BackColor = Color.FromArgb(132, 140, 140)

        ' ヘッダ文字を設定する
        AuthorLabel.Text = menutext.Trim

        ' BackColor_Menu_Button
        Dim select_color As Color = Color.White
        Dim unselect_color As Color = Color.FromArgb(64, 64, 64)

        ' 初期化
        Dim defBack_Color As Color = BannerPictureBox.BackColor
        Dim defFore_Color As Color = Color.White

        ' Cases match the controls' Name values, so renaming a control in the designer stops its
        ' panel from opening. Settings, key update, link and training open only from the button
        ' names below; no picture box name is matched for them.
        Select Case menuselect

            Case "Button_Home"
                PreviousButton.BackColor = select_color
                PreviousButton.ForeColor = unselect_color
                NextButton.BackColor = defBack_Color
                NextButton.ForeColor = defFore_Color
                RefreshButton.BackColor = defBack_Color
                RefreshButton.ForeColor = defFore_Color
                StopButton.BackColor = defBack_Color
                StopButton.ForeColor = defFore_Color
                ReloadButton.BackColor = defBack_Color
                ReloadButton.ForeColor = defFore_Color
                BackButton.BackColor = defBack_Color
                BackButton.ForeColor = defFore_Color
                ForwardButton.BackColor = defBack_Color
                ForwardButton.ForeColor = defFore_Color
                SearchButton.BackColor = defBack_Color
                SearchButton.ForeColor = defFore_Color
                CommandButton4.BackColor = defBack_Color
                CommandButton4.ForeColor = defFore_Color

                ' 他の画面を非表示に
                ToolbarPanel.Visible = False
                HeaderPanel.Visible = False
                PreviewBrowser.Visible = False
                SidePanel.Visible = False
                ContentBrowser.Visible = False
                FooterPanel.Visible = False
                InfoPanel.Visible = False
                GridPanel.Visible = False
                Panel1.Visible = False
                CommandButton13.Visible = False
                CommandButton12.Visible = False

                DetailPanel.Visible = True
                DetailPanel.Dock = DockStyle.Fill
                DetailPanel.BringToFront()


            Case "Button_Autoup", "PictureBox_Autoup"
                ' ヘッダーの画像を設定する
                PreviewPictureBox.Image = Global.Resources.ImageResources.AutoUpdateIconLarge

                ' 各ボタン
                NextButton.BackColor = select_color
                NextButton.ForeColor = unselect_color
                PreviousButton.BackColor = defBack_Color
                PreviousButton.ForeColor = defFore_Color
                RefreshButton.BackColor = defBack_Color
                RefreshButton.ForeColor = defFore_Color
                StopButton.BackColor = defBack_Color
                StopButton.ForeColor = defFore_Color
                ReloadButton.BackColor = defBack_Color
                ReloadButton.ForeColor = defFore_Color
                BackButton.BackColor = defBack_Color
                BackButton.ForeColor = defFore_Color
                ForwardButton.BackColor = defBack_Color
                ForwardButton.ForeColor = defFore_Color
                SearchButton.BackColor = defBack_Color
                SearchButton.ForeColor = defFore_Color
                CommandButton4.BackColor = defBack_Color
                CommandButton4.ForeColor = defFore_Color

                ' 他の画面を非表示に
                DetailPanel.Visible = False
                HeaderPanel.Visible = False
                PreviewBrowser.Visible = False
                InfoPanel.Visible = False
                SidePanel.Visible = False
                ContentBrowser.Visible = False
                FooterPanel.Visible = False
                Panel1.Visible = False
                CommandButton13.Visible = False
                CommandButton12.Visible = False

                ToolbarPanel.Visible = True
                ToolbarPanel.Dock = DockStyle.Fill
                ToolbarPanel.BringToFront()
                GridPanel.Visible = True
                ' ヘッダ文字を設定する
                DateLabel.Text = "RIKCADの最新データの確認とアップデートの実施が行えます。"

            Case "Button_Download", "PictureBox_Download"
                ' ヘッダーの画像を設定する
                PreviewPictureBox.Image = Global.Resources.ImageResources.DownloadIconLarge

                ' 各ボタン
                RefreshButton.BackColor = select_color
                RefreshButton.ForeColor = unselect_color
                PreviousButton.BackColor = defBack_Color
                PreviousButton.ForeColor = defFore_Color
                NextButton.BackColor = defBack_Color
                NextButton.ForeColor = defFore_Color
                StopButton.BackColor = defBack_Color
                StopButton.ForeColor = defFore_Color
                ReloadButton.BackColor = defBack_Color
                ReloadButton.ForeColor = defFore_Color
                BackButton.BackColor = defBack_Color
                BackButton.ForeColor = defFore_Color
                ForwardButton.BackColor = defBack_Color
                ForwardButton.ForeColor = defFore_Color
                SearchButton.BackColor = defBack_Color
                SearchButton.ForeColor = defFore_Color
                CommandButton4.BackColor = defBack_Color
                CommandButton4.ForeColor = defFore_Color

                ' 他の画面を非表示に
                ToolbarPanel.Visible = False
                HeaderPanel.Visible = False
                DetailPanel.Visible = False
                SidePanel.Visible = False
                ContentBrowser.Visible = False
                FooterPanel.Visible = False
                InfoPanel.Visible = False
                Panel1.Visible = False
                ' NavigateToLogin and CheckMaintenance run before the browser is shown and before
                ' its Url is read below.
                NavigateToLogin(True)
                Call CheckMaintenance()
                PreviewBrowser.Visible = True
                PreviewBrowser.Dock = DockStyle.Fill
                PreviewBrowser.BringToFront()
                GridPanel.Visible = True
                ' ヘッダ文字を設定する
                DateLabel.Text = "RIK製品のデータ・インストーラー・マニュアルのダウンロードが行えます。"

                ' ナビボタン
                If PreviewBrowser.Url.ToString = "https://www.support.example/my/login" _
                Or PreviewBrowser.Url.ToString = "https://www.support.example/my/support/" Then
                    CommandButton13.Enabled = False
                    CommandButton12.Enabled = False
                    CommandButton13.Visible = False
                    CommandButton12.Visible = False
                Else
                    CommandButton13.Enabled = PreviewBrowser.CanGoBack
                    CommandButton12.Enabled = PreviewBrowser.CanGoForward
                    CommandButton13.Visible = True
                    CommandButton12.Visible = True
                End If

            Case "Button_Inquiry", "PictureBox_Inquiry"
                ' ヘッダーの画像を設定する
                PreviewPictureBox.Image = Global.Resources.ImageResources.InquiryIconLarge

                ' 各ボタン
                StopButton.BackColor = select_color
                StopButton.ForeColor = unselect_color
                PreviousButton.BackColor = defBack_Color
                PreviousButton.ForeColor = defFore_Color
                NextButton.BackColor = defBack_Color
                NextButton.ForeColor = defFore_Color
                RefreshButton.BackColor = defBack_Color
                RefreshButton.ForeColor = defFore_Color
                ReloadButton.BackColor = defBack_Color
                ReloadButton.ForeColor = defFore_Color
                BackButton.BackColor = defBack_Color
                BackButton.ForeColor = defFore_Color
                ForwardButton.BackColor = defBack_Color
                ForwardButton.ForeColor = defFore_Color
                SearchButton.BackColor = defBack_Color
                SearchButton.ForeColor = defFore_Color
                CommandButton4.BackColor = defBack_Color
                CommandButton4.ForeColor = defFore_Color

                ' 他の画面を非表示に
                ToolbarPanel.Visible = False
                HeaderPanel.Visible = False
                PreviewBrowser.Visible = False
                ContentBrowser.Visible = False
                FooterPanel.Visible = False
                InfoPanel.Visible = False
                DetailPanel.Visible = False
                Panel1.Visible = False
                CommandButton13.Visible = False
                CommandButton12.Visible = False

                SidePanel.Dock = DockStyle.Fill
                SidePanel.Visible = True
                SidePanel.BringToFront()
                GridPanel.Visible = True
                ' ヘッダ文字を設定する
                DateLabel.Text = "RIKへお問い合わせいただける窓口をご案内いたします。"

            Case "Button_Shop", "PictureBox_Shop"
                ' ヘッダーの画像を設定する
                PreviewPictureBox.Image = Global.Resources.ImageResources.ShoppingIconLarge

                ' 各ボタン
                ReloadButton.BackColor = select_color
                ReloadButton.ForeColor = unselect_color
                PreviousButton.BackColor = defBack_Color
                PreviousButton.ForeColor = defFore_Color
                NextButton.BackColor = defBack_Color
                NextButton.ForeColor = defFore_Color
                RefreshButton.BackColor = defBack_Color
                RefreshButton.ForeColor = defFore_Color
                StopButton.BackColor = defBack_Color
                StopButton.ForeColor = defFore_Color
                BackButton.BackColor = defBack_Color
                BackButton.ForeColor = defFore_Color
                ForwardButton.BackColor = defBack_Color
                ForwardButton.ForeColor = defFore_Color
                SearchButton.BackColor = defBack_Color
                SearchButton.ForeColor = defFore_Color
                CommandButton4.BackColor = defBack_Color
                CommandButton4.ForeColor = defFore_Color

                ' ネット上のURLを表示する (Button_Shop)
                ToolbarPanel.Visible = False
                HeaderPanel.Visible = False
                PreviewBrowser.Visible = False
                SidePanel.Visible = False
                FooterPanel.Visible = False
                DetailPanel.Visible = False
                Panel1.Visible = False
                CommandButton13.Visible = False
                CommandButton12.Visible = False
                ContentBrowser.Navigate("https://www.maker.example/store/")

                ContentBrowser.Dock = DockStyle.Fill
                ContentBrowser.Visible = True
                ContentBrowser.BringToFront()
                GridPanel.Visible = True
                ' ヘッダ文字を設定する
                DateLabel.Text = "RIK製品のご購入が行えます。"

            Case "Button_SysConfig"
                ' ヘッダーの画像を設定する
                PreviewPictureBox.Image = Global.Resources.ImageResources.SystemSettingsIconLarge

                ' 各ボタン
                BackButton.BackColor = select_color
                BackButton.ForeColor = unselect_color
                PreviousButton.BackColor = defBack_Color
                PreviousButton.ForeColor = defFore_Color
                NextButton.BackColor = defBack_Color
                NextButton.ForeColor = defFore_Color
                RefreshButton.BackColor = defBack_Color
                RefreshButton.ForeColor = defFore_Color
                StopButton.BackColor = defBack_Color
                StopButton.ForeColor = defFore_Color
                ReloadButton.BackColor = defBack_Color
                ReloadButton.ForeColor = defFore_Color
                ForwardButton.BackColor = defBack_Color
                ForwardButton.ForeColor = defFore_Color
                SearchButton.BackColor = defBack_Color
                SearchButton.ForeColor = defFore_Color
                CommandButton4.BackColor = defBack_Color
                CommandButton4.ForeColor = defFore_Color

                ' 他の画面を非表示に
                ToolbarPanel.Visible = False
                PreviewBrowser.Visible = False
                SidePanel.Visible = False
                ContentBrowser.Visible = False
                FooterPanel.Visible = False
                InfoPanel.Visible = False
                DetailPanel.Visible = False
                Panel1.Visible = False
                CommandButton13.Visible = False
                CommandButton12.Visible = False

                HeaderPanel.Visible = True
                HeaderPanel.Dock = DockStyle.Fill
                HeaderPanel.BringToFront()
                GridPanel.Visible = True
                ' ヘッダ文字を設定する
                DateLabel.Text = "本システムの設定を行います。"

            Case "Button_KeyUpdate"

                ' ヘッダーの画像を設定する
                PreviewPictureBox.Image = Global.Resources.ImageResources.ProtectKeySettingsIconLarge

                ' 各ボタン
                SearchButton.BackColor = select_color
                SearchButton.ForeColor = unselect_color
                PreviousButton.BackColor = defBack_Color
                PreviousButton.ForeColor = defFore_Color
                NextButton.BackColor = defBack_Color
                NextButton.ForeColor = defFore_Color
                RefreshButton.BackColor = defBack_Color
                RefreshButton.ForeColor = defFore_Color
                StopButton.BackColor = defBack_Color
                StopButton.ForeColor = defFore_Color
                ReloadButton.BackColor = defBack_Color
                ReloadButton.ForeColor = defFore_Color
                BackButton.BackColor = defBack_Color
                BackButton.ForeColor = defFore_Color
                ForwardButton.BackColor = defBack_Color
                ForwardButton.ForeColor = defFore_Color
                CommandButton4.BackColor = defBack_Color
                CommandButton4.ForeColor = defFore_Color

                ' 他の画面を非表示に
                ToolbarPanel.Visible = False
                PreviewBrowser.Visible = False
                SidePanel.Visible = False
                HeaderPanel.Visible = False
                SidePanel.Visible = False
                ContentBrowser.Visible = False
                FooterPanel.Visible = False
                DetailPanel.Visible = False
                Panel1.Visible = False
                CommandButton13.Visible = False
                CommandButton12.Visible = False

                InfoPanel.Visible = True
                InfoPanel.Dock = DockStyle.Fill

                InfoPanel.BringToFront()
                GridPanel.Visible = True
                ' ヘッダ文字を設定する
                DateLabel.Text = "RIKCADをバージョンアップした際に必要なプロテクトキーの更新が行えます。"

            Case "Button_Link"
                ' ヘッダーの画像を設定する
                PreviewPictureBox.Image = Global.Resources.ImageResources.LinkIconLarge

                ' 各ボタン
                ForwardButton.BackColor = select_color
                ForwardButton.ForeColor = unselect_color
                PreviousButton.BackColor = defBack_Color
                PreviousButton.ForeColor = defFore_Color
                NextButton.BackColor = defBack_Color
                NextButton.ForeColor = defFore_Color
                RefreshButton.BackColor = defBack_Color
                RefreshButton.ForeColor = defFore_Color
                StopButton.BackColor = defBack_Color
                StopButton.ForeColor = defFore_Color
                ReloadButton.BackColor = defBack_Color
                ReloadButton.ForeColor = defFore_Color
                BackButton.BackColor = defBack_Color
                BackButton.ForeColor = defFore_Color
                SearchButton.BackColor = defBack_Color
                SearchButton.ForeColor = defFore_Color
                CommandButton4.BackColor = defBack_Color
                CommandButton4.ForeColor = defFore_Color

                ' 他の画面を非表示に
                ToolbarPanel.Visible = False
                PreviewBrowser.Visible = False
                HeaderPanel.Visible = False
                SidePanel.Visible = False
                ContentBrowser.Visible = False
                DetailPanel.Visible = False
                InfoPanel.Visible = False
                Panel1.Visible = False
                CommandButton13.Visible = False
                CommandButton12.Visible = False

                FooterPanel.Visible = True
                FooterPanel.Dock = DockStyle.Fill
                FooterPanel.BringToFront()
                GridPanel.Visible = True
                ' ヘッダ文字を設定する
                DateLabel.Text = "RIKの関連サービスのご紹介です。"

            Case "Button_School"
                ' ヘッダーの画像を設定する
                PreviewPictureBox.Image = Global.Resources.ImageResources.TrainingIconLarge

                ' 各ボタン
                CommandButton4.BackColor = select_color
                CommandButton4.ForeColor = unselect_color
                ForwardButton.BackColor = defBack_Color
                ForwardButton.ForeColor = defFore_Color
                PreviousButton.BackColor = defBack_Color
                PreviousButton.ForeColor = defFore_Color
                NextButton.BackColor = defBack_Color
                NextButton.ForeColor = defFore_Color
                RefreshButton.BackColor = defBack_Color
                RefreshButton.ForeColor = defFore_Color
                StopButton.BackColor = defBack_Color
                StopButton.ForeColor = defFore_Color
                ReloadButton.BackColor = defBack_Color
                ReloadButton.ForeColor = defFore_Color
                BackButton.BackColor = defBack_Color
                BackButton.ForeColor = defFore_Color
                SearchButton.BackColor = defBack_Color
                SearchButton.ForeColor = defFore_Color

                ' 他の画面を非表示に
                ToolbarPanel.Visible = False
                PreviewBrowser.Visible = False
                HeaderPanel.Visible = False
                SidePanel.Visible = False
                ContentBrowser.Visible = False
                DetailPanel.Visible = False
                InfoPanel.Visible = False
                FooterPanel.Visible = False
                CommandButton13.Visible = False
                CommandButton12.Visible = False
                Panel1.Visible = True
                Panel1.Dock = DockStyle.Fill
                Panel1.BringToFront()
                GridPanel.Visible = True
                ' ヘッダ文字を設定する
                DateLabel.Text = "各支店の講習情報やニュースです。"

        End Select

    End Sub

    ''' <summary>
    ''' 保守情報の取得を行う
    ''' </summary>
    Private Sub LoadCustomerInfo()

        ' ■保守契約情報取得 ： 取得用
        Dim resultElement As XElement    '取得したXMLを元に分析するためのクラス

        ' ■名前空間Get
        Dim supportns As XNamespace = ""
        ' An empty namespace means every element name below is matched without a namespace. A
        ' reply that declares a default namespace matches no customer and leaves the labels as
        ' they were.
        Dim supersession_id As XName = supportns.GetName("supersessionId")

        ' ■保守ID
        Dim company_name As XName = supportns.GetName("companyName")
        Dim support_id As XName = supportns.GetName("supportId")
        Dim enddate As XName = supportns.GetName("endDate")

        Dim api_url As String = "https://www.support.example/my/api/auth/basic.xml"
        Dim hk As New AuthClient

        ' ■保守契約情報取得 ： 解析処理
        Try
            ' 取得
            resultElement = hk.FetchXml(api_url)

        Catch ex As Exception
            ' 保守ID用ラベルの初期化
            ErrorLabel.Text = ""
            ' At startup the rethrown error is ignored, so this message is what stays on screen.
            InfoLabel7.Text = "保守IDとパスワードが正しくありません。"
            Throw New System.ApplicationException(ex.Message)

        End Try

        ' XElement：LINQ記法
        Try
            ' Customers are ordered by the supersessionId text, not by its number, so "10" sorts
            ' before "9". The loop below overwrites the labels on each pass, so the last customer
            ' in this order is the one left on screen.
            Dim q = resultElement.Elements("customer").Select(Function(it) it).OrderBy(Function(it) it.Elements(supersession_id).Value)

            For Each item In q
                ErrorLabel.Text = item.Elements(company_name).Value
                ValueLabel.Text = item.Elements(support_id).Value

                ' 保守情報登録用にコピー
                CreatedLabel.Text = ErrorLabel.Text
                OwnerLabel.Text = ValueLabel.Text

                ' 保守ID有効期間
                AppSettings.LastCheckedVersion = item.Elements(enddate).Value
            Next

        Catch ex As Exception
            ' 保守ID用ラベルの初期化
            ErrorLabel.Text = ""
            Throw New System.ApplicationException(ex.Message)

        End Try

        ' 初期処理
        InfoLabel7.Text = ""

    End Sub

    ''' <summary>
    ''' Removes a folder and everything in it. A path that does not exist is left alone.
    ''' </summary>
    Public Sub DeleteDirectory(tmpFolder As String)

        If Directory.Exists(tmpFolder) = True Then
            ' Deletes permanently, bypassing the recycle bin. Only error dialogs are shown, and a
            ' cancel from one of them is ignored.
            Call My.Computer.FileSystem.DeleteDirectory(tmpFolder, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently, FileIO.UICancelOption.DoNothing)
        End If

    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' バージョンアップボタン
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' <summary>
    ''' ファイル一覧カラム設定
    ''' </summary>
    Private Sub SetupFileListColumns()

        ' カラムヘッダのクリックイベントハンドラを追加
        AddHandler ResultsListView.ColumnClick, AddressOf SortFileList

        ' 表示モードを「詳細」に
        Me.ResultsListView.View = View.Details

        ' 「名称」ヘッダの追加
        Dim ch As ColumnHeader
        ' Column order must match ColumnTypes below: 0 name, 1 type, 2 size, 3 update date.
        ch = ResultsListView.Columns.Add("名称")
        ch.Width = 300

        ' 「種類」ヘッダの追加
        ch = ResultsListView.Columns.Add("種類")
        ch.Width = 150

        ' 「サイズ」ヘッダの追加
        ch = ResultsListView.Columns.Add("サイズ")
        ch.Width = 150

        ' 「更新日時」ヘッダの追加
        ch = ResultsListView.Columns.Add("更新日")
        ch.Width = 200

        'ListViewItemSorterを指定する
        ActiveView = New ColumnSorter
        ' Column 3 is the update date, so the list starts newest first.
        ActiveView.SortColumn = 3
        ActiveView.Order = SortOrder.Descending

        ' ソートタイプの初期化
        ActiveView.ColumnTypes = New ColumnSorter.SortType() {ColumnSorter.SortType.Text, _
                           ColumnSorter.SortType.Text, _
                           ColumnSorter.SortType.Number, _
                           ColumnSorter.SortType.DateTime}

        ' ソートクラスを実装する
        ResultsListView.ListViewItemSorter = ActiveView

    End Sub

    ''' <summary>
    ''' ファイル一覧のクリック処理
    ''' </summary>
    Private Sub SortFileList(a As Object, b As ColumnClickEventArgs) Handles ResultsListView.ColumnClick
        ' Only the column changes here; the order set during setup is left as it is.
        ActiveView.SortColumn = b.Column
        ResultsListView.Sort()
    End Sub

    ''' <summary>
    ''' ファイル一覧の表示を初期化（クリア）する
    ''' </summary>
    Public Sub ClearFileList()

        ' 初期選択表示を初期化
        ' 初期化してからListViewの表示を初期化
        NotesTextBox.Text = ""
        ' Update repaints the box at once, before the list is cleared.
        NotesTextBox.Update()

        ' 一覧を初期化
        ResultsListView.BeginUpdate()
        ResultsListView.Items.Clear()
        ResultsListView.EndUpdate()
    End Sub

    ''' <summary>
    ''' ダウンロードおよびアップデートに呼ばれる。事前チェックを行う
    ''' </summary>
    Private Sub ResolveSoftwarePaths(i As Integer)

        ' インストールフォルダの取得
        Dim installPath As [String] = CadProductCatalog.GetRegistryKey(i)

        ' The path is the product's install folder from the catalog plus OpenCommandPath.
        Dim readfile As New AppPathResolver
        readfile.AppPath = installPath & "\" & AppSettings.OpenCommandPath
        LastKey = ""

        ' 使用ソフトの取得
        Try
            ' An empty result counts as "not installed" and stops here. The message names
            ' ProgramFolder, not the path that was searched.
            LastKey = readfile.ResolveExecutablePath(1, True)
            If LastKey = "" Then
                Throw New ApplicationException("[使用ソフト]の「" & Trim(AppSettings.UseSoft) & "」はインストールされていません。" & vbNewLine & _
                  "[環境設定]にて[使用ソフト]を再確認下さい。")
            End If

        Catch ex As Exception
            ' Only the message is carried over.
            Throw New System.ApplicationException(ex.Message)
        End Try

        ' Mode 2 replaces the found path with ConfigPath, but only after the installed check above
        ' has passed.
        If AppSettings.InstallTargetType = 2 Then
            LastKey = AppSettings.InstallTargetAddress
        End If

        readfile.AppPath = AppSettings.AppRegistryPath
        ' Cleared first, so a failed lookup below leaves it empty instead of holding the previous
        ' value.
        LastMessage = ""

        Try
            LastMessage = readfile.ResolveExecutablePath(3, True)
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' フォルダ存在チェック
    ''' </summary>
    Private Function FindSoftwareIndex() As String

        ' 存在チェック
        Dim blockRead As New CadProductCatalog
        ' -1 stands for "not found" until the catalog answers.
        Dim i As Integer = -1
        Try
            i = blockRead.FindProductIndex(Trim(AppSettings.UseSoft))
            ' Any negative index means the product is not installed.
            If i < 0 Then
                Throw New ApplicationException("使用ソフトの" & Trim(AppSettings.UseSoft) & "はインストールされていません。" & vbNewLine & _
                      "環境設定にて使用ソフトを再確認下さい。")
            End If
        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
        ' The index is returned as text; callers must convert it back to a number.
        Return CStr(i)
    End Function

    ''' <summary>
    ''' アップデート前にソフトが起動されていないかを確認
    ''' </summary>
    Private Sub CheckRunningApplications()
        ' 起動状態チェック(起動中は上書きができない為、停止させる必要がある)
        Dim chkApp As New AppSettings()
        Dim normelorApp As New RunningProcessChecker
        Dim msg As [String] = ""
        Try
            ' Products are checked in the order AppSettings lists them.
            For i As Integer = 0 To chkApp.GetProductCount() - 1
                normelorApp.ProcessName = AppSettings.GetProductName(i)
                ' NormelorFileManager blocks the update only when it is running and a checked row
                ' in the file list has the type Categories(7). Without such a row it is never
                ' checked.
                If AppSettings.GetProductName(i) = "NormelorFileManager" Then
                    ' ■NormelorFileManagerだけ特殊
                    For u As Integer = 0 To ResultsListView.Items.Count - 1
                        If ResultsListView.Items(u).Checked _
                            AndAlso ResultsListView.Items(u).SubItems(1).Text = Categories(7) _
                            AndAlso normelorApp.IsRunning() Then
                            msg = AppSettings.GetProductName(i) + ","
                            ' One matching row is enough, so the scan stops there.
                            Exit For
                        End If
                    Next
                ElseIf normelorApp.IsRunning() Then
                    ' その他のRIK製品
                    msg = msg + AppSettings.GetProductName(i) + "," & vbNewLine
                End If
            Next
            ' Any running product stops the update with a single exception that lists the names.
            If msg <> "" Then
                ' In the message, the name of product 5 is replaced by its Japanese display name.
                msg = msg.Replace(AppSettings.GetProductName(5), "物件管理システム")
                Throw New System.ApplicationException(msg + "が起動中の為、更新を実行できません。" & vbNewLine + _
                "上記のアプリケーションの動作を終了後に更新を実行して下さい。")
            End If

        Catch ex As Exception
            Throw New System.ApplicationException(ex.Message)
        End Try
    End Sub


End Class
End Namespace
