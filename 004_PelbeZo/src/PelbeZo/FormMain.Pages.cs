/*
 * Drives the pages of the main window as one part of the partial FormMain class. Each menu button
 * hides panel_Menu and panel_Home, docks its own panel to fill the form and sets the header label.
 * Each tracked link on those panels goes through OpenTrackedLink, which opens the address and
 * then loads an address into webBrowser_Analytics. News categories are read through
 * Get_RSSfeeditems, and the full result is kept in _items so the more link can hand it to
 * FormNewsMore. Seminars are fetched per branch into listView_Seminar, whose first subitem Tag
 * carries each entry's link for Seminar_WebView. Modal forms are shown with ShowDialog and
 * disposed right after, and the owning panel is greyed only while the dialog is open.
 */
using System;
using System.Linq;
using System.Diagnostics;
using System.Windows.Forms;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Text;
using System.Drawing.Imaging;
using System.ServiceModel.Syndication;
using System.Security.Principal;
using System.Threading;
using Microsoft.Win32;

namespace PelbeZo
{
    public partial class FormMain : System.Windows.Forms.Form
    {

        #region News
        /// <summary>
        /// Runs both for the radio button that becomes checked and for the one that is cleared, so
        /// it must test sender.Checked. Only the newly checked button loads a feed and turns black,
        /// while the cleared one just turns grey. Every exception, including one from a failed
        /// fetch, is swallowed by the empty catch at the end.
        /// </summary>
        void radioButton_category_CheckedChanged(object sender, EventArgs e)
        {
            try
            {
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor;
                if (((System.Windows.Forms.RadioButton)sender).Checked)
                {
                    // Stays null unless one of the category branches below assigns it.
                    IEnumerable<System.ServiceModel.Syndication.SyndicationItem> feeditems = null;
                    if (radioButton_categoryAll.Checked)
                    {
                        //すべて
                        IEnumerable<System.ServiceModel.Syndication.SyndicationItem> feeditems1;
                        // The feed read from rssurl_belreto joins the combined list only when
                        // NormelorCaduser_flg is set. Otherwise it is handled exactly like a feed
                        // that came back null.
                        if (NormelorCaduser_flg) {
                            feeditems1 = Get_RSSfeeditems(rssurl_belreto, 200);
                        } else {
                            feeditems1 = null;
                        }
                        
                        // Each feed is capped at 200 items here, so the combined list can hold at
                        // most 800 items before the 400 cap below.
                        IEnumerable<System.ServiceModel.Syndication.SyndicationItem> feeditems2 = Get_RSSfeeditems(rssurl_education, 200);
                        IEnumerable<System.ServiceModel.Syndication.SyndicationItem> feeditems3 = Get_RSSfeeditems(rssurl_other, 200);
                        IEnumerable<System.ServiceModel.Syndication.SyndicationItem> feeditems5 = Get_RSSfeeditems(rssurl_syokusai, 200);
                        // The chain picks one branch per pattern of null and non-null feeds, so
                        // Union is never called on null. Union keeps the first of any items that
                        // compare equal under SyndicationItem's default equality, and the result
                        // is then sorted newest first and cut to 400. For example, four full feeds
                        // of 200 give up to 800 items, of which the 400 newest remain. If all four
                        // are null, no branch matches and feeditems stays null.
                        if (feeditems1 != null && feeditems2 != null && feeditems3 != null && feeditems5 != null)
                        {
                            feeditems = feeditems1.Union(feeditems2).Union(feeditems3).Union(feeditems5).OrderByDescending(m => m.PublishDate).Take(400);
                        }
                        else if (feeditems1 != null && feeditems2 != null && feeditems3 != null && feeditems5 == null)
                        {
                            feeditems = feeditems1.Union(feeditems2).Union(feeditems3).OrderByDescending(m => m.PublishDate).Take(400);
                        }
                        else if (feeditems1 != null && feeditems2 != null && feeditems3 == null && feeditems5 == null)
                        {
                            feeditems = feeditems1.Union(feeditems2).OrderByDescending(m => m.PublishDate).Take(400);
                        }
                        else if (feeditems1 != null && feeditems2 == null && feeditems3 != null && feeditems5 != null)
                        {
                            feeditems = feeditems1.Union(feeditems3).Union(feeditems5).OrderByDescending(m => m.PublishDate).Take(400);
                        }
                        else if (feeditems1 != null && feeditems2 != null && feeditems3 == null && feeditems5 != null)
                        {
                            feeditems = feeditems1.Union(feeditems2).Union(feeditems5).OrderByDescending(m => m.PublishDate).Take(400);
                        }
                        else if (feeditems1 == null && feeditems2 != null && feeditems3 != null && feeditems5 != null)
                        {
                            feeditems = feeditems2.Union(feeditems3).Union(feeditems5).OrderByDescending(m => m.PublishDate).Take(400);
                        }
                        else if (feeditems1 != null && feeditems2 != null && feeditems3 == null && feeditems5 == null)
                        {
                            feeditems = feeditems1.Union(feeditems2).OrderByDescending(m => m.PublishDate).Take(400);
                        }
                        else if (feeditems1 != null && feeditems2 == null && feeditems3 != null && feeditems5 == null)
                        {
                            feeditems = feeditems1.Union(feeditems3).OrderByDescending(m => m.PublishDate).Take(400);
                        }
                        else if (feeditems1 != null && feeditems2 == null && feeditems3 == null && feeditems5 != null)
                        {
                            feeditems = feeditems1.Union(feeditems5).OrderByDescending(m => m.PublishDate).Take(400);
                        }
                        else if (feeditems1 == null && feeditems2 != null && feeditems3 != null && feeditems5 == null)
                        {
                            feeditems = feeditems2.Union(feeditems3).OrderByDescending(m => m.PublishDate).Take(400);
                        }
                        else if (feeditems1 == null && feeditems2 != null && feeditems3 == null && feeditems5 != null)
                        {
                            feeditems = feeditems2.Union(feeditems5).OrderByDescending(m => m.PublishDate).Take(400);
                        }
                        else if (feeditems1 == null && feeditems2 == null && feeditems3 != null && feeditems5 != null)
                        {
                            feeditems = feeditems3.Union(feeditems5).OrderByDescending(m => m.PublishDate).Take(400);
                        }
                        else if (feeditems1 != null && feeditems2 == null && feeditems3 == null && feeditems5 == null)
                        {
                            // With only one usable feed, its sequence is taken as returned,
                            // without the date sort or the 400 cap that the combined branches
                            // apply.
                            feeditems = feeditems1;
                        }
                        else if (feeditems1 == null && feeditems2 != null && feeditems3 == null && feeditems5 == null)
                        {
                            feeditems = feeditems2;
                        }
                        else if (feeditems1 == null && feeditems2 == null && feeditems3 != null && feeditems5 == null)
                        {
                            feeditems = feeditems3;
                        }
                        else if (feeditems1 == null && feeditems2 == null && feeditems3 == null && feeditems5 != null)
                        {
                            feeditems = feeditems5;
                        }
                        
                    }
                    else if (radioButton_category01.Checked)
                    {
                        //RIKCAD情報
                        feeditems = Get_RSSfeeditems(rssurl_belreto, 500);
                    }
                    else if (radioButton_category02.Checked)
                    {
                        //RIK研修情報
                        feeditems = Get_RSSfeeditems(rssurl_education, 50);
                    }
                    else if (radioButton_category03.Checked)
                    {
                        //エクステリア情報
                        feeditems = Get_RSSfeeditems(rssurl_other, 100);
                    }
                    else if (radioButton_category04.Checked)
                    {
                        //色彩計画コラム
                        feeditems = Get_RSSfeeditems(rssurl_syokusai, 30);
                    }
                    else if (radioButton_category05.Checked)
                    {
                        //EX-PLAT情報
                        feeditems = Get_RSSfeeditems(rssurl_explat, label_newsTitles.Length);
                    }

                    // The single-category requests above ask for 500, 50, 100 and 30 items, and
                    // the rssurl_explat request asks for as many items as label_newsTitles has
                    // entries. That feed goes to Set_explatitem_Control, clears _items and hides
                    // label_morelink, because the more dialog reads _items. Every other category
                    // shows its first 6 items and keeps the whole sequence in _items for
                    // label_morelink_Click.
                    if (radioButton_category05.Checked)
                    {
                        _items = null;
                        label_morelink.Visible = false;
                        Set_explatitem_Control(feeditems);//EX-PLAT表示
                    }
                    else
                    {
                        // In the combined branches, feeditems is a deferred LINQ query, so Take(6)
                        // here and FormNewsMore later each run it again over the sequences that
                        // were fetched. If feeditems is null, Take throws and the catch ends the
                        // handler before _items or label_morelink change.
                        Set_item_Control(feeditems.Take(6));
                        //全体のitemsを格納しておく
                        _items = feeditems;
                        label_morelink.Visible = true;
                    }
                    ((System.Windows.Forms.RadioButton)sender).BackColor = System.Drawing.Color.FromArgb(0, 0, 0);

                }
                else
                {
                    ((System.Windows.Forms.RadioButton)sender).BackColor = System.Drawing.Color.FromArgb(180, 180, 180);
                }
            }
            catch{}
        }

