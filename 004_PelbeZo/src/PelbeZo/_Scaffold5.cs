// TEMPORARY compile scaffold (issue 5): replaced by the real start; delete this file then.
namespace PelbeZo {
    static class Program { [System.STAThread] static void Main() { System.Windows.Forms.Application.Run(new FormMain()); } }
}
