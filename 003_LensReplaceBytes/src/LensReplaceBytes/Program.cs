using System;
using System.Windows.Forms;

namespace LensReplaceBytes {
    static class Program {
        [STAThread]
        static void Main() {
            Application.Run(new ReplaceBytes.Form1());
        }
    }
}