        /// <summary>
        /// Fills the six news slots in order: title, date, the New badge for an item published
        /// within NewIconDays days, and the image named by the item's enclosure. The title and the
        /// image carry the item's first link in Tag for newsItem_Click. Slots past the last item
        /// are hidden.
        /// </summary>
        private void Set_item_Control(IEnumerable<SyndicationItem> items)
        {
            Label[] dates = { label_newsDate01, label_newsDate02, label_newsDate03, label_newsDate04, label_newsDate05, label_newsDate06 };
            Label[] news = { label_new01, label_new02, label_new03, label_new04, label_new05, label_new06 };
            PictureBox[] images = { pictureBox_newsImg01, pictureBox_newsImg02, pictureBox_newsImg03, pictureBox_newsImg04, pictureBox_newsImg05, pictureBox_newsImg06 };
            List<SyndicationItem> list = items.ToList();
            for (int i = 0; i < label_newsTitles.Length; i++)
            {
                bool shown = i < list.Count;
                label_newsTitles[i].Visible = dates[i].Visible = images[i].Visible = shown;
                news[i].Visible = shown && list[i].PublishDate > DateTimeOffset.Now.AddDays(-NewIconDays);
                if (!shown)
                    continue;
                label_newsTitles[i].Text = list[i].Title.Text;
                dates[i].Text = list[i].PublishDate.ToString("yyyy年M月d日");
                label_newsTitles[i].Tag = images[i].Tag = list[i].Links.Count > 0 ? list[i].Links[0].Uri.ToString() : "";
                SyndicationLink image = list[i].Links.FirstOrDefault(l => l.RelationshipType == "enclosure");
                images[i].ImageLocation = image == null ? null : image.Uri.ToString();
            }
        }

