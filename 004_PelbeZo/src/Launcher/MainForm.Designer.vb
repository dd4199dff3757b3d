Namespace Launcher
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.ThumbnailImageList = New System.Windows.Forms.ImageList(Me.Components)
        Me.OpenButton = New System.Windows.Forms.Button()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.ToolbarPanel = New System.Windows.Forms.Panel()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.ClearButton = New System.Windows.Forms.Button()
        Me.PrintButton = New System.Windows.Forms.Button()
        Me.HelpButton = New System.Windows.Forms.Button()
        Me.FilterGroupBox = New System.Windows.Forms.GroupBox()
        Me.NotesTextBox = New System.Windows.Forms.RichTextBox()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.EnableCheckBox = New System.Windows.Forms.CheckBox()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.OptionsGroupBox = New System.Windows.Forms.GroupBox()
        Me.ResultsListView = New System.Windows.Forms.ListView()
        Me.ExportButton = New System.Windows.Forms.Button()
        Me.PreviewBrowser = New System.Windows.Forms.WebBrowser()
        Me.IconImageList = New System.Windows.Forms.ImageList(Me.Components)
        Me.HeaderPanel = New System.Windows.Forms.Panel()
        Me.FilterPanel = New System.Windows.Forms.Panel()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.SizeLabel = New System.Windows.Forms.Label()
        Me.TypeLabel = New System.Windows.Forms.Label()
        Me.TagPanel = New System.Windows.Forms.Panel()
        Me.DismissButton = New System.Windows.Forms.Button()
        Me.ProgressLabel = New System.Windows.Forms.Label()
        Me.TimeLabel = New System.Windows.Forms.Label()
        Me.ListPanel = New System.Windows.Forms.Panel()
        Me.OwnerLabel = New System.Windows.Forms.Label()
        Me.PathLabel = New System.Windows.Forms.Label()
        Me.ResetButton = New System.Windows.Forms.Button()
        Me.RatingLabel = New System.Windows.Forms.Label()
        Me.ModifiedLabel = New System.Windows.Forms.Label()
        Me.CreatedLabel = New System.Windows.Forms.Label()
        Me.SourceLabel = New System.Windows.Forms.Label()
        Me.ContentBrowser = New System.Windows.Forms.WebBrowser()
        Me.SidePanel = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.InfoLabel45 = New System.Windows.Forms.Label()
        Me.CommandButton14 = New System.Windows.Forms.Button()
        Me.InfoLabel46 = New System.Windows.Forms.Label()
        Me.InfoLabel47 = New System.Windows.Forms.Label()
        Me.DetailsPanel = New System.Windows.Forms.Panel()
        Me.InfoLabel8 = New System.Windows.Forms.Label()
        Me.ContinueButton = New System.Windows.Forms.Button()
        Me.LanguageLabel = New System.Windows.Forms.Label()
        Me.LicenseLabel = New System.Windows.Forms.Label()
        Me.LayoutPanel = New System.Windows.Forms.Panel()
        Me.CommandButton1 = New System.Windows.Forms.Button()
        Me.InfoLabel1 = New System.Windows.Forms.Label()
        Me.InfoLabel2 = New System.Windows.Forms.Label()
        Me.ExtraPanel = New System.Windows.Forms.Panel()
        Me.CommandButton2 = New System.Windows.Forms.Button()
        Me.NoteLabel = New System.Windows.Forms.Label()
        Me.TagLabel = New System.Windows.Forms.Label()
        Me.FooterPanel = New System.Windows.Forms.Panel()
        Me.InfoLabel29 = New System.Windows.Forms.Label()
        Me.InfoLabel30 = New System.Windows.Forms.Label()
        Me.InfoLabel31 = New System.Windows.Forms.Label()
        Me.InfoLabel32 = New System.Windows.Forms.Label()
        Me.InfoLabel33 = New System.Windows.Forms.Label()
        Me.InfoLabel34 = New System.Windows.Forms.Label()
        Me.InfoLabel35 = New System.Windows.Forms.Label()
        Me.InfoLabel36 = New System.Windows.Forms.Label()
        Me.InfoLabel37 = New System.Windows.Forms.Label()
        Me.InfoLabel38 = New System.Windows.Forms.Label()
        Me.InfoLabel39 = New System.Windows.Forms.Label()
        Me.InfoLabel40 = New System.Windows.Forms.Label()
        Me.InfoLabel41 = New System.Windows.Forms.Label()
        Me.InfoLabel42 = New System.Windows.Forms.Label()
        Me.InfoLabel43 = New System.Windows.Forms.Label()
        Me.InfoLabel44 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GridPanel = New System.Windows.Forms.Panel()
        Me.CommandButton12 = New System.Windows.Forms.Button()
        Me.CommandButton13 = New System.Windows.Forms.Button()
        Me.DateLabel = New System.Windows.Forms.Label()
        Me.AuthorLabel = New System.Windows.Forms.Label()
        Me.PreviewPictureBox = New System.Windows.Forms.PictureBox()
        Me.DetailPanel = New System.Windows.Forms.Panel()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.InfoLabel5 = New System.Windows.Forms.Label()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.InfoLabel6 = New System.Windows.Forms.Label()
        Me.InfoLabel4 = New System.Windows.Forms.Label()
        Me.InfoLabel3 = New System.Windows.Forms.Label()
        Me.MenuPanel = New System.Windows.Forms.Panel()
        Me.HintLabel = New System.Windows.Forms.Label()
        Me.HelpIconPictureBox = New System.Windows.Forms.PictureBox()
        Me.SettingsPanel = New System.Windows.Forms.Panel()
        Me.SubtitleLabel = New System.Windows.Forms.Label()
        Me.ThumbnailPictureBox = New System.Windows.Forms.PictureBox()
        Me.NavigationPanel = New System.Windows.Forms.Panel()
        Me.CaptionLabel = New System.Windows.Forms.Label()
        Me.StatusIconPictureBox = New System.Windows.Forms.PictureBox()
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.FootnoteLabel = New System.Windows.Forms.Label()
        Me.WarningIconPictureBox = New System.Windows.Forms.PictureBox()
        Me.ButtonBarPanel = New System.Windows.Forms.Panel()
        Me.InfoLabel7 = New System.Windows.Forms.Label()
        Me.ApplyButton = New System.Windows.Forms.Button()
        Me.ValueLabel = New System.Windows.Forms.Label()
        Me.DescriptionLabel = New System.Windows.Forms.Label()
        Me.UnitLabel = New System.Windows.Forms.Label()
        Me.ErrorLabel = New System.Windows.Forms.Label()
        Me.FileListView = New System.Windows.Forms.ListView()
        Me.NameColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.SizeColumnHeader = New System.Windows.Forms.ColumnHeader()
        Me.InfoPanel = New System.Windows.Forms.Panel()
        Me.CommandButton3 = New System.Windows.Forms.Button()
        Me.InfoLabel12 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.InfoLabel13 = New System.Windows.Forms.Label()
        Me.ConfirmButton = New System.Windows.Forms.Button()
        Me.CountLabel = New System.Windows.Forms.Label()
        Me.InfoLabel9 = New System.Windows.Forms.Label()
        Me.InfoLabel10 = New System.Windows.Forms.Label()
        Me.InfoLabel11 = New System.Windows.Forms.Label()
        Me.AvatarPictureBox = New System.Windows.Forms.PictureBox()
        Me.LockIconPictureBox = New System.Windows.Forms.PictureBox()
        Me.VersionLabel = New System.Windows.Forms.Label()
        Me.LocationLabel = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.CommandButton7 = New System.Windows.Forms.Button()
        Me.InfoLabel18 = New System.Windows.Forms.Label()
        Me.InfoLabel19 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.CommandButton8 = New System.Windows.Forms.Button()
        Me.InfoLabel20 = New System.Windows.Forms.Label()
        Me.InfoLabel21 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.CommandButton9 = New System.Windows.Forms.Button()
        Me.InfoLabel22 = New System.Windows.Forms.Label()
        Me.InfoLabel23 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.CommandButton10 = New System.Windows.Forms.Button()
        Me.InfoLabel24 = New System.Windows.Forms.Label()
        Me.InfoLabel25 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.CommandButton11 = New System.Windows.Forms.Button()
        Me.InfoLabel26 = New System.Windows.Forms.Label()
        Me.InfoLabel27 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CommandButton5 = New System.Windows.Forms.Button()
        Me.InfoLabel14 = New System.Windows.Forms.Label()
        Me.InfoLabel15 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CommandButton6 = New System.Windows.Forms.Button()
        Me.InfoLabel16 = New System.Windows.Forms.Label()
        Me.InfoLabel17 = New System.Windows.Forms.Label()
        Me.CommandButton4 = New System.Windows.Forms.Button()
        Me.SearchButton = New System.Windows.Forms.Button()
        Me.ForwardButton = New System.Windows.Forms.Button()
        Me.NextButton = New System.Windows.Forms.Button()
        Me.BackButton = New System.Windows.Forms.Button()
        Me.ReloadButton = New System.Windows.Forms.Button()
        Me.StopButton = New System.Windows.Forms.Button()
        Me.RefreshButton = New System.Windows.Forms.Button()
        Me.PreviousButton = New System.Windows.Forms.Button()
        Me.BannerPictureBox = New System.Windows.Forms.PictureBox()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.ImageMousePictureBox = New System.Windows.Forms.PictureBox()
        Me.InfoLabel28 = New System.Windows.Forms.Label()
        Me.ToolbarPanel.SuspendLayout()
        Me.FilterGroupBox.SuspendLayout()
        Me.OptionsGroupBox.SuspendLayout()
        Me.HeaderPanel.SuspendLayout()
        Me.FilterPanel.SuspendLayout()
        Me.TagPanel.SuspendLayout()
        Me.ListPanel.SuspendLayout()
        Me.SidePanel.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.DetailsPanel.SuspendLayout()
        Me.LayoutPanel.SuspendLayout()
        Me.ExtraPanel.SuspendLayout()
        Me.FooterPanel.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridPanel.SuspendLayout()
        CType(Me.PreviewPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailPanel.SuspendLayout()
        Me.MenuPanel.SuspendLayout()
        CType(Me.HelpIconPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsPanel.SuspendLayout()
        CType(Me.ThumbnailPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPanel.SuspendLayout()
        CType(Me.StatusIconPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContentPanel.SuspendLayout()
        CType(Me.WarningIconPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonBarPanel.SuspendLayout()
        Me.InfoPanel.SuspendLayout()
        CType(Me.AvatarPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LockIconPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.BannerPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageMousePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ThumbnailImageList
        '
        Me.ThumbnailImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.ThumbnailImageList.ImageSize = New System.Drawing.Size(25, 25)
        Me.ThumbnailImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'OpenButton
        '
        Me.OpenButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(79, Byte), Integer))
        Me.OpenButton.FlatAppearance.BorderSize = 0
        Me.OpenButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OpenButton.Font = New System.Drawing.Font("Marlett", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.OpenButton.ForeColor = System.Drawing.Color.White
        Me.OpenButton.Location = New System.Drawing.Point(1087, 0)
        Me.OpenButton.Name = "Button_close"
        Me.OpenButton.Size = New System.Drawing.Size(38, 34)
        Me.OpenButton.TabIndex = 15
        Me.OpenButton.TabStop = False
        Me.OpenButton.Text = "r"
        Me.OpenButton.UseVisualStyleBackColor = True
        Me.OpenButton.Visible = False
        '
        'CloseButton
        '
        Me.CloseButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(79, Byte), Integer))
        Me.CloseButton.FlatAppearance.BorderSize = 0
        Me.CloseButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CloseButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CloseButton.ForeColor = System.Drawing.Color.White
        Me.CloseButton.Location = New System.Drawing.Point(1051, 0)
        Me.CloseButton.Name = "Button_Minimum"
        Me.CloseButton.Size = New System.Drawing.Size(38, 34)
        Me.CloseButton.TabIndex = 14
        Me.CloseButton.TabStop = False
        Me.CloseButton.Text = "＿＿"
        Me.CloseButton.UseVisualStyleBackColor = True
        Me.CloseButton.Visible = False
        '
        'ToolbarPanel
        '
        Me.ToolbarPanel.BackColor = System.Drawing.Color.White
        Me.ToolbarPanel.Controls.Add(Me.SaveButton)
        Me.ToolbarPanel.Controls.Add(Me.ClearButton)
        Me.ToolbarPanel.Controls.Add(Me.PrintButton)
        Me.ToolbarPanel.Controls.Add(Me.HelpButton)
        Me.ToolbarPanel.Controls.Add(Me.FilterGroupBox)
        Me.ToolbarPanel.Controls.Add(Me.StatusLabel)
        Me.ToolbarPanel.Controls.Add(Me.EnableCheckBox)
        Me.ToolbarPanel.Controls.Add(Me.TitleLabel)
        Me.ToolbarPanel.Controls.Add(Me.OptionsGroupBox)
        Me.ToolbarPanel.Controls.Add(Me.ExportButton)
        Me.ToolbarPanel.Location = New System.Drawing.Point(212, 199)
        Me.ToolbarPanel.Name = "Panel_AutoUp"
        Me.ToolbarPanel.Size = New System.Drawing.Size(608, 473)
        Me.ToolbarPanel.TabIndex = 27
        '
        'SaveButton
        '
        Me.SaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SaveButton.Location = New System.Drawing.Point(772, 432)
        Me.SaveButton.Name = "Button_riyoukiyaku"
        Me.SaveButton.Size = New System.Drawing.Size(124, 23)
        Me.SaveButton.TabIndex = 26
        Me.SaveButton.Text = "利用規約"
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'ClearButton
        '
        Me.ClearButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ClearButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(17, Byte), Integer))
        Me.ClearButton.FlatAppearance.BorderSize = 0
        Me.ClearButton.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ClearButton.ForeColor = System.Drawing.Color.White
        Me.ClearButton.Image = CType(resources.GetObject("ButtonDataUpdate.Image"), System.Drawing.Image)
        Me.ClearButton.Location = New System.Drawing.Point(355, 418)
        Me.ClearButton.Name = "ButtonDataUpdate"
        Me.ClearButton.Size = New System.Drawing.Size(241, 45)
        Me.ClearButton.TabIndex = 25
        Me.ClearButton.Text = " アップデートを実行"
        Me.ClearButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ClearButton.UseVisualStyleBackColor = False
        '
        'PrintButton
        '
        Me.PrintButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PrintButton.BackColor = System.Drawing.Color.White
        Me.PrintButton.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.PrintButton.Image = CType(resources.GetObject("ButtonAllChkOff.Image"), System.Drawing.Image)
        Me.PrintButton.Location = New System.Drawing.Point(156, 423)
        Me.PrintButton.Name = "ButtonAllChkOff"
        Me.PrintButton.Size = New System.Drawing.Size(125, 38)
        Me.PrintButton.TabIndex = 24
        Me.PrintButton.Text = "全てチェックを外す"
        Me.PrintButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.PrintButton.UseVisualStyleBackColor = False
        '
        'HelpButton
        '
        Me.HelpButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.HelpButton.BackColor = System.Drawing.Color.White
        Me.HelpButton.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.HelpButton.Image = CType(resources.GetObject("ButtonAllChkOn.Image"), System.Drawing.Image)
        Me.HelpButton.Location = New System.Drawing.Point(25, 423)
        Me.HelpButton.Name = "ButtonAllChkOn"
        Me.HelpButton.Size = New System.Drawing.Size(125, 38)
        Me.HelpButton.TabIndex = 23
        Me.HelpButton.Text = " 全てチェック       "
        Me.HelpButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.HelpButton.UseVisualStyleBackColor = False
        '
        'FilterGroupBox
        '
        Me.FilterGroupBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FilterGroupBox.Controls.Add(Me.NotesTextBox)
        Me.FilterGroupBox.Location = New System.Drawing.Point(22, 294)
        Me.FilterGroupBox.Name = "GroupBox_Description"
        Me.FilterGroupBox.Size = New System.Drawing.Size(870, 110)
        Me.FilterGroupBox.TabIndex = 21
        Me.FilterGroupBox.TabStop = False
        Me.FilterGroupBox.Text = "説明"
        '
        'NotesTextBox
        '
        Me.NotesTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.NotesTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NotesTextBox.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NotesTextBox.Location = New System.Drawing.Point(7, 16)
        Me.NotesTextBox.Name = "RichTextBoxDescription"
        Me.NotesTextBox.ReadOnly = True
        Me.NotesTextBox.Size = New System.Drawing.Size(858, 90)
        Me.NotesTextBox.TabIndex = 1
        Me.NotesTextBox.Text = ""
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusLabel.ForeColor = System.Drawing.Color.Red
        Me.StatusLabel.Location = New System.Drawing.Point(198, 15)
        Me.StatusLabel.Name = "LabelLimitMsg"
        Me.StatusLabel.Size = New System.Drawing.Size(409, 42)
        Me.StatusLabel.TabIndex = 29
        Me.StatusLabel.Text = "[ご案内]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ご契約中の保守期限あと10日です。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "期限切れになると本システムの" & _
            "ご利用や電話サポートなどが受けれません。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'EnableCheckBox
        '
        Me.EnableCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EnableCheckBox.AutoSize = True
        Me.EnableCheckBox.Checked = True
        Me.EnableCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.EnableCheckBox.Location = New System.Drawing.Point(687, 417)
        Me.EnableCheckBox.Name = "CheckBoxOriLib"
        Me.EnableCheckBox.Size = New System.Drawing.Size(142, 16)
        Me.EnableCheckBox.TabIndex = 28
        Me.EnableCheckBox.Text = "オリジナルライブラリを含む"
        Me.EnableCheckBox.UseVisualStyleBackColor = True
        Me.EnableCheckBox.Visible = False
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Location = New System.Drawing.Point(716, 14)
        Me.TitleLabel.Name = "LabelLastUpdate"
        Me.TitleLabel.Size = New System.Drawing.Size(178, 12)
        Me.TitleLabel.TabIndex = 27
        Me.TitleLabel.Text = "最終アップデート日：2013年7月14日"
        '
        'OptionsGroupBox
        '
        Me.OptionsGroupBox.Controls.Add(Me.ResultsListView)
        Me.OptionsGroupBox.Location = New System.Drawing.Point(23, 60)
        Me.OptionsGroupBox.MinimumSize = New System.Drawing.Size(871, 300)
        Me.OptionsGroupBox.Name = "GroupBox_NewDataList"
        Me.OptionsGroupBox.Size = New System.Drawing.Size(871, 300)
        Me.OptionsGroupBox.TabIndex = 22
        Me.OptionsGroupBox.TabStop = False
        Me.OptionsGroupBox.Text = "最新データの一覧"
        '
        'ResultsListView
        '
        Me.ResultsListView.CheckBoxes = True
        Me.ResultsListView.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ResultsListView.FullRowSelect = True
        Me.ResultsListView.Location = New System.Drawing.Point(7, 18)
        Me.ResultsListView.MinimumSize = New System.Drawing.Size(858, 275)
        Me.ResultsListView.MultiSelect = False
        Me.ResultsListView.Name = "ListViewData"
        Me.ResultsListView.Size = New System.Drawing.Size(858, 275)
        Me.ResultsListView.TabIndex = 7
        Me.ResultsListView.UseCompatibleStateImageBehavior = False
        Me.ResultsListView.View = System.Windows.Forms.View.Details
        '
        'ExportButton
        '
        Me.ExportButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.ExportButton.FlatAppearance.BorderSize = 0
        Me.ExportButton.ForeColor = System.Drawing.Color.White
        Me.ExportButton.Image = CType(resources.GetObject("ButtonDataChk.Image"), System.Drawing.Image)
        Me.ExportButton.Location = New System.Drawing.Point(23, 6)
        Me.ExportButton.Name = "ButtonDataChk"
        Me.ExportButton.Size = New System.Drawing.Size(166, 42)
        Me.ExportButton.TabIndex = 19
        Me.ExportButton.Text = "  最新データをチェック"
        Me.ExportButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ExportButton.UseVisualStyleBackColor = False
        '
        'PreviewBrowser
        '
        Me.PreviewBrowser.IsWebBrowserContextMenuEnabled = False
        Me.PreviewBrowser.Location = New System.Drawing.Point(660, 194)
        Me.PreviewBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.PreviewBrowser.Name = "WebBrowserDownload"
        Me.PreviewBrowser.Size = New System.Drawing.Size(325, 181)
        Me.PreviewBrowser.TabIndex = 28
        Me.PreviewBrowser.Visible = False
        '
        'IconImageList
        '
        Me.IconImageList.ImageStream = CType(resources.GetObject("ImageListNewsicon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IconImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.IconImageList.Images.SetKeyName(0, "ダウンロードアイコン小.png")
        '
        'HeaderPanel
        '
        Me.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.HeaderPanel.Controls.Add(Me.FilterPanel)
        Me.HeaderPanel.Controls.Add(Me.TagPanel)
        Me.HeaderPanel.Controls.Add(Me.ListPanel)
        Me.HeaderPanel.Location = New System.Drawing.Point(832, 389)
        Me.HeaderPanel.Name = "Panel_Config"
        Me.HeaderPanel.Size = New System.Drawing.Size(456, 115)
        Me.HeaderPanel.TabIndex = 38
        '
        'FilterPanel
        '
        Me.FilterPanel.BackColor = System.Drawing.Color.White
        Me.FilterPanel.Controls.Add(Me.CancelButton)
        Me.FilterPanel.Controls.Add(Me.SizeLabel)
        Me.FilterPanel.Controls.Add(Me.TypeLabel)
        Me.FilterPanel.Location = New System.Drawing.Point(18, 330)
        Me.FilterPanel.Name = "Panel3"
        Me.FilterPanel.Size = New System.Drawing.Size(871, 130)
        Me.FilterPanel.TabIndex = 45
        '
        'CancelButton
        '
        Me.CancelButton.BackColor = System.Drawing.Color.White
        Me.CancelButton.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CancelButton.Location = New System.Drawing.Point(710, 65)
        Me.CancelButton.Name = "Button_configNet"
        Me.CancelButton.Size = New System.Drawing.Size(153, 25)
        Me.CancelButton.TabIndex = 44
        Me.CancelButton.Text = "設定"
        Me.CancelButton.UseVisualStyleBackColor = False
        '
        'SizeLabel
        '
        Me.SizeLabel.AutoSize = True
        Me.SizeLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.SizeLabel.Location = New System.Drawing.Point(23, 76)
        Me.SizeLabel.Name = "Label15"
        Me.SizeLabel.Size = New System.Drawing.Size(282, 12)
        Me.SizeLabel.TabIndex = 43
        Me.SizeLabel.Text = "本システムがインターネットに接続する為の設定を行います。"
        '
        'TypeLabel
        '
        Me.TypeLabel.AutoSize = True
        Me.TypeLabel.Font = New System.Drawing.Font("MS UI Gothic", 18.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TypeLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.TypeLabel.Location = New System.Drawing.Point(14, 42)
        Me.TypeLabel.Name = "Label13"
        Me.TypeLabel.Size = New System.Drawing.Size(258, 25)
        Me.TypeLabel.TabIndex = 42
        Me.TypeLabel.Text = "インターネット接続の設定"
        '
        'TagPanel
        '
        Me.TagPanel.BackColor = System.Drawing.Color.White
        Me.TagPanel.Controls.Add(Me.DismissButton)
        Me.TagPanel.Controls.Add(Me.ProgressLabel)
        Me.TagPanel.Controls.Add(Me.TimeLabel)
        Me.TagPanel.Location = New System.Drawing.Point(18, 179)
        Me.TagPanel.Name = "Panel2"
        Me.TagPanel.Size = New System.Drawing.Size(871, 130)
        Me.TagPanel.TabIndex = 44
        '
        'DismissButton
        '
        Me.DismissButton.BackColor = System.Drawing.Color.White
        Me.DismissButton.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.DismissButton.Location = New System.Drawing.Point(709, 61)
        Me.DismissButton.Name = "Button_configAutoup"
        Me.DismissButton.Size = New System.Drawing.Size(153, 25)
        Me.DismissButton.TabIndex = 43
        Me.DismissButton.Text = "設定"
        Me.DismissButton.UseVisualStyleBackColor = False
        '
        'ProgressLabel
        '
        Me.ProgressLabel.AutoSize = True
        Me.ProgressLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.ProgressLabel.Location = New System.Drawing.Point(22, 72)
        Me.ProgressLabel.Name = "Label14"
        Me.ProgressLabel.Size = New System.Drawing.Size(328, 12)
        Me.ProgressLabel.TabIndex = 42
        Me.ProgressLabel.Text = "自動更新に必用なRIKCADのバージョン指定などの設定を行います。"
        '
        'TimeLabel
        '
        Me.TimeLabel.AutoSize = True
        Me.TimeLabel.Font = New System.Drawing.Font("MS UI Gothic", 18.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TimeLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.TimeLabel.Location = New System.Drawing.Point(17, 37)
        Me.TimeLabel.Name = "Label12"
        Me.TimeLabel.Size = New System.Drawing.Size(182, 25)
        Me.TimeLabel.TabIndex = 41
        Me.TimeLabel.Text = "自動更新の設定"
        '
        'ListPanel
        '
        Me.ListPanel.BackColor = System.Drawing.Color.White
        Me.ListPanel.Controls.Add(Me.OwnerLabel)
        Me.ListPanel.Controls.Add(Me.PathLabel)
        Me.ListPanel.Controls.Add(Me.ResetButton)
        Me.ListPanel.Controls.Add(Me.RatingLabel)
        Me.ListPanel.Controls.Add(Me.ModifiedLabel)
        Me.ListPanel.Controls.Add(Me.CreatedLabel)
        Me.ListPanel.Controls.Add(Me.SourceLabel)
        Me.ListPanel.Location = New System.Drawing.Point(18, 25)
        Me.ListPanel.Name = "Panel1"
        Me.ListPanel.Size = New System.Drawing.Size(871, 130)
        Me.ListPanel.TabIndex = 43
        '
        'OwnerLabel
        '
        Me.OwnerLabel.AutoSize = True
        Me.OwnerLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.OwnerLabel.Location = New System.Drawing.Point(84, 103)
        Me.OwnerLabel.Name = "Label_sid"
        Me.OwnerLabel.Size = New System.Drawing.Size(40, 12)
        Me.OwnerLabel.TabIndex = 49
        Me.OwnerLabel.Text = "保守ID"
        '
        'PathLabel
        '
        Me.PathLabel.AutoSize = True
        Me.PathLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.PathLabel.Location = New System.Drawing.Point(19, 52)
        Me.PathLabel.Name = "Label16"
        Me.PathLabel.Size = New System.Drawing.Size(356, 12)
        Me.PathLabel.TabIndex = 48
        Me.PathLabel.Text = "ご契約されているプレミアムサポートの保守IDとパスワードを設定して下さい。"
        '
        'ResetButton
        '
        Me.ResetButton.BackColor = System.Drawing.Color.White
        Me.ResetButton.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.ResetButton.Location = New System.Drawing.Point(710, 86)
        Me.ResetButton.Name = "Button_IdPw02"
        Me.ResetButton.Size = New System.Drawing.Size(153, 25)
        Me.ResetButton.TabIndex = 47
        Me.ResetButton.Text = "保守ID・PWの設定"
        Me.ResetButton.UseVisualStyleBackColor = False
        '
        'RatingLabel
        '
        Me.RatingLabel.AutoSize = True
        Me.RatingLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.RatingLabel.Location = New System.Drawing.Point(16, 103)
        Me.RatingLabel.Name = "Label11"
        Me.RatingLabel.Size = New System.Drawing.Size(46, 12)
        Me.RatingLabel.TabIndex = 46
        Me.RatingLabel.Text = "保守ID："
        '
        'ModifiedLabel
        '
        Me.ModifiedLabel.AutoSize = True
        Me.ModifiedLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.ModifiedLabel.Location = New System.Drawing.Point(16, 81)
        Me.ModifiedLabel.Name = "Label10"
        Me.ModifiedLabel.Size = New System.Drawing.Size(56, 12)
        Me.ModifiedLabel.TabIndex = 45
        Me.ModifiedLabel.Text = "ご契約者："
        '
        'CreatedLabel
        '
        Me.CreatedLabel.AutoSize = True
        Me.CreatedLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.CreatedLabel.Location = New System.Drawing.Point(84, 81)
        Me.CreatedLabel.Name = "Label_cname"
        Me.CreatedLabel.Size = New System.Drawing.Size(113, 12)
        Me.CreatedLabel.TabIndex = 44
        Me.CreatedLabel.Text = "株式会社○○○○○"
        '
        'SourceLabel
        '
        Me.SourceLabel.AutoSize = True
        Me.SourceLabel.Font = New System.Drawing.Font("MS UI Gothic", 18.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SourceLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.SourceLabel.Location = New System.Drawing.Point(14, 21)
        Me.SourceLabel.Name = "Label8"
        Me.SourceLabel.Size = New System.Drawing.Size(267, 25)
        Me.SourceLabel.TabIndex = 43
        Me.SourceLabel.Text = "保守IDとパスワードの設定"
        '
        'ContentBrowser
        '
        Me.ContentBrowser.IsWebBrowserContextMenuEnabled = False
        Me.ContentBrowser.Location = New System.Drawing.Point(984, 434)
        Me.ContentBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.ContentBrowser.Name = "WebBrowser_cmn"
        Me.ContentBrowser.Size = New System.Drawing.Size(149, 110)
        Me.ContentBrowser.TabIndex = 40
        Me.ContentBrowser.Visible = False
        '
        'SidePanel
        '
        Me.SidePanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SidePanel.Controls.Add(Me.Panel9)
        Me.SidePanel.Controls.Add(Me.DetailsPanel)
        Me.SidePanel.Controls.Add(Me.LayoutPanel)
        Me.SidePanel.Controls.Add(Me.ExtraPanel)
        Me.SidePanel.Location = New System.Drawing.Point(963, 590)
        Me.SidePanel.Name = "Panel_Inquiry"
        Me.SidePanel.Size = New System.Drawing.Size(298, 142)
        Me.SidePanel.TabIndex = 41
        Me.SidePanel.Visible = False
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.White
        Me.Panel9.Controls.Add(Me.InfoLabel45)
        Me.Panel9.Controls.Add(Me.CommandButton14)
        Me.Panel9.Controls.Add(Me.InfoLabel46)
        Me.Panel9.Controls.Add(Me.InfoLabel47)
        Me.Panel9.Location = New System.Drawing.Point(18, 420)
        Me.Panel9.Name = "Panel11"
        Me.Panel9.Size = New System.Drawing.Size(871, 102)
        Me.Panel9.TabIndex = 47
        '
        'InfoLabel45
        '
        Me.InfoLabel45.AutoSize = True
        Me.InfoLabel45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.InfoLabel45.Location = New System.Drawing.Point(20, 71)
        Me.InfoLabel45.Name = "Label50"
        Me.InfoLabel45.Size = New System.Drawing.Size(381, 12)
        Me.InfoLabel45.TabIndex = 50
        Me.InfoLabel45.Text = "今後のサービスの向上のために、どんなご意見でもいいので是非お聞かせ下さい。"
        '
        'CommandButton14
        '
        Me.CommandButton14.Location = New System.Drawing.Point(690, 54)
        Me.CommandButton14.Name = "Button_request"
        Me.CommandButton14.Size = New System.Drawing.Size(173, 23)
        Me.CommandButton14.TabIndex = 49
        Me.CommandButton14.Text = "お問い合わせ"
        Me.CommandButton14.UseVisualStyleBackColor = True
        '
        'InfoLabel46
        '
        Me.InfoLabel46.AutoSize = True
        Me.InfoLabel46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.InfoLabel46.Location = New System.Drawing.Point(20, 53)
        Me.InfoLabel46.Name = "Label51"
        Me.InfoLabel46.Size = New System.Drawing.Size(635, 12)
        Me.InfoLabel46.TabIndex = 48
        Me.InfoLabel46.Text = "ユーザー様の色んなご意見・ご要望をお待ちしています！「この部材をRIKCADに登録して欲しい！」「こんな講習開催してほしい！」など"
        '
        'InfoLabel47
        '
        Me.InfoLabel47.AutoSize = True
        Me.InfoLabel47.Font = New System.Drawing.Font("MS UI Gothic", 18.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoLabel47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.InfoLabel47.Location = New System.Drawing.Point(14, 21)
        Me.InfoLabel47.Name = "Label52"
        Me.InfoLabel47.Size = New System.Drawing.Size(171, 25)
        Me.InfoLabel47.TabIndex = 43
        Me.InfoLabel47.Text = "リクエストボックス"
        '
        'DetailsPanel
        '
        Me.DetailsPanel.BackColor = System.Drawing.Color.White
        Me.DetailsPanel.Controls.Add(Me.InfoLabel8)
        Me.DetailsPanel.Controls.Add(Me.ContinueButton)
        Me.DetailsPanel.Controls.Add(Me.LanguageLabel)
        Me.DetailsPanel.Controls.Add(Me.LicenseLabel)
        Me.DetailsPanel.Location = New System.Drawing.Point(18, 287)
        Me.DetailsPanel.Name = "Panel6"
        Me.DetailsPanel.Size = New System.Drawing.Size(871, 102)
        Me.DetailsPanel.TabIndex = 46
        '
        'InfoLabel8
        '
        Me.InfoLabel8.AutoSize = True
        Me.InfoLabel8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.InfoLabel8.Location = New System.Drawing.Point(20, 71)
        Me.InfoLabel8.Name = "Label3"
        Me.InfoLabel8.Size = New System.Drawing.Size(380, 12)
        Me.InfoLabel8.TabIndex = 50
        Me.InfoLabel8.Text = "RIKCADでの建材データのダウンロード、お電話での操作質問に必要となります。"
        '
        'ContinueButton
        '
        Me.ContinueButton.Location = New System.Drawing.Point(690, 54)
        Me.ContinueButton.Name = "Button_smoushikomi"
        Me.ContinueButton.Size = New System.Drawing.Size(173, 23)
        Me.ContinueButton.TabIndex = 49
        Me.ContinueButton.Text = "ご登録"
        Me.ContinueButton.UseVisualStyleBackColor = True
        '
        'LanguageLabel
        '
        Me.LanguageLabel.AutoSize = True
        Me.LanguageLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.LanguageLabel.Location = New System.Drawing.Point(20, 53)
        Me.LanguageLabel.Name = "Label21"
        Me.LanguageLabel.Size = New System.Drawing.Size(295, 12)
        Me.LanguageLabel.TabIndex = 48
        Me.LanguageLabel.Text = "保守ID・パスワードを発行の為のご登録をお願いしております。"
        '
        'LicenseLabel
        '
        Me.LicenseLabel.AutoSize = True
        Me.LicenseLabel.Font = New System.Drawing.Font("MS UI Gothic", 18.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LicenseLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.LicenseLabel.Location = New System.Drawing.Point(14, 21)
        Me.LicenseLabel.Name = "Label22"
        Me.LicenseLabel.Size = New System.Drawing.Size(271, 25)
        Me.LicenseLabel.TabIndex = 43
        Me.LicenseLabel.Text = "プレミアムサポートのご登録"
        '
        'LayoutPanel
        '
        Me.LayoutPanel.BackColor = System.Drawing.Color.White
        Me.LayoutPanel.Controls.Add(Me.CommandButton1)
        Me.LayoutPanel.Controls.Add(Me.InfoLabel1)
        Me.LayoutPanel.Controls.Add(Me.InfoLabel2)
        Me.LayoutPanel.Location = New System.Drawing.Point(18, 153)
        Me.LayoutPanel.Name = "Panel5"
        Me.LayoutPanel.Size = New System.Drawing.Size(871, 102)
        Me.LayoutPanel.TabIndex = 45
        '
        'CommandButton1
        '
        Me.CommandButton1.Location = New System.Drawing.Point(690, 54)
        Me.CommandButton1.Name = "Button_shiryo"
        Me.CommandButton1.Size = New System.Drawing.Size(173, 23)
        Me.CommandButton1.TabIndex = 49
        Me.CommandButton1.Text = "お問い合わせ"
        Me.CommandButton1.UseVisualStyleBackColor = True
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AutoSize = True
        Me.InfoLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.InfoLabel1.Location = New System.Drawing.Point(20, 53)
        Me.InfoLabel1.Name = "Label18"
        Me.InfoLabel1.Size = New System.Drawing.Size(393, 12)
        Me.InfoLabel1.TabIndex = 48
        Me.InfoLabel1.Text = "RIK製品に関する製品カタログをご希望のお客さまは、こちらからお申し込みください。"
        '
        'InfoLabel2
        '
        Me.InfoLabel2.AutoSize = True
        Me.InfoLabel2.Font = New System.Drawing.Font("MS UI Gothic", 18.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.InfoLabel2.Location = New System.Drawing.Point(14, 21)
        Me.InfoLabel2.Name = "Label20"
        Me.InfoLabel2.Size = New System.Drawing.Size(184, 25)
        Me.InfoLabel2.TabIndex = 43
        Me.InfoLabel2.Text = "製品カタログ請求"
        '
        'ExtraPanel
        '
        Me.ExtraPanel.BackColor = System.Drawing.Color.White
        Me.ExtraPanel.Controls.Add(Me.CommandButton2)
        Me.ExtraPanel.Controls.Add(Me.NoteLabel)
        Me.ExtraPanel.Controls.Add(Me.TagLabel)
        Me.ExtraPanel.Location = New System.Drawing.Point(18, 25)
        Me.ExtraPanel.Name = "Panel4"
        Me.ExtraPanel.Size = New System.Drawing.Size(871, 102)
        Me.ExtraPanel.TabIndex = 44
        '
        'CommandButton2
        '
        Me.CommandButton2.Location = New System.Drawing.Point(692, 47)
        Me.CommandButton2.Name = "Button_sousa"
        Me.CommandButton2.Size = New System.Drawing.Size(173, 23)
        Me.CommandButton2.TabIndex = 49
        Me.CommandButton2.Text = "お問い合わせ"
        Me.CommandButton2.UseVisualStyleBackColor = True
        '
        'NoteLabel
        '
        Me.NoteLabel.AutoSize = True
        Me.NoteLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.NoteLabel.Location = New System.Drawing.Point(20, 54)
        Me.NoteLabel.Name = "Label19"
        Me.NoteLabel.Size = New System.Drawing.Size(458, 12)
        Me.NoteLabel.TabIndex = 48
        Me.NoteLabel.Text = "RIK製品に関する操作方法、技術的なこと、不明点や問題点などにお答えするご相談窓口です。"
        '
        'TagLabel
        '
        Me.TagLabel.AutoSize = True
        Me.TagLabel.Font = New System.Drawing.Font("MS UI Gothic", 18.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TagLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.TagLabel.Location = New System.Drawing.Point(14, 21)
        Me.TagLabel.Name = "Label23"
        Me.TagLabel.Size = New System.Drawing.Size(214, 25)
        Me.TagLabel.TabIndex = 43
        Me.TagLabel.Text = "操作のお問い合わせ"
        '
        'FooterPanel
        '
        Me.FooterPanel.BackColor = System.Drawing.Color.White
        Me.FooterPanel.Controls.Add(Me.InfoLabel29)
        Me.FooterPanel.Controls.Add(Me.InfoLabel30)
        Me.FooterPanel.Controls.Add(Me.InfoLabel31)
        Me.FooterPanel.Controls.Add(Me.InfoLabel32)
        Me.FooterPanel.Controls.Add(Me.InfoLabel33)
        Me.FooterPanel.Controls.Add(Me.InfoLabel34)
        Me.FooterPanel.Controls.Add(Me.InfoLabel35)
        Me.FooterPanel.Controls.Add(Me.InfoLabel36)
        Me.FooterPanel.Controls.Add(Me.InfoLabel37)
        Me.FooterPanel.Controls.Add(Me.InfoLabel38)
        Me.FooterPanel.Controls.Add(Me.InfoLabel39)
        Me.FooterPanel.Controls.Add(Me.InfoLabel40)
        Me.FooterPanel.Controls.Add(Me.InfoLabel41)
        Me.FooterPanel.Controls.Add(Me.InfoLabel42)
        Me.FooterPanel.Controls.Add(Me.InfoLabel43)
        Me.FooterPanel.Controls.Add(Me.InfoLabel44)
        Me.FooterPanel.Controls.Add(Me.PictureBox3)
        Me.FooterPanel.Controls.Add(Me.PictureBox4)
        Me.FooterPanel.Controls.Add(Me.PictureBox5)
        Me.FooterPanel.Controls.Add(Me.PictureBox6)
        Me.FooterPanel.Controls.Add(Me.PictureBox7)
        Me.FooterPanel.Controls.Add(Me.PictureBox8)
        Me.FooterPanel.Controls.Add(Me.PictureBox9)
        Me.FooterPanel.Controls.Add(Me.PictureBox10)
        Me.FooterPanel.Controls.Add(Me.PictureBox2)
        Me.FooterPanel.Controls.Add(Me.PictureBox1)
        Me.FooterPanel.Location = New System.Drawing.Point(786, 133)
        Me.FooterPanel.Name = "Panel_Link"
        Me.FooterPanel.Size = New System.Drawing.Size(303, 178)
        Me.FooterPanel.TabIndex = 42
        Me.FooterPanel.Visible = False
        '
        'InfoLabel29
        '
        Me.InfoLabel29.AutoSize = True
        Me.InfoLabel29.Location = New System.Drawing.Point(619, 350)
        Me.InfoLabel29.Name = "Label48"
        Me.InfoLabel29.Size = New System.Drawing.Size(101, 12)
        Me.InfoLabel29.TabIndex = 35
        Me.InfoLabel29.Text = "www.drawing-support.example"
        '
        'InfoLabel30
        '
        Me.InfoLabel30.AutoSize = True
        Me.InfoLabel30.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoLabel30.Location = New System.Drawing.Point(618, 331)
        Me.InfoLabel30.Name = "Label49"
        Me.InfoLabel30.Size = New System.Drawing.Size(175, 15)
        Me.InfoLabel30.TabIndex = 34
        Me.InfoLabel30.Text = "図面設計支援・スタッフ育成"
        '
        'InfoLabel31
        '
        Me.InfoLabel31.AutoSize = True
        Me.InfoLabel31.Location = New System.Drawing.Point(159, 350)
        Me.InfoLabel31.Name = "Label46"
        Me.InfoLabel31.Size = New System.Drawing.Size(86, 12)
        Me.InfoLabel31.TabIndex = 33
        Me.InfoLabel31.Text = "www.training-school.example"
        '
        'InfoLabel32
        '
        Me.InfoLabel32.AutoSize = True
        Me.InfoLabel32.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoLabel32.Location = New System.Drawing.Point(158, 331)
        Me.InfoLabel32.Name = "Label47"
        Me.InfoLabel32.Size = New System.Drawing.Size(174, 15)
        Me.InfoLabel32.TabIndex = 32
        Me.InfoLabel32.Text = "エクステリア&ガーデンの専門校"
        '
        'InfoLabel33
        '
        Me.InfoLabel33.AutoSize = True
        Me.InfoLabel33.Location = New System.Drawing.Point(618, 256)
        Me.InfoLabel33.Name = "Label44"
        Me.InfoLabel33.Size = New System.Drawing.Size(86, 12)
        Me.InfoLabel33.TabIndex = 31
        Me.InfoLabel33.Text = "www.product-search.example"
        '
        'InfoLabel34
        '
        Me.InfoLabel34.AutoSize = True
        Me.InfoLabel34.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoLabel34.Location = New System.Drawing.Point(617, 237)
        Me.InfoLabel34.Name = "Label45"
        Me.InfoLabel34.Size = New System.Drawing.Size(223, 15)
        Me.InfoLabel34.TabIndex = 30
        Me.InfoLabel34.Text = "エクステリア&ガーデンの製品検索サイト"
        '
        'InfoLabel35
        '
        Me.InfoLabel35.AutoSize = True
        Me.InfoLabel35.Location = New System.Drawing.Point(157, 256)
        Me.InfoLabel35.Name = "Label42"
        Me.InfoLabel35.Size = New System.Drawing.Size(86, 12)
        Me.InfoLabel35.TabIndex = 29
        Me.InfoLabel35.Text = "www.product-search.example"
        '
        'InfoLabel36
        '
        Me.InfoLabel36.AutoSize = True
        Me.InfoLabel36.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoLabel36.Location = New System.Drawing.Point(156, 237)
        Me.InfoLabel36.Name = "Label43"
        Me.InfoLabel36.Size = New System.Drawing.Size(257, 15)
        Me.InfoLabel36.TabIndex = 28
        Me.InfoLabel36.Text = "エクステリア&ガーデンデザイン無料配信サイト"
        '
        'InfoLabel37
        '
        Me.InfoLabel37.AutoSize = True
        Me.InfoLabel37.Location = New System.Drawing.Point(618, 155)
        Me.InfoLabel37.Name = "Label38"
        Me.InfoLabel37.Size = New System.Drawing.Size(108, 12)
        Me.InfoLabel37.TabIndex = 27
        Me.InfoLabel37.Text = "www.outdoor-portal.example"
        '
        'InfoLabel38
        '
        Me.InfoLabel38.AutoSize = True
        Me.InfoLabel38.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoLabel38.Location = New System.Drawing.Point(617, 136)
        Me.InfoLabel38.Name = "Label40"
        Me.InfoLabel38.Size = New System.Drawing.Size(209, 15)
        Me.InfoLabel38.TabIndex = 26
        Me.InfoLabel38.Text = "エクステリア&ガーデンのポータルサイト"
        '
        'InfoLabel39
        '
        Me.InfoLabel39.AutoSize = True
        Me.InfoLabel39.Location = New System.Drawing.Point(156, 155)
        Me.InfoLabel39.Name = "Label35"
        Me.InfoLabel39.Size = New System.Drawing.Size(88, 12)
        Me.InfoLabel39.TabIndex = 25
        Me.InfoLabel39.Text = "careers-board.example"
        '
        'InfoLabel40
        '
        Me.InfoLabel40.AutoSize = True
        Me.InfoLabel40.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoLabel40.Location = New System.Drawing.Point(155, 136)
        Me.InfoLabel40.Name = "Label36"
        Me.InfoLabel40.Size = New System.Drawing.Size(242, 15)
        Me.InfoLabel40.TabIndex = 24
        Me.InfoLabel40.Text = "エクステリア業界専門　求人・求職サイト"
        '
        'InfoLabel41
        '
        Me.InfoLabel41.AutoSize = True
        Me.InfoLabel41.Location = New System.Drawing.Point(618, 61)
        Me.InfoLabel41.Name = "Label32"
        Me.InfoLabel41.Size = New System.Drawing.Size(110, 12)
        Me.InfoLabel41.TabIndex = 23
        Me.InfoLabel41.Text = "www.client-manager.example"
        '
        'InfoLabel42
        '
        Me.InfoLabel42.AutoSize = True
        Me.InfoLabel42.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoLabel42.Location = New System.Drawing.Point(617, 42)
        Me.InfoLabel42.Name = "Label34"
        Me.InfoLabel42.Size = New System.Drawing.Size(275, 15)
        Me.InfoLabel42.TabIndex = 22
        Me.InfoLabel42.Text = "ASP型エクステリア・リフォーム業向け業務管理"
        '
        'InfoLabel43
        '
        Me.InfoLabel43.AutoSize = True
        Me.InfoLabel43.Location = New System.Drawing.Point(156, 61)
        Me.InfoLabel43.Name = "Label30"
        Me.InfoLabel43.Size = New System.Drawing.Size(77, 12)
        Me.InfoLabel43.TabIndex = 21
        Me.InfoLabel43.Text = "www.cad-vendor.example"
        '
        'InfoLabel44
        '
        Me.InfoLabel44.AutoSize = True
        Me.InfoLabel44.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoLabel44.Location = New System.Drawing.Point(155, 42)
        Me.InfoLabel44.Name = "Label28"
        Me.InfoLabel44.Size = New System.Drawing.Size(283, 15)
        Me.InfoLabel44.TabIndex = 20
        Me.InfoLabel44.Text = "エクステリア・造園・ランドスケープ設計専用CAD"
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox_RIKlink.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(27, 39)
        Me.PictureBox3.Name = "PictureBox_RIKlink"
        Me.PictureBox3.Size = New System.Drawing.Size(119, 37)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 19
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox_Pmanlik.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(481, 472)
        Me.PictureBox4.Name = "PictureBox_Pmanlik"
        Me.PictureBox4.Size = New System.Drawing.Size(300, 50)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 18
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Visible = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox_EGlink.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(28, 328)
        Me.PictureBox5.Name = "PictureBox_EGlink"
        Me.PictureBox5.Size = New System.Drawing.Size(119, 37)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 17
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox_Designlink.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(492, 328)
        Me.PictureBox6.Name = "PictureBox_Designlink"
        Me.PictureBox6.Size = New System.Drawing.Size(119, 37)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 16
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox_Kurapuralink.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(67, 472)
        Me.PictureBox7.Name = "PictureBox_Kurapuralink"
        Me.PictureBox7.Size = New System.Drawing.Size(300, 50)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox7.TabIndex = 15
        Me.PictureBox7.TabStop = False
        Me.PictureBox7.Visible = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox_IPlink.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(491, 232)
        Me.PictureBox8.Name = "PictureBox_IPlink"
        Me.PictureBox8.Size = New System.Drawing.Size(119, 37)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox8.TabIndex = 14
        Me.PictureBox8.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox_EPlink.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(28, 232)
        Me.PictureBox9.Name = "PictureBox_EPlink"
        Me.PictureBox9.Size = New System.Drawing.Size(119, 37)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox9.TabIndex = 13
        Me.PictureBox9.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox_GPlink.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(491, 135)
        Me.PictureBox10.Name = "PictureBox_GPlink"
        Me.PictureBox10.Size = New System.Drawing.Size(119, 37)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox10.TabIndex = 12
        Me.PictureBox10.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox_EJlink.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(28, 135)
        Me.PictureBox2.Name = "PictureBox_EJlink"
        Me.PictureBox2.Size = New System.Drawing.Size(119, 37)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 11
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox_Kokyakulink.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(491, 39)
        Me.PictureBox1.Name = "PictureBox_Kokyakulink"
        Me.PictureBox1.Size = New System.Drawing.Size(119, 37)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'GridPanel
        '
        Me.GridPanel.BackColor = System.Drawing.Color.White
        Me.GridPanel.Controls.Add(Me.CommandButton12)
        Me.GridPanel.Controls.Add(Me.CommandButton13)
        Me.GridPanel.Controls.Add(Me.DateLabel)
        Me.GridPanel.Controls.Add(Me.AuthorLabel)
        Me.GridPanel.Controls.Add(Me.PreviewPictureBox)
        Me.GridPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.GridPanel.Location = New System.Drawing.Point(216, 45)
        Me.GridPanel.Name = "Panel_MenuHeader"
        Me.GridPanel.Size = New System.Drawing.Size(916, 76)
        Me.GridPanel.TabIndex = 44
        '
        'CommandButton12
        '
        Me.CommandButton12.BackColor = System.Drawing.Color.White
        Me.CommandButton12.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.CommandButton12.FlatAppearance.BorderSize = 0
        Me.CommandButton12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CommandButton12.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CommandButton12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CommandButton12.Image = CType(resources.GetObject("Button_DlBrForward.Image"), System.Drawing.Image)
        Me.CommandButton12.Location = New System.Drawing.Point(872, 31)
        Me.CommandButton12.Name = "Button_DlBrForward"
        Me.CommandButton12.Size = New System.Drawing.Size(39, 42)
        Me.CommandButton12.TabIndex = 25
        Me.CommandButton12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CommandButton12.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CommandButton12.UseVisualStyleBackColor = False
        '
        'CommandButton13
        '
        Me.CommandButton13.BackColor = System.Drawing.Color.White
        Me.CommandButton13.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.CommandButton13.FlatAppearance.BorderSize = 0
        Me.CommandButton13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CommandButton13.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CommandButton13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CommandButton13.Image = CType(resources.GetObject("Button_DlBrBack.Image"), System.Drawing.Image)
        Me.CommandButton13.Location = New System.Drawing.Point(826, 31)
        Me.CommandButton13.Name = "Button_DlBrBack"
        Me.CommandButton13.Size = New System.Drawing.Size(44, 42)
        Me.CommandButton13.TabIndex = 24
        Me.CommandButton13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CommandButton13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CommandButton13.UseVisualStyleBackColor = False
        '
        'DateLabel
        '
        Me.DateLabel.AutoSize = True
        Me.DateLabel.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DateLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(79, Byte), Integer))
        Me.DateLabel.Location = New System.Drawing.Point(68, 45)
        Me.DateLabel.Name = "Label_discri"
        Me.DateLabel.Size = New System.Drawing.Size(575, 15)
        Me.DateLabel.TabIndex = 22
        Me.DateLabel.Text = "***********************************************************************"
        '
        'AuthorLabel
        '
        Me.AuthorLabel.AutoSize = True
        Me.AuthorLabel.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AuthorLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(79, Byte), Integer))
        Me.AuthorLabel.Location = New System.Drawing.Point(63, 13)
        Me.AuthorLabel.Name = "Label_Title"
        Me.AuthorLabel.Size = New System.Drawing.Size(78, 27)
        Me.AuthorLabel.TabIndex = 21
        Me.AuthorLabel.Text = "ホーム"
        '
        'PreviewPictureBox
        '
        Me.PreviewPictureBox.BackColor = System.Drawing.Color.White
        Me.PreviewPictureBox.Image = CType(resources.GetObject("PictureBox_Titleimg.Image"), System.Drawing.Image)
        Me.PreviewPictureBox.Location = New System.Drawing.Point(6, 9)
        Me.PreviewPictureBox.Name = "PictureBox_Titleimg"
        Me.PreviewPictureBox.Size = New System.Drawing.Size(56, 48)
        Me.PreviewPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PreviewPictureBox.TabIndex = 20
        Me.PreviewPictureBox.TabStop = False
        '
        'DetailPanel
        '
        Me.DetailPanel.BackColor = System.Drawing.Color.White
        Me.DetailPanel.Controls.Add(Me.ListView1)
        Me.DetailPanel.Controls.Add(Me.InfoLabel5)
        Me.DetailPanel.Controls.Add(Me.ListView2)
        Me.DetailPanel.Controls.Add(Me.InfoLabel6)
        Me.DetailPanel.Controls.Add(Me.InfoLabel4)
        Me.DetailPanel.Controls.Add(Me.InfoLabel3)
        Me.DetailPanel.Controls.Add(Me.MenuPanel)
        Me.DetailPanel.Controls.Add(Me.SettingsPanel)
        Me.DetailPanel.Controls.Add(Me.NavigationPanel)
        Me.DetailPanel.Controls.Add(Me.ContentPanel)
        Me.DetailPanel.Controls.Add(Me.ButtonBarPanel)
        Me.DetailPanel.Controls.Add(Me.FileListView)
        Me.DetailPanel.Location = New System.Drawing.Point(216, 121)
        Me.DetailPanel.Name = "Panel_Home"
        Me.DetailPanel.Size = New System.Drawing.Size(421, 164)
        Me.DetailPanel.TabIndex = 45
        '
        'ListView1
        '
        Me.ListView1.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.ListView1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListView1.BackColor = System.Drawing.Color.White
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.ListView1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListView1.LargeImageList = Me.IconImageList
        Me.ListView1.Location = New System.Drawing.Point(14, 70)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView_Event"
        Me.ListView1.Size = New System.Drawing.Size(879, 84)
        Me.ListView1.SmallImageList = Me.IconImageList
        Me.ListView1.TabIndex = 53
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 644
        '
        'InfoLabel5
        '
        Me.InfoLabel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.InfoLabel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.InfoLabel5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoLabel5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(63, Byte), Integer))
        Me.InfoLabel5.Location = New System.Drawing.Point(14, 45)
        Me.InfoLabel5.Name = "Label_e"
        Me.InfoLabel5.Size = New System.Drawing.Size(879, 25)
        Me.InfoLabel5.TabIndex = 52
        Me.InfoLabel5.Text = "　イベント情報"
        Me.InfoLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListView2
        '
        Me.ListView2.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.ListView2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListView2.BackColor = System.Drawing.Color.White
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3})
        Me.ListView2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListView2.FullRowSelect = True
        Me.ListView2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListView2.LargeImageList = Me.IconImageList
        Me.ListView2.Location = New System.Drawing.Point(14, -129)
        Me.ListView2.MultiSelect = False
        Me.ListView2.Name = "ListView_Support"
        Me.ListView2.Size = New System.Drawing.Size(879, 153)
        Me.ListView2.SmallImageList = Me.IconImageList
        Me.ListView2.TabIndex = 51
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 481
        '
        'InfoLabel6
        '
        Me.InfoLabel6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.InfoLabel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.InfoLabel6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoLabel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(63, Byte), Integer))
        Me.InfoLabel6.Location = New System.Drawing.Point(14, -154)
        Me.InfoLabel6.Name = "Label_s"
        Me.InfoLabel6.Size = New System.Drawing.Size(879, 25)
        Me.InfoLabel6.TabIndex = 50
        Me.InfoLabel6.Text = "　サポート情報"
        Me.InfoLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'InfoLabel4
        '
        Me.InfoLabel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.InfoLabel4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(63, Byte), Integer))
        Me.InfoLabel4.Location = New System.Drawing.Point(701, 13)
        Me.InfoLabel4.Name = "Label_i"
        Me.InfoLabel4.Size = New System.Drawing.Size(192, 23)
        Me.InfoLabel4.TabIndex = 45
        Me.InfoLabel4.Text = "　保守情報"
        Me.InfoLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'InfoLabel3
        '
        Me.InfoLabel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(79, Byte), Integer))
        Me.InfoLabel3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoLabel3.ForeColor = System.Drawing.Color.White
        Me.InfoLabel3.Location = New System.Drawing.Point(14, 13)
        Me.InfoLabel3.Name = "Label_n"
        Me.InfoLabel3.Size = New System.Drawing.Size(684, 30)
        Me.InfoLabel3.TabIndex = 44
        Me.InfoLabel3.Text = "　お知らせ"
        Me.InfoLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MenuPanel
        '
        Me.MenuPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.MenuPanel.Controls.Add(Me.HintLabel)
        Me.MenuPanel.Controls.Add(Me.HelpIconPictureBox)
        Me.MenuPanel.Location = New System.Drawing.Point(699, 623)
        Me.MenuPanel.Name = "Panel_menu03"
        Me.MenuPanel.Size = New System.Drawing.Size(187, 175)
        Me.MenuPanel.TabIndex = 42
        Me.MenuPanel.Visible = False
        '
        'HintLabel
        '
        Me.HintLabel.AutoSize = True
        Me.HintLabel.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HintLabel.ForeColor = System.Drawing.Color.White
        Me.HintLabel.Location = New System.Drawing.Point(35, 128)
        Me.HintLabel.Name = "Label_Inquiry"
        Me.HintLabel.Size = New System.Drawing.Size(117, 19)
        Me.HintLabel.TabIndex = 1
        Me.HintLabel.Text = "お問い合わせ"
        '
        'HelpIconPictureBox
        '
        Me.HelpIconPictureBox.Image = CType(resources.GetObject("PictureBox_Inquiry.Image"), System.Drawing.Image)
        Me.HelpIconPictureBox.Location = New System.Drawing.Point(40, 12)
        Me.HelpIconPictureBox.Name = "PictureBox_Inquiry"
        Me.HelpIconPictureBox.Size = New System.Drawing.Size(106, 104)
        Me.HelpIconPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.HelpIconPictureBox.TabIndex = 0
        Me.HelpIconPictureBox.TabStop = False
        '
        'SettingsPanel
        '
        Me.SettingsPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.SettingsPanel.Controls.Add(Me.SubtitleLabel)
        Me.SettingsPanel.Controls.Add(Me.ThumbnailPictureBox)
        Me.SettingsPanel.Location = New System.Drawing.Point(468, 623)
        Me.SettingsPanel.Name = "Panel_menu04"
        Me.SettingsPanel.Size = New System.Drawing.Size(187, 175)
        Me.SettingsPanel.TabIndex = 43
        Me.SettingsPanel.Visible = False
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.AutoSize = True
        Me.SubtitleLabel.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SubtitleLabel.ForeColor = System.Drawing.Color.White
        Me.SubtitleLabel.Location = New System.Drawing.Point(46, 128)
        Me.SubtitleLabel.Name = "Label_Shop"
        Me.SubtitleLabel.Size = New System.Drawing.Size(95, 19)
        Me.SubtitleLabel.TabIndex = 1
        Me.SubtitleLabel.Text = "ショッピング"
        '
        'ThumbnailPictureBox
        '
        Me.ThumbnailPictureBox.Image = CType(resources.GetObject("PictureBox_Shop.Image"), System.Drawing.Image)
        Me.ThumbnailPictureBox.Location = New System.Drawing.Point(40, 12)
        Me.ThumbnailPictureBox.Name = "PictureBox_Shop"
        Me.ThumbnailPictureBox.Size = New System.Drawing.Size(106, 104)
        Me.ThumbnailPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.ThumbnailPictureBox.TabIndex = 0
        Me.ThumbnailPictureBox.TabStop = False
        '
        'NavigationPanel
        '
        Me.NavigationPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.NavigationPanel.Controls.Add(Me.CaptionLabel)
        Me.NavigationPanel.Controls.Add(Me.StatusIconPictureBox)
        Me.NavigationPanel.Location = New System.Drawing.Point(237, 623)
        Me.NavigationPanel.Name = "Panel_menu02"
        Me.NavigationPanel.Size = New System.Drawing.Size(187, 175)
        Me.NavigationPanel.TabIndex = 41
        Me.NavigationPanel.Visible = False
        '
        'CaptionLabel
        '
        Me.CaptionLabel.AutoSize = True
        Me.CaptionLabel.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CaptionLabel.ForeColor = System.Drawing.Color.White
        Me.CaptionLabel.Location = New System.Drawing.Point(43, 128)
        Me.CaptionLabel.Name = "Label_Download"
        Me.CaptionLabel.Size = New System.Drawing.Size(101, 19)
        Me.CaptionLabel.TabIndex = 1
        Me.CaptionLabel.Text = "ダウンロード"
        '
        'StatusIconPictureBox
        '
        Me.StatusIconPictureBox.Image = CType(resources.GetObject("PictureBox_Download.Image"), System.Drawing.Image)
        Me.StatusIconPictureBox.Location = New System.Drawing.Point(40, 12)
        Me.StatusIconPictureBox.Name = "PictureBox_Download"
        Me.StatusIconPictureBox.Size = New System.Drawing.Size(106, 104)
        Me.StatusIconPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.StatusIconPictureBox.TabIndex = 0
        Me.StatusIconPictureBox.TabStop = False
        '
        'ContentPanel
        '
        Me.ContentPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.ContentPanel.Controls.Add(Me.FootnoteLabel)
        Me.ContentPanel.Controls.Add(Me.WarningIconPictureBox)
        Me.ContentPanel.Location = New System.Drawing.Point(15, 604)
        Me.ContentPanel.Name = "Panel_menu01"
        Me.ContentPanel.Size = New System.Drawing.Size(126, 107)
        Me.ContentPanel.TabIndex = 40
        Me.ContentPanel.Visible = False
        '
        'FootnoteLabel
        '
        Me.FootnoteLabel.AutoSize = True
        Me.FootnoteLabel.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FootnoteLabel.ForeColor = System.Drawing.Color.White
        Me.FootnoteLabel.Location = New System.Drawing.Point(24, 83)
        Me.FootnoteLabel.Name = "Label_Autoup"
        Me.FootnoteLabel.Size = New System.Drawing.Size(89, 19)
        Me.FootnoteLabel.TabIndex = 1
        Me.FootnoteLabel.Text = "自動更新"
        '
        'WarningIconPictureBox
        '
        Me.WarningIconPictureBox.Image = CType(resources.GetObject("PictureBox_Autoup.Image"), System.Drawing.Image)
        Me.WarningIconPictureBox.Location = New System.Drawing.Point(33, 11)
        Me.WarningIconPictureBox.Name = "PictureBox_Autoup"
        Me.WarningIconPictureBox.Size = New System.Drawing.Size(57, 61)
        Me.WarningIconPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WarningIconPictureBox.TabIndex = 0
        Me.WarningIconPictureBox.TabStop = False
        '
        'ButtonBarPanel
        '
        Me.ButtonBarPanel.BackColor = System.Drawing.Color.White
        Me.ButtonBarPanel.Controls.Add(Me.InfoLabel7)
        Me.ButtonBarPanel.Controls.Add(Me.ApplyButton)
        Me.ButtonBarPanel.Controls.Add(Me.ValueLabel)
        Me.ButtonBarPanel.Controls.Add(Me.DescriptionLabel)
        Me.ButtonBarPanel.Controls.Add(Me.UnitLabel)
        Me.ButtonBarPanel.Controls.Add(Me.ErrorLabel)
        Me.ButtonBarPanel.Location = New System.Drawing.Point(702, 39)
        Me.ButtonBarPanel.Name = "Panel_Userinfo"
        Me.ButtonBarPanel.Size = New System.Drawing.Size(207, 196)
        Me.ButtonBarPanel.TabIndex = 39
        '
        'InfoLabel7
        '
        Me.InfoLabel7.AutoSize = True
        Me.InfoLabel7.ForeColor = System.Drawing.Color.Red
        Me.InfoLabel7.Location = New System.Drawing.Point(3, 145)
        Me.InfoLabel7.Name = "Label_smsg"
        Me.InfoLabel7.Size = New System.Drawing.Size(153, 12)
        Me.InfoLabel7.TabIndex = 22
        Me.InfoLabel7.Text = "保守IDとPWを設定して下さい。"
        '
        'ApplyButton
        '
        Me.ApplyButton.BackColor = System.Drawing.SystemColors.Control
        Me.ApplyButton.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.ApplyButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(63, Byte), Integer))
        Me.ApplyButton.Location = New System.Drawing.Point(10, 100)
        Me.ApplyButton.Name = "Button_IdPw"
        Me.ApplyButton.Size = New System.Drawing.Size(174, 26)
        Me.ApplyButton.TabIndex = 21
        Me.ApplyButton.Text = "保守ID・PWの設定"
        Me.ApplyButton.UseVisualStyleBackColor = False
        '
        'ValueLabel
        '
        Me.ValueLabel.AutoSize = True
        Me.ValueLabel.Location = New System.Drawing.Point(27, 61)
        Me.ValueLabel.Name = "Label_supportId"
        Me.ValueLabel.Size = New System.Drawing.Size(40, 12)
        Me.ValueLabel.TabIndex = 20
        Me.ValueLabel.Text = "保守ID"
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.AutoSize = True
        Me.DescriptionLabel.Location = New System.Drawing.Point(8, 6)
        Me.DescriptionLabel.Name = "Label5"
        Me.DescriptionLabel.Size = New System.Drawing.Size(50, 12)
        Me.DescriptionLabel.TabIndex = 19
        Me.DescriptionLabel.Text = "ご契約者"
        '
        'UnitLabel
        '
        Me.UnitLabel.AutoSize = True
        Me.UnitLabel.Location = New System.Drawing.Point(8, 44)
        Me.UnitLabel.Name = "Label4"
        Me.UnitLabel.Size = New System.Drawing.Size(40, 12)
        Me.UnitLabel.TabIndex = 19
        Me.UnitLabel.Text = "保守ID"
        '
        'ErrorLabel
        '
        Me.ErrorLabel.AutoSize = True
        Me.ErrorLabel.Location = New System.Drawing.Point(26, 24)
        Me.ErrorLabel.Name = "Label_companyName"
        Me.ErrorLabel.Size = New System.Drawing.Size(41, 12)
        Me.ErrorLabel.TabIndex = 18
        Me.ErrorLabel.Text = "会社名"
        '
        'FileListView
        '
        Me.FileListView.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.FileListView.BackColor = System.Drawing.Color.White
        Me.FileListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.NameColumnHeader, Me.SizeColumnHeader})
        Me.FileListView.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FileListView.FullRowSelect = True
        Me.FileListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.FileListView.LargeImageList = Me.IconImageList
        Me.FileListView.Location = New System.Drawing.Point(14, 43)
        Me.FileListView.MinimumSize = New System.Drawing.Size(684, 241)
        Me.FileListView.MultiSelect = False
        Me.FileListView.Name = "ListView_News"
        Me.FileListView.Size = New System.Drawing.Size(684, 241)
        Me.FileListView.SmallImageList = Me.IconImageList
        Me.FileListView.TabIndex = 38
        Me.FileListView.UseCompatibleStateImageBehavior = False
        Me.FileListView.View = System.Windows.Forms.View.Details
        '
        'NameColumnHeader
        '
        Me.NameColumnHeader.Width = 120
        '
        'SizeColumnHeader
        '
        Me.SizeColumnHeader.Width = 481
        '
        'InfoPanel
        '
        Me.InfoPanel.BackColor = System.Drawing.Color.White
        Me.InfoPanel.Controls.Add(Me.CommandButton3)
        Me.InfoPanel.Controls.Add(Me.InfoLabel12)
        Me.InfoPanel.Controls.Add(Me.LinkLabel1)
        Me.InfoPanel.Controls.Add(Me.InfoLabel13)
        Me.InfoPanel.Controls.Add(Me.ConfirmButton)
        Me.InfoPanel.Controls.Add(Me.CountLabel)
        Me.InfoPanel.Controls.Add(Me.InfoLabel9)
        Me.InfoPanel.Controls.Add(Me.InfoLabel10)
        Me.InfoPanel.Controls.Add(Me.InfoLabel11)
        Me.InfoPanel.Controls.Add(Me.AvatarPictureBox)
        Me.InfoPanel.Controls.Add(Me.LockIconPictureBox)
        Me.InfoPanel.Controls.Add(Me.VersionLabel)
        Me.InfoPanel.Controls.Add(Me.LocationLabel)
        Me.InfoPanel.Font = New System.Drawing.Font("MS UI Gothic", 19.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoPanel.Location = New System.Drawing.Point(827, 566)
        Me.InfoPanel.Name = "Panel_KeyUpdate"
        Me.InfoPanel.Size = New System.Drawing.Size(679, 394)
        Me.InfoPanel.TabIndex = 46
        '
        'CommandButton3
        '
        Me.CommandButton3.BackColor = System.Drawing.Color.White
        Me.CommandButton3.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.CommandButton3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CommandButton3.Location = New System.Drawing.Point(567, 182)
        Me.CommandButton3.Name = "Button_belretoNews"
        Me.CommandButton3.Size = New System.Drawing.Size(232, 25)
        Me.CommandButton3.TabIndex = 36
        Me.CommandButton3.Text = "RIKCAD最新バージョンのご紹介"
        Me.CommandButton3.UseVisualStyleBackColor = False
        '
        'InfoLabel12
        '
        Me.InfoLabel12.AutoSize = True
        Me.InfoLabel12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoLabel12.Location = New System.Drawing.Point(325, 102)
        Me.InfoLabel12.Name = "Label25"
        Me.InfoLabel12.Size = New System.Drawing.Size(136, 13)
        Me.InfoLabel12.TabIndex = 34
        Me.InfoLabel12.Text = "をご利用してみて下さい。"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(291, 102)
        Me.LinkLabel1.Name = "LinkLabel_WebKeyUpdate"
        Me.LinkLabel1.Size = New System.Drawing.Size(35, 13)
        Me.LinkLabel1.TabIndex = 33
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "こちら"
        '
        'InfoLabel13
        '
        Me.InfoLabel13.AutoSize = True
        Me.InfoLabel13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoLabel13.Location = New System.Drawing.Point(36, 102)
        Me.InfoLabel13.Name = "Label24"
        Me.InfoLabel13.Size = New System.Drawing.Size(258, 13)
        Me.InfoLabel13.TabIndex = 32
        Me.InfoLabel13.Text = "上記ツールでうまくアップグレードできない場合は、"
        '
        'ConfirmButton
        '
        Me.ConfirmButton.BackColor = System.Drawing.Color.White
        Me.ConfirmButton.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.ConfirmButton.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ConfirmButton.Location = New System.Drawing.Point(646, 73)
        Me.ConfirmButton.Name = "Button_LicenseActivation"
        Me.ConfirmButton.Size = New System.Drawing.Size(153, 25)
        Me.ConfirmButton.TabIndex = 31
        Me.ConfirmButton.Text = "更新"
        Me.ConfirmButton.UseVisualStyleBackColor = False
        '
        'CountLabel
        '
        Me.CountLabel.AutoSize = True
        Me.CountLabel.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CountLabel.Location = New System.Drawing.Point(341, 533)
        Me.CountLabel.Name = "Label17"
        Me.CountLabel.Size = New System.Drawing.Size(392, 15)
        Me.CountLabel.TabIndex = 30
        Me.CountLabel.Text = "WIBU-Boxプロテクトキーをお持ちの方はこちらをクリックして下さい。"
        Me.CountLabel.Visible = False
        '
        'InfoLabel9
        '
        Me.InfoLabel9.AutoSize = True
        Me.InfoLabel9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoLabel9.Location = New System.Drawing.Point(341, 478)
        Me.InfoLabel9.Name = "Label9"
        Me.InfoLabel9.Size = New System.Drawing.Size(394, 15)
        Me.InfoLabel9.TabIndex = 29
        Me.InfoLabel9.Text = "CodeMeterプロテクトキーをお持ちの方はこちらをクリックして下さい。"
        Me.InfoLabel9.Visible = False
        '
        'InfoLabel10
        '
        Me.InfoLabel10.AutoSize = True
        Me.InfoLabel10.Font = New System.Drawing.Font("MS UI Gothic", 18.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoLabel10.Location = New System.Drawing.Point(336, 507)
        Me.InfoLabel10.Name = "Label7"
        Me.InfoLabel10.Size = New System.Drawing.Size(254, 25)
        Me.InfoLabel10.TabIndex = 28
        Me.InfoLabel10.Text = "WIBU-Boxプロテクトキー"
        Me.InfoLabel10.Visible = False
        '
        'InfoLabel11
        '
        Me.InfoLabel11.AutoSize = True
        Me.InfoLabel11.Font = New System.Drawing.Font("MS UI Gothic", 18.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoLabel11.Location = New System.Drawing.Point(336, 450)
        Me.InfoLabel11.Name = "Label6"
        Me.InfoLabel11.Size = New System.Drawing.Size(261, 25)
        Me.InfoLabel11.TabIndex = 27
        Me.InfoLabel11.Text = "CodeMeterプロテクトキー"
        Me.InfoLabel11.Visible = False
        '
        'AvatarPictureBox
        '
        Me.AvatarPictureBox.BackColor = System.Drawing.Color.White
        Me.AvatarPictureBox.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.AvatarPictureBox.Location = New System.Drawing.Point(182, 31)
        Me.AvatarPictureBox.Name = "PictureBox2"
        Me.AvatarPictureBox.Size = New System.Drawing.Size(136, 39)
        Me.AvatarPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.AvatarPictureBox.TabIndex = 26
        Me.AvatarPictureBox.TabStop = False
        '
        'LockIconPictureBox
        '
        Me.LockIconPictureBox.BackColor = System.Drawing.Color.White
        Me.LockIconPictureBox.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.LockIconPictureBox.Location = New System.Drawing.Point(33, 30)
        Me.LockIconPictureBox.Name = "PictureBox1"
        Me.LockIconPictureBox.Size = New System.Drawing.Size(136, 40)
        Me.LockIconPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LockIconPictureBox.TabIndex = 25
        Me.LockIconPictureBox.TabStop = False
        '
        'VersionLabel
        '
        Me.VersionLabel.AutoSize = True
        Me.VersionLabel.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.VersionLabel.Location = New System.Drawing.Point(34, 76)
        Me.VersionLabel.Name = "Label2"
        Me.VersionLabel.Size = New System.Drawing.Size(539, 15)
        Me.VersionLabel.TabIndex = 24
        Me.VersionLabel.Text = "コンピュータにプロテクトキーを挿入し 、インターネットに接続されていることを確認してください。"
        '
        'LocationLabel
        '
        Me.LocationLabel.AutoSize = True
        Me.LocationLabel.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LocationLabel.Location = New System.Drawing.Point(37, 442)
        Me.LocationLabel.Name = "Label1"
        Me.LocationLabel.Size = New System.Drawing.Size(250, 15)
        Me.LocationLabel.TabIndex = 23
        Me.LocationLabel.Text = "ご使用のプロテクトキーを選択して下さい。"
        Me.LocationLabel.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.Panel7)
        Me.Panel1.Controls.Add(Me.Panel8)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Location = New System.Drawing.Point(238, 291)
        Me.Panel1.Name = "Panel_School"
        Me.Panel1.Size = New System.Drawing.Size(284, 148)
        Me.Panel1.TabIndex = 48
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.CommandButton7)
        Me.Panel4.Controls.Add(Me.InfoLabel18)
        Me.Panel4.Controls.Add(Me.InfoLabel19)
        Me.Panel4.Location = New System.Drawing.Point(18, 316)
        Me.Panel4.Name = "Panel12"
        Me.Panel4.Size = New System.Drawing.Size(427, 78)
        Me.Panel4.TabIndex = 52
        '
        'CommandButton7
        '
        Me.CommandButton7.Location = New System.Drawing.Point(241, 41)
        Me.CommandButton7.Name = "Button_PremiumSeminar"
        Me.CommandButton7.Size = New System.Drawing.Size(173, 23)
        Me.CommandButton7.TabIndex = 49
        Me.CommandButton7.Text = "講習情報を見る"
        Me.CommandButton7.UseVisualStyleBackColor = True
        '
        'InfoLabel18
        '
        Me.InfoLabel18.AutoSize = True
        Me.InfoLabel18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.InfoLabel18.Location = New System.Drawing.Point(17, 46)
        Me.InfoLabel18.Name = "Label37"
        Me.InfoLabel18.Size = New System.Drawing.Size(210, 12)
        Me.InfoLabel18.TabIndex = 48
        Me.InfoLabel18.Text = "東京本社で開催されている講習情報です。"
        '
        'InfoLabel19
        '
        Me.InfoLabel19.AutoSize = True
        Me.InfoLabel19.Font = New System.Drawing.Font("MS UI Gothic", 18.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoLabel19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.InfoLabel19.Location = New System.Drawing.Point(11, 13)
        Me.InfoLabel19.Name = "Label_PremiumSeminar"
        Me.InfoLabel19.Size = New System.Drawing.Size(179, 25)
        Me.InfoLabel19.TabIndex = 43
        Me.InfoLabel19.Text = "プレミアムセミナー"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.CommandButton8)
        Me.Panel5.Controls.Add(Me.InfoLabel20)
        Me.Panel5.Controls.Add(Me.InfoLabel21)
        Me.Panel5.Location = New System.Drawing.Point(466, 219)
        Me.Panel5.Name = "Panel13"
        Me.Panel5.Size = New System.Drawing.Size(427, 78)
        Me.Panel5.TabIndex = 51
        '
        'CommandButton8
        '
        Me.CommandButton8.Location = New System.Drawing.Point(241, 41)
        Me.CommandButton8.Name = "Button_SclFukuoka"
        Me.CommandButton8.Size = New System.Drawing.Size(173, 23)
        Me.CommandButton8.TabIndex = 49
        Me.CommandButton8.Text = "講習情報を見る"
        Me.CommandButton8.UseVisualStyleBackColor = True
        '
        'InfoLabel20
        '
        Me.InfoLabel20.AutoSize = True
        Me.InfoLabel20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.InfoLabel20.Location = New System.Drawing.Point(14, 46)
        Me.InfoLabel20.Name = "Label39"
        Me.InfoLabel20.Size = New System.Drawing.Size(210, 12)
        Me.InfoLabel20.TabIndex = 48
        Me.InfoLabel20.Text = "福岡支店で開催されている講習情報です。"
        '
        'InfoLabel21
        '
        Me.InfoLabel21.AutoSize = True
        Me.InfoLabel21.Font = New System.Drawing.Font("MS UI Gothic", 18.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoLabel21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.InfoLabel21.Location = New System.Drawing.Point(11, 13)
        Me.InfoLabel21.Name = "Label_SclFukuoka"
        Me.InfoLabel21.Size = New System.Drawing.Size(112, 25)
        Me.InfoLabel21.TabIndex = 43
        Me.InfoLabel21.Text = "福岡支店"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.CommandButton9)
        Me.Panel6.Controls.Add(Me.InfoLabel22)
        Me.Panel6.Controls.Add(Me.InfoLabel23)
        Me.Panel6.Location = New System.Drawing.Point(18, 219)
        Me.Panel6.Name = "Panel14"
        Me.Panel6.Size = New System.Drawing.Size(427, 78)
        Me.Panel6.TabIndex = 50
        '
        'CommandButton9
        '
        Me.CommandButton9.Location = New System.Drawing.Point(241, 41)
        Me.CommandButton9.Name = "Button_SclHiroshima"
        Me.CommandButton9.Size = New System.Drawing.Size(173, 23)
        Me.CommandButton9.TabIndex = 49
        Me.CommandButton9.Text = "講習情報を見る"
        Me.CommandButton9.UseVisualStyleBackColor = True
        '
        'InfoLabel22
        '
        Me.InfoLabel22.AutoSize = True
        Me.InfoLabel22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.InfoLabel22.Location = New System.Drawing.Point(17, 46)
        Me.InfoLabel22.Name = "Label41"
        Me.InfoLabel22.Size = New System.Drawing.Size(210, 12)
        Me.InfoLabel22.TabIndex = 48
        Me.InfoLabel22.Text = "広島支店で開催されている講習情報です。"
        '
        'InfoLabel23
        '
        Me.InfoLabel23.AutoSize = True
        Me.InfoLabel23.Font = New System.Drawing.Font("MS UI Gothic", 18.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoLabel23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.InfoLabel23.Location = New System.Drawing.Point(11, 13)
        Me.InfoLabel23.Name = "Label_SclHiroshima"
        Me.InfoLabel23.Size = New System.Drawing.Size(112, 25)
        Me.InfoLabel23.TabIndex = 43
        Me.InfoLabel23.Text = "広島支店"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.CommandButton10)
        Me.Panel7.Controls.Add(Me.InfoLabel24)
        Me.Panel7.Controls.Add(Me.InfoLabel25)
        Me.Panel7.Location = New System.Drawing.Point(465, 123)
        Me.Panel7.Name = "Panel9"
        Me.Panel7.Size = New System.Drawing.Size(427, 78)
        Me.Panel7.TabIndex = 49
        '
        'CommandButton10
        '
        Me.CommandButton10.Location = New System.Drawing.Point(241, 41)
        Me.CommandButton10.Name = "Button_SclKobe"
        Me.CommandButton10.Size = New System.Drawing.Size(173, 23)
        Me.CommandButton10.TabIndex = 49
        Me.CommandButton10.Text = "講習情報を見る"
        Me.CommandButton10.UseVisualStyleBackColor = True
        '
        'InfoLabel24
        '
        Me.InfoLabel24.AutoSize = True
        Me.InfoLabel24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.InfoLabel24.Location = New System.Drawing.Point(14, 46)
        Me.InfoLabel24.Name = "Label31"
        Me.InfoLabel24.Size = New System.Drawing.Size(210, 12)
        Me.InfoLabel24.TabIndex = 48
        Me.InfoLabel24.Text = "神戸支店で開催されている講習情報です。"
        '
        'InfoLabel25
        '
        Me.InfoLabel25.AutoSize = True
        Me.InfoLabel25.Font = New System.Drawing.Font("MS UI Gothic", 18.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoLabel25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.InfoLabel25.Location = New System.Drawing.Point(11, 13)
        Me.InfoLabel25.Name = "Label_SclKobe"
        Me.InfoLabel25.Size = New System.Drawing.Size(112, 25)
        Me.InfoLabel25.TabIndex = 43
        Me.InfoLabel25.Text = "神戸支店"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.CommandButton11)
        Me.Panel8.Controls.Add(Me.InfoLabel26)
        Me.Panel8.Controls.Add(Me.InfoLabel27)
        Me.Panel8.Location = New System.Drawing.Point(18, 123)
        Me.Panel8.Name = "Panel10"
        Me.Panel8.Size = New System.Drawing.Size(427, 78)
        Me.Panel8.TabIndex = 48
        '
        'CommandButton11
        '
        Me.CommandButton11.Location = New System.Drawing.Point(241, 41)
        Me.CommandButton11.Name = "Button_SclNagoya"
        Me.CommandButton11.Size = New System.Drawing.Size(173, 23)
        Me.CommandButton11.TabIndex = 49
        Me.CommandButton11.Text = "講習情報を見る"
        Me.CommandButton11.UseVisualStyleBackColor = True
        '
        'InfoLabel26
        '
        Me.InfoLabel26.AutoSize = True
        Me.InfoLabel26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.InfoLabel26.Location = New System.Drawing.Point(17, 46)
        Me.InfoLabel26.Name = "Label33"
        Me.InfoLabel26.Size = New System.Drawing.Size(222, 12)
        Me.InfoLabel26.TabIndex = 48
        Me.InfoLabel26.Text = "名古屋支店で開催されている講習情報です。"
        '
        'InfoLabel27
        '
        Me.InfoLabel27.AutoSize = True
        Me.InfoLabel27.Font = New System.Drawing.Font("MS UI Gothic", 18.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoLabel27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.InfoLabel27.Location = New System.Drawing.Point(11, 13)
        Me.InfoLabel27.Name = "Label_SclNagoya"
        Me.InfoLabel27.Size = New System.Drawing.Size(137, 25)
        Me.InfoLabel27.TabIndex = 43
        Me.InfoLabel27.Text = "名古屋支店"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.CommandButton5)
        Me.Panel2.Controls.Add(Me.InfoLabel14)
        Me.Panel2.Controls.Add(Me.InfoLabel15)
        Me.Panel2.Location = New System.Drawing.Point(466, 26)
        Me.Panel2.Name = "Panel8"
        Me.Panel2.Size = New System.Drawing.Size(427, 78)
        Me.Panel2.TabIndex = 47
        '
        'CommandButton5
        '
        Me.CommandButton5.Location = New System.Drawing.Point(241, 41)
        Me.CommandButton5.Name = "Button_SclSendai"
        Me.CommandButton5.Size = New System.Drawing.Size(173, 23)
        Me.CommandButton5.TabIndex = 49
        Me.CommandButton5.Text = "講習情報を見る"
        Me.CommandButton5.UseVisualStyleBackColor = True
        '
        'InfoLabel14
        '
        Me.InfoLabel14.AutoSize = True
        Me.InfoLabel14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.InfoLabel14.Location = New System.Drawing.Point(14, 46)
        Me.InfoLabel14.Name = "Label29"
        Me.InfoLabel14.Size = New System.Drawing.Size(210, 12)
        Me.InfoLabel14.TabIndex = 48
        Me.InfoLabel14.Text = "仙台支店で開催されている講習情報です。"
        '
        'InfoLabel15
        '
        Me.InfoLabel15.AutoSize = True
        Me.InfoLabel15.Font = New System.Drawing.Font("MS UI Gothic", 18.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoLabel15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.InfoLabel15.Location = New System.Drawing.Point(11, 13)
        Me.InfoLabel15.Name = "Label_SclSendai"
        Me.InfoLabel15.Size = New System.Drawing.Size(112, 25)
        Me.InfoLabel15.TabIndex = 43
        Me.InfoLabel15.Text = "仙台支店"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.CommandButton6)
        Me.Panel3.Controls.Add(Me.InfoLabel16)
        Me.Panel3.Controls.Add(Me.InfoLabel17)
        Me.Panel3.Location = New System.Drawing.Point(18, 26)
        Me.Panel3.Name = "Panel7"
        Me.Panel3.Size = New System.Drawing.Size(427, 78)
        Me.Panel3.TabIndex = 46
        '
        'CommandButton6
        '
        Me.CommandButton6.Location = New System.Drawing.Point(241, 41)
        Me.CommandButton6.Name = "Button_SclTokyo"
        Me.CommandButton6.Size = New System.Drawing.Size(173, 23)
        Me.CommandButton6.TabIndex = 49
        Me.CommandButton6.Text = "講習情報を見る"
        Me.CommandButton6.UseVisualStyleBackColor = True
        '
        'InfoLabel16
        '
        Me.InfoLabel16.AutoSize = True
        Me.InfoLabel16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.InfoLabel16.Location = New System.Drawing.Point(17, 46)
        Me.InfoLabel16.Name = "Label27"
        Me.InfoLabel16.Size = New System.Drawing.Size(210, 12)
        Me.InfoLabel16.TabIndex = 48
        Me.InfoLabel16.Text = "東京本社で開催されている講習情報です。"
        '
        'InfoLabel17
        '
        Me.InfoLabel17.AutoSize = True
        Me.InfoLabel17.Font = New System.Drawing.Font("MS UI Gothic", 18.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoLabel17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.InfoLabel17.Location = New System.Drawing.Point(11, 13)
        Me.InfoLabel17.Name = "Label_SclTokyo"
        Me.InfoLabel17.Size = New System.Drawing.Size(112, 25)
        Me.InfoLabel17.TabIndex = 43
        Me.InfoLabel17.Text = "東京本社"
        '
        'CommandButton4
        '
        Me.CommandButton4.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.CommandButton4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.CommandButton4.FlatAppearance.BorderSize = 0
        Me.CommandButton4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CommandButton4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CommandButton4.ForeColor = System.Drawing.Color.White
        Me.CommandButton4.Image = CType(resources.GetObject("Button_School.Image"), System.Drawing.Image)
        Me.CommandButton4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CommandButton4.Location = New System.Drawing.Point(-1, 285)
        Me.CommandButton4.Name = "Button_School"
        Me.CommandButton4.Size = New System.Drawing.Size(217, 60)
        Me.CommandButton4.TabIndex = 47
        Me.CommandButton4.Text = " 講習情報"
        Me.CommandButton4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CommandButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CommandButton4.UseVisualStyleBackColor = False
        '
        'SearchButton
        '
        Me.SearchButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.SearchButton.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.SearchButton.FlatAppearance.BorderSize = 0
        Me.SearchButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SearchButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SearchButton.ForeColor = System.Drawing.Color.White
        Me.SearchButton.Image = CType(resources.GetObject("Button_KeyUpdate.Image"), System.Drawing.Image)
        Me.SearchButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SearchButton.Location = New System.Drawing.Point(-1, 345)
        Me.SearchButton.Name = "Button_KeyUpdate"
        Me.SearchButton.Size = New System.Drawing.Size(217, 60)
        Me.SearchButton.TabIndex = 43
        Me.SearchButton.Text = " プロテクトキーの更新"
        Me.SearchButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SearchButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SearchButton.UseVisualStyleBackColor = False
        '
        'ForwardButton
        '
        Me.ForwardButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.ForwardButton.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.ForwardButton.FlatAppearance.BorderSize = 0
        Me.ForwardButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ForwardButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForwardButton.ForeColor = System.Drawing.Color.White
        Me.ForwardButton.Image = CType(resources.GetObject("Button_Link.Image"), System.Drawing.Image)
        Me.ForwardButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ForwardButton.Location = New System.Drawing.Point(-1, 405)
        Me.ForwardButton.Name = "Button_Link"
        Me.ForwardButton.Size = New System.Drawing.Size(217, 60)
        Me.ForwardButton.TabIndex = 39
        Me.ForwardButton.Text = " リンク"
        Me.ForwardButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ForwardButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ForwardButton.UseVisualStyleBackColor = False
        '
        'NextButton
        '
        Me.NextButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.NextButton.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.NextButton.FlatAppearance.BorderSize = 0
        Me.NextButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.NextButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NextButton.ForeColor = System.Drawing.Color.White
        Me.NextButton.Image = CType(resources.GetObject("Button_Autoup.Image"), System.Drawing.Image)
        Me.NextButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.NextButton.Location = New System.Drawing.Point(-1, 105)
        Me.NextButton.Name = "Button_Autoup"
        Me.NextButton.Size = New System.Drawing.Size(217, 60)
        Me.NextButton.TabIndex = 21
        Me.NextButton.Text = " 自動更新"
        Me.NextButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.NextButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.NextButton.UseVisualStyleBackColor = False
        '
        'BackButton
        '
        Me.BackButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.BackButton.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.BackButton.FlatAppearance.BorderSize = 0
        Me.BackButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BackButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BackButton.ForeColor = System.Drawing.Color.White
        Me.BackButton.Image = CType(resources.GetObject("Button_SysConfig.Image"), System.Drawing.Image)
        Me.BackButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BackButton.Location = New System.Drawing.Point(-1, 525)
        Me.BackButton.Name = "Button_SysConfig"
        Me.BackButton.Size = New System.Drawing.Size(217, 60)
        Me.BackButton.TabIndex = 31
        Me.BackButton.Text = " システム設定"
        Me.BackButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BackButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BackButton.UseVisualStyleBackColor = False
        '
        'ReloadButton
        '
        Me.ReloadButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.ReloadButton.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.ReloadButton.FlatAppearance.BorderSize = 0
        Me.ReloadButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ReloadButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ReloadButton.ForeColor = System.Drawing.Color.White
        Me.ReloadButton.Image = CType(resources.GetObject("Button_Shop.Image"), System.Drawing.Image)
        Me.ReloadButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ReloadButton.Location = New System.Drawing.Point(-1, 465)
        Me.ReloadButton.Name = "Button_Shop"
        Me.ReloadButton.Size = New System.Drawing.Size(217, 60)
        Me.ReloadButton.TabIndex = 30
        Me.ReloadButton.Text = " ショッピング"
        Me.ReloadButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ReloadButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ReloadButton.UseVisualStyleBackColor = False
        '
        'StopButton
        '
        Me.StopButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.StopButton.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.StopButton.FlatAppearance.BorderSize = 0
        Me.StopButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.StopButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StopButton.ForeColor = System.Drawing.Color.White
        Me.StopButton.Image = CType(resources.GetObject("Button_Inquiry.Image"), System.Drawing.Image)
        Me.StopButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StopButton.Location = New System.Drawing.Point(-1, 225)
        Me.StopButton.Name = "Button_Inquiry"
        Me.StopButton.Size = New System.Drawing.Size(217, 60)
        Me.StopButton.TabIndex = 29
        Me.StopButton.Text = " お問い合わせ"
        Me.StopButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StopButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.StopButton.UseVisualStyleBackColor = False
        '
        'RefreshButton
        '
        Me.RefreshButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.RefreshButton.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.RefreshButton.FlatAppearance.BorderSize = 0
        Me.RefreshButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RefreshButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RefreshButton.ForeColor = System.Drawing.Color.White
        Me.RefreshButton.Image = CType(resources.GetObject("Button_Download.Image"), System.Drawing.Image)
        Me.RefreshButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RefreshButton.Location = New System.Drawing.Point(-1, 165)
        Me.RefreshButton.Name = "Button_Download"
        Me.RefreshButton.Size = New System.Drawing.Size(217, 60)
        Me.RefreshButton.TabIndex = 23
        Me.RefreshButton.Text = " ダウンロード"
        Me.RefreshButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RefreshButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RefreshButton.UseVisualStyleBackColor = False
        '
        'PreviousButton
        '
        Me.PreviousButton.BackColor = System.Drawing.Color.White
        Me.PreviousButton.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.PreviousButton.FlatAppearance.BorderSize = 0
        Me.PreviousButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PreviousButton.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.PreviousButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PreviousButton.Image = CType(resources.GetObject("Button_Home.Image"), System.Drawing.Image)
        Me.PreviousButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PreviousButton.Location = New System.Drawing.Point(-1, 45)
        Me.PreviousButton.Name = "Button_Home"
        Me.PreviousButton.Size = New System.Drawing.Size(217, 60)
        Me.PreviousButton.TabIndex = 0
        Me.PreviousButton.Text = " ホーム"
        Me.PreviousButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PreviousButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.PreviousButton.UseVisualStyleBackColor = False
        '
        'BannerPictureBox
        '
        Me.BannerPictureBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.BannerPictureBox.Dock = System.Windows.Forms.DockStyle.Left
        Me.BannerPictureBox.Location = New System.Drawing.Point(0, 45)
        Me.BannerPictureBox.Name = "PictureBox_LeftSide"
        Me.BannerPictureBox.Size = New System.Drawing.Size(216, 621)
        Me.BannerPictureBox.TabIndex = 20
        Me.BannerPictureBox.TabStop = False
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(79, Byte), Integer))
        Me.LogoPictureBox.Image = CType(resources.GetObject("PictureBox_Logo.Image"), System.Drawing.Image)
        Me.LogoPictureBox.Location = New System.Drawing.Point(7, 2)
        Me.LogoPictureBox.Name = "PictureBox_Logo"
        Me.LogoPictureBox.Size = New System.Drawing.Size(240, 43)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.LogoPictureBox.TabIndex = 19
        Me.LogoPictureBox.TabStop = False
        '
        'ImageMousePictureBox
        '
        Me.ImageMousePictureBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(79, Byte), Integer))
        Me.ImageMousePictureBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.ImageMousePictureBox.Location = New System.Drawing.Point(0, 0)
        Me.ImageMousePictureBox.Name = "PictureBox_Header"
        Me.ImageMousePictureBox.Size = New System.Drawing.Size(1132, 45)
        Me.ImageMousePictureBox.TabIndex = 13
        Me.ImageMousePictureBox.TabStop = False
        Me.ImageMousePictureBox.Tag = "78, 166, 234"
        '
        'InfoLabel28
        '
        Me.InfoLabel28.AutoSize = True
        Me.InfoLabel28.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.InfoLabel28.Font = New System.Drawing.Font("MS UI Gothic", 18.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoLabel28.ForeColor = System.Drawing.Color.White
        Me.InfoLabel28.Location = New System.Drawing.Point(269, 14)
        Me.InfoLabel28.Name = "Label26"
        Me.InfoLabel28.Size = New System.Drawing.Size(286, 25)
        Me.InfoLabel28.TabIndex = 50
        Me.InfoLabel28.Text = "お客様専用ポータルサービス"
        '
        'MainForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1132, 666)
        Me.Controls.Add(Me.HeaderPanel)
        Me.Controls.Add(Me.SidePanel)
        Me.Controls.Add(Me.FooterPanel)
        Me.Controls.Add(Me.ToolbarPanel)
        Me.Controls.Add(Me.InfoLabel28)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.InfoPanel)
        Me.Controls.Add(Me.CommandButton4)
        Me.Controls.Add(Me.DetailPanel)
        Me.Controls.Add(Me.GridPanel)
        Me.Controls.Add(Me.SearchButton)
        Me.Controls.Add(Me.ContentBrowser)
        Me.Controls.Add(Me.ForwardButton)
        Me.Controls.Add(Me.NextButton)
        Me.Controls.Add(Me.BackButton)
        Me.Controls.Add(Me.ReloadButton)
        Me.Controls.Add(Me.StopButton)
        Me.Controls.Add(Me.PreviewBrowser)
        Me.Controls.Add(Me.RefreshButton)
        Me.Controls.Add(Me.PreviousButton)
        Me.Controls.Add(Me.BannerPictureBox)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.Controls.Add(Me.OpenButton)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.ImageMousePictureBox)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1140, 2500)
        Me.MinimumSize = New System.Drawing.Size(1140, 700)
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RIKコンシェル"
        Me.ToolbarPanel.ResumeLayout(False)
        Me.ToolbarPanel.PerformLayout()
        Me.FilterGroupBox.ResumeLayout(False)
        Me.OptionsGroupBox.ResumeLayout(False)
        Me.HeaderPanel.ResumeLayout(False)
        Me.FilterPanel.ResumeLayout(False)
        Me.FilterPanel.PerformLayout()
        Me.TagPanel.ResumeLayout(False)
        Me.TagPanel.PerformLayout()
        Me.ListPanel.ResumeLayout(False)
        Me.ListPanel.PerformLayout()
        Me.SidePanel.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.DetailsPanel.ResumeLayout(False)
        Me.DetailsPanel.PerformLayout()
        Me.LayoutPanel.ResumeLayout(False)
        Me.LayoutPanel.PerformLayout()
        Me.ExtraPanel.ResumeLayout(False)
        Me.ExtraPanel.PerformLayout()
        Me.FooterPanel.ResumeLayout(False)
        Me.FooterPanel.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridPanel.ResumeLayout(False)
        Me.GridPanel.PerformLayout()
        CType(Me.PreviewPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailPanel.ResumeLayout(False)
        Me.MenuPanel.ResumeLayout(False)
        Me.MenuPanel.PerformLayout()
        CType(Me.HelpIconPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsPanel.ResumeLayout(False)
        Me.SettingsPanel.PerformLayout()
        CType(Me.ThumbnailPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPanel.ResumeLayout(False)
        Me.NavigationPanel.PerformLayout()
        CType(Me.StatusIconPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContentPanel.ResumeLayout(False)
        Me.ContentPanel.PerformLayout()
        CType(Me.WarningIconPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonBarPanel.ResumeLayout(False)
        Me.ButtonBarPanel.PerformLayout()
        Me.InfoPanel.ResumeLayout(False)
        Me.InfoPanel.PerformLayout()
        CType(Me.AvatarPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LockIconPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.BannerPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageMousePictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
