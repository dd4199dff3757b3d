using System;
using System.Windows.Forms;
using Xunit;
using static PelbeZo.Tests.TestHelpers;

namespace PelbeZo.Tests
{
    public class FormMainLoadTests
    {
        [Fact]
        public void LoadShowsTheAccountAndAnEndedSupportContractRefusesTheDataCheck()
        {
            using (new Portal())
            using (new Cad("BELRETO11"))
            using (FormMain f = new FormMain())
            {
                Config.usesoft = "BELRETO11";
                var dialogs = Dialogs.During(f.Show);
                Assert.Equal("デモ工務店", Get<Label>(f, "label_companyName").Text);
                Assert.Equal("demo01", Get<Label>(f, "label_supportId").Text);
                Assert.Contains(dialogs.Forms, d => d is FormDeadlineMsg);
                // The settings page shows neither of its warnings.
                Click(f, "Button_Config");
                Assert.Equal("", Get<Label>(f, "label_smsg").Text);
                Assert.False(Get<Label>(f, "label_cofigSoftmsg").Visible);

                var check = Dialogs.During(() => Raise(Get<Button>(f, "button_DataChk"), "OnClick", EventArgs.Empty));
                Assert.Contains("『プレミアムサポート』の期限がきれています。", Assert.Single(check.Texts));
                Assert.Empty(Get<ListView>(f, "listView_Data").Items);
            }
        }
    }
}