        /// <summary>
        /// EX-PLAT items fill the same six slots as the other categories.
        /// </summary>
        private void Set_explatitem_Control(IEnumerable<SyndicationItem> items)
        {
            Set_item_Control(items);
        }

        //ニュースのタイトル・画像クリック
        private void newsItem_Click(object sender, EventArgs e)
        {
            OpenTrackedLink(Convert.ToString(((Control)sender).Tag), panel_News.Name, "お知らせ");
        }

        //バナー
        private void pictureBox_newsbanner01_Click(object sender, EventArgs e)
        {
            OpenTrackedLink("http://www.exterior-hub.example/", panel_News.Name, "エクスプラット");
        }
        private void pictureBox_newsbanner02_Click(object sender, EventArgs e)
        {
            OpenTrackedLink("http://www.landscape-hub.example/", panel_News.Name, "ガーデンプラット");
        }
        #endregion

        #region 困ったとき
        /// <summary>
        /// Every page handler follows this pattern: hide panel_Menu and panel_Home, show the page
        /// panel docked to fill the form, show PictureBox_BackArrow, and put the page title in
        /// Label_Menu at MenuLocationPoint.
        /// </summary>
        private void Button_Inquiry_Click(object sender, EventArgs e)
        {
                        
            panel_Menu.Visible = false;
            panel_Home.Visible = false;
            panel_Inquiry.Visible = true;
            panel_Inquiry.Dock = System.Windows.Forms.DockStyle.Fill;
            PictureBox_BackArrow.Visible = true;
            Label_Menu.Text = "困ったときは";
            Label_Menu.Location = MenuLocationPoint;

        }


        //資料請求
        private void button_Inquiry01_Click(object sender, EventArgs e)
        {
            // The third argument is the medium string. OpenTrackedLink passes it to
            // RIKconURL_Create together with the panel name, so it labels the click.
            OpenTrackedLink(Config.MATERIALREQUEST_URL, panel_Inquiry.Name, "資料請求");
        }
        //お問合せ（ブラウザ表示）
        private void button_Inquiry02_Click(object sender, EventArgs e)
        {
            // The panel turns silver only while the modal FormBrowser is open. ShowDialog blocks
            // until the form closes, so Dispose and the color reset run afterwards.
            panel_Inquiry.BackColor = Color.Silver;
             FormBrowser fb = new FormBrowser();
            fb.url = Config.SUPPORT_INQUIRYURL;
            fb.ShowDialog(this);
            fb.Dispose();
            panel_Inquiry.BackColor = SystemColors.Control;
        }
        //RIKLAB
        private void button_Inquiry04_Click(object sender, EventArgs e)
        {
            // Tracked under panel_Inquiry.Name with its own medium label, like the other inquiry
            // links.
            OpenTrackedLink("http://products.vendor.example/keiei/rikolabo/", panel_Inquiry.Name, "経営支援サイト");
        }
        //問合せ一覧
        private void button_Inquiry02list_Click(object sender, EventArgs e)
        {
            // Same modal pattern as the inquiry form, but the browser is given
            // Config.REQUEST_LISTURL.
            panel_Inquiry.BackColor = Color.Silver;
            FormBrowser fb = new FormBrowser();
            fb.url = Config.REQUEST_LISTURL;
            fb.ShowDialog(this);
            fb.Dispose();
            panel_Inquiry.BackColor = SystemColors.Control;
        }
        private void button_Inquiry03_Click(object sender, EventArgs e)
        {
            //問い合わせ
            OpenTrackedLink(Config.INQUIRY_URL, panel_Inquiry.Name, "問合せ");
        }
        #endregion

