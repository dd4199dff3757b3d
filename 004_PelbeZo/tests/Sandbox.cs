/*
 * One temporary folder for the test run. Mono keeps HKCR and HKLM under MONO_REGISTRY_PATH and
 * looks for trusted certificates under XDG_CONFIG_HOME, reading each once at first use, so tests
 * that write either read Sandbox.Dir first and leave the machine's own stores alone.
 * The tests share Config's static settings and the forms' message loop, so they run one at a time.
 */
using System;
using System.IO;

static class Sandbox
{
    public static readonly string Dir = Create();

    static string Create()
    {
        string dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "PelbeZo.Tests." + Guid.NewGuid().ToString("N"))).FullName;
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", dir);
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", dir);
        AppDomain.CurrentDomain.DomainUnload += (s, e) => Directory.Delete(dir, true);
        return dir;
    }
}
