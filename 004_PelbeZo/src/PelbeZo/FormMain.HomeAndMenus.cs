/*
 * Drives the main window's panel navigation. TopMenuDesign returns to the home panel and re-hosts
 * every panel in panelOuter, and each menu handler hides the home and menu panels, docks its own
 * panel, shows the back arrow and moves Label_Menu to MenuLocationPoint. Shared Config values
 * decide what appears: the stored news-click time sets the unread marker, usesoft and
 * user_productBELRETO set which menu buttons show, and zenlalor_auth sets the contract labels.
 * Dialogs are shown modally, and the window reads Config again once they close. The update list
 * pairs a column comparer with colour-based check rules, and each row keeps its description in
 * SubItems[3].Tag.
 */
namespace PelbeZo
{
    using Microsoft.Win32;
    using System;
    using System.Collections.Generic;
    using System.Diagnostics;
    using System.Drawing;
    using System.IO;
    using System.Linq;
    using System.ServiceModel.Syndication;
    using System.Windows.Forms;
    using System.Xml;

    public partial class FormMain : Form
    {
        /// <summary>
        /// Resets the window to the home state every time it runs: every panel hidden except home,
        /// the analytics browser blanked, _items cleared and the unread-news marker worked out
        /// again.
        /// </summary>
        private void TopMenuDesign()
        {
            this.PictureBox_BackArrow.Visible = false;
            this.Label_Menu.Text = "ホーム";
            this.Label_Menu.Location = this.TopMenuLocationPoint;
            this.tabControl_PanelChenge.Visible = false;
            //パネルは親を更新して使用する
            this.panel_Home.Parent = panelOuter;
            this.panel_Menu.Parent = panelOuter;
            this.panel_Autoup.Parent = panelOuter;
            this.panel_News.Parent = panelOuter;
            this.panel_Config.Parent = panelOuter;
            this.panel_Download.Parent = panelOuter;
            this.panel_Seminar.Parent = panelOuter;
            this.panel_Zenlalor.Parent = panelOuter;
            this.panel_Inquiry.Parent = panelOuter;
            this.panel_PurchaseHistory.Parent = panelOuter;
            this.panel_MovieSeminar.Parent = panelOuter;
            this.panel_MovieLineup.Parent = panelOuter;
            this.panel_MovieList.Parent = panelOuter;
            this.panel_Educate.Parent = panelOuter;
            this.panel_Teian.Parent = panelOuter;
            this.panel_Kokyaku.Parent = panelOuter;
            this.panel_DS.Parent = panelOuter;
            this.panel_Products.Parent = panelOuter;
            this.panel_study.Parent = panelOuter;

            this.panel_Menu.Visible = false;
            this.panel_Home.Visible = true;
            this.panel_Home.Dock = DockStyle.Fill;

            this.panel_Autoup.Visible = false;
            this.panel_News.Visible = false;
            this.panel_Config.Visible = false;

            this.panel_Inquiry.Visible = false;
            this.panel_Download.Visible = false;
            this.panel_Seminar.Visible = false;
            this.panel_DS.Visible = false;
            this.panel_Educate.Visible = false;
            this.panel_Teian.Visible = false;
            this.panel_Kokyaku.Visible = false;
            this.panel_Zenlalor.Visible = false;
            this.panel_PurchaseHistory.Visible = false;
            this.panel_study.Visible = false;

            // The movie list is hidden a second time; this does no harm, because setting Visible
            // to false twice leaves the same state.
            this.panel_MovieSeminar.Visible = false;
            this.panel_MovieList.Visible = false;

            this.panel_MovieLineup.Visible = false;
            this.panel_MovieList.Visible = false;

            this.panel_Products.Visible = false;

            // Loading about:blank drops whatever page the analytics browser last showed.
            this.webBrowser_Analytics.Navigate("about:blank");

            this._items = null;

            this.pictureBox_chkNews.Visible = false;
            this.pictureBox_chkNews.BackColor = Color.Transparent;
            // In Windows Forms a transparent control shows its parent behind it, so parenting the
            // marker to Button_News lets the button show through, and the marker's Location counts
            // from the button's corner.
            this.pictureBox_chkNews.Parent = Button_News;

            // Button_News_Click stores DateTime.Now.ToString(), the culture's "G" format, which is
            // read back as a time. A feed time at or after the last click counts as unread, and so
            // does a stored value that is missing or unreadable, so a user with no stored click
            // sees the marker.
            if (!DateTime.TryParse(Config.newsclick_lastDatetime, out DateTime lastClick) || this.NewsRSS_LastUpdatedTime >= lastClick)
            {
                this.Button_NewsOLD.Text = "お知らせ\r\n未読のお知らせがあります！";
                this.Button_NewsOLD.ForeColor = Color.Yellow;
                this.pictureBox_chkNews.Visible = true;
            }
            else
            {
                this.Button_NewsOLD.Text = "お知らせ";
                this.Button_NewsOLD.ForeColor = Color.White;
            }
        }