        #region ダウンロード
        /// <summary>
        /// Also hides panel_Autoup, which most page handlers leave alone.
        /// </summary>
        private void Button_Download_Click(object sender, EventArgs e)
        {
            panel_Menu.Visible = false;
            panel_Home.Visible = false;
            panel_Download.Visible = true;
            panel_Download.Dock = System.Windows.Forms.DockStyle.Fill;
            panel_Autoup.Visible = false;
            PictureBox_BackArrow.Visible = true;
            Label_Menu.Text = "ダウンロード";
            Label_Menu.Location = MenuLocationPoint;

            // Sign-in needs the loaded page, so the method navigates and then spins on
            // Application.DoEvents until ReadyState is Complete. DoEvents keeps the message loop
            // pumping so the control can finish loading, and only then is Document filled in. The
            // UI thread stays inside this handler for the whole wait.
            webBrowser_Download.Navigate(Config.SUPPORT_DLURL);

            while (webBrowser_Download.ReadyState != WebBrowserReadyState.Complete)
            {
                Application.DoEvents();
            }
            HtmlElementCollection collection;
            collection = webBrowser_Download.Document.All;
            // A page without the sign-in fields, such as an error page, is left as it is.
            if (collection.GetElementsByName("support_id").Count == 0)
            {
                return;
            }
            // The first element named support_id gets Config.userid. The first element named
            // support_password gets Config.userpw, passed through CodeSettings.DecryptString
            // first. The page's first form is then submitted through InvokeMember, so the user is
            // signed in without typing.
            collection.GetElementsByName("support_id")[0].InnerText = Config.userid;
            CodeSettings crypt = new CodeSettings();
            collection.GetElementsByName("support_password")[0].InnerText = crypt.DecryptString(Config.userpw);
            webBrowser_Download.Document.GetElementsByTagName("form")[0].InvokeMember("submit");
        }
        #endregion
        
        #region 講習・セミナー
        private void Button_Seminar_Click(object sender, EventArgs e)
        {
            panel_Menu.Visible = false;
            panel_Home.Visible = false;
            panel_Seminar.Visible = true;
            panel_Seminar.Dock = System.Windows.Forms.DockStyle.Fill;
            PictureBox_BackArrow.Visible = true;
            Label_Menu.Text = "講習セミナー一覧";
            Label_Menu.Location = MenuLocationPoint;
            // Each time the page opens, the list is refreshed for the branch already selected in
            // comboBox_shiten.
            seminarRSSset(comboBox_shiten.SelectedIndex);
        }

