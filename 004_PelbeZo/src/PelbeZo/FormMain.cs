/*
 * Fetches the signed-in customer's purchase history and contract data as XML through DradevoAPI,
 * and turns it into the main window's product lists, 彩 download slots, serial codes and renewal
 * dialogs; the window's drag, close, minimise and panel navigation handlers sit alongside.
 * UserCredential must run before GetPRDCTSHistory_and_view, because it stores the support ID in
 * Config.userid, and the history fetch returns at once without that value. UserCredential also
 * stores Config.support_endDate, which Support_EndChk reads. ZenlalorCredential fills
 * Config.zenlalor_auth and Config.zenlalor_endDate in the same way for Zenlalor_EndChk. Every product
 * section filters product records by exact productName and a rental value of "0". The per-product
 * helpers then either append rows to a shared list or overwrite a fixed group of controls.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using System.Xml.Linq;

namespace PelbeZo
{

    // メインフォーム
    public partial class FormMain : Form
    {
        // 実行ファイルのフォルダ
        public static string AppPath = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location);
        // 使用ソフト・物件管理・プレゼンのインストール先とプレゼンのバージョン (Install_Check)
        private string rcpath = "";
        private string mngpath = "";
        private string _RPpath = "";
        private string _RPVer = "";
        // 更新データのグループ名 (listView_Data)
        private string[] groupname = new string[] { "新機能", "システム", "ライブラリ", "テンプレート", "テクスチャ", "オリジナル", "ViewSTYLE", "物件管理", "その他", "ArchiCAD" };
        private Color lv_itemStand_fontcolor = Color.Black;
        private Color lv_itemlc_fontcolor = Color.Gray;
        // ヘッダードラッグ開始位置
        private Point mousePoint;
        private ProgressDialog pd;
        private ListViewItemComparer listViewItemSorter;
        private Point MenuLocationPoint;
        private Point TopMenuLocationPoint;
        // 新着マークを付ける日数
        private const int NewIconDays = 14;
        private bool _RC11Buy_flg;
        private bool _OBAN11Buy_flg;
        private bool NormelorCaduser_flg;
        private DateTime NewsRSS_LastUpdatedTime;
        private System.Collections.Generic.IEnumerable<System.ServiceModel.Syndication.SyndicationItem> _items;
        private Label[] label_newsTitles;
        // ニュースフィード
        private string rssurl_belreto;
        private string rssurl_education;
        private string rssurl_other;
        private string rssurl_syokusai;
        private string rssurl_explat;
        private string rssurl_seminar;

        public FormMain()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Sets up what the screens read before any click, in the order of the older edition's
        /// start: fixed positions and feed addresses, the header labels, the browser mode, the
        /// account and its contract checks, the menus, both histories and the data list's sorting.
        /// The newest news time is read from the feeds last, because TopMenuDesign, which opens
        /// the home screen, compares it with the stored click time for the unread marker.
        /// </summary>
        private void FormMain_Load(object sender, EventArgs e)
        {
            // 見出しの位置（戻る矢印の右／ホーム）とニュース欄
            MenuLocationPoint = new Point(PictureBox_BackArrow.Right, Label_Menu.Top);
            TopMenuLocationPoint = Label_Menu.Location;
            label_newsTitles = new Label[] { label_newsTitle01, label_newsTitle02, label_newsTitle03, label_newsTitle04, label_newsTitle05, label_newsTitle06 };
            rssurl_belreto = Config.RSSURL_BELRETO;
            rssurl_education = Config.RSSURL_EDUCATION;
            rssurl_other = Config.RSSURL_OTHER;
            rssurl_syokusai = Config.RSSURL_SYOKUSAI;
            rssurl_explat = Config.RSSURL_EXPLAT;
            rssurl_seminar = Config.RSSURL_SEMINAR;

            label_testmode.Visible = !string.IsNullOrEmpty(Config.testdir);
            Label_SystemVer.Text = label_Sver.Text = "Ver" + System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString(3);
            Label_LastUpdate.Text = Config.lastupdate == "" ? "" : "最終アップデート：" + Config.lastupdate;

            // IE11で表示
            new BrowserEmulation().EmulationRegSet(System.IO.Path.GetFileName(Application.ExecutablePath), 11);

            // 設定画面の注意書き：使用ソフトは未設定の間だけ、保守IDはUserCredentialの失敗時だけ
            label_cofigSoftmsg.Visible = string.IsNullOrEmpty(Config.usesoft);
            label_smsg.Text = "";

            // クレデンシャル取得（失敗はlabel_smsgに表示済み）
            try
            {
                UserCredential();
            }
            catch (Exception)
            {
            }
            Support_EndChk(true);
            ZenlalorCredential();
            if (Config.zenlalor_auth)
            {
                Zenlalor_EndChk(true);
            }
            label_ZenlalorView(Config.zenlalor_auth);
            NormelorOrAcUser();

            //購入履歴と講習会履歴を取得と表示
            GetPRDCTSHistory_and_view();
            GetKOUSYUHistory_and_view();

            SetUpListViewColumns();

            // 全てのお知らせのうち最新の日時
            NewsRSS_LastUpdatedTime = new[] { NormelorCaduser_flg ? rssurl_belreto : null, rssurl_education, rssurl_other, rssurl_syokusai }
                .Where(url => url != null).Select(url => Get_RSSfeeditems(url, 1)).Where(items => items != null)
                .SelectMany(items => items).Select(item => item.PublishDate.LocalDateTime).DefaultIfEmpty().Max();
            TopMenuDesign();
        }

        /// <summary>
        /// Runs the usage reports once the window is on screen, because each waits on the network.
        /// Like the failures inside each report, an exception ends them without a message.
        /// </summary>
        private void FormMain_Shown(object sender, EventArgs e)
        {
            try
            {
                Get_VsUselist_upload();
                use_objlist_upload();
            }
            catch (Exception)
            {
            }
        }


        // 「無償アップグレード最新ID」取得

        private void GetPRDCTSHistory_and_view() {

            // ListViewクリア
            listViewBELRETO.Items.Clear();
            // The lists are emptied before any check, so an early return below leaves them blank
            // rather than showing rows from an earlier call. The Items[i] and Items[0] lookups
            // further down also depend on each list starting empty.
            listViewPRESEN.Items.Clear();
            listViewVIEWSTYLE.Items.Clear();
            listViewOtherProdcts.Items.Clear();

            // No history is requested unless Config holds both a user ID and a password.
            // Config.userid is filled from the supportId element by UserCredential.
            if (string.IsNullOrEmpty(Config.userid) || string.IsNullOrEmpty(Config.userpw)) return;


            string Url = Config.HAPI_PRDCTSHSTRYURL;

            DradevoAPI api;
            XElement xmlTree = null;
            api = new DradevoAPI();
            try
            {
                // A failed request ends the method silently with all lists empty. _RC11Buy_flg and
                // _OBAN11Buy_flg keep their previous values, because they are reset only after
                // this point.
                xmlTree = api.Get_WebRestXML(Url);
            }
            catch
            {
                return;
            }

            // ListViewItem object
            ListViewItem item = null;

            // RC11購入歴フラグ初期化
            _RC11Buy_flg = false;


            /////////////////  BELRETO21編  //////////////  
            var maxTime =
                from p in xmlTree.Elements("products").Elements("product")
                    .Where(
                    res => res.Element("productName").Value.ToString() == "BELRETO21" &&
                    res.Element("rental").Value.ToString() == "0")
                orderby p.Element("version").Value descending
                select p;


            // The query above takes the non-rental BELRETO21 records, ordered by their version text
            // in descending order. Each product record needs productName, rental and version
            // children, or evaluating the query raises an exception. i tracks the index of the row
            // being added, so its cells can be tagged and coloured after Items.Add.
            int i = 0;
            foreach (var book in maxTime)
            {
                // ListViewItemオブジェクトを生成
                item = new ListViewItem("");

                // Sub Item
                string ud_date = book.Element("versionUpDate").Value.ToString();
                // The date column prefers versionUpDate and falls back to deliveryDate. Either
                // date is shown as year/month, so a parsed date in March shows as yyyy/03. Every
                // path adds exactly one cell, even when parsing fails, which keeps the version and
                // status cells at positions 2 and 3.
                if (ud_date != "")
                {
                    try
                    {
                        // DateTime.Parse reads the text with the current culture; text it cannot
                        // read lands in the catch and leaves a blank cell.
                        DateTime ud_date1 = DateTime.Parse(ud_date);
                        ud_date = ud_date1.ToString("yyyy/MM");
                        item.SubItems.Add(ud_date);
                    }
                    catch
                    {
                        item.SubItems.Add("");
                    }
                }
                else
                {
                    // 値なしチェック（納品日付から
                    string ud_date2 = book.Element("deliveryDate").Value.ToString();
                    if (ud_date2 != "")
                    {
                        try
                        {
                            DateTime ud_date3 = DateTime.Parse(ud_date2);
                            ud_date2 = ud_date3.ToString("yyyy/MM");
                            item.SubItems.Add(ud_date2);
                        }
                        catch
                        {
                            item.SubItems.Add("");
                        }
                    }
                    else
                    {
                        item.SubItems.Add("");
                    }
                }
                // Sub Item
                string ver = book.Element("version").Value.ToString();
                // Row layout is: cell 0 is the empty item text, cell 1 the date, cell 2 the
                // version, cell 3 the status. The tags and colours below index into this layout.
                item.SubItems.Add(ver);
                // Sub Item RIKCADバージョン情報
                if (ver == "11")
                {
                    // A version of exactly "11" is labelled as the latest and sets _RC11Buy_flg.
                    // Any other version gets a status pointing to Ver.11.
                    item.SubItems.Add("最新バージョン");
                    // BELRETO11購入フラグON
                    _RC11Buy_flg = true;
                }
                else
                {
                    item.SubItems.Add("最新Ver.11を確認する");
                }

                // Add ListView Item 
                listViewBELRETO.Items.Add(item);


                // 最新以外はリンクに
                if (ver != "11")
                {
                    // Tag＝「BELRETO」=識別子
                    listViewBELRETO.Items[i].SubItems[0].Tag = "BELRETO";
                    // Tag＝アップグレードページURL
                    listViewBELRETO.Items[i].SubItems[1].Tag = "https://products.vendor.example/st_list/cad/cad11/";

                    // ItemおよびSub Item色指定を無効にする
                    listViewBELRETO.Items[i].UseItemStyleForSubItems = false;
                    // Only the version and status cells turn red. Cell 0's Tag marks the row as
                    // BELRETO, and cell 1's Tag holds the upgrade page URL.
                    listViewBELRETO.Items[i].SubItems[2].ForeColor = Color.Red;
                    listViewBELRETO.Items[i].SubItems[3].ForeColor = Color.Red;
                }

                // i advances once per added row, so it stays equal to the index of the next row.
                i++;
            }






            /////////////////  御庭番Rv編  //////////////  


            // Ver.11購入歴チェック
            // v11の御庭番購入歴あるか
            _OBAN11Buy_flg = false;
            
            // _OBAN11Buy_flg only records whether at least one non-rental 御庭番Rv record with
            // version "11" exists. No rows are shown for this product.
            var Ver11 =
                from p in xmlTree.Elements("products").Elements("product")
                    .Where(
                    res => res.Element("productName").Value.ToString() == "御庭番Rv" &&
                    res.Element("rental").Value.ToString() == "0" &&
                    res.Element("version").Value.ToString() == "11")
                select p;

            // Count() evaluates the deferred query here; any match sets the flag.
            if (Ver11.Count() > 0)
            {
                _OBAN11Buy_flg = true;
            }





            /////////////////  RIKプレゼン  //////////////  
            maxTime =
                from p in xmlTree.Elements("products").Elements("product")
                    .Where(
                    res => res.Element("productName").Value.ToString() == "RIKプレゼン" &&
                    res.Element("rental").Value.ToString() == "0")
                orderby p.Element("deliveryDate").Value descending
                select p;


            // maxTime now holds the RIKプレゼン query, ordered by deliveryDate text in descending
            // order. Like the other queries, it is deferred, so the Count() and foreach below each
            // read xmlTree again.
            i = 0;
            item = null;

            // The install button and its note start hidden. They become visible only when at least
            // one purchase row is added, so a customer with no RIKプレゼン record never sees them.
            this.button_PresenInstDL.Visible = false;
            this.label_PresenDlnote.Visible = false;

            // With records, each record becomes a "ご購入済み" row with its delivery year/month. With
            // none, the list gets a single "未購入" row. That row's cell 0 Tag carries the product
            // identifier and its cell 1 Tag the product page URL, and it is reached as Items[0]
            // because the list was cleared at the top.
            if (maxTime.Count() > 0)
            {

                foreach (var book in maxTime)
                {
                    // ListViewItemオブジェクトを生成
                    item = new ListViewItem("");

                    // Sub Item
                    string ud_date = book.Element("deliveryDate").Value.ToString();
                    if (ud_date != "")
                    {
                        try
                        {
                            DateTime ud_date1 = DateTime.Parse(ud_date);
                            ud_date = ud_date1.ToString("yyyy/MM");
                            item.SubItems.Add(ud_date);
                        }
                        catch
                        {
                            item.SubItems.Add("");
                        }
                    }
                    else
                        item.SubItems.Add("");

                    // Sub Item
                    string status = "ご購入済み";
                    // Purchased rows carry no tags, so only the "未購入" row holds an identifier and
                    // URL.
                    item.SubItems.Add(status);

                    // Add ListView Item 
                    listViewPRESEN.Items.Add(item);

                    // インストール対応
                    this.button_PresenInstDL.Visible = true;
                    this.label_PresenDlnote.Visible = true;
                }

            }
            else
            {
                // 未購入　item==null
                item = new ListViewItem("");

                // Sub Item
                item.SubItems.Add("未購入");

                // Sub Item
                item.SubItems.Add("製品案内を見る");

                // Add ListView Item 
                listViewPRESEN.Items.Add(item);

                // Tag＝「RIKプレゼン」=識別子
                listViewPRESEN.Items[0].SubItems[0].Tag = "RIKプレゼン";
                // Tag＝製品ページURL
                listViewPRESEN.Items[0].SubItems[1].Tag = "http://products.vendor.example/st_list/presen/";

                // ItemおよびSub Item色指定を無効にする
                listViewPRESEN.Items[0].UseItemStyleForSubItems = false;
                // Only the "製品案内を見る" cell, at position 2, is painted red.
                listViewPRESEN.Items[0].SubItems[2].ForeColor = Color.Red;

            }



            /////////////////  ViewSTYLE  //////////////  
            maxTime =
                from p in xmlTree.Elements("products").Elements("product")
                    .Where(
                    res => res.Element("productName").Value.ToString() == "ViewSTYLE" &&
                    res.Element("rental").Value.ToString() == "0")
                orderby p.Element("deliveryDate").Value descending
                select p;


            i = 0;
            // ViewSTYLE follows the same two branches as RIKプレゼン, but has no install button or
            // note to toggle.
            if (maxTime.Count() > 0)
            {

                foreach (var book in maxTime)
                {
                    // ListViewItemオブジェクトを生成
                    item = new ListViewItem("");

                    // Sub Item
                    string ud_date = book.Element("deliveryDate").Value.ToString();
                    if (ud_date != "")
                    {
                        try
                        {
                            DateTime ud_date1 = DateTime.Parse(ud_date);
                            ud_date = ud_date1.ToString("yyyy/MM");
                            item.SubItems.Add(ud_date);
                        }
                        catch
                        {
                            item.SubItems.Add("");
                        }
                    }
                    else
                        item.SubItems.Add("");

                    // Sub Item
                    string status = "ご購入済み";
                    item.SubItems.Add(status);

                    // Add ListView Item 
                    listViewVIEWSTYLE.Items.Add(item);
                }

            }
            else
            {
                // 未購入　item==null
                item = new ListViewItem("");

                // Sub Item
                item.SubItems.Add("未購入");

                // Sub Item
                item.SubItems.Add("製品案内を見る");

                // Add ListView Item 
                listViewVIEWSTYLE.Items.Add(item);

                // Tag＝「ViewSTYLE」=識別子
                listViewVIEWSTYLE.Items[0].SubItems[0].Tag = "ViewSTYLE";
                // Tag＝製品ページURL
                listViewVIEWSTYLE.Items[0].SubItems[1].Tag = "http://products.vendor.example/st_list/viewstyle/";

                // ItemおよびSub Item色指定を無効にする
                listViewVIEWSTYLE.Items[0].UseItemStyleForSubItems = false;
                listViewVIEWSTYLE.Items[0].SubItems[2].ForeColor = Color.Red;

            }


            /////////////////  添景工房など  //////////////
            // 添景工房21編
            SeTlistViewOtherProdcts(xmlTree, "添景工房RIKCAD21編");
            // Each call appends to listViewOtherProdcts without clearing it, so these products
            // appear in the order of the calls, each with one row per record or one "未購入" row.
            SeTlistViewOtherProdcts(xmlTree, "添景工房和風植物編");
            SeTlistViewOtherProdcts(xmlTree, "添景工房ライフスタイル編");


            /////////////////  彩シリーズ  //////////////
            SetIrodoriHistroyandDownload(xmlTree, "彩～いろどり～3D植栽 山採り編");
            // Each 彩 product writes into its own fixed label, button and text box rather than a
            // list. A name no switch case matches falls back to the slot 01 controls.
            SetIrodoriHistroyandDownload(xmlTree, "彩～いろどり～ 乗り物編");
            SetIrodoriHistroyandDownload(xmlTree, "彩～いろどり～ 乗り物編２");
            SetIrodoriHistroyandDownload(xmlTree, "彩～いろどり～ 新緑編");
            SetIrodoriHistroyandDownload(xmlTree, "彩～いろどり～ 樹木編");
            SetIrodoriHistroyandDownload(xmlTree, "彩～いろどり～ 四季編");
            SetIrodoriHistroyandDownload(xmlTree, "彩～いろどり～ 草花編");
        }



        // 彩の購入歴とダウンロード表示
        private void SetIrodoriHistroyandDownload(XElement xmlTree, string productName)
        {

            // Records are ordered newest first by deliveryDate text. Only the first one is used,
            // because the loop below breaks after its first pass.
            var maxTime =
                from p in xmlTree.Elements("products").Elements("product")
                    .Where(
                    res => res.Element("productName").Value.ToString() == productName &&
                    res.Element("rental").Value.ToString() == "0")
                orderby p.Element("deliveryDate").Value descending
                select p;

            // These defaults are what an unmatched productName ends up writing into, since the
            // switch's default case changes nothing.
            Label l_date = label_knyu01;
            Button b_dl = button_irdDL01;
            TextBox t_cd = textBox_irdCR01;
            string reg_key = "";
            // Each case sets the slot's title label and picks the date label, download button and
            // serial text box. It also sets reg_key, which is shown when a record's serialNo is
            // empty.
            switch (productName)
            {
                
                case "彩～いろどり～3D植栽 山採り編":
                    this.label_irdName01.Text = "彩～いろどり～3D植栽 山採り編";
                    l_date = label_knyu01;
                    b_dl = button_irdDL01;
                    t_cd = textBox_irdCR01;
                    reg_key = "<REGISTRATION_KEY_1>";
                    break;
                case "彩～いろどり～ 乗り物編":
                    this.label_irdName02.Text = "彩～いろどり～ 乗り物編";
                    l_date = label_knyu02;
                    b_dl = button_irdDL02;
                    t_cd = textBox_irdCR02;
                    reg_key = "<REGISTRATION_KEY_2>";
                    break;
                case "彩～いろどり～ 乗り物編2":
                    this.label_irdName03.Text = "彩～いろどり～ 乗り物編2";
                    l_date = label_knyu03;
                    b_dl = button_irdDL03;
                    t_cd = textBox_irdCR03;
                    reg_key = "<REGISTRATION_KEY_3>";
                    break;
                // The full-width "２" spelling and the half-width "2" spelling both map to slot 03
                // and write the half-width title. This is the spelling GetPRDCTSHistory_and_view
                // passes in.
                case "彩～いろどり～ 乗り物編２":
                    this.label_irdName03.Text = "彩～いろどり～ 乗り物編2";
                    l_date = label_knyu03;
                    b_dl = button_irdDL03;
                    t_cd = textBox_irdCR03;
                    reg_key = "<REGISTRATION_KEY_3>";
                    break;
                case "彩～いろどり～ 新緑編":
                    this.label_irdName04.Text = "彩～いろどり～ 新緑編";
                    l_date = label_knyu04;
                    b_dl = button_irdDL04;
                    t_cd = textBox_irdCR04;
                    reg_key = "<REGISTRATION_KEY_4>";
                    break;
                case "彩～いろどり～ 樹木編":
                    this.label_irdName05.Text = "彩～いろどり～ 樹木編";
                    l_date = label_knyu05;
                    b_dl = button_irdDL05;
                    t_cd = textBox_irdCR05;
                    reg_key = "<REGISTRATION_KEY_5>";
                    break;
                case "彩～いろどり～ 四季編":
                    this.label_irdName06.Text = "彩～いろどり～ 四季編";
                    l_date = label_knyu06;
                    b_dl = button_irdDL06;
                    t_cd = textBox_irdCR06;
                    reg_key = "<REGISTRATION_KEY_6>";
                    break;
                case "彩～いろどり～ 草花編":
                    this.label_irdName07.Text = "彩～いろどり～ 草花編";
                    l_date = label_knyu07;
                    b_dl = button_irdDL07;
                    t_cd = textBox_irdCR07;
                    reg_key = "<REGISTRATION_KEY_7>";
                    break;
                default:
                    break;

            }

            // Purchased: the date label shows year/month, or blank if it can't be parsed. The
            // button turns orange, reads "ダウンロード" and is tagged with the download page URL. The
            // serial box shows serialNo or the slot's reg_key.
            if (maxTime.Count() > 0)
            {
                foreach (var book in maxTime)
                {
                    // Sub Item
                    string ud_date = book.Element("deliveryDate").Value.ToString();
                    if (ud_date != "")
                    {
                        try
                        {
                            DateTime ud_date1 = DateTime.Parse(ud_date);
                            ud_date = ud_date1.ToString("yyyy/MM");
                            l_date.Text = ud_date;
                        }
                        catch
                        {
                            l_date.Text = "";
                        }
                    }
                    else
                        l_date.Text = "";

                    // The button's colour, text and Tag are all set here, so whatever reads the
                    // Tag on click gets the download page for any purchased slot.
                    b_dl.BackColor = Color.FromArgb(255, 150, 2);
                    b_dl.Text = "ダウンロード";

                    if (book.Element("serialNo").Value.ToString() != "")
                    {
                        t_cd.Text = book.Element("serialNo").Value.ToString();
                    }
                    else
                    {
                        // 仕方ないのでリストにはなかったSofts経由で
                        // 2018-03-16時点の情報で
                        t_cd.Text = reg_key;
                    }

                    // Tag＝ダウンロードページURL
                    b_dl.Tag = "https://dl.vendor-service.example/irodori/";

                    // Only the newest record by deliveryDate text is shown; older purchases of the
                    // same product are not.
                    break;
                }
            }
            else
            {
                // Not purchased: the date label reads "未購入". The button turns gray, is tagged with
                // the 彩 product page and is relabelled. The serial box is emptied and hidden.
                l_date.Text = "未購入";

                b_dl.BackColor = Color.Gray;
                b_dl.Tag = "http://products.vendor.example/st_list/irodori/";
                b_dl.Text = "製品案内を見る";

                t_cd.Text = "";
                t_cd.Visible = false;
            }
        }

        // その他製品の購入歴をlistViewに追加
        private void SeTlistViewOtherProdcts(XElement xmlTree, string productName)
        {
            // Rows here have the product name in cell 1. The date or "未購入" is in cell 2, and the
            // status or "製品案内を見る" in cell 3. Only the not-purchased row gets tags and colours.
            var maxTime =
                from p in xmlTree.Elements("products").Elements("product")
                    .Where(
                    res => res.Element("productName").Value.ToString() == productName &&
                    res.Element("rental").Value.ToString() == "0")
                orderby p.Element("deliveryDate").Value descending
                select p;

            // ListView Item
            ListViewItem item = null;

            // 見つかった場合
            if (maxTime.Count() > 0)
            {

                // Every non-rental record becomes its own "ご購入済み" row, so a product bought twice
                // shows two rows.
                foreach (var book in maxTime)
                {
                    // ListViewItemオブジェクトを生成
                    item = new ListViewItem("");

                    // 商品名
                    item.SubItems.Add(productName);

                    // Sub Item
                    string ud_date = book.Element("deliveryDate").Value.ToString();
                    if (ud_date != "")
                    {
                        try
                        {
                            DateTime ud_date1 = DateTime.Parse(ud_date);
                            ud_date = ud_date1.ToString("yyyy/MM");
                            item.SubItems.Add(ud_date);
                        }
                        catch
                        {
                            item.SubItems.Add("");
                        }
                    }
                    else
                        item.SubItems.Add("");

                    // Sub Item
                    string status = "ご購入済み";
                    item.SubItems.Add(status);


                    // Add ListView Item 
                    listViewOtherProdcts.Items.Add(item);

                }

            }
            else
            {
                // 未購入　item==null,item==new 
                item = new ListViewItem("");

                // 商品名
                item.SubItems.Add(productName);

                // Sub Item
                item.SubItems.Add("未購入");

                // Sub Item
                item.SubItems.Add("製品案内を見る");

                // Add ListView Item 
                listViewOtherProdcts.Items.Add(item);

                // Tag＝識別子
                listViewOtherProdcts.Items[listViewOtherProdcts.Items.Count - 1].SubItems[0].Tag = productName;

                // Tag＝製品ページURL
                // 彩だけ
                if (productName.Contains("彩"))
                    listViewOtherProdcts.Items[listViewOtherProdcts.Items.Count - 1].SubItems[1].Tag = "http://products.vendor.example/st_list/irodori/";
                else
                    listViewOtherProdcts.Items[listViewOtherProdcts.Items.Count - 1].SubItems[1].Tag = "https://products.vendor.example/st_list/irodori/";

                // ItemおよびSub Item色指定を無効にする
                listViewOtherProdcts.Items[listViewOtherProdcts.Items.Count - 1].UseItemStyleForSubItems = false;
                // Items[Count - 1] addresses the row just added, because this list collects rows
                // from several calls and Items[0] would be an earlier product. Cell 0's Tag is the
                // product name, and cell 1's Tag is the product page, chosen by whether the name
                // contains "彩". The name, "未購入" and "製品案内を見る" cells are all red.
                listViewOtherProdcts.Items[listViewOtherProdcts.Items.Count - 1].SubItems[1].ForeColor = Color.Red;
                listViewOtherProdcts.Items[listViewOtherProdcts.Items.Count - 1].SubItems[2].ForeColor = Color.Red;
                listViewOtherProdcts.Items[listViewOtherProdcts.Items.Count - 1].SubItems[3].ForeColor = Color.Red;

            }
        }



        /// <summary>
        /// Fetches the course history like GetPRDCTSHistory_and_view fetches purchases: each
        /// purchased course in listViewKousyu01 (purchase date, expiry, sessions left on site and in
        /// a showroom), each attended course in listViewKousyu02. A course with sessions left that
        /// expires within 30 days shows label_kousyuzan, whose Tag holds the fewest days left for
        /// button_History_Click to hand to FormKousyuLimit.
        /// </summary>
        private void GetKOUSYUHistory_and_view()
        {
            listViewKousyu01.Items.Clear();
            listViewKousyu02.Items.Clear();
            label_kousyuzan.Visible = false;

            if (string.IsNullOrEmpty(Config.userid) || string.IsNullOrEmpty(Config.userpw)) return;

            XElement xmlTree = null;
            try
            {
                xmlTree = new DradevoAPI().Get_WebRestXML(Config.HAPI_KOUSYUHSTRYURL);
            }
            catch
            {
                return;
            }

            // 日付はyyyy/MM/dd、読めない値はそのまま
            Func<string, string> ymd = s => { DateTime d; return DateTime.TryParse(s, out d) ? d.ToString("yyyy/MM/dd") : s; };
            int zanday = -1;
            foreach (XElement course in xmlTree.Elements("courses").Elements("course"))
            {
                ListViewItem item = new ListViewItem("");
                item.SubItems.Add(ymd(course.Element("purchaseDate").Value));
                item.SubItems.Add(ymd(course.Element("expirationDate").Value));
                item.SubItems.Add(course.Element("remainingOnsite").Value);
                item.SubItems.Add(course.Element("remainingShowroom").Value);
                listViewKousyu01.Items.Add(item);

                int onsite, showroom, days;
                DateTime limit;
                int.TryParse(course.Element("remainingOnsite").Value, out onsite);
                int.TryParse(course.Element("remainingShowroom").Value, out showroom);
                if (onsite + showroom > 0 && DateTime.TryParse(course.Element("expirationDate").Value, out limit))
                {
                    days = (limit.Date - DateTime.Today).Days;
                    if (days >= 0 && days <= 30 && (zanday < 0 || days < zanday)) zanday = days;
                }
            }
            foreach (XElement attendance in xmlTree.Elements("attendances").Elements("attendance"))
            {
                ListViewItem item = new ListViewItem("");
                item.SubItems.Add(ymd(attendance.Element("attendedDate").Value));
                item.SubItems.Add(attendance.Element("courseName").Value);
                listViewKousyu02.Items.Add(item);
            }

            // 受講期限が近い講習
            if (zanday >= 0)
            {
                label_kousyuzan.Text = "期限が残り" + zanday + "日の講習があります。";
                label_kousyuzan.Tag = zanday;
                label_kousyuzan.Visible = true;
            }
        }

        // システムプランクレデンシャル処理
        internal static void ZenlalorCredential()
        {
            //////// システムプラン　契約チェック部 //////////

            if (Config.protectkeyno != null)
            {
                // A missing protect key, or one shorter than 8 characters, ends the method before
                // any Config change. Config.zenlalor_auth and Config.zenlalor_endDate keep whatever
                // they held.
                if (Config.protectkeyno.Length < 8)
                    return;

            }
            else

                return;

            // プロテクトキー24_025の特別対応（ユーザーに対して期間延長ではなくプロテクトキーの有効期令越え対応）
            if (Config.protectkeyno == "35320610")
            {
                // This one key number is given plan access with a far-future end date, without
                // contacting the API. Zenlalor_EndChk then finds more than 60 days left, shows
                // nothing and returns true.
                Config.zenlalor_auth = true;
                Config.zenlalor_endDate = "2100-12-31";
                return;

            }

            XElement xmlTree = null;

            var cno = Config.protectkeyno;
            // A key that doesn't contain "sw" in any letter case gets a hyphen inserted before its
            // last seven characters. For example, an 8-character "12345678" becomes "1-2345678".
            // The result is passed with HAPI_SYSPLAPW to the DradevoAPI constructor.
            if (!cno.ToLower().Contains("sw"))
                cno = cno.Insert(cno.Length - 7, "-");

            string Url = Config.HAPI_ZENLALORURL;
            var api = new DradevoAPI(Config.HAPI_SYSPLAPW, cno);

            //認証許可判定
            Config.zenlalor_auth = false;

            // zenlalor_auth is cleared just before the request, so a failed request leaves it false
            // and keeps the old end date. Any successful response sets it true, whether or not it
            // contains a contract element.
            try
            {
                xmlTree = api.Get_WebRestXML(Url);
            }
            catch
            {
                return;
            }
            //契約あり
            Config.zenlalor_auth = true;

            var maxTime =
                from p in xmlTree.Elements("contract")
                select p;

            // With several contract elements, the last endDate read wins. A contract without
            // endDate throws inside the try, and the exception is swallowed. zenlalor_endDate then
            // keeps the value set so far, or its previous value.
            try
            {
                // <Query 2>
                var book = from res in maxTime select res;
                foreach (XElement out1 in book)
                {
                    Config.zenlalor_endDate = out1.Element("endDate").Value;
                }
            }
            catch
            {
            }
        }



        // ユーザークレデンシャル処理
        private void UserCredential()
        {
            // サポート期限、サポートID、会社名の取得

            XElement xmlTree = null;

            // The current basic URL is tried first, and the old one only if that request throws.
            // If both fail, the labels are cleared, the error text is shown, and a new Exception
            // carrying the original message is thrown to the caller. Button_Autoup_Click catches
            // that exception.
            string Url = Config.HAPI_BASICURL;

            var api = new DradevoAPI();

            try
            {
                xmlTree = api.Get_WebRestXML(Url);
            }
            catch 
            {
                // 旧APIでトライ
                try
                {
                    xmlTree = api.Get_WebRestXML(Config.HAPI_OLDBASICURL);
                }
                catch (Exception e)
                {
                    label_companyName.Text = "";
                    label_supportId.Text = "";
                    label_smsg.Text = "未設定または保守IDとパスワードが正しくありません。";
                    throw new Exception(e.Message);
                }
            }

            // The query collects every productId under customer/products/product; the loop below
            // turns them into product flags.
            var maxTime =
                from p in xmlTree.Elements("customer").Elements("products").Elements("product").Elements("productId")
                select p;

            // Both flags are reset first, so only this response's productId values count. "1" sets
            // user_productBELRETO and "2" sets user_productARCHICAD. Other values are ignored, and
            // duplicates are harmless.
            try
            {
                // <Query 1>
                var book = from res in maxTime select res;

                // 初期化
                Config.user_productBELRETO = false;
                Config.user_productARCHICAD = false;

                // 出力内容
                foreach (XElement out1 in book)
                {
                    if (out1.Value == "1") Config.user_productBELRETO = true;

                    if (out1.Value == "2") Config.user_productARCHICAD = true;

                }
                // <Query 2>
                var book2 = from res in xmlTree.Elements("customer") select res;
                // With several customer elements, the last one's values remain in Config and on
                // the labels. A customer without endDate, supportId or companyName throws here,
                // which lands in the catch below.
                foreach (XElement out2 in book2)
                {
                    // サポート期限補正
                    Config.support_endDate = out2.Element("endDate").Value;
                    Config.userid = out2.Element("supportId").Value;
                    Config.companyname = out2.Element("companyName").Value;
                    label_companyName.Text = Config.companyname;
                    label_supportId.Text = Config.userid;

                }
            }
            catch (Exception e)
            {
                // Any failure while reading the response clears the labels, shows the error text
                // and rethrows as a plain Exception. Config values already assigned before the
                // failure stay set.
                label_companyName.Text = "";
                label_supportId.Text = "";
                label_smsg.Text = "未設定または保守IDとパスワードが正しくありません。";
                throw new Exception(e.Message);
            }

        }

        //######################　インターフェイスイベント　######################

        // システムプラン　契約期限判定 msgdlgはメッセージを出力するかどうか
        private bool Zenlalor_EndChk(bool msgdlg)
        {
            // システムプランの更新期限
            string endDate = Config.zenlalor_endDate;
            // Zenlalor_EndChk returns false only when the end date is already past. An empty or
            // unparseable end date, or more than 60 days remaining, gives no message and returns
            // true. msgdlg false suppresses the dialog but never changes the return value.
            DateTime dt;
            dt = new DateTime();
            var now_day = DateTime.Today;

            int days = 0;
            string msg = "";
            bool btnflg = false;

            bool ret = true;


            if (DateTime.TryParse(endDate, out dt))
            {
                // days is the whole-day part of the end date minus today. An end date of today
                // gives 0, and yesterday gives -1. When endDate has no time of day, both sides are
                // midnight.
                TimeSpan TotalDays = dt - now_day;
                days = int.Parse(TotalDays.Days.ToString());

                // すでに期限切れ
                if (days < 0)
                {
                    msg = "『システムプラン』の期限がきれています。\r\n" +
                        "ご利用になるには、『システムプラン』の契約が必要になります。" + "\r\n\r\n" + "更新については、最寄りの営業所にお問い合わせください。" + "\r\n";
                    ret = false;

                }
                else if (days == 0)
                {
                    msg = "『システムプラン』の契約期間満了日(" + endDate + ")が近付いております。" + "\r\n" +
                        "ご契約残り期間は　本日　までです。" + "\r\n\r\n" + "お早目に更新手続きをお済ませください。" + "\r\n" +
                            "期限が切れるとRIKCAD最新Ver.やシステムアップ機能のご利用できません。" + "\r\n\r\n" + "更新については、最寄りの営業所にお問い合わせください。" + "\r\n";
                    ret = true;

                }
                else if (days > 0 && days < 61)
                {
                    // 解約なしの自動更新ボタン
                    // 更新期限日（更新月+１の15日）より遡って６０日
                    string tmp = dt.Year + "/" + dt.Month.ToString() + "/" + "01";
                    // guide is the first day of the end date's month. Example: end date on the
                    // 20th, today the 25th of a preceding 30-day month. days = 25 and guide minus
                    // today = 6, so btnflg is true and the message names the 15th of the end
                    // month. If today is instead the 5th of the end month, days = 15 and guide
                    // minus today = -4, so btnflg is false and the message says new enrolment is
                    // needed.
                    DateTime guide;
                    guide = new DateTime();
                    if (DateTime.TryParse(tmp, out guide))
                    {
                        int tmpval = int.Parse((guide - now_day).Days.ToString());
                        if (tmpval > -1)
                        {
                            btnflg = true;
                            msg = "『システムプラン』の契約期間満了日(" + endDate + ")が近付いております。" + "\r\n" +
                                "ご契約残り期間は　" + days.ToString() + "日　です。" + "\r\n" +
                                "契約更新期限日は、" + dt.Year + "/" + dt.Month.ToString() + "/" + "15までとなっています。" + "\r\n\r\n" +
                                "お早目に更新手続きをお済ませください。" + "\r\n" +
                                "期限が切れるとRIKCAD最新Ver.やシステムアップ機能のご利用できません。" + "\r\n\r\n" + "更新については、最寄りの営業所にお問い合わせください。" + "\r\n";

                        }
                        else
                        {
                            btnflg = false;
                            msg = "『システムプラン』の契約期間満了日(" + endDate + ")が近付いております。" + "\r\n" +
                                "ご契約残り期間は　" + days.ToString() + "日　です。" + "\r\n\r\n" +
                            "継続更新期限日が過ぎました。\r\nシステムプランご利用の場合は、改めて新規加入して頂く必要があります。" + "\r\n\r\n" +
                            "新規加入については、最寄りの営業所にお問い合わせください。" + "\r\n";
                        }
                    }
                    // Inside the 1-to-60-day window, the method returns true whichever message or
                    // button state was chosen.
                    ret = true;

                }
                // The branch office phone list is appended to any non-empty message, so every
                // dialog ends with it.
                if (!string.IsNullOrEmpty(msg))
                    msg += "仙台：000-000-0001\r\n" +
                           "東京：000-000-0002\r\n" +
                           "名古屋：000-000-0003\r\n" +
                           "大阪：000-000-0004\r\n" +
                           "広島：000-000-0005\r\n" +
                           "福岡：000-000-0006";

            }
            // メッセージフォームの表示
            if (msgdlg)
                if (!string.IsNullOrEmpty(msg))
                {
                    // FormDeadlineMsg receives btnflg and msg through fields before ShowDialog.
                    // The call blocks until the dialog closes, and the form is disposed right
                    // after.
                    var f1 = new FormDeadlineMsg();
                    f1.btnflg = btnflg;
                    f1.msg = msg;
                    f1.ShowDialog();
                    f1.Dispose();

                }
            return ret;
        }




        // プレミアムサポート　契約期限判定、メッセージを出力するかどうか
        private bool Support_EndChk(bool msgdlg)
        {
            // 更新期限
            string endDate = Config.support_endDate;
            DateTime dt;
            dt = new DateTime();
            var now_day = DateTime.Today;

            int days = 0;
            string msg = "";
            bool btnflg = false;
            bool ret = true;


            // Support_EndChk uses the same day arithmetic, 60-day window and return rules as
            // Zenlalor_EndChk, but reads Config.support_endDate, which UserCredential fills.
            if (DateTime.TryParse(endDate, out dt))
            {
                TimeSpan TotalDays = dt - now_day;
                days = int.Parse(TotalDays.Days.ToString());

                // すでに期限切れ
                if (days < 0)
                {
                    msg = "『プレミアムサポート』の期限がきれています。\r\n" +
                        "ご利用になるには、プレミアムサポートサポートサービスの契約が必要になります。" + "\r\n\r\n" + "更新については、最寄りの営業所にお問い合わせください。" + "\r\n";
                    ret = false;

                }
                else if (days == 0)
                {
                    msg = "『プレミアムサポート』の契約期間満了日が近付いております。\r\n" +
                        "ご契約残り期間は　本日　までです。" + "\r\n\r\n" + "お早目に更新手続きをお済ませください。" + "\r\n" +
                        "期限が切れると本システムのご利用や電話サポートなどが受けれません。" + "\r\n\r\n" + "更新については、最寄りの営業所にお問い合わせください。" + "\r\n";
                    ret = true;

                }
                else if (days > 0 && days < 61)
                {
                    // In the 1-to-60-day window the generic reminder is set first. It is replaced
                    // by the version naming the 15th only when the first day of the end month has
                    // not yet passed. Otherwise the generic text stays, btnflg stays false, and
                    // there is no new-enrolment message as in Zenlalor_EndChk.
                    msg = "『プレミアムサポート』の契約期間満了日が近付いております。\r\n" +
                        "ご契約残り期間は　" + days.ToString() + "日　です。" + "\r\n\r\n" +
                        "お早目に更新手続きをお済ませください。" + "\r\n" +
                        "期限が切れると本システムのご利用や電話サポートなどが受けれません。" + "\r\n\r\n" + "更新については、最寄りの営業所にお問い合わせください。" + "\r\n";
                    // 解約なしの自動更新ボタン
                    // 更新期限日（更新月+１の15日）より遡って６０日
                    string tmp = dt.Year + "/" + dt.Month.ToString() + "/" + "01";
                    DateTime guide;
                    guide = new DateTime();
                    if (DateTime.TryParse(tmp, out guide))
                    {
                        int tmpval = int.Parse((guide - now_day).Days.ToString());
                        if (tmpval > -1)
                        {
                            btnflg = true;
                            msg = "『プレミアムサポート』の契約期間満了日が近付いております。\r\n" +
                                "ご契約残り期間は　" + days.ToString() + "日　です。" + "\r\n" +
                                "契約更新期限日は、" + dt.Year + "/" + dt.Month.ToString() + "/" + "15までとなっています。" + "\r\n\r\n" +
                                "お早目に更新手続きをお済ませください。" + "\r\n" +
                                "期限が切れると本システムのご利用や電話サポートなどが受けれません。" + "\r\n\r\n" + "更新については、最寄りの営業所にお問い合わせください。" + "\r\n";

                        }
                    }
                    ret = true;

                }
                if (!string.IsNullOrEmpty(msg))
                    msg += "仙台：000-000-0001\r\n" +
                           "東京：000-000-0002\r\n" +
                           "名古屋：000-000-0003\r\n" +
                           "大阪：000-000-0004\r\n" +
                           "広島：000-000-0005\r\n" +
                           "福岡：000-000-0006";

            }
            // メッセージフォームの表示
            if (msgdlg)
                if (!string.IsNullOrEmpty(msg))
                {
                    var f1 = new FormDeadlineMsg();
                    f1.btnflg = btnflg;
                    f1.msg = msg;
                    f1.ShowDialog();
                    f1.Dispose();

                }
            return ret;
        }


        // ウィンドウクリック＆ドラッグ＆ドロップよう
        private void PictureBox_Header_MouseDown(Object sender, MouseEventArgs e)
        {
            // マウスの左クリックをチェック
            if ((e.Button & MouseButtons.Left) == System.Windows.Forms.MouseButtons.Left)
            {
                // 左クリックされていたらマウスのカーソルのX,Y座標を得る
                this.mousePoint = new Point(e.X, e.Y);
            }
        }


        /// <summary>
        /// While the left button is held, the form shifts by the cursor's offset from mousePoint,
        /// which PictureBox_Header_MouseDown records on press. Because the form follows the cursor,
        /// that offset stays small and the grabbed point stays under the pointer.
        /// </summary>
        private void PictureBox_Header_MouseMove(System.Object sender, System.Windows.Forms.MouseEventArgs e)
        {
            // マウスの左クリックをチェック
            if ((e.Button & MouseButtons.Left) == MouseButtons.Left)
            {
                // マウスの移動した量を画面上の位置を移動する
                this.Left += e.X - this.mousePoint.X;
                this.Top += e.Y - this.mousePoint.Y;
            }
        }

        // 閉じるボタン
        private void Button_close_Click(object sender, EventArgs e)
        {
            this.Close();
        }

        // 最小化ボタン
        private void Button_Minimum_Click(object sender, EventArgs e)
        {
            // Only the window state changes; panels and labels stay as they are, so restoring
            // shows the same screen.
            this.WindowState = FormWindowState.Minimized;
        }


        // 自動更新メニューボタン
        private void Button_Autoup_Click(object sender, EventArgs e)
        {
            // The auto-update panel replaces the menu and home panels and fills the form. The back
            // arrow is shown, and the header label is moved to MenuLocationPoint.
            this.panel_Menu.Visible = false;
            this.panel_Home.Visible = false;
            this.panel_Autoup.Visible = true;
            this.panel_Autoup.Dock = DockStyle.Fill;
            this.PictureBox_BackArrow.Visible = true;
            this.Label_Menu.Text = "自動更新";
            this.Label_Menu.Location = MenuLocationPoint;

            // The five phone labels are hidden first, so both failure paths below return with them
            // hidden. They reappear only after credentials load and the support contract is still
            // valid.
            label_CSTELnew01.Visible = false;
            label_CSTELnew02.Visible = false;
            label_CSTELnew03.Visible = false;
            label_CSTELnew04.Visible = false;
            label_CSTELnew05.Visible = false;

            // クレデンシャル取得
            try 
            {
                // A credential failure has already written its message to label_smsg inside
                // UserCredential, so the exception is dropped here.
                UserCredential();
            }
            catch (Exception)
            {
                return;
            }

            // Support_EndChk(false) decides without showing a dialog. Config.auth becomes false
            // only when the support end date is past. An unparseable date or one still ahead
            // leaves it true.
            if (Support_EndChk(false))
            {
                Config.auth = true;
            }
            else
            {
                // 有効期限切れ
                Config.auth = false;
                return;
            }
            label_CSTELnew01.Visible = true;
            label_CSTELnew02.Visible = true;
            label_CSTELnew03.Visible = true;
            label_CSTELnew04.Visible = true;
            label_CSTELnew05.Visible = true;
        }

        private void PictureBox_BackArrow_MouseHover(object sender, EventArgs e)
        {
            // The hover colour is reverted on MouseLeave to the header's own colour, so the arrow
            // blends back into the header.
            PictureBox_BackArrow.BackColor = Color.FromArgb(40, 77, 137);
        }

        private void PictureBox_BackArrow_MouseLeave(object sender, EventArgs e)
        {
            PictureBox_BackArrow.BackColor = PictureBox_Header.BackColor;
        }

        
        // 戻るボタン
        private void PictureBox_BackArrow_Click(object sender, EventArgs e)
        {
            // If the movie list is not showing, TopMenuDesign is called. Otherwise the movie list
            // is hidden and MovieSeminar_View is called, so the back arrow steps out of the movie
            // list before leaving the screen.
            if (panel_MovieList.Visible == false)
            {
                TopMenuDesign();
                return;
            }
            else
            {
                panel_MovieList.Visible = false;

                MovieSeminar_View();
            }
        }

        // ロゴクリック
        private void PictureBox_Logo_Click(object sender, EventArgs e)
        {
            // The logo and the menu button call TopMenuDesign only while the home panel is hidden,
            // so clicking either on the home screen does nothing.
            if (panel_Home.Visible == false)
                TopMenuDesign();
        }

        // メニューボタン
        private void button_menumini_Click(object sender, EventArgs e)
        {
            if (panel_Home.Visible == false)
                TopMenuDesign();
        }
    }
}