        private void Button_News_Click(object sender, EventArgs e)
        {
            this.panel_Menu.Visible = false;
            this.panel_Home.Visible = false;
            this.panel_News.Visible = true;
            this.panel_News.Dock = DockStyle.Fill;

            this.PictureBox_BackArrow.Visible = true;
            this.Label_Menu.Text = "お知らせ";
            this.Label_Menu.Location = this.MenuLocationPoint;

            //レジストリを更新、最終クリック日時を記録
            try
            {
                // Config is updated before the registry write, so the in-memory value changes even
                // when the write fails and the exception is swallowed.
                Config.newsclick_lastDatetime = DateTime.Now.ToString().Trim();

                // CreateSubKey opens the key under HKEY_CURRENT_USER, or creates it if it is
                // missing, so the first click also works.
                RegistryKey rkclickdt = Registry.CurrentUser.CreateSubKey(Config.SYSREGKEY);
                rkclickdt.SetValue(Config.NEWSCLICK_LASTDATETIME, Config.newsclick_lastDatetime);
                rkclickdt.Close();
                rkclickdt.Dispose();
            }
            catch
            {
            }

            // Every category is cleared, then All is set and category03 is set last, so category03
            // is the selection left. Each change of Checked raises that button's CheckedChanged
            // event.
            this.radioButton_category01.Checked = false;
            this.radioButton_category02.Checked = false;
            this.radioButton_category03.Checked = false;
            this.radioButton_category04.Checked = false;
            this.radioButton_category05.Checked = false;
            this.radioButton_categoryAll.Checked = true;
            this.radioButton_category03.Checked = true;
        }

        /// <summary>
        /// RSSフィードから情報を取得
        /// </summary>
        /// <param name="url">URL</param>
        /// <param name="su">表示する件数</param>
        /// <returns></returns>
        private IEnumerable<SyndicationItem> Get_RSSfeeditems(string url, int su)
        {
            // Stays null when the URL cannot be read or parsed, because the catch swallows the
            // exception; callers must check for null rather than for an empty sequence.
            IEnumerable<SyndicationItem> items = null;

            try
            {
                using (var reader = XmlReader.Create(url))
                {
                    // SyndicationFeed.Load reads the whole feed into memory, so the deferred sort
                    // and Take still work after the reader is disposed. They run when the caller
                    // enumerates and give the newest su items by PublishDate; a su of 0 or less
                    // gives no items.
                    items = SyndicationFeed.Load(reader).Items.Select(item => item)
                                            .OrderByDescending(m => m.PublishDate)
                                            .Take(su);
                }
            }
            catch
            {
            }

            return items;
        }

        private void Button_Config_Click(object sender, EventArgs e)
        {
            this.panel_Menu.Visible = false;
            this.panel_Home.Visible = false;
            this.panel_Config.Visible = true;
            this.panel_Config.Dock = DockStyle.Fill;

            this.PictureBox_BackArrow.Visible = true;
            this.Label_Menu.Text = "設定";
            this.Label_Menu.Location = this.MenuLocationPoint;
        }

        private void button_Configmini_Click(object sender, EventArgs e)
        {
            // Resetting to home first hides any panel that was open, so only Config is visible
            // afterwards; the plain Button_Config_Click skips this reset.
            this.TopMenuDesign();
            this.panel_Menu.Visible = false;
            this.panel_Home.Visible = false;
            this.panel_Config.Visible = true;
            this.panel_Config.Dock = DockStyle.Fill;

            this.PictureBox_BackArrow.Visible = true;
            this.Label_Menu.Text = "設定";
            this.Label_Menu.Location = this.MenuLocationPoint;
        }

