using System;
using System.Windows.Forms;
using Xunit;
using static PelbeZo.Tests.TestHelpers;

namespace PelbeZo.Tests
{
    public class SupportDeadlineTests
    {
        // The portal reports every contract as ended, so the sign-in never stores a date ahead:
        // the test stores one itself, in the form the sign-in keeps (the portal's endDate).
        [Fact]
        public void WarningWithin60DaysOpensTheRenewalPage()
        {
            using (var main = new FormMain())
            {
                Dialogs.During(main.Show);
                Config.support_endDate = DateTime.Today.AddDays(30).ToString("yyyy-MM-dd");
                string msg = null, page = null;
                bool offered = false;
                Dialogs.During(() => Assert.True((bool)Call(main, "Support_EndChk", true)), f =>
                {
                    if (!(f is FormDeadlineMsg))
                    {
                        page = f.GetType().Name + " " + Get<string>(f, "url");
                        return;
                    }
                    msg = Get<Label>(f, "labelMSG").Text;
                    var req = Get<Button>(f, "buttonReq");
                    offered = req.Visible;
                    Raise(req, "OnClick", EventArgs.Empty);
                });
                Assert.Contains("ご契約残り期間は　30日　です。", msg);
                Assert.True(offered);
                Assert.Equal("FormBrowser02 http://products.example/keizoku_form/", page);
            }
        }

        [Fact]
        public void EndedContractStopsWithoutTheRenewalButton()
        {
            using (var main = new FormMain())
            {
                Dialogs.During(main.Show);
                Config.support_endDate = DateTime.Today.AddDays(-1).ToString("yyyy-MM-dd");
                string msg = null;
                bool offered = true;
                Dialogs.During(() => Assert.False((bool)Call(main, "Support_EndChk", true)),
                    f => { msg = Get<Label>(f, "labelMSG").Text; offered = Get<Button>(f, "buttonReq").Visible; });
                Assert.StartsWith("『プレミアムサポート』の期限がきれています。", msg);
                Assert.False(offered);
            }
        }
    }
}
