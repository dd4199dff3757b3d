// Stand-in for the CAD programs' installers (not the installers): writes the Mono registry
// entries through which PelbeZo.exe finds a CAD product, the object manager and the
// presentation program, pointing at a stand-in installation. The key names are read from
// PelbeZo.exe itself (SoftContents and Config), so they follow the program.
// Arguments: PelbeZo.exe, product name, product exe, object manager exe, presentation folder.
using System;
using System.IO;
using System.Linq;
using System.Reflection;
using Microsoft.Win32;

class CadRegistry
{
	const BindingFlags Any = BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.Static | BindingFlags.Instance;

	static int Main(string[] a)
	{
		Type soft = Find(a[0], "SoftContents"), config = Find(a[0], "Config");
		int count = Convert.ToInt32(Get(soft, "Count"));
		int index = Enumerable.Range(0, count).Where(i => (string)Get(soft, "SOFTNAME", i) == a[1]).DefaultIfEmpty(-1).First();
		if (index < 0)
		{
			Console.Error.WriteLine("SoftContents has no product named " + a[1]);
			return 1;
		}
		// PelbeZo's RegGetValue drops the first character of a path without a drive letter.
		string key = (string)Get(soft, "SOFTREGKEY", index), exe = "\"/" + a[2] + "\"";
		Set(Registry.ClassesRoot, key + "\\" + Get(config, "RC10SHELLREGKEY"), exe + ",0");
		Set(Registry.ClassesRoot, key + "\\" + Get(config, "RCSHELLREGKEY"), exe + " \"%1\"");
		Set(Registry.LocalMachine, (string)Get(config, "MNGREGKEY"), "\"/" + a[3] + "\"");
		Set(Registry.LocalMachine, (string)Get(config, "RPREGKEY"), a[4] + Get(config, "RPEXENAME"));
		Console.WriteLine(a[1] + ": HKCR\\" + key + " -> " + a[2]);
		return 0;
	}

	static void Set(RegistryKey root, string path, string value)
	{
		using (RegistryKey k = root.CreateSubKey(path))
			k.SetValue("", value);
	}

	static Type Find(string exe, string name)
	{
		foreach (string f in new[] { exe }.Concat(Directory.GetFiles(Path.GetDirectoryName(Path.GetFullPath(exe)), "*.dll")))
		{
			Type[] types;
			try { types = Assembly.LoadFrom(f).GetTypes(); }
			catch (ReflectionTypeLoadException e) { types = e.Types; }
			catch (BadImageFormatException) { continue; }
			Type t = types.FirstOrDefault(x => x != null && x.Name == name);
			if (t != null) return t;
		}
		throw new ApplicationException("no class " + name + " in " + exe);
	}

	static object Get(Type t, string name, params object[] args)
	{
		MethodInfo m = t.GetMethod(name, Any) ?? t.GetProperty(name, Any).GetGetMethod(true);
		return m.Invoke(m.IsStatic ? null : Activator.CreateInstance(t, true), args);
	}
}
