using Microsoft.Win32;
using PelbeZo;
using Xunit;

public class SoftContentsTests
{
    [Fact]
    public void CheckFindsARegisteredProductAndNotOneThatIsNotInstalled()
    {
        using (Registry.ClassesRoot.CreateSubKey(@"ArchiCAD-64.tpl.25\DefaultIcon")) { }
        try
        {
            var contents = new SoftContents();
            Assert.Equal(7, contents.Check("ArchiCAD 25"));
            Assert.Equal(-1, contents.Check("BELRETO11"));
        }
        finally
        {
            Registry.ClassesRoot.DeleteSubKeyTree("ArchiCAD-64.tpl.25");
        }
    }
}