        /// <summary>設定画面を表示</summary>
        private void button_Sysconfig_Click(object sender, EventArgs e)
        {
            this.FormConfig_View();
        }

        /// <summary>
        /// 設定画面を表示
        /// </summary>
        private void FormConfig_View()
        {
            FormConfig formConfig = new FormConfig();
            formConfig.ShowDialog(this);
            formConfig.Dispose();

            // Menu visibility is worked out again from Config as it stands once the dialog has
            // closed.
            this.NormelorOrAcUser();

            // The notice asking the user to choose their software shows only while usesoft is null
            // or empty.
            if (string.IsNullOrEmpty(Config.usesoft))
            {
                this.label_cofigSoftmsg.Visible = true;
            }
            else
            {
                this.label_cofigSoftmsg.Visible = false;
            }
        }

        /// <summary>
        /// RIKCADユーザーか否か
        /// </summary>
        private void NormelorOrAcUser()
        {
            //BELRETO 用のメニュー
            this.button_FAQ.Visible = false;
            // All product-specific buttons start hidden and reappear only when user_productBELRETO
            // is set and usesoft contains the product name tested below; in every other case they
            // stay hidden and NormelorCaduser_flg is false.
            this.button_RC8Manual.Visible = false;
            this.Button_Seminar.Visible = false;
            this.button_MoveSeminar.Visible = false;// 移動式セミナー
            this.Button_VerComp.Visible = false;
            this.Button_PCintro.Visible = false;
            this.button_HistoryOLD.Visible = false;
            this.Button_SystemPlanOLD.Visible = false;
            this.Button_Inquiry.Visible = false;
            this.button_Study.Visible = false;
            this.button_History.Visible = false;
            this.Button_SystemPlan.Visible = false;

            if (Config.user_productBELRETO)
            {
                if (Config.usesoft.Contains("BELRETO"))//購入履歴で有効なソフトウェアを設定
                {
                    this.Button_KeyupOLD.Visible = true;
                    this.NormelorCaduser_flg = true;

                    this.button_FAQ.Visible = true;
                    this.button_RC8Manual.Visible = true;
                    this.Button_Seminar.Visible = true;
                    this.button_MoveSeminar.Visible = true;// 移動式セミナー
                    this.Button_VerComp.Visible = true;
                    this.Button_PCintro.Visible = true;
                    this.button_HistoryOLD.Visible = true;
                    this.Button_SystemPlanOLD.Visible = true;
                    this.Button_Inquiry.Visible = true;
                    this.button_Study.Visible = true;
                    this.button_History.Visible = true;
                    this.Button_SystemPlan.Visible = true;
                }
                else
                {
                    this.Button_KeyupOLD.Visible = false;
                    this.NormelorCaduser_flg = false;
                }
            }
            else
            {
                this.Button_KeyupOLD.Visible = false;
                this.NormelorCaduser_flg = false;
            }

            //ArchiCAD 用のメニュー
            if (string.IsNullOrEmpty(Config.usesoft) || Config.usesoft.Contains("ArchiCAD"))
            {
                this.button_HistoryOLD.Visible = false;
                this.Button_SystemPlanOLD.Visible = false;
                this.label_config02.Visible = false;
                this.label_Zenlalorinfo.Visible = false;
                this.Label_Systemplan05.Visible = false;
                this.Label_SystemplanLink.Visible = false;
                this.button_Zenlalor.Visible = false;
                this.radioButton_category01.Visible = false;
                this.radioButton_category05.Visible = false;
                this.Button_Inquiry.Visible = false;
                this.button_Study.Visible = false;
                this.button_History.Visible = false;
                this.Button_SystemPlan.Visible = false;
            }
            else if (string.IsNullOrEmpty(Config.usesoft) || Config.usesoft.Contains("BELRETO"))
            {
                // Reached only when usesoft is non-empty, lacks the name tested above and contains
                // this one. Button_Inquiry, button_Study and button_History are not set here, so
                // they keep what the first block gave them. When usesoft holds neither name,
                // neither branch runs and these controls keep their earlier state.
                this.button_HistoryOLD.Visible = true;
                this.Button_SystemPlanOLD.Visible = true;
                this.label_config02.Visible = true;
                this.label_Zenlalorinfo.Visible = true;
                this.Label_Systemplan05.Visible = true;
                this.Label_SystemplanLink.Visible = true;
                this.button_Zenlalor.Visible = true;
                this.radioButton_category01.Visible = true;
                // category05 is hidden in both branches.
                this.radioButton_category05.Visible = false;
                this.Button_SystemPlan.Visible = true;
            }
        }

