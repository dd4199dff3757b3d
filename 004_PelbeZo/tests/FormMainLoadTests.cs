using System;
using System.Collections.Generic;
using System.Windows.Forms;
using Xunit;

namespace PelbeZo.Tests
{
    public class FormMainLoadTests
    {
        [Fact]
        public void LoadShowsTheAccountAndAnEndedSupportContractRefusesTheDataCheck()
        {
            using (new Portal())
            using (new CadInstall(4))
            {
                List<Tuple<Form, string>> dialogs;
                using (FormMain f = Ui.Open(out dialogs))
                {
                    Assert.Equal("デモ工務店", Ui.Get<Label>(f, "label_companyName").Text);
                    Assert.Equal("demo01", Ui.Get<Label>(f, "label_supportId").Text);
                    Assert.Contains(dialogs, d => d.Item1 is FormDeadlineMsg);

                    var check = Ui.Closing(() => Ui.Raise(Ui.Get<Button>(f, "button_DataChk"), "OnClick", EventArgs.Empty));
                    Assert.Contains("『プレミアムサポート』の期限がきれています。", Assert.Single(check).Item2);
                    Assert.Empty(Ui.Get<ListView>(f, "listView_Data").Items);
                }
            }
        }
    }
}
