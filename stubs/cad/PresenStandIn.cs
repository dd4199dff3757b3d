// Placeholder for the presentation program's PRESEN_R.EXE (not the program): it only carries
// the file version that PelbeZo's data check reads, and does nothing when run.
[assembly: System.Reflection.AssemblyFileVersion("12.0.0.0")]

class PresenStandIn
{
	static void Main()
	{
	}
}
