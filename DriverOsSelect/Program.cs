/*
 * Prints a banner and the OS version, then picks one of three installer executables under the
 * application's base directory by OS major version and bitness, and launches it elevated. Control
 * passes once through Main, and nothing waits for the launched process.
 */
using System;
using System.Diagnostics;

namespace DriverOsSelect
{
    class Program
    {
        static void Main(string[] args)
        {
            
            Console.WriteLine("******************************************************************");
            Console.WriteLine("*       Zentrix Labs Driver Installation Helper                  *");
            Console.WriteLine("*                                                                *");
            Console.WriteLine("*       Version: 2018.11.1                                       *");
            Console.WriteLine("******************************************************************");
            Console.WriteLine("");
            Console.WriteLine(Environment.OSVersion.ToString());
            // Any major version below 10 takes this branch whatever the bitness, so the 64-bit
            // check below applies only to version 10 and later.
            if (Environment.OSVersion.Version.Major < 10)
            {
                Console.WriteLine("Installing driver for Windows 7/8...");
                Process proc = new Process();
                ProcessStartInfo procinfo = new ProcessStartInfo();
                // The path is resolved from the executable's base directory, not the current
                // working directory.
                procinfo.FileName = AppDomain.CurrentDomain.BaseDirectory + "\\Win7\\dp-chooser.exe";
                // The runas verb asks the shell to start the installer elevated, which brings up a
                // UAC prompt.
                procinfo.Verb = "runas";
                proc.StartInfo = procinfo;
                proc.Start();
            }
            else if (Environment.Is64BitOperatingSystem == true)
            {
                Console.WriteLine("x64 OS detected. Installing x64 Zentrix Labs driver...");
                Process proc = new Process();
                ProcessStartInfo procinfo = new ProcessStartInfo();
                procinfo.FileName = AppDomain.CurrentDomain.BaseDirectory + "\\x64\\dpinst-amd64.exe";
                procinfo.Verb = "runas";
                proc.StartInfo = procinfo;
                proc.Start();
            }
            else
            {
                Console.WriteLine("i386 OS detected. Installing i386 Zentrix Labs driver...");
                Process proc = new Process();
                ProcessStartInfo procinfo = new ProcessStartInfo();
                procinfo.FileName = AppDomain.CurrentDomain.BaseDirectory + "\\i386\\dpinst-x86.exe";
                procinfo.Verb = "runas";
                proc.StartInfo = procinfo;
                // Start returns without waiting, so Main ends while the installer is still
                // running.
                proc.Start();
            }

        }
    }
}
