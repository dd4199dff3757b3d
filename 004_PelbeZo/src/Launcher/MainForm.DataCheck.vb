Imports System.IO
Imports App.Hosting

Namespace Launcher
Partial Public Class MainForm
    Inherits Form

    Private Function CheckMaintenance() As Boolean
        InfoLabel7.Text = ""

        Dim sDate1 As String
        Dim sDate2 As Date

        sDate1 = AppSettings.LastCheckedVersion
        sDate2 = Date.Today()
        Dim outyear As New Date
        Dim Flag As Boolean = True
        Dim Msg As String = ""
        Dim AmariNissu As Integer
        If Date.TryParse(sDate1, outyear) Then
            AmariNissu = CInt(DateDiff(DateInterval.Day, sDate2, outyear))

            Select Case AmariNissu
                Case Is < 0
                    Flag = False
                    Msg = "保守期限がきれています。" & vbCrLf & _
                    "ご利用になるには、保守サポートサービスの契約が必要になります。" & vbCrLf & _
                    vbCrLf & _
                    "お申込みの際は、サポートヘルプデスクまでご連絡ください。" & vbCrLf & _
                    "TEL：050-0000-0000"
                Case 0
                    Msg = "保守サポートの契約期間満了日が近付いております。" & vbCrLf & _
                    "ご契約残り期間は　本日　までです。" & vbCrLf & _
                    vbCrLf & _
                    "お早目に更新手続きをお済ませください。" & vbCrLf & _
                    "期限が切れると本システムのご利用や電話サポートなどが受けれません。" & vbCrLf & _
                    vbCrLf & _
                    "お申込みの際は、サポートヘルプデスクまでご連絡ください。" & vbCrLf & _
                    "TEL：050-0000-0000"
                Case Is < 61
                    Msg = "保守サポートの契約期間満了日が近付いております。" & vbCrLf & _
                    "ご契約残り期間は　" & AmariNissu & "日　です。" & vbCrLf & _
                    vbCrLf & _
                    "お早目に更新手続きをお済ませください。" & vbCrLf & _
                    "期限が切れると本システムのご利用や電話サポートなどが受けれません。" & vbCrLf & _
                    vbCrLf & _
                    "お申込みの際は、サポートヘルプデスクまでご連絡ください。" & vbCrLf & _
                    "TEL：050-0000-0000"
            End Select
        Else
            Flag = False
            Msg = "入力されているユーザーIDとパスワードでは実行できません。" & vbCrLf & _
            "正しく入力されているか、保守サポートの契約をされているかご確認下さい。"
        End If

        If Flag = False Then
            ClearFileList()
            DeleteDirectory(ExecutableDirectory & "\" & AppSettings.DownloadDataFolderName)
            If Msg.Contains("保守期限") = False Then
                StatusLabel.Visible = False
            End If
            Flag = False
        End If

        If Msg.Contains("日") = True Then
            StatusLabel.Visible = True
            StatusLabel.Text = "ご契約中の保守期限は残り　" & AmariNissu & "日　です。" & vbCrLf & _
                                "期限が切れると本システムのご利用や電話サポートなどが受けれません。" & vbCrLf & _
                                "更新手続きのお問い合わせは、サポートヘルプデスクまでご連絡ください。 TEL：050-0000-0000"
            StatusLabel.Update()

            InfoLabel7.Visible = True
            InfoLabel7.Text = "ご契約中の保守期限は残り" & AmariNissu & "日です。"
            InfoLabel7.Update()

        Else
            StatusLabel.Visible = False
            InfoLabel7.Visible = False
        End If

        Return Flag

    End Function

    Private Sub OnLinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles NotesTextBox.LinkClicked
        System.Diagnostics.Process.Start(e.LinkText)
    End Sub

    Private Sub CheckForUpdates(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportButton.Click
        Dim UpdataFileList, DeleteFileList As IEnumerable(Of XElement)
        Dim xmlpath1, xmlpath2 As String
        Dim ListCount, ItemCount As Integer
        Dim Version As String
        Dim VersionIndex As Integer
        Dim xns As XNamespace
        Dim content As XName

        Dim constra As XName
        Dim constca As XName
        Dim constkp As XName
        Dim constip As XName
        Dim conins As XName
        Dim constfs As XName
        Dim constpu As XName
        Dim constdd As XName
        Dim constfn As XName
        Dim constsp As XName
        Dim constid As XName
        Dim constsi As XName
        Dim constpr As XName

        xns = ""
        content = xns.GetName("content")
        constra = xns.GetName("updateFileModifiedAt")
        constca = xns.GetName("contentTypeCode")
        constkp = xns.GetName("contentName")
        constip = xns.GetName("pathToKeyFile")
        conins = xns.GetName("pathToInstall")
        constfs = xns.GetName("installFlag")
        constpu = xns.GetName("fileSize")
        constdd = xns.GetName("fileUrl")
        constfn = xns.GetName("description")
        constsp = xns.GetName("fileName")
        constid = xns.GetName("supersession")
        constsi = xns.GetName("supersessionId")
        constpr = xns.GetName("pathToRemove")

        Cursor.Current = _
            Cursors.WaitCursor

        DeleteDirectory(ExecutableDirectory & "\" & AppSettings.DownloadDataFolderName)

        VersionIndex = 0
        Try
            VersionIndex = CInt(FindSoftwareIndex())
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ClearFileList()
            Return
        End Try

        Try '起動環境の検索
            ResolveSoftwarePaths(VersionIndex)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ClearFileList()
            Return
        End Try
        Try '各パスの取得
            LoadCustomerInfo()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try

        If CheckMaintenance() = True Then
            AppSettings.IsProxyEnabled = True
            For y As Integer = 0 To Categories.Length - 1
                Me.ResultsListView.Groups.Add(New _
                    ListViewGroup(Categories(y), HorizontalAlignment.Left))
            Next y

            Me.ResultsListView.BeginUpdate()
            Me.ResultsListView.Items.Clear()

            Version = CadProductCatalog.GetShortCode(VersionIndex)

            Dim proType As String = "belreto"
            If Trim(AppSettings.UseSoft).Contains("ArchiCAD") = True Then
                proType = "archicad"
            End If
            xmlpath1 = "https://portal.example/my/api/updates.xml?product=" & proType & "&version=" & Version

            System.Console.Write(xmlpath1 & vbCrLf)

            Dim lineData As New FeedClient
            Dim rootNode As XElement
            Try
                rootNode = lineData.FileDataLoader(xmlpath1)
                Console.Write(rootNode)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.ResultsListView.EndUpdate()
                Return
            End Try

            Try
                UpdataFileList = From updateData In rootNode.Elements("contents").Descendants(content)
                                 Order By updateData.Elements(constra).Value
                ListCount = UpdataFileList.Count

            Catch ex As Exception
                MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.ResultsListView.EndUpdate()
                Return
            End Try

            '該当データがない場合のメッセージを返す
            If ListCount = 0 Then
                MessageBox.Show("最新データはありません。" & vbCrLf, "最新データチェック", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.ResultsListView.EndUpdate()
                Return
            End If
            '--最新リスト表示(ここから)
            ItemCount = 0

            For Each Element As XElement In UpdataFileList
                Dim listitem As ListViewItem
                Dim Group As String
                Dim Path As String
                Dim keepPath As String = ""
                Dim fileSize As Integer
                Dim CreateDate As Date
                Dim install2 As String
                Dim instFlag As Boolean = False

                install2 = XmlQueryHelpers.GetFirstValue(Element.Elements(constca))
                Group = XmlQueryHelpers.GetFirstValue(Element.Elements(constkp))

                keepPath = Trim(XmlQueryHelpers.GetFirstValue(Element.Descendants(constip)))
                keepPath = keepPath.Replace("/", "\")
                If keepPath = "" Then
                    keepPath = "\"
                Else
                    If keepPath.Substring(0, 1) = "\" Then
                    Else
                        keepPath = "\" & keepPath
                    End If
                End If

                Path = Trim(XmlQueryHelpers.GetFirstValue(Element.Descendants(conins)))
                Path = Path.Replace("/", "\")
                If Path = "" Then
                    Path = "\"
                Else
                    If Path.Substring(0, 1) = "\" Then
                    Else
                        Path = "\" & Path
                    End If
                End If

                Dim BasePath As String
                If install2 = "object" Then
                    BasePath = LastMessage
                Else
                    BasePath = LastKey
                End If

                CreateDate = Date.Parse(XmlQueryHelpers.GetFirstValue(Element.Descendants(constra)))

                If File.Exists(String.Concat(BasePath, keepPath)) Then

                    If Date.Compare(CreateDate, File.GetLastWriteTime(String.Concat(BasePath, keepPath))) > 0 Then
                        instFlag = True
                    End If
                Else

                    Dim instValue As String = XmlQueryHelpers.GetFirstValue(Element.Descendants(constfs))
                    If instValue = CStr(0) Then
                        instFlag = True
                    ElseIf instValue = CStr(1) Then
                        instFlag = False
                    End If

                End If
                'オブジェクトの保存先パスが未定義の場合(アーキキャド)
                If install2 = "object" Then
                    If LastMessage = "" Then
                        instFlag = False
                    End If
                End If
                If install2 = "texture" And Group.Contains("【全テクスチャ】") = True Then
                    If AppSettings.AllTexture = False Then
                        instFlag = False
                    End If
                End If

                If instFlag = True Then

                    If System.IO.Path.GetExtension(LastKey & keepPath) = ".lcf" Or System.IO.Path.GetExtension(LastKey & keepPath) = ".LCF" Then
                        Dim lc_path As String
                        Dim lc_last As Integer
                        lc_path = LastKey & keepPath
                        lc_last = (LastKey & keepPath).Length
                        lc_path = lc_path.Remove((lc_last - 4))
                        lc_path = lc_path & ".lc_"
                        If File.Exists(lc_path) = True Then
                            install2 = "ライブラリ_"
                        End If
                    End If

                    '最新保存先の格納
                    Dim Destication As String
                    Dim VerNumber As Integer
                    Select Case (install2)
                        Case "library"
                            Destication = Categories(2)
                            VerNumber = 2
                        Case "ライブラリ_"
                            Destication = "ライブラリ_"
                            VerNumber = 2
                        Case "texture"
                            If Group.Contains("【全テクスチャ】") = True Then
                                Destication = "全テクスチャ"
                            Else
                                Destication = Categories(4)
                            End If
                            VerNumber = 4
                        Case "template"
                            Destication = Categories(3)
                            VerNumber = 3
                        Case "system"
                            If Group.Contains("【新機能】") = True Then
                                Destication = Categories(0)
                                VerNumber = 0
                            Else
                                Destication = Categories(1)
                                VerNumber = 1
                            End If
                        Case "other"
                            Destication = Categories(8)
                            VerNumber = 8
                        Case "viewstyle"
                            Destication = Categories(6)
                            VerNumber = 6
                        Case "object"
                            Destication = Categories(7)
                            VerNumber = 7
                        Case "presen"
                            Destication = Categories(8)
                            VerNumber = 8
                        Case "archicad"
                            Destication = Categories(9)
                            VerNumber = 8
                        Case Else
                            Destication = Categories(8)
                            VerNumber = 8
                    End Select

                    If Group.Contains("【テンプレート】") = True Then
                        Destication = Categories(3)
                    End If
                    '一覧表の項目を作る
                    'リスト１列目
                    listitem = New ListViewItem(Group, VerNumber)
                    'リスト2列目
                    listitem.SubItems.Add(Destication)

                    fileSize = Integer.Parse((XmlQueryHelpers.GetFirstValue(Element.Descendants(constpu)))) / 1024

                    'リスト3列目
                    listitem.SubItems.Add(fileSize.ToString("#,0") & "KB")
                    'リスト4列目
                    listitem.SubItems.Add(CreateDate.ToString("yyyy/MM/dd"))
                    'リスト5列目
                    listitem.SubItems.Add("")

                    listitem.SubItems(0).Tag = (XmlQueryHelpers.GetFirstValue(Element.Descendants(constdd)))
                    listitem.SubItems(1).Tag = keepPath
                    listitem.SubItems(2).Tag = Path
                    Dim DescriptionText As String = (XmlQueryHelpers.GetFirstValue(Element.Descendants(constfn)))

                    listitem.SubItems(3).Tag = DescriptionText.Replace(";", Environment.NewLine)

                    listitem.SubItems(4).Tag = XmlQueryHelpers.GetFirstValue(Element.Descendants(constsp))
                    Me.ResultsListView.Items.Add(listitem)

                    ItemCount = ItemCount + 1
                End If
            Next

            For y As Integer = 0 To Me.ResultsListView.Items.Count - 1
                ResultsListView.Items(y).ForeColor = TextColor
                Dim Category As String = ResultsListView.Items(y).SubItems(1).Text

                Select Case (Category)
                    Case Categories(0)
                        ResultsListView.Items(y).Group = ResultsListView.Groups(0)
                    Case Categories(1)
                        ResultsListView.Items(y).Group = ResultsListView.Groups(1)
                    Case Categories(2)
                        ResultsListView.Items(y).Group = ResultsListView.Groups(2)
                    Case "ライブラリ_"
                        ResultsListView.Items(y).Group = ResultsListView.Groups(2)
                        ResultsListView.Items(y).ForeColor = SecondaryColor
                    Case Categories(3)
                        ResultsListView.Items(y).Group = ResultsListView.Groups(3)
                    Case Categories(4)
                        ResultsListView.Items(y).Group = ResultsListView.Groups(4)
                    Case "全テクスチャ"
                        ResultsListView.Items(y).Group = ResultsListView.Groups(4)
                    Case Categories(5)
                        ResultsListView.Items(y).Group = ResultsListView.Groups(5)
                    Case Categories(6)
                        ResultsListView.Items(y).Group = ResultsListView.Groups(6)
                    Case Categories(7)
                        ResultsListView.Items(y).Group = ResultsListView.Groups(7)
                    Case Categories(8)
                        ResultsListView.Items(y).Group = ResultsListView.Groups(8)
                    Case Else
                        ResultsListView.Items(y).Group = ResultsListView.Groups(8)
                End Select
            Next
            Me.ResultsListView.EndUpdate()
            '--最新リスト表示(ここまで)
            '---------------------------------------'
            '--以下不要ファイルの削除ファイル一覧--'
            '---------------------------------------'
            '削除XMLのダウンロード
            xmlpath2 = "https://portal.example/my/api/deletes.xml?product=" & proType & "&version=" & Version
            Try
                rootNode = lineData.FileDataLoader(xmlpath2)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End Try

            Try
                DeleteFileList = From deleteData In rootNode.Elements("supersessions").Descendants(constid)
                                 Order By deleteData.Elements(constsi).Value
                ListCount = DeleteFileList.Count
            Catch ex As Exception
                MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End Try
            Try
                For Each de_item As XElement In DeleteFileList
                    Dim de_category As String
                    Dim de_removePath As String
                    Dim de_path As String
                    Dim de_file As Boolean

                    de_category = XmlQueryHelpers.GetFirstValue(de_item.Elements(constca))
                    de_removePath = XmlQueryHelpers.GetFirstValue(de_item.Elements(constpr))
                    de_removePath = de_removePath.Replace("/", "\")
                    If de_removePath = "" Then
                        de_removePath = "\"
                    Else
                        If de_removePath.Substring(0, 1) = "\" Then
                        Else
                            de_removePath = "\" & de_removePath
                        End If
                    End If

                    de_path = ""
                    de_file = True
                    Dim de_base As String = ""
                    If de_category = "object" Then
                        If LastMessage <> "" Then
                            de_base = LastMessage
                            de_path = LastMessage & de_removePath
                        Else
                            de_file = False
                        End If
                    Else
                        If LastKey <> "" Then
                            de_base = LastKey
                            de_path = LastKey & de_removePath
                        Else
                            de_file = False
                        End If
                    End If

                    If de_file = True AndAlso IsUnderFolder(de_base, de_path) AndAlso File.Exists(de_path) Then

                        Dim atr As System.IO.FileAttributes
                        atr = File.GetAttributes(de_path)
                        If (atr And System.IO.FileAttributes.ReadOnly) = System.IO.FileAttributes.ReadOnly Then
                            File.SetAttributes(de_path, (atr And (Not System.IO.FileAttributes.ReadOnly)))
                        End If
                        File.Delete(de_path)
                    End If

                Next

            Catch ex As Exception
                MessageBox.Show(ex.Message, "削除エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End Try

            '--削除ファイル一覧--(ここまで)--
            If Me.ResultsListView.Items.Count = 0 Then
                MessageBox.Show("最新データはありません。" & vbCrLf, "最新データチェック", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Shared Function IsUnderFolder(ByVal baseFolder As String, ByVal candidate As String) As Boolean
        Dim root As String = System.IO.Path.GetFullPath(baseFolder).TrimEnd("\"c) & "\"
        Dim full As String = System.IO.Path.GetFullPath(candidate)
        Return full.StartsWith(root, StringComparison.OrdinalIgnoreCase)
    End Function

    Private Sub OnCheckAllClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckAllButton.Click
        If ResultsListView.Items.Count = 0 Then
            MessageBox.Show("最新データが一覧にありません。" & vbCrLf & _
                            "[" & Trim(ExportButton.Text) & "]" & "をクリックして、最新状況をご確認下さい。", "全てチェック", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        For y As Integer = 0 To Me.ResultsListView.Items.Count - 1
            If ResultsListView.Items(y).ForeColor = TextColor Then
                ResultsListView.Items(y).Checked = True
            End If
        Next
        NotesTextBox.Text = ""
    End Sub

    Private Sub OnUncheckAllClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UncheckAllButton.Click
        If ResultsListView.Items.Count = 0 Then
            MessageBox.Show("最新データが一覧にありません。" & vbCrLf & _
                            "[" & Trim(ExportButton.Text) & "]" & "をクリックして、最新状況をご確認下さい。", "全てチェックを外す", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        For y As Integer = 0 To Me.ResultsListView.Items.Count - 1
            ResultsListView.Items(y).Checked = False
        Next
        NotesTextBox.Text = ""
    End Sub

    Private Sub OnSelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResultsListView.Click
        If Me.ResultsListView.SelectedItems.Count > 0 Then
            Dim idx As Integer = Me.ResultsListView.SelectedIndices(0)
            NotesTextBox.Text = ResultsListView.SelectedItems(0).SubItems(3).Tag.ToString
        End If
    End Sub

    Private Sub OnItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles ResultsListView.ItemCheck
        'リストビュークリック時の処理
        NotesTextBox.Text = ResultsListView.Items(e.Index).SubItems(3).Tag.ToString

        If ResultsListView.Items(e.Index).ForeColor = SecondaryColor Then
            e.NewValue = CheckState.Unchecked
            MessageBox.Show(ResultsListView.Items(e.Index).Text & "は未使用状態になっています。" & vbCrLf & _
                            "RIK物件管理システムを起動して、「ライブラリロード設定」にて有効にしてください。", "アップデート", MessageBoxButtons.OK, _
                            MessageBoxIcon.Exclamation)
        End If

        ResultsListView.Items(e.Index).Selected = True

    End Sub
End Class
End Namespace
