// Stand-in for the RghEst add-on's RghEstMstUpdateTool.exe (not the tool). PelbeZo starts it
// after a data update, with no arguments and without waiting; it records each start in
// RghEstMstUpdateTool.log beside itself.
using System;
using System.IO;

class RghEstMstUpdateTool
{
	static void Main(string[] args)
	{
		// PelbeZo starts it by a path with backslashes, which Mono keeps in Location.
		string self = typeof(RghEstMstUpdateTool).Assembly.Location.Replace('\\', Path.DirectorySeparatorChar);
		string log = Path.Combine(Path.GetDirectoryName(self), "RghEstMstUpdateTool.log");
		File.AppendAllText(log, DateTime.Now.ToString("s") + " started " + string.Join(" ", args) + Environment.NewLine);
	}
}