        private void button_IDPW_Click(object sender, EventArgs e)
        {
            // Update repaints the labels at once, before the modal dialog blocks the message loop.
            this.label_companyName.Update();
            this.label_supportId.Update();

            FormSupportIdPw formSupportIdPw = new FormSupportIdPw();
            formSupportIdPw.ShowDialog(this);
            formSupportIdPw.Dispose();

            // Only a reset sign-in reloads the account view: labels from Config, the list cleared,
            // the support end date checked, the menus worked out again, then both histories
            // fetched again.
            if (formSupportIdPw.authReset == true)
            {
                this.label_companyName.Text = Config.companyname;
                this.label_supportId.Text = Config.userid;
                this.label_smsg.Text = "";
                this.label_companyName.Update();
                this.label_supportId.Update();
                this.ListViewClear();

                this.Support_EndChk(true);
                this.NormelorOrAcUser();

                //購入履歴を取得と表示
                this.GetPRDCTSHistory_and_view();

                //講習会履歴を取得と表示
                this.GetKOUSYUHistory_and_view();
            }
        }

        private void button_Zenlalor_Click(object sender, EventArgs e)
        {
            FormSystemPlan formSystemPlan = new FormSystemPlan();
            formSystemPlan.ShowDialog(this);
            formSystemPlan.Dispose();

            this.label_ZenlalorView(Config.zenlalor_auth);
        }

        /// <summary>
        /// Shows one of two fixed states from authflg: true gives gray "set up" texts and hides the
        /// inquiry button, false gives red "not set or not joined" texts and shows it.
        /// </summary>
        private void label_ZenlalorView(bool authflg)
        {
            this.label_Zenlalorinfo.Update();
            if (authflg == true)
            {
                this.label_Zenlalorinfo.ForeColor = Color.Black;
                this.label_Zenlalorinfo.Text = "ご契約設定済み";

                this.Label_Systemplan01.Text = "ご契約設定済みです。";
                this.Label_Systemplan02.Text = "RIKCADの最新バージョンをダウンロードできます。";
                this.button_Systemplanrikcad.Text = "RIKCAD最新Verのチェック";
                this.Label_Systemplan01.ForeColor = Color.Gray;
                this.Label_Systemplan02.ForeColor = Color.Gray;
                this.button_toiawase.Visible = false;
            }
            else
            {
                this.label_Zenlalorinfo.ForeColor = Color.Red;
                this.label_Zenlalorinfo.Text = "未設定または未加入です";

                this.Label_Systemplan01.Text = "未設定または未加入です。";
                this.Label_Systemplan02.Text = "設定を行ってください。";
                this.button_Systemplanrikcad.Text = "システムプランの設定";
                this.Label_Systemplan01.ForeColor = Color.Red;
                this.Label_Systemplan02.ForeColor = Color.Red;
                this.button_toiawase.Visible = true;
            }
            this.label_Zenlalorinfo.Update();
        }

        private void SetUpListViewColumns()
        {
            // The designer wires ColumnClick, so a header click sorts once.
            this.listViewItemSorter = new ListViewItemComparer();
            // Column indexes map to ColumnModes entries: 0 and 1 compare as strings, 2 as an
            // integer size and 3 as a date, so the list opens newest first by column 3.
            this.listViewItemSorter.Column = 3;
            this.listViewItemSorter.Order = SortOrder.Descending;
            this.listViewItemSorter.ColumnModes = new[] {
				                                                                             ListViewItemComparer.ComparerMode.String,
				                                                                             ListViewItemComparer.ComparerMode.String,
				                                                                             ListViewItemComparer.ComparerMode.IntegerSize,
				                                                                             ListViewItemComparer.ComparerMode.DateTime
			                                                                             };
            this.listView_Data.ListViewItemSorter = this.listViewItemSorter;
        }

