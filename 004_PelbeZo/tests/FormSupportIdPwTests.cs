using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Security;
using System.Net.Sockets;
using System.Reflection;
using System.Security.Cryptography.X509Certificates;
using System.Text;
using System.Threading;
using System.Windows.Forms;
using Microsoft.Win32;
using PelbeZo;
using Xunit;

// The program reaches the portal only through Config's manual proxy (mode 3), so a proxy on
// 127.0.0.1 plays the portal: it answers CONNECT, then speaks TLS with a certificate for the
// portal's host name that the sandbox trusts, and signs in one ID and password by Basic auth.
public class FormSupportIdPwTests : IDisposable
{
    const string Id = "S0001", Password = "pw-1";
    readonly TcpListener proxy = new TcpListener(IPAddress.Loopback, 0);
    readonly X509Certificate2 cert;
    readonly object oldId, oldPw;

    public FormSupportIdPwTests()
    {
        using (var pfx = typeof(FormSupportIdPwTests).Assembly.GetManifestResourceStream("portal.pfx"))
        {
            var bytes = new byte[pfx.Length];
            pfx.Read(bytes, 0, bytes.Length);
            cert = new X509Certificate2(bytes, "");
        }
        // Mono's TLS trusts PEM files named by OpenSSL's subject hash (f01dedf7 for this subject).
        string trust = Directory.CreateDirectory(Path.Combine(Sandbox.Dir, ".mono", "new-certs", "Trust")).FullName;
        File.WriteAllText(Path.Combine(trust, "f01dedf7.0"), "-----BEGIN CERTIFICATE-----\n"
            + Convert.ToBase64String(cert.RawData, Base64FormattingOptions.InsertLineBreaks) + "\n-----END CERTIFICATE-----\n");
        proxy.Start();
        new Thread(Serve) { IsBackground = true }.Start();
        Config.connecttype = 3;
        Config.padress = "127.0.0.1";
        Config.pport = ((IPEndPoint)proxy.LocalEndpoint).Port.ToString();
        Config.preq = false;
        // HKCU can't be moved at run time: keep what the machine holds and put it back after.
        using (var key = Registry.CurrentUser.OpenSubKey(Config.USERREGKEY))
        {
            oldId = key?.GetValue(Config.U_USERID);
            oldPw = key?.GetValue(Config.U_USERPW);
        }
    }

    public void Dispose()
    {
        proxy.Stop();
        using (var key = Registry.CurrentUser.CreateSubKey(Config.USERREGKEY))
        {
            if (oldId == null) key.DeleteValue(Config.U_USERID, false); else key.SetValue(Config.U_USERID, oldId);
            if (oldPw == null) key.DeleteValue(Config.U_USERPW, false); else key.SetValue(Config.U_USERPW, oldPw);
        }
    }

    [Fact]
    public void OkWithAcceptedCredentialsStoresThemAndSetsAuthReset()
    {
        var form = new FormSupportIdPw();
        form.Show();
        form.Controls["TextBoxUserID"].Text = " " + Id + " ";
        form.Controls["TextBoxUserPW"].Text = Password;
        ((Button)form.Controls["ButtonOK"]).PerformClick();

        Assert.True(form.authReset);
        Assert.True(form.IsDisposed);
        Assert.Equal(Id, Config.userid);
        Assert.Equal(Password, new CodeSettings().DecryptString(Config.userpw));
        // The customer sorted last by supersessionId wins, not the last in the reply.
        Assert.Equal("株式会社二", Config.companyname);
        Assert.Equal("2031-03-31", Config.support_endDate);
        using (var key = Registry.CurrentUser.OpenSubKey(Config.USERREGKEY))
        {
            Assert.Equal(Id, key.GetValue(Config.U_USERID));
            Assert.Equal(Config.userpw, key.GetValue(Config.U_USERPW));
        }
    }

    [Fact]
    public void RefusedSignInShowsTheErrorAndLeavesAuthResetFalse()
    {
        string oldUserpw = Config.userpw;
        using (var form = new FormSupportIdPw())
        {
            form.Show();
            form.Controls["TextBoxUserID"].Text = Id;
            form.Controls["TextBoxUserPW"].Text = "wrong";
            var shown = ClosingMessageBoxes(((Button)form.Controls["ButtonOK"]).PerformClick);

            Assert.False(form.authReset);
            Assert.Contains(shown, text => text.Contains("入力されている「ユーザーIDとパスワード」"));
            Assert.Equal(oldUserpw, Config.userpw);
        }
    }

    // Closes each MessageBox that the action opens on this thread, and gives their texts.
    static List<string> ClosingMessageBoxes(Action action)
    {
        var shown = new List<string>();
        var text = typeof(MessageBox).GetNestedType("MessageBoxForm", BindingFlags.NonPublic).GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance);
        using (var timer = new System.Windows.Forms.Timer { Interval = 50 })
        {
            timer.Tick += (s, e) =>
            {
                foreach (var box in Application.OpenForms.Cast<Form>().Where(f => f.GetType() == text.DeclaringType).ToList())
                {
                    shown.Add((string)text.GetValue(box));
                    box.Close();
                }
            };
            timer.Start();
            action();
        }
        return shown;
    }

    void Serve()
    {
        try
        {
            while (true)
            {
                var client = proxy.AcceptTcpClient();
                new Thread(() => Tunnel(client)) { IsBackground = true }.Start();
            }
        }
        catch (Exception)
        {
            // The listener was stopped.
        }
    }

    // One CONNECT, then the portal's answers to each request the client sends through it.
    void Tunnel(TcpClient client)
    {
        try
        {
            using (client)
            using (var tls = new SslStream(client.GetStream()))
            {
                ReadHead(client.GetStream());
                Send(client.GetStream(), "HTTP/1.1 200 Connection established\r\n\r\n");
                tls.AuthenticateAsServer(cert);
                string request;
                while ((request = ReadHead(tls)).EndsWith("\r\n\r\n"))
                {
                    bool signedIn = request.Contains("Authorization: Basic " + Convert.ToBase64String(Encoding.UTF8.GetBytes(Id + ":" + Password)));
                    string body = signedIn
                        ? "<response><customer><supersessionId>2</supersessionId><supportId>" + Id + "</supportId><companyName>株式会社二</companyName><endDate>2031-03-31</endDate></customer>"
                          + "<customer><supersessionId>1</supersessionId><supportId>" + Id + "</supportId><companyName>株式会社一</companyName><endDate>2030-03-31</endDate></customer></response>"
                        : "<response><status>401</status><error>Unauthorized</error></response>";
                    Send(tls, (signedIn ? "HTTP/1.1 200 OK" : "HTTP/1.1 401 Unauthorized\r\nWWW-Authenticate: Basic realm=\"portal\"")
                        + "\r\nContent-Type: application/xml; charset=utf-8\r\nContent-Length: " + Encoding.UTF8.GetByteCount(body) + "\r\n\r\n" + body);
                }
            }
        }
        catch (Exception)
        {
            // The client went away.
        }
    }

    static string ReadHead(Stream stream)
    {
        var head = new StringBuilder();
        while (!head.ToString().EndsWith("\r\n\r\n"))
        {
            int b = stream.ReadByte();
            if (b < 0) break;
            head.Append((char)b);
        }
        return head.ToString();
    }

    static void Send(Stream stream, string text)
    {
        var bytes = Encoding.UTF8.GetBytes(text);
        stream.Write(bytes, 0, bytes.Length);
        stream.Flush();
    }
}