        private void comboBox_shiten_SelectedIndexChanged(object sender, EventArgs e)
        {
            seminarRSSset(comboBox_shiten.SelectedIndex);
        }
        /// <summary>
        /// Builds the feed address from rssurl_seminar, with dateFrom set to today's short date in
        /// the current culture. bindex is the combo box index. Index 0 adds no host, so all
        /// branches are listed, and 1 to 8 each add one host value. Any other index, such as -1
        /// when nothing is selected, also adds none. For example, index 3 gives the query
        /// dateFrom=&lt;today&gt;&amp;host=nagoya.
        /// </summary>
        private void seminarRSSset(int bindex)
        {
            DateTime dt = DateTime.Today;
            string today = dt.ToShortDateString();
            string url = rssurl_seminar + "?dateFrom=" + today;
            try
            {
                switch (bindex){
                    case 1:url+= "&host=sendai";
                        break;
                    case 2:url += "&host=tokyo";
                        break;
                    case 3:url += "&host=nagoya";
                        break;
                    case 4:url+= "&host=osaka";
                        break;
                    case 5:url+= "&host=hiroshima";
                        break;
                    case 6:url+= "&host=fukuoka";
                        break;
                    case 7:url+= "&host=eandgaoyama";
                        break;
                    case 8:url+= "&host=eandgosaka";
                        break;
                    case 0://全て表示
                        break;
                    
                }
            }
            catch { }
            try
            {
                // Entries are put in ascending PublishDate order, and that date fills the first
                // column. Setting Sorting to None keeps the ListView from applying its own
                // ascending or descending text sort to this order.
                IEnumerable<System.ServiceModel.Syndication.SyndicationItem> feeditems = Get_RSSfeeditems(url, 100).OrderBy(m => m.PublishDate);
                listView_Seminar.Sorting = SortOrder.None;
                // BeginUpdate and EndUpdate suspend redrawing while the list is cleared and
                // refilled.
                listView_Seminar.BeginUpdate();
                listView_Seminar.Items.Clear();
                if (feeditems != null)
                {
                    ListViewItem item = null;
                    int i = 0;
                    foreach (var feeditem in feeditems)
                    {
                        // The first column shows the short date followed by the abbreviated
                        // weekday in parentheses, both in the current culture.
                        item = new ListViewItem(feeditem.PublishDate.ToString("d")+"("+feeditem.PublishDate.ToString("ddd")+")");
                        // The branch name is carried in the first author's Email field. The
                        // suffixes 支店, 本社 and 営業所 are stripped, so an author value of 東京支店 shows
                        // as 東京 in the second column.
                        string shitenName = feeditem.Authors[0].Email.ToString();
                        shitenName = shitenName.Replace("支店", "");
                        shitenName = shitenName.Replace("本社", "");
                        shitenName = shitenName.Replace("営業所", "");
                        item.SubItems.Add(shitenName);
                        item.SubItems.Add(feeditem.Title.Text);
                        // The entry's first link is kept in the Tag of subitem 0, where
                        // Seminar_WebView reads it back. The columns are date, branch and title,
                        // in that order.
                        item.SubItems[0].Tag = feeditem.Links[0].Uri.ToString();
                        item.ForeColor = Color.FromArgb(0, 52, 102);
                        listView_Seminar.Items.Add(item);
                        i++;
                    }
                }
                listView_Seminar.EndUpdate();
            }
            catch { }
        }
        /// <summary>
        /// Installs a new ListViewItemComparer that starts on column 2 (the designer wires
        /// listView_Seminar_ColumnClick). Its ComparerMode array has three entries, one per
        /// column, each left at the enum's default value.
        /// </summary>
        private void Seminar_ListViewColumns()
        {
            //自分で作成したIComparerインターフェイスを実装したクラスのインスタンスを作成
            this.listViewItemSorter = new ListViewItemComparer();
            //ListViewのリストビューアイテムソーターを、作成したインスタンスにする
            listViewItemSorter.Column = 2;
            listViewItemSorter.ColumnModes = new ListViewItemComparer.ComparerMode[3];
            listView_Seminar.ListViewItemSorter = listViewItemSorter;
    }
        /// <summary>
        /// Each header click rebuilds the comparer through Seminar_ListViewColumns, points it at
        /// the clicked column and calls Sort, so the order then comes from ListViewItemComparer
        /// rather than from the feed.
        /// </summary>
        private void listView_Seminar_ColumnClick(object sender, System.Windows.Forms.ColumnClickEventArgs e)
        {
            //ListViewItemComparerを「クリックされた列」「並び替えの種類」でセットしなおす
            Seminar_ListViewColumns();
            listViewItemSorter.Column = e.Column;
            //ListViewのSort()メソッドを実行すると自分のクラスに記述した順番に並び変わる
            listView_Seminar.Sort();
        }
        private void listView_Seminar_DoubleClick(object sender, EventArgs e)
        {
            //ダブルクリックでブラウザで表示
            Seminar_WebView();
        }
        private void listView_Seminar_Click(object sender, EventArgs e)
        {
          
        }        
        private void listView_Seminar_ItemMouseHover(object sender, ListViewItemMouseHoverEventArgs e)
        {

        }
        private void listView_Seminar_MouseLeave(object sender, EventArgs e)
        {
        }
        private void button_SeminarWeb_Click(object sender, EventArgs e)
        {
            Seminar_WebView();
        }
        /// <summary>
        /// Does nothing unless a row is selected. It opens the link stored in the row's Tag and
        /// then records the click.
        /// </summary>
        private void Seminar_WebView()
        {
            if (listView_Seminar.SelectedItems.Count > 0)
            {
                int listIndex = listView_Seminar.SelectedIndices[0];
                AnalyticsURL_Create ac = new AnalyticsURL_Create();

                try
                {
                    // If URL_ProcessStart throws, the catch also skips the analytics step, so the
                    // navigation below runs only after the link was handed off.
                    string path = listView_Seminar.SelectedItems[0].SubItems[0].Tag.ToString();
                    ac.URL_ProcessStart(path, panel_Seminar.Name);
                    //Urlアナリティクス修正
                    string medium = listView_Seminar.SelectedItems[0].SubItems[1].Text + "_" + listView_Seminar.SelectedItems[0].SubItems[2].Text;
                    // The medium joins the branch and title columns with an underscore. A row
                    // showing 東京 with the title 基礎講座 gives 東京_基礎講座, which RIKconURL_Create
                    // combines with panel_Seminar.Name.
                    string ranalyticsURL = ac.RIKconURL_Create(medium, panel_Seminar.Name);
                    webBrowser_Analytics.Navigate(ranalyticsURL);

                }
                catch { }
            }
        }
        #endregion

