using System;
using System.IO;
using System.Linq;
using Microsoft.Win32;
using Xunit;
using static PelbeZo.Tests.TestHelpers;

namespace PelbeZo.Tests
{
    public class UsageReportTests
    {
        [Fact]
        public void AMarkerOnTheHostUploadsTheUsageFilesUnderTheUserAndIsKept()
        {
            // The folders a Windows machine has: the user's Temp, the vendor's common data.
            string temp = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "/Temp";
            string common = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "/NORMELOR";
            bool hadTemp = Directory.Exists(temp);
            Directory.CreateDirectory(temp);
            Directory.CreateDirectory(common);
            File.WriteAllText(temp + "/viewstyle.rvsm", "");
            File.SetLastWriteTime(temp + "/viewstyle.rvsm", new DateTime(2024, 3, 31));
            File.WriteAllText(common + "/BELRETO11 object usage.txt", "used objects");
            string log = "V8_VsUsdLstDate20240331GetDate" + DateTime.Now.ToString("yyyyMMdd") + "_IDdemo01.log";
            // Nothing uploaded yet.
            using (var key = Registry.CurrentUser.CreateSubKey(Config.SYSREGKEY))
            {
                key.DeleteValue("UseViewSTYLEdate", false);
                key.DeleteValue("UseObjList", false);
            }
            try
            {
                using (var portal = new Portal(21))
                using (new Dialogs())
                {
                    Config.usesoft = "BELRETO11";
                    var form = new FormMain();
                    Call(form, "Get_VsUselist_upload");
                    Call(form, "use_objlist_upload");
                    form.Dispose();
                    Assert.True(File.Exists(portal.Uploads + "/" + log));
                    Assert.Equal("used objects", File.ReadAllText(Directory.GetFiles(portal.Uploads, "20240401_BELRETO11_demo01_*_objectusage.txt").Single()));
                    var key = Registry.CurrentUser.OpenSubKey(Config.SYSREGKEY);
                    Assert.Equal(new object[] { "20240401", "20240401" }, new[] { key.GetValue("UseViewSTYLEdate"), key.GetValue("UseObjList") });
                }
            }
            finally
            {
                File.Delete(temp + "/viewstyle.rvsm");
                File.Delete(temp + "/" + log);
                if (!hadTemp)
                    Directory.Delete(temp);
                Directory.Delete(common, true);
            }
        }
    }
}