        private void richTextBox_Description_LinkClicked(object sender, LinkClickedEventArgs e)
        {
            try
            {
                // Opens the clicked link with the shell's default handler; failures are ignored,
                // so nothing happens if no handler is registered.
                Process.Start(e.LinkText);
            }
            catch
            {
            }
        }

        //ライセンス規約のリンクラベルをクリック
        private void linkLabel_riyoukiyaku_LinkClicked(object sender, LinkLabelLinkClickedEventArgs e)
        {
            try
            {
                // Opens the license text in the default browser; any failure is swallowed.
                Process.Start("http://www.support-site.example/license/License.txt");
            }
            catch
            {
            }
        }

        private void button_AllChkOn_Click(object sender, EventArgs e)
        {
            this.ListItems_AllChkOnOff(true);
        }

        private void button_AllChkOff_Click(object sender, EventArgs e)
        {
            this.ListItems_AllChkOnOff(false);
        }

        private void ListItems_AllChkOnOff(bool chkflg)
        {
            if (this.listView_Data.Items.Count == 0)
            {
                MessageBox.Show("最新データが一覧にありません。\r\n[" + this.button_DataChk.Text + "]をクリックして、最新状況をご確認下さい。",
                                "全てチェック",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation);
                return;
            }

            // Only rows drawn in lv_itemStand_fontcolor are changed; rows in any other colour,
            // such as the unused-state colour, keep their check.
            for (int i = 0; i <= this.listView_Data.Items.Count - 1; i++)
            {
                if (this.listView_Data.Items[i].ForeColor == this.lv_itemStand_fontcolor)
                {
                    this.listView_Data.Items[i].Checked = chkflg;
                }
            }

            // Each Checked change fires listView_Data_ItemCheck, which writes that row's
            // description and selects it, so the box is cleared after the loop rather than left
            // showing the last row.
            this.richTextBox_Description.Text = "";//説明欄(リッチテキスト)を初期化
        }

        private void listView_Data_Click(object sender, EventArgs e)
        {
            if (this.listView_Data.SelectedItems.Count > 0)
            {
                // The description text for a row is kept in the Tag of its fourth subitem.
                this.richTextBox_Description.Text = this.listView_Data.SelectedItems[0].SubItems[3].Tag.ToString();
            }
        }

        private void listView_Data_KeyUp(object sender, KeyEventArgs e)
        {
            if (this.listView_Data.SelectedItems.Count > 0)
            {
                this.richTextBox_Description.Text = this.listView_Data.SelectedItems[0].SubItems[3].Tag.ToString();
            }
        }

        private void listView_Data_ItemCheck(object sender, ItemCheckEventArgs e)
        {
            // ItemCheck is raised before the check state changes, so e.NewValue is the state about
            // to be applied and can still be overridden.
            this.richTextBox_Description.Text = this.listView_Data.Items[e.Index].SubItems[3].Tag.ToString();

            //未使用状態に該当する場合、メッセージを表示して、チェックを外す
            if (this.listView_Data.Items[e.Index].ForeColor == this.lv_itemlc_fontcolor)
            {
                //未使用状態で、チェックされた場合
                e.NewValue = CheckState.Unchecked;
                // Forcing NewValue to Unchecked cancels the change; the message appears on every
                // check-state change of such a row, unchecking included.
                MessageBox.Show(this.listView_Data.Items[e.Index].Text + "は未使用状態になっています。\r\nRIK物件管理システムを起動して、「ライブラリロード設定」にて有効にしてください。",
                                "アップデート",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation);
            }

            this.listView_Data.Items[e.Index].Selected = true;//更新対象をクリックすると、説明が表示される
        }

        /// <summary>
        /// リストビューの項目をクリック
        /// </summary>
        private void listView_Data_ColumnClick(object sender, ColumnClickEventArgs e)
        {
            // Only the column changes, and Order is left as it is, so the new column sorts in the
            // current direction, which starts as Descending. The seminar list installs its own
            // comparer in listViewItemSorter, so the data list's comparer is taken back first.
            this.listViewItemSorter = (ListViewItemComparer)this.listView_Data.ListViewItemSorter;
            this.listViewItemSorter.Column = e.Column;
            this.listView_Data.Sort();
        }
    }
}