        #region 図面依頼
        /// <summary>
        /// Same page pattern as the inquiry page, for panel_DS.
        /// </summary>
        private void Button_DS_Click(object sender, EventArgs e)
        {
            panel_Menu.Visible = false;
            panel_Home.Visible = false;
            panel_DS.Visible = true;
            panel_DS.Dock = System.Windows.Forms.DockStyle.Fill;
            PictureBox_BackArrow.Visible = true;
            Label_Menu.Text = "図面依頼";
            Label_Menu.Location = MenuLocationPoint;
        }
        private void label_DSlink01_Click(object sender, EventArgs e)
        {
            // Both drawing-request links pass panel_DS.Name as the panel and differ only in
            // address and medium.
            OpenTrackedLink("http://www.vendor.example/ds/", panel_DS.Name, "DS図面依頼TOP");
        }
        private void button_DSweb_Click(object sender, EventArgs e)
        {
            OpenTrackedLink("https://www.vendor.example/ds/toi.html", panel_DS.Name, "DS図面問合せ");
        }
        #endregion

        #region データ更新（キー申請）
        /// <summary>
        /// Opens FormDongleUpdate modally. While it is open, button_DataUpdate is grey and
        /// panel_Autoup is silver. Afterwards the panel returns to the system control color and the
        /// button to the fixed orange 255,150,2.
        /// </summary>
        private void Button_Keyup_Click(object sender, EventArgs e)
        {
            button_DataUpdate.BackColor = Color.Gray;
            panel_Autoup.BackColor = Color.Silver;
            FormDongleUpdate fd = new FormDongleUpdate();
            fd.ShowDialog(this);
            fd.Dispose();
            panel_Autoup.BackColor = SystemColors.Control;
            button_DataUpdate.BackColor = Color.FromArgb(255, 150, 2);
        }
        #endregion

        #region 人材・教育
        /// <summary>
        /// Same page pattern, for panel_Educate. Its four links below all pass panel_Educate.Name.
        /// </summary>
        private void Button_Educate_Click(object sender, EventArgs e)
        {
            panel_Menu.Visible = false;
            panel_Home.Visible = false;
            panel_Educate.Visible = true;
            panel_Educate.Dock = System.Windows.Forms.DockStyle.Fill;
            PictureBox_BackArrow.Visible = true;
            Label_Menu.Text = "人材・教育サービス";
            Label_Menu.Location = MenuLocationPoint;
        }
        private void label_CADopeLink_Click(object sender, EventArgs e)
        {
            OpenTrackedLink("http://www.vendor.example/education/cadope.html", panel_Educate.Name, "CADオペ講座TOP");
        }
        private void label_EXkouzaLink_Click(object sender, EventArgs e)
        {
            OpenTrackedLink("http://www.vendor.example/education/ex-tsushin.html", panel_Educate.Name, "EX通信講座TOP");
        }
        private void label_EXjobLink_Click(object sender, EventArgs e)
        {
            OpenTrackedLink("http://career.example/", panel_Educate.Name, "EXjob");
        }
        private void label_EGLink_Click(object sender, EventArgs e)
        {
            OpenTrackedLink("http://www.academy.example/", panel_Educate.Name, "EG");
        }

        #endregion

