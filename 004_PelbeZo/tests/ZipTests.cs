using System;
using System.IO;
using System.IO.Compression;
using Xunit;

public class ZipTests
{
    [Fact]
    public void ExtractsARealArchive()
    {
        string dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName;
        try
        {
            string zipPath = Path.Combine(dir, "PelbeZo.zip");
            using (var archive = ZipFile.Open(zipPath, ZipArchiveMode.Create))
            using (var writer = new StreamWriter(archive.CreateEntry("data/ver.txt").Open()))
                writer.Write("1.2.3");

            // As FormMain calls it: the folder joined with a backslash.
            Update.Zip.ZipExtractArchive(zipPath, dir + "\\" + "DLDATA");

            Assert.Equal("1.2.3", File.ReadAllText(Path.Combine(dir, "DLDATA", "data", "ver.txt")));
        }
        finally
        {
            Directory.Delete(dir, true);
        }
    }
}
