// Stand-in for the three driver installers that DriverOsSelect starts (Win7\dp-chooser.exe,
// x64\dpinst-amd64.exe, i386\dpinst-x86.exe): outside programs that can't be had here. The build
// of DriverOsSelect copies this one program under the three names; it installs nothing and only
// records that it ran, under which name and with which arguments, by appending a line to the file
// named by DRIVER_INSTALLER_LOG (else installer-runs.log in the working folder).
using System;
using System.IO;

namespace DriverInstaller
{
    class Program
    {
        static void Main(string[] args)
        {
            // Started as "<dir>/\Win7\dp-chooser.exe": the last two parts name the installer.
            string[] parts = Environment.GetCommandLineArgs()[0].Replace('\\', '/').Split('/');
            string me = parts[parts.Length - 2] + "/" + parts[parts.Length - 1];
            string log = Environment.GetEnvironmentVariable("DRIVER_INSTALLER_LOG");
            if (string.IsNullOrEmpty(log))
                log = "installer-runs.log";
            File.AppendAllText(log, me + " " + string.Join(" ", args) + Environment.NewLine);
        }
    }
}
