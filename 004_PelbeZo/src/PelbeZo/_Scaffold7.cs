// TEMPORARY compile scaffold (issue 7): replaced by the real members; delete this file then.
namespace PelbeZo {
    public partial class FormMain {
        private void FormMain_Load(object sender, System.EventArgs e) { }
        private void FormMain_Shown(object sender, System.EventArgs e) { }
        private void Set_item_Control(System.Collections.Generic.IEnumerable<System.ServiceModel.Syndication.SyndicationItem> items) { }
        private void Set_explatitem_Control(System.Collections.Generic.IEnumerable<System.ServiceModel.Syndication.SyndicationItem> items) { }
        private void pictureBox_newsbanner01_Click(object sender, System.EventArgs e) { }
        private void pictureBox_newsbanner02_Click(object sender, System.EventArgs e) { }
        private void GetKOUSYUHistory_and_view() { }
    }
}