        #region 提案・支援
        /// <summary>
        /// Same page pattern, for panel_Teian, whose links each pass panel_Teian.Name with their
        /// own medium.
        /// </summary>
        private void Button_Teian_Click(object sender, EventArgs e)
        {
            panel_Menu.Visible = false;
            panel_Home.Visible = false;
            panel_Teian.Visible = true;
            panel_Teian.Dock = System.Windows.Forms.DockStyle.Fill;
            PictureBox_BackArrow.Visible = true;
            Label_Menu.Text = "提案・支援";
            Label_Menu.Location = MenuLocationPoint;
        }
        private void label_saiteLink_Click(object sender, EventArgs e)
        {
            OpenTrackedLink("https://www.proposal.example/", panel_Teian.Name, "Saite360");
        }
        private void label_GPLink_Click(object sender, EventArgs e)
        {
            OpenTrackedLink("http://www.landscape-hub.example/", panel_Teian.Name, "ガーデンプラット");
        }
        private void label_EPLink_Click(object sender, EventArgs e)
        {
            OpenTrackedLink("http://www.exterior-hub.example/", panel_Teian.Name, "エクスプラット");
        }
        private void label_IPLink_Click(object sender, EventArgs e)
        {
            OpenTrackedLink("http://www.catalog-hub.example/", panel_Teian.Name, "アイテムプラット");
        }
        #endregion

        #region 顧客志向

        /// <summary>
        /// Shows panel_Kokyaku under the header 経営・管理. Its two links below pass panel_Menu.Name as
        /// the panel rather than panel_Kokyaku.Name.
        /// </summary>
        private void Button_Kokyaku_Click(object sender, EventArgs e)
        {
            panel_Menu.Visible = false;
            panel_Home.Visible = false;
            panel_Kokyaku.Visible = true;
            panel_Kokyaku.Dock = System.Windows.Forms.DockStyle.Fill;
            PictureBox_BackArrow.Visible = true;
            Label_Menu.Text = "経営・管理";
            Label_Menu.Location = MenuLocationPoint;
        }
        private void label_KokyakuLink_Click(object sender, EventArgs e)
        {
            OpenTrackedLink("http://www.customer-focus.example/", panel_Menu.Name, "顧客志向");
        }
        private void label_hikari_Click(object sender, EventArgs e)
        {
            OpenTrackedLink("http://www.vendor.example/news/2015/20151002.pdf", panel_Menu.Name, "光サービス");
        }
        #endregion

        #region アナリティクス
        /// <summary>
        /// Shared by every tracked link. It opens linkurl through URL_ProcessStart, then navigates
        /// webBrowser_Analytics to the address that RIKconURL_Create builds from medium and
        /// panelname. Exceptions from either step are swallowed, so no error is shown. If opening
        /// fails, the analytics step is skipped.
        /// </summary>
        private void OpenTrackedLink(string linkurl, string panelname, string medium)
        {
            try
            {
                AnalyticsURL_Create ac = new AnalyticsURL_Create();
                //Urlアナリティクス修正
                ac.URL_ProcessStart(linkurl, panelname);
                string ranalyticsURL = ac.RIKconURL_Create(medium, panelname);
                 // Navigate starts loading and returns without waiting, unlike the download page,
                 // so this helper does not block on the analytics request.
                 webBrowser_Analytics.Navigate(ranalyticsURL);
            }
            catch
            {
            }
        }
        #endregion

        #region システムプラン

        /// <summary>
        /// Passes panel_Config.Name as the panel for this link.
        /// </summary>
        private void Label_SystemplanLink_Click(object sender, EventArgs e)
        {
            OpenTrackedLink(Config.SYSTEMPLAN_URL, panel_Config.Name, "システムプラン説明");
        }
        /// <summary>
        /// Also hides panel_Autoup, like the download page.
        /// </summary>
        private void Button_SystemPlan_Click(object sender, EventArgs e)
        {
            panel_Menu.Visible = false;
            panel_Home.Visible = false;
            panel_Autoup.Visible = false;
            panel_Zenlalor.Visible = true;
            panel_Zenlalor.Dock = System.Windows.Forms.DockStyle.Fill;
            PictureBox_BackArrow.Visible = true;
            Label_Menu.Text = "システムプラン";
            Label_Menu.Location = MenuLocationPoint;
        }

