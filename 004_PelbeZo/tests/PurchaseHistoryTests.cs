using System;
using System.Linq;
using System.Windows.Forms;
using Xunit;
using static PelbeZo.Tests.TestHelpers;

namespace PelbeZo.Tests
{
    public class PurchaseHistoryTests
    {
        [Fact]
        public void PurchasesFillTheListsAndButtonsAndOpenTheHistory()
        {
            using (var portal = new Portal())
            using (new Dialogs())
            using (var form = new FormMain())
            {
                Config.usesoft = "BELRETO11";
                form.Show();
                // After a sign-in: the customer's products, the menus they open, the history.
                Action signIn = () =>
                {
                    Call(form, "UserCredential");
                    Call(form, "NormelorOrAcUser");
                    Call(form, "GetPRDCTSHistory_and_view");
                };
                var history = Get<Button>(form, "button_History");
                var belreto = Get<ListView>(form, "listViewBELRETO");
                var irodori = Get<Button>(form, "button_irdDL04");
                signIn();
                Assert.Empty(belreto.Items);
                Assert.Equal("製品案内を見る", irodori.Text);
                Assert.False(history.Visible);

                // Purchases only a test adds, in its own copy of the portal's data.
                portal.Edit("users.json", "\"purchases\": []", "\"purchases\": [" +
                    "{\"productId\": \"1\", \"productName\": \"BELRETO21\", \"version\": \"11\", \"rental\": \"0\", \"versionUpDate\": \"2024-04-01\"}," +
                    "{\"productId\": \"9\", \"productName\": \"彩～いろどり～ 新緑編\", \"rental\": \"0\", \"deliveryDate\": \"2023-05-10\", \"serialNo\": \"SN-0001\"}]");
                signIn();
                Assert.Equal(new[] { "", "2024/04", "11", "最新バージョン" }, belreto.Items.Cast<ListViewItem>().Single().SubItems.Cast<ListViewItem.ListViewSubItem>().Select(s => s.Text));
                Assert.Equal(new[] { "ダウンロード", "SN-0001", "2023/05" }, new[] { irodori.Text,
                    Get<TextBox>(form, "textBox_irdCR04").Text, Get<Label>(form, "label_knyu04").Text });
                Assert.True(history.Visible);
                history.PerformClick();
                Assert.Equal("履歴", Get<Label>(form, "Label_Menu").Text);
                Assert.False(Get<Panel>(form, "panel_Home").Visible);
            }
        }
    }
}
