/*
 * Runs a silent Windows Installer install of an MSI package stored next to the host application's
 * executable. Install builds the msiexec command line and ExecuteCommand starts msiexec from
 * System32 and reads its output to the end. Every failure is swallowed, so callers get neither a
 * result nor an error.
 */
using System;
using System.Diagnostics;
using System.Diagnostics.CodeAnalysis;
using System.IO;
using System.Windows.Forms;

namespace WebUtilCs
{
    /// <summary>
    /// Helper class to install Service.msi
    /// </summary>
    public static class SLinstaller
    {
        public static String originUrlpath;

        // Get the msiExec.exe location
        private static string MsiPath
        {
            get
            {
                // Built from the Windows folder rather than relying on PATH, so the System32 copy
                // of msiexec is always the one started.
                string windowDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Windows);
                return string.Format("{0}\\System32\\msiexec.exe", windowDirectory);
            }
        }

        // Get the installer file path Absolute Path
        private static string InstallerPath
        {
            get { 
            string path = Application.StartupPath;
              // Application.StartupPath is the folder of the host executable, so the package must
              // sit beside that executable.
              return string.Format("{0}\\{1}", path, "Service_NEW.msi");
            }
        }




        // Install Service.msi
        public static void Install()
        {
            try
            {
                // /qn suppresses all installer UI. /log writes mylog.log relative to msiexec's
                // working directory, which is inherited from this process. PATHEE is passed as an
                // installer property with the fixed value shown.
                string Arguments = string.Format("/i \"{0}\" /qn /log mylog.log PATHEE=\"{1}\"", InstallerPath, "mywebpath"); 

                ExecuteCommand(Arguments);


            }
            catch (Exception exp)
            {
            }
        }



        // Excecute installation
        private static void ExecuteCommand(string arguments)
        {
            ProcessStartInfo processStartInfoemp = new ProcessStartInfo
            {
                CreateNoWindow = false,
                UseShellExecute = false,
                RedirectStandardOutput = true,
                FileName = MsiPath,
                Arguments = arguments
            };

            // UseShellExecute must be false for RedirectStandardOutput to work; a Process.Start
            // failure throws and is swallowed by Install.
            using (Process exeProcess = Process.Start(processStartInfoemp))
            {
                // Blocks until msiexec closes its standard output; the text read is discarded and
                // the exit code is never checked.
                string x = exeProcess.StandardOutput.ReadToEnd();
            }

        }
    }
}
