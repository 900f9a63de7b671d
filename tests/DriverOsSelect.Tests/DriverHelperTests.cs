/*
 * Runs the built helper under mono with DRIVER_INSTALLER_LOG naming a log file, then checks its
 * exit code, that its output has the banner and the OS version, and that the log records the
 * installer path expected for this OS.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Threading;
using Xunit;

public class DriverHelperTests
{
    // The helper as the README starts it: its build output, with the installer stand-ins beside it.
    static string HelperExe()
    {
        // BaseDirectory ends in a slash, so it is trimmed first; for .../bin/Debug/net48/ the
        // parent's name is Debug, and the search then climbs to the folder holding DDE.slnx.
        var here = new DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory.TrimEnd('/'));
        string config = here.Parent.Name;
        var root = here;
        while (!File.Exists(Path.Combine(root.FullName, "DDE.slnx"))) root = root.Parent;
        return Path.Combine(root.FullName, "DriverOsSelect", "bin", config, "net48", "DriverOsSelect.exe");
    }

    [Fact]
    public void PrintsBannerAndOsAndStartsTheInstallerOfThisOs()
    {
        string log = Path.GetTempFileName();
        // Only the name is kept, so a log that exists later was written by the helper.
        File.Delete(log);
        var info = new ProcessStartInfo("mono", "\"" + HelperExe() + "\"")
        {
            UseShellExecute = false,
            RedirectStandardOutput = true,
        };
        info.EnvironmentVariables["DRIVER_INSTALLER_LOG"] = log;
        string output;
        using (var p = Process.Start(info))
        {
            output = p.StandardOutput.ReadToEnd();
            p.WaitForExit();
            Assert.Equal(0, p.ExitCode);
        }
        Assert.Contains("Driver Installation Helper", output);
        Assert.Contains(Environment.OSVersion.ToString(), output);

        // A major version of 6 expects the Win7 chooser; from 10 on, the path follows the OS
        // bitness.
        string expected = Environment.OSVersion.Version.Major < 10 ? "Win7/dp-chooser.exe"
            : Environment.Is64BitOperatingSystem ? "x64/dpinst-amd64.exe" : "i386/dpinst-x86.exe";
        // The helper does not wait for the installer, so its record, a whole line, comes a little later.
        string record = "";
        // Up to 100 polls of 100 ms each, about ten seconds, stopping once the text ends with a
        // newline.
        for (int i = 0; i < 100 && !record.EndsWith(Environment.NewLine); i++)
        {
            Thread.Sleep(100);
            if (File.Exists(log)) record = File.ReadAllText(log);
        }
        Assert.Equal(expected, record.Trim());
        File.Delete(log);
    }
}
