// Stand-in for the instruments and their driver: one connected instrument. It keeps what the
// controller writes (named values and arrays per channel; channel -1 is the instrument itself),
// and computes what is read back from that: loop-back signal and spectrum, run statistics
// (Signal.cs), the analog input's scope and MCA spectrum (Signal.cs), clock routing, calibration
// slots and the activation state. Instruments keep their state while the program runs.
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Linq;

namespace Instrument
{
    public sealed partial class Device
    {
        /// <summary>Seconds an instrument that is not activated runs before its grace period ends.</summary>
        public const int GraceSeconds = 512;
        /// <summary>Channels 0 and 1 are outputs, 2 is the correlated virtual channel.</summary>
        public const int ChannelSlots = 3;

        static readonly Dictionary<string, Device> devices = new Dictionary<string, Device>();
        static readonly Stopwatch clock = Stopwatch.StartNew();

        readonly Dictionary<string, double> values = new Dictionary<string, double>();
        readonly Dictionary<string, double[]> arrays = new Dictionary<string, double[]>();
        readonly double[][] calibration = new double[4][];
        uint clockIn, clockOut;
        double connectedAt;

        public string Serial { get; private set; }
        public string Model { get; private set; }
        public int Release { get; private set; }
        public int Channels { get; private set; }
        public bool Connected { get; private set; }
        public string FpgaFirmware { get { return "FPGA " + Model + "-" + "ABCD"[Release]; } }
        public string McuFirmware { get { return "uC " + Model + "-" + "ABCD"[Release]; } }

        /// <summary>Connects to the instrument with this serial; null when it cannot be reached.</summary>
        public static Device Open(string serial)
        {
            var info = Bus.Find(serial);
            if (info == null) return null;
            Device d;
            lock (devices)
            {
                if (!devices.TryGetValue(serial, out d))
                {
                    d = new Device { Serial = serial, Model = info.Model, Release = info.Release, Channels = Capabilities.ChannelsOf(info.Model) };
                    for (int ch = 0; ch < ChannelSlots; ch++) d.chans[ch] = new Chan(ch);
                    devices[serial] = d;
                }
            }
            d.Connected = true;
            d.connectedAt = Now;
            return d;
        }

        public void Close() { Connected = false; }

        /// <summary>True while connected and the instrument still answers on its bus.</summary>
        public bool Ping() { return Connected && Bus.Find(Serial) != null; }

        static double Now { get { return clock.Elapsed.TotalSeconds; } }
        static string Key(int ch, string name) { return ch + ":" + name; }

        public void Write(int ch, string name, double value) { lock (this) values[Key(ch, name)] = value; }

        public void WriteArray(int ch, string name, double[] data)
        {
            data = data == null ? new double[0] : (double[])data.Clone();
            lock (this)
            {
                arrays[Key(ch, name)] = data;
                if (name == "EnergySpectrum")
                {
                    // Cumulative counts, for drawing energies that follow the spectrum.
                    var cdf = new double[data.Length];
                    double sum = 0;
                    for (int i = 0; i < data.Length; i++) cdf[i] = sum += Math.Max(0, data[i]);
                    arrays[Key(ch, "EnergySpectrum.cdf")] = cdf;
                }
                if (name.StartsWith("CustomShape"))
                {
                    double max = data.Select(Math.Abs).DefaultIfEmpty(0).Max();
                    if (max > 0) for (int i = 0; i < data.Length; i++) data[i] /= max;
                }
            }
        }

        /// <summary>What was last written (0 when never written).</summary>
        public double Read(int ch, string name)
        {
            double v;
            lock (this) return values.TryGetValue(Key(ch, name), out v) ? v : 0;
        }

        public double[] ReadArray(int ch, string name)
        {
            double[] v;
            lock (this) return arrays.TryGetValue(Key(ch, name), out v) ? v : new double[0];
        }

        double P(int ch, string name) { return Read(ch, name); }
        double[] A(int ch, string name) { return ReadArray(ch, name); }

        public bool Supports(string feature) { return Capabilities.Supports(Model, Release, feature); }

        public bool Range(string param, out double min, out double max) { return Capabilities.Range(Model, param, out min, out max); }

        /// <summary>
        /// Seeds one random generator of a channel (0 energy, 1 time, 2 multishape, 3 noise, 4 1/f
        /// noise). A disabled generator is seeded from the clock, so it never repeats.
        /// </summary>
        public void Seed(int ch, int generator, bool enabled, ulong seed)
        {
            int s = enabled ? (int)(seed ^ (seed >> 32)) : Environment.TickCount + generator * 7919 + ch;
            lock (this) chans[ch].Rng[generator] = new Random(s);
        }

        /// <summary>Flash: clock source (0 internal) and clock output (0 disabled).</summary>
        public void GetClock(out uint input, out uint output) { input = clockIn; output = clockOut; }

        public void SetClock(uint input, uint output) { clockIn = input; clockOut = output; }

        /// <summary>Flash: calibration slot 0..3 (CH1 V2, CH1 V10, CH2 V2, CH2 V10).</summary>
        public void WriteCalibration(int slot, double gain, double offset, double slope)
        {
            if (slot < 0 || slot > 3) throw new ArgumentOutOfRangeException("slot");
            calibration[slot] = new[] { gain, offset, slope };
        }

        /// <summary>{gain, offset, slope} of a slot, or null when never written.</summary>
        public double[] ReadCalibration(int slot) { return calibration[slot]; }

        /// <summary>
        /// The instrument is not activated: it reports the seconds since it was connected, and
        /// whether the grace period is over (always for an expired licence).
        /// </summary>
        public bool ReadActivation(out uint activated, out uint elapsed, out uint graceExpired)
        {
            var info = Bus.Find(Serial);
            activated = 0;
            elapsed = (uint)(Now - connectedAt);
            graceExpired = (uint)((info != null && info.Expired) || elapsed >= GraceSeconds ? 1 : 0);
            return Connected;
        }

        /// <summary>Sends an activation code; the instrument refuses every code.</summary>
        public bool Activate(string code) { return false; }
    }
}