        private void button_Systemplanrikcad_Click(object sender, EventArgs e)
        {
            // Sets the wait cursor, then sleeps the UI thread for 1500 milliseconds before reading
            // Config.zenlalor_auth. The form does not repaint during that pause.
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor;
            System.Threading.Thread.Sleep(1500);
            // When Config.zenlalor_auth is set, FormBELRETOVerCheck opens with GmChk set to false,
            // and the page is greyed meanwhile. Otherwise FormSystemPlan opens. label_ZenlalorView
            // then receives Config.zenlalor_auth as it stands after that dialog closes, so any
            // change made there shows on the page at once.
            if (Config.zenlalor_auth)
            {
                panel_Zenlalor.BackColor = Color.Silver;
                FormBELRETOVerCheck fv = new FormBELRETOVerCheck();
                fv.GmChk = false;
                fv.ShowDialog(this);
                fv.Dispose();
                panel_Zenlalor.BackColor = SystemColors.Control;
            }
            else
            {
                FormSystemPlan fs = new FormSystemPlan();
                fs.ShowDialog(this);
                fs.Dispose();
                
                //サーバー認証しなおしてボタン更新
                label_ZenlalorView(Config.zenlalor_auth);
            }
        }



        /// <summary>
        /// Uses the same Config.INQUIRY_URL as button_Inquiry03_Click, but is recorded under
        /// panel_Zenlalor.Name with its own medium.
        /// </summary>
        private void button_toiawase_Click(object sender, EventArgs e)
        {
            //問い合わせ
            OpenTrackedLink(Config.INQUIRY_URL, panel_Zenlalor.Name, "システムプラン問い合わせ");
        }

        private void label_sysinfo01_Click(object sender, EventArgs e)
        {
            //システムアップ機能
            OpenTrackedLink("http://www.vendor.example/products/belreto/features_sup.html", panel_Zenlalor.Name, "システムプランシステムアップ機能");
        }

        /// <summary>
        /// Same address and medium as Label_SystemplanLink_Click, but recorded under
        /// panel_Zenlalor.Name.
        /// </summary>
        private void label_sysinfo02_Click(object sender, EventArgs e)
        {
            //システムプラン情報ページ
            OpenTrackedLink(Config.SYSTEMPLAN_URL, panel_Zenlalor.Name, "システムプラン説明");
        }
        #endregion

        #region News続き

        /// <summary>
        /// Hands the stored _items to FormNewsMore. The link is hidden whenever _items is set to
        /// null, so the dialog gets the sequence kept by the last category other than the
        /// rssurl_explat one. ShowDialog is called here without an owner.
        /// </summary>
        private void label_morelink_Click(object sender, EventArgs e)
        {
            panel_News.BackColor = Color.Silver;
            FormNewsMore fn = new FormNewsMore();
            fn.items = _items;//表示するrss
            fn.ShowDialog();
            fn.Dispose();
            panel_News.BackColor = SystemColors.Control;
        }

        #endregion

        #region サンプル図面

        /// <summary>
        /// Shows FormWorkThumbnail modally and disposes it once it closes.
        /// </summary>
        private void button_Work_Click(object sender, EventArgs e)
         {
             FormWorkThumbnail fw = new FormWorkThumbnail();
             fw.ShowDialog(this);
             fw.Dispose();
         }
        //RIKCADのよくある質問FAQ
        private void button_FAQ_Click(object sender, EventArgs e)
        {
            // Process.Start with an address lets the shell open it in the default browser. These
            // buttons bypass OpenTrackedLink, so nothing is sent to webBrowser_Analytics, and any
            // start failure is swallowed.
            try
            {
                System.Diagnostics.Process.Start("http://faq.helpdesk.example/");
            }
            catch { }
        }

        /// <summary>
        /// The manual buttons differ only in the address they start; each opens one manual site
        /// directly.
        /// </summary>
        private void button_RC8Manual_Click(object sender, EventArgs e)
        {
            try
            {
                System.Diagnostics.Process.Start("http://doc.helpdesk.example/BELRETO8_Manual/");
            }
            catch { }
        }

        private void button_RC9Manual_Click(object sender, EventArgs e)
        {
            try
            {
                System.Diagnostics.Process.Start("http://doc.helpdesk.example/BELRETO9_Manual/");
            }
            catch { }
        }

        private void button_RC10Manual_Click(object sender, EventArgs e)
        {
            try
            {
                System.Diagnostics.Process.Start("http://doc.helpdesk.example/BELRETO10_Manual/");
            }
            catch { }
        }

        private void button_RC11Manual_Click(object sender, EventArgs e)
        {
            try
            {
                System.Diagnostics.Process.Start("http://doc.helpdesk.example/BELRETO11_Manual/");
            }
            catch { }
        }

        /// <summary>
        /// Also opens directly, with no analytics record and errors swallowed.
        /// </summary>
        private void button_treeSurvey_Click(object sender, EventArgs e)
        {
            try
            {
                System.Diagnostics.Process.Start("http://www.userdesk.example/share/");
            }
            catch { }
        }
        #endregion
    }
}
