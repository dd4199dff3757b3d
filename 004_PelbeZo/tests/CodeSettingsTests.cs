using System;
using System.IO;
using PelbeZo;
using Xunit;

public class CodeSettingsTests
{
    [Fact]
    public void EncryptedTextDecryptsBack()
    {
        var cs = new CodeSettings();
        string text = cs.Encrypt("保守パスワード pw1");
        Assert.NotEqual("保守パスワード pw1", text);
        Assert.Equal("保守パスワード pw1", cs.DecryptString(text));
    }

    // DecryptLine is a licence check: no test makes a key that passes it.
    [Fact]
    public void DecryptLineRefusesAKeyTheListDoesNotHold()
    {
        string list = Path.GetTempFileName();
        try
        {
            // The key number in plain text, and a blank line: neither decrypts to it.
            File.WriteAllLines(list, new[] { "SP-0001", "" });
            var cs = new CodeSettings();
            cs.DecryptLine(list, "SP-0001");
            Assert.False(cs.keyno_result);
        }
        finally
        {
            File.Delete(list);
        }
    }

    [Fact]
    public void DecryptLineThrowsForAMissingList()
    {
        var cs = new CodeSettings();
        Assert.ThrowsAny<IOException>(() => cs.DecryptLine(Path.Combine(Path.GetTempPath(), Guid.NewGuid() + ".ect"), "SP-0001"));
    }
}
