// Stand-in for the instruments and their driver: the bus side. It lists the built-in demo
// NI05DEMO and the instruments named in Instruments.txt (shipped beside this assembly), and tells
// each model's features and parameter ranges. An Ethernet instrument is found only at the address
// the file gives, once it has been looked for there (Locate).
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;

namespace Instrument
{
    /// <summary>One instrument as the bus lists it.</summary>
    public sealed class DeviceInfo
    {
        public string Serial, Model, Bus, Host;
        public int Release, Port;
        public bool Trial, Expired, ManualEntered;
    }

    public static class Bus
    {
        public const string DemoSerial = "NI05DEMO";
        static readonly HashSet<string> located = new HashSet<string>();

        /// <summary>The settings file beside this assembly (where it was loaded from, also when the test runner shadow-copies it).</summary>
        public static string SettingsFile
        {
            get { return Path.Combine(Path.GetDirectoryName(new Uri(typeof(Bus).Assembly.CodeBase).LocalPath), "Instruments.txt"); }
        }

        /// <summary>Every instrument of the settings file plus the demo; the file is read each time.</summary>
        static List<DeviceInfo> Known()
        {
            var list = new List<DeviceInfo> { new DeviceInfo { Serial = DemoSerial, Model = "DEMO", Bus = "USB3" } };
            if (!File.Exists(SettingsFile)) return list;
            foreach (var raw in File.ReadAllLines(SettingsFile))
            {
                var f = raw.Split(new[] { ' ', '\t' }, StringSplitOptions.RemoveEmptyEntries);
                if (f.Length < 6 || f[0].StartsWith("#")) continue;
                var d = new DeviceInfo { Serial = f[0], Model = f[1], Release = "ABCD".IndexOf(f[2].ToUpperInvariant()[0]), Bus = f[3] };
                if (d.Release < 0 || Capabilities.ChannelsOf(d.Model) == 0) continue;
                int colon = f[4].LastIndexOf(':');
                if (colon > 0)
                {
                    d.Host = f[4].Substring(0, colon);
                    int.TryParse(f[4].Substring(colon + 1), NumberStyles.Integer, CultureInfo.InvariantCulture, out d.Port);
                }
                d.Expired = f[5].Equals("expired", StringComparison.OrdinalIgnoreCase);
                d.Trial = d.Expired || f[5].Equals("trial", StringComparison.OrdinalIgnoreCase);
                list.Add(d);
            }
            return list;
        }

        public static bool IsEthernet(DeviceInfo d) { return d.Bus.Equals("Ethernet", StringComparison.OrdinalIgnoreCase); }

        /// <summary>The instruments a scan finds (the demo is not listed): USB ones and Ethernet ones already located.</summary>
        public static List<DeviceInfo> Enumerate(bool usb, bool ethernet)
        {
            return Known().Where(d => d.Serial != DemoSerial &&
                (IsEthernet(d) ? ethernet && located.Contains(d.Serial) : usb))
                .Select(d => { d.ManualEntered = located.Contains(d.Serial); return d; }).ToList();
        }

        /// <summary>Looks for an Ethernet instrument at host:port; null when none answers there.</summary>
        public static DeviceInfo Locate(string host, int port)
        {
            var d = Known().FirstOrDefault(k => IsEthernet(k) && k.Port == port &&
                string.Equals(k.Host, (host ?? "").Trim(), StringComparison.OrdinalIgnoreCase));
            if (d != null) { located.Add(d.Serial); d.ManualEntered = true; }
            return d;
        }

        /// <summary>The instrument with this serial when it can be reached now, else null.</summary>
        public static DeviceInfo Find(string serial)
        {
            return Known().FirstOrDefault(d => d.Serial == serial && (!IsEthernet(d) || located.Contains(d.Serial)));
        }
    }

    /// <summary>Features and parameter ranges per model (names as the program's Capabilities enum).</summary>
    public static class Capabilities
    {
        public static int ChannelsOf(string model)
        {
            switch (model)
            {
                case "DT4800": case "DT5800S": case "DT5850S": return 1;
                case "DT5800D": case "DT5850D": case "DEMO": return 2;
                default: return 0;
            }
        }

