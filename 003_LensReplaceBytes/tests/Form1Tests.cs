using System;
using System.IO;
using System.Reflection;
using System.Windows.Forms;
using Xunit;

public class Form1Tests
{
    static readonly byte[] Marker = { 0x00, 0x00, 0x43, 0x34, 0x44, 0x5F, 0x4C, 0x65, 0x6E, 0x73, 0x45, 0x66,
        0x66, 0x65, 0x63, 0x74, 0x73, 0x5F, 0x73, 0x74, 0x61, 0x74, 0x65 };

    // Without MONO_IOMAP the form's fixed C:\ProgramData\... paths are file names in the working folder.
    static string Scene(string name) => @"C:\ProgramData\NORMELOR\BELRETO9\レンダリングシーン\" + name + ".renderingscene";

    [Fact]
    public void ButtonPatchesTheMarkerAndLeavesOtherFilesAlone()
    {
        InSceneFolder(form =>
        {
            var withMarker = new byte[] { 1, 2, 0, 3 };
            var patched = new byte[withMarker.Length + Marker.Length + 1];
            withMarker.CopyTo(patched, 0);
            Marker.CopyTo(patched, withMarker.Length);
            File.WriteAllBytes(Scene("夜レンダリング"), patched);
            var plain = new byte[40];
            plain[0] = 5;   // ends in a zero byte, holds no marker
            File.WriteAllBytes(Scene("高速レンダリング"), plain);

            form.Show();
            var button = (Button)typeof(ReplaceBytes.Form1).GetField("button_OK", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(form);
            button.PerformClick();

            var after = File.ReadAllBytes(Scene("夜レンダリング"));
            Assert.Equal(0xF0, after[4]);
            Assert.Equal(0x3F, after[5]);
            Assert.Equal(patched.Length, after.Length);
            Assert.Equal(plain, File.ReadAllBytes(Scene("高速レンダリング")));
        });
    }

    [Fact]
    public void FindByteIndexGivesMinusOneWhenOnlyTheLastByteMatchesTheFirst()
    {
        var data = new byte[30];
        for (int i = 0; i < 29; i++) data[i] = 7;
        var find = typeof(ReplaceBytes.Form1).GetMethod("FindByteIndex", BindingFlags.NonPublic | BindingFlags.Instance);
        using (var form = new ReplaceBytes.Form1())
            Assert.Equal(-1, find.Invoke(form, new object[] { data, Marker }));
    }

    static void InSceneFolder(Action<ReplaceBytes.Form1> body)
    {
        var dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName;
        var old = Environment.CurrentDirectory;
        Environment.CurrentDirectory = dir;
        try
        {
            using (var form = new ReplaceBytes.Form1())
                body(form);
        }
        finally
        {
            Environment.CurrentDirectory = old;
            Directory.Delete(dir, true);
        }
    }

    static void Press(ReplaceBytes.Form1 form, string handler) =>
        typeof(ReplaceBytes.Form1).GetMethod(handler, BindingFlags.NonPublic | BindingFlags.Instance).Invoke(form, new object[] { null, EventArgs.Empty });

    [Fact]
    public void AMarkerAfterAnExtraZeroByteIsFound()
    {
        var data = new byte[Marker.Length + 1];
        Marker.CopyTo(data, 1);
        InSceneFolder(form =>
        {
            Assert.Equal(1, form.FindBytes(data, Marker));
            File.WriteAllBytes(Scene("夜レンダリング"), data);
            var output = new StringWriter();
            var console = Console.Out;
            Console.SetOut(output);
            try { Press(form, "button2_Click"); }
            finally { Console.SetOut(console); }
            Assert.Equal("True", output.ToString().Trim());
        });
    }

    [Fact]
    public void TheSingleFileButtonsLeaveAFileWithoutTheMarkerAlone()
    {
        var plain = new byte[40];
        plain[0] = 5;
        InSceneFolder(form =>
        {
            File.WriteAllBytes(Scene("夜レンダリング"), plain);
            Press(form, "button1_Click");
            Assert.Empty(File.ReadAllBytes(Scene("ReplaceTest")));
            Press(form, "button3_Click");
            Assert.Equal(plain, File.ReadAllBytes(Scene("夜レンダリング")));
        });
    }
}
