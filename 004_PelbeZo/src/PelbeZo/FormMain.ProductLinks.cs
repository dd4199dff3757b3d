/*
 * Handles clicks on the form's buttons and link labels, each of which opens a fixed web page or
 * file address in the default handler. Most handlers create a new AnalyticsURL_Create on every
 * click and hand it the address together with a panel name string. The others call Process.Start
 * directly and never touch that object. The launcher download handler chooses its address from two
 * purchase flags set elsewhere on the form, then shows a modal notice before opening it. No state
 * is kept between clicks apart from those flags.
 */
using System;
using System.Diagnostics;
using System.Windows.Forms;

namespace PelbeZo
{
    public partial class FormMain : Form
    {
        private void linkLabel_PresenInstallManualLink_LinkClicked(object sender, LinkLabelLinkClickedEventArgs e)
        {
            string s_loc;
            // A fresh analytics object is created on each click, and no instance is shared between
            // handlers.
            AnalyticsURL_Create analytics = new AnalyticsURL_Create();

            //BELRETO10バージョンアップマニュアル 目次
            s_loc = @"http://doc.service.example/BELRETO10_Manual/contents/book11/html5.html#page=25";
            // The second argument is a panel name string passed unchanged; other handlers pass
            // different names to the same call.
            analytics.URL_ProcessStart(s_loc, "panel_History");


        }

        private void button_PresenInstDL_Click(object sender, EventArgs e)
        {


            // Process.Start hands the address to the shell's default handler. Any exception, for
            // example when no handler is registered, is swallowed, so the click simply does
            // nothing.
            try
            {
                System.Diagnostics.Process.Start(@"https://static.support.example/concier/data/presen/RP21V12.zip");

            }
            catch
            {
                return;
            }

        }

        private void button_rikcadkentei_Click(object sender, EventArgs e)
        {
            string s_loc;

            //アクセス解析処理・ユーザー情報記録
            AnalyticsURL_Create analytics = new AnalyticsURL_Create();

            s_loc = @"https://products.corp.example/jinzai/rikcadkentei/";
            analytics.URL_ProcessStart(s_loc, "panel_MovieLineup");

        }

        private void button_umakudekinai_Click(object sender, EventArgs e)
        {
            string s_loc;

            //アクセス解析処理・ユーザー情報記録
            AnalyticsURL_Create analytics = new AnalyticsURL_Create();

            s_loc = @"http://faq.service.example/index.php?action=artikel&cat=19&id=966&artlang=ja";
            analytics.URL_ProcessStart(s_loc, "panel_Update");
        }

        private void button_BusiLearn_Toiawase_Click(object sender, EventArgs e)
        {
            //お問合せフォーム
            string s_loc;

            //アクセス解析処理・ユーザー情報記録
            AnalyticsURL_Create analytics = new AnalyticsURL_Create();

            s_loc = @"https://service.example/form/inquiry/input";
            analytics.URL_ProcessStart(s_loc, "panel_MovieLineup");
        }

        private void button_BusiLearn_Moushikomi_Click(object sender, EventArgs e)
        {
            string s_loc;

            //アクセス解析処理・ユーザー情報記録
            AnalyticsURL_Create analytics = new AnalyticsURL_Create();

            s_loc = @"https://www.course.example/course/ondemand/appform";
            analytics.URL_ProcessStart(s_loc, "panel_MovieLineup");
        }

        private void linkLabel_BusiLearn_Movie_LinkClicked(object sender, LinkLabelLinkClickedEventArgs e)
        {
            //動画申込みに関するURL時
            try
            {
                System.Diagnostics.Process.Start(@"https://www.youtube.com/watch?v=5SzZ77EMWSw&t=12s");

            }
            catch
            {
                return;
            }
        }

        private void button_LibYoubou_Click(object sender, EventArgs e)
        {

            try
            {
                System.Diagnostics.Process.Start(@"http://www.corp.example/premiummovie/202204shizensozai-houkoku.pdf");

            }
            catch
            {
                return;
            }


        }

        private void button_RC11InstDL_Click(object sender, EventArgs e)
        {
            string strmsg;
            string strouenban;
            string strURL;

            // Both strings start empty. If neither flag is set, the message still builds and
            // Process.Start later receives an empty file name, which throws and is caught below.
            strouenban = "";
            strURL = "";

            if (_OBAN11Buy_flg)
            {
                //御庭番Rv11評価版
                button_RC11InstDL.Visible = true;
                strouenban = @"御庭番Rv";
                strURL = "https://products.corp.example/nwevndw/";
            }

            // This flag is checked after the first one. When both are true, this address replaces
            // the earlier one, but the prefix text set above stays in the message.
            if (_RC11Buy_flg)
            {
                //BELRETO Ver.11評価版
                button_RC11InstDL.Visible = true;
                strURL = "https://products.corp.example/rcevndw/";
            }

            strmsg = strouenban + "BELRETO11ランチャーダウンロードは、Ver.11を購入/バージョンアップまたはシステムプラン加入の方のみご利用できます" + "\r\n\r\n" +
                     "ランチャーダウンロードページに移動するには、パスワードが必要です。" + "\r\n" +
                     "パスワードは、Ver.11購入またはバージョンアップの際に郵送資料「インストール手順書」をご確認ください。";
            // The notice is modal, so the page opens only after the user presses OK. It is shown
            // even when no address was chosen.
            MessageBox.Show(strmsg, "BELRETO11ランチャーダウンロード", MessageBoxButtons.OK, MessageBoxIcon.Information);

            try
            {
                System.Diagnostics.Process.Start(strURL);
            }
            catch
            {
                return;
            }



        }



    }
}
