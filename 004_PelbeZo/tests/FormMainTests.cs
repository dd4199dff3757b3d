using System;
using Xunit;

namespace PelbeZo.Tests
{
    public class FormMainTests
    {
        [Fact]
        public void IoMapIsOnForTheProgramsBackslashPaths()
        {
            Assert.Equal("all", Environment.GetEnvironmentVariable("MONO_IOMAP"));
        }
    }
}
