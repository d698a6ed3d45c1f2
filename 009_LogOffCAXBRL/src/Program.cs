/*
 * Waits a fixed pause, then launches NORROTIA.exe from this program's own folder in a normal
 * window and exits.
 */
using System.Diagnostics;
using System.Threading;
using System.Windows.Forms;

namespace LogOffCAXBRL
{
    class Program
    {
        static void Main(string[] args)
        {
            Thread.Sleep(1500);
            Process p = new Process();

            // StartupPath ends without a separator, so one (a backslash on Windows) is added before
            // the file name.
            p.StartInfo.FileName = Application.StartupPath + System.IO.Path.DirectorySeparatorChar + "NORROTIA.exe";
            p.StartInfo.WindowStyle = ProcessWindowStyle.Normal;

            // Main returns without waiting for the started process to finish.
            p.Start();

        }
    }
}
