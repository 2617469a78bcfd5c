// Stand-in for WindowsController (Org.Mentalis.Utilities), which logs off, reboots or powers off Windows.
// It never does any of that: it records the request on standard output and in WindowsController.log in the temp folder.
using System;
using System.IO;

namespace WindowsController.Org.Mentalis.Utilities
{
    public enum RestartOptions { LogOff, PowerOff, Reboot }

    public static class WinController
    {
        public static void ExitWindows(RestartOptions how, bool force)
        {
            string line = $"{DateTime.Now:yyyy-MM-dd HH:mm:ss} ExitWindows({how}, force={force}) requested, not carried out";
            Console.WriteLine(line);
            File.AppendAllText(Path.Combine(Path.GetTempPath(), "WindowsController.log"), line + Environment.NewLine);
        }
    }
}
