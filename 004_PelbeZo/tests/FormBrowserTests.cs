using Xunit;

namespace PelbeZo.Tests
{
    public class FormBrowserTests
    {
        // Mono's WebBrowser has no engine and keeps no address, so the forms' Navigate is watched.
        class Browser : FormBrowser
        {
            public string asked;
            protected override void Navigate(string address) => asked = address;
        }

        class Browser02 : FormBrowser02
        {
            public string asked;
            protected override void Navigate(string address) => asked = address;
        }

        [Fact]
        public void BothBrowsersNavigateToTheUrlTheyWereGiven()
        {
            using (Browser f = new Browser { url = Config.REQUEST_LISTURL })
            using (Browser02 f2 = new Browser02 { url = "http://products.example/keizoku_form/" })
            {
                f.Show();
                f2.Show();
                Assert.Equal(Config.REQUEST_LISTURL, f.asked);
                Assert.Equal("http://products.example/keizoku_form/", f2.asked);
            }
        }
    }
}