        public static bool Supports(string model, int release, string feature)
        {
            bool dual = ChannelsOf(model) == 2, demo = model == "DEMO", d5850 = model.StartsWith("DT5850");
            switch (feature)
            {
                case "FEAT_TEMPERATURE_CONTROL": return model == "DT5800D" || demo;
                case "FEAT_WG": return model.StartsWith("DT5800");
                case "FEAT_AWG": case "FEAT_HVCH": return d5850 || demo;
                case "FEAT_PULSED_RESET": return model != "DT4800" && model != "DT5800S";
                case "FEAT_HW_ANTIALIASFILTER": return release >= 1 || demo;
                case "FEAT_NOISE_SHOT": case "FEAT_NOISE_INTERF": case "FEAT_SEQUENCE_AMP": case "FEAT_SEQUENCE_TIME": return model != "DT4800";
                case "FEAT_DELAY_FINE": case "FEAT_ANALOG_IN": case "FEAT_ANALOG_MCA": return dual;
                default: return false;
            }
        }

        // Units: LSB for codes, counts/s for the rate, us for times, percent for the shot
        // probability, degrees C for the temperature, steps for the delays.
        static readonly Dictionary<string, double[]> ranges = new Dictionary<string, double[]>
        {
            { "PARAM_GLOBAL_GAIN", new[] { 0, 5.0 } }, { "PARAM_GLOBAL_OFFSET", new[] { -16384, 16384.0 } },
            { "PARAM_ENERGY", new[] { 0, 16383.0 } }, { "PARAM_RATE", new[] { 0, 1e7 } },
            { "PARAM_PILEUPMAX", new[] { 0, 64.0 } }, { "PARAM_DEADTIME", new[] { 0, 1000.0 } },
            { "PARAM_RISE_TIME_DRC", new[] { 0, 5.0 } }, { "PARAM_TAU_DRC", new[] { 0.1, 1000 } },
            { "PARAM_RISE_TIME_FAST", new[] { 0, 0.5 } }, { "PARAM_TAU_FAST", new[] { 0.01, 1 } },
            { "PARAM_RISE_TIME_DRC_INTERPOLED", new[] { 0.1, 5 } },
            { "PARAM_SHAPE_INTERP_FAST", new[] { 0, 15.0 } }, { "PARAM_SHAPE_INTERP_SLOW", new[] { 0, 15.0 } },
            { "PARAM_SHAPE_INTERP_CORNER", new[] { 0, 1023.0 } }, { "PARAM_NOISEMAGNITUDE", new[] { 0, 16383.0 } },
            { "PARAM_NOISE_SHOT_PROBABILITY", new[] { 0, 100.0 } }, { "PARAM_NOISE_INTERFERENCE_PERIOD", new[] { 1, 1e6 } },
            { "PARAM_BASELINE_ARANGE", new[] { 0, 16383.0 } }, { "PARAM_BASELINE_SLOW", new[] { 0, 102.0 } },
            { "PARAM_BASELINE_FAST", new[] { 0, 10.0 } }, { "PARAM_BASELINE_POINTMAX", new[] { 0, 4095.0 } },
            { "PARAM_DELAY_COARSE", new[] { 0, 65535.0 } }, { "PARAM_DELAY_FINE", new[] { 0, 39.0 } },
            { "PARAM_DELAY_SPEED", new[] { 0, 1000.0 } }, { "PARAM_DELAY_STEP", new[] { 1, 65535.0 } },
            { "PARAM_TEMPERATURE_RAGE", new[] { 15, 60.0 } }, { "PARAM_PULSED_RESET_MAX_LIMIT", new[] { 0, 16384.0 } },
        };

        public static bool Range(string model, string param, out double min, out double max)
        {
            double[] r;
            min = max = 0;
            if (!ranges.TryGetValue(param, out r)) return false;
            min = r[0];
            max = r[1];
            // The smaller models generate slower and shorter pulses.
            if (param == "PARAM_RATE") max = model == "DT4800" ? 1e5 : model.StartsWith("DT5800") ? 2e6 : max;
            if (param == "PARAM_TAU_DRC" && model == "DT4800") max = 100;
            return true;
        }
    }
}
