// Stand-in for the instruments and their driver: what an instrument emits, computed from what the
// controller wrote. Names read here (per channel): Enable, ChannelMode (0 pulser, 1 AWG), Range
// (0 2 V, 1 10 V), Gain, Offset, Invert, Resolution (0..6 = 14..8 bits), PreamplifierMode (1 =
// transistor reset: TR.Limit, TR.Scale, TR.RiseTime, TR.Offset), EnergyMode (0 fixed, 1 spectrum,
// 2 sequence), Energy, EnergySpectrum[], EnergySequence[], TimeMode (0 fixed, 1 Poisson,
// 2 sequence of intervals in us), Rate (counts/s), TimeSequence[], PileupLimit, DeadtimeMode
// (1 paralyzable, 2 non paralyzable), Deadtime (us), ShapeMode (>= 3 custom), RiseTime and
// FallTime (us), CustomShape0..3[], CustomProbability[], noise amplitudes White, Random, Flicker
// (+ FlickerFreq index), Walk, Shot (+ ShotProbability, % per us), Interference.On,
// Interference.Period (us), Interference.Random, Interference.RandomAmplitude, Interference[],
// BaselineMode, BaselineSlow, BaselineNodes[], TargetMode, TargetTime (s), TargetCount,
// AWG.ClockPerStep, AWG[]. Instrument (-1): CorrelationMode (1 same, 2 timebase, 3 extra
// channel), DelayUs, Mca.* and Mon.* (analog input). The output CH1 is wired to the analog input.
using System;
using System.Collections.Generic;
using System.Linq;

namespace Instrument
{
    public sealed partial class Device
    {
        const double SampleUs = 0.004; // 250 MHz
        const int LoopbackPoints = 4097;

        sealed class Chan
        {
            public readonly Random[] Rng = new Random[5];
            public readonly double[] Spectrum = new double[LoopbackPoints];
            // Same order as the program's StatusS: run, sat, busy, real time (s); cnt, sat, lost
            // events; measured rate; real events; busy, sat, enable flags.
            public readonly double[] Status = new double[12];
            public readonly double[] Ref = new double[4]; // run time, real time, cnt, real events at restart
            public bool Running = true;
            public double Last = -1, Carry, RateEvents, RateTime;
            public int WindowSeed, SeqE;
            public Chan(int ch) { for (int g = 0; g < Rng.Length; g++) Rng[g] = new Random(Environment.TickCount + g * 7919 + ch); }
        }

        readonly Chan[] chans = new Chan[ChannelSlots];
        double[] mcaSpectrum = new double[0];
        double mcaTime, mcaCounts;
        bool mcaStopped;

        int CorrelationMode { get { return (int)P(-1, "CorrelationMode"); } }
        /// <summary>In mode Same channel 1 repeats channel 0.</summary>
        int Alias(int ch) { return CorrelationMode == 1 && ch == 1 ? 0 : ch; }

        /// <summary>Where a channel's events come from: {time channel, energy channel} pairs.</summary>
        List<int[]> Sources(int ch)
        {
            var s = new List<int[]> { new[] { CorrelationMode == 2 && ch == 1 ? 0 : ch, ch } };
            if (CorrelationMode == 3 && ch < 2) s.Add(new[] { 2, 2 });
            return s;
        }

        // ---- loop-back of the outputs ----

        public void GetSignal(int ch, double[] buf)
        {
            lock (this) Array.Copy(Synth(Alias(ch), buf.Length, 4 * SampleUs, buf.Length / 10), buf, buf.Length);
        }

        public void GetSpectrum(int ch, double[] buf)
        {
            lock (this)
            {
                Advance(Alias(ch));
                Array.Copy(chans[Alias(ch)].Spectrum, buf, Math.Min(buf.Length, LoopbackPoints));
            }
        }

        public void ResetSpectrum(int ch) { lock (this) Array.Clear(chans[Alias(ch)].Spectrum, 0, LoopbackPoints); }

        public void ReadStatus(int ch, double[] status)
        {
            lock (this)
            {
                Advance(Alias(ch));
                Array.Copy(chans[Alias(ch)].Status, status, Math.Min(status.Length, 12));
            }
        }

        public void ResetStatistics(int ch)
        {
            lock (this) { Advance(ch); Array.Clear(chans[ch].Status, 0, 12); Array.Clear(chans[ch].Ref, 0, 4); }
        }

        /// <summary>Runs or pauses a channel; a restart also starts the run targets again.</summary>
        public void Run(int ch, bool run, bool restart)
        {
            lock (this)
            {
                var c = chans[ch];
                Advance(ch);
                c.Running = run;
                if (restart) { c.Ref[0] = c.Status[0]; c.Ref[1] = c.Status[3]; c.Ref[2] = c.Status[4]; c.Ref[3] = c.Status[8]; }
            }
        }

        double Rate(int tch)
        {
            var seq = A(tch, "TimeSequence");
            if ((int)P(tch, "TimeMode") == 2 && seq.Length > 0) return 1e6 / Math.Max(1e-3, seq.Average());
            return Math.Max(0, P(tch, "Rate"));
        }

        /// <summary>Time to the next event, us.</summary>
        double Interval(int tch, Random r, ref int k)
        {
            var seq = A(tch, "TimeSequence");
            int mode = (int)P(tch, "TimeMode");
            if (mode == 2 && seq.Length > 0) return Math.Max(1e-3, seq[k++ % seq.Length]);
            double rate = Rate(tch);
            if (rate <= 0) return double.PositiveInfinity;
            return mode == 1 ? -Math.Log(1 - r.NextDouble()) * 1e6 / rate : 1e6 / rate;
        }

        double Energy(int ech)
        {
            var c = chans[ech];
            int mode = (int)P(ech, "EnergyMode");
            var cdf = A(ech, "EnergySpectrum.cdf");
            if (mode == 1 && cdf.Length > 0 && cdf[cdf.Length - 1] > 0)
            {
                int i = Array.BinarySearch(cdf, c.Rng[0].NextDouble() * cdf[cdf.Length - 1]);
                if (i < 0) i = ~i;
                return (Math.Min(i, cdf.Length - 1) + c.Rng[0].NextDouble()) * 16384.0 / cdf.Length;
            }
            var seq = A(ech, "EnergySequence");
            if (mode == 2 && seq.Length > 0) return seq[c.SeqE++ % seq.Length];
            return P(ech, "Energy");
        }

        /// <summary>Pulse height in output LSB for an energy, at the channel's resolution and gain.</summary>
        double Amplitude(int ch, double energy)
        {
            double step = 1 << Math.Max(0, Math.Min(6, (int)P(ch, "Resolution")));
            double a = 2 * Math.Floor(energy / step) * step * P(ch, "Gain");
            return P(ch, "PreamplifierMode") == 1 ? a / (4 << (int)P(ch, "TR.Scale")) : a;
        }

        bool TransistorReset(int ch) { return P(ch, "PreamplifierMode") == 1; }

        /// <summary>How long one pulse lasts, us.</summary>
        double PulseLength(int ch)
        {
            if (TransistorReset(ch)) return double.PositiveInfinity;
            if (P(ch, "ShapeMode") >= 3)
            {
                int longest = Enumerable.Range(0, 4).Max(i => A(ch, "CustomShape" + i).Length);
                if (longest > 0) return longest * SampleUs;
            }
            return P(ch, "RiseTime") + 5 * Math.Max(P(ch, "FallTime"), SampleUs);
        }

        int PickShape(int ch)
        {
            var p = A(ch, "CustomProbability");
            if (P(ch, "ShapeMode") < 4 || p.Sum() <= 0) return 0;
            return Pick(p, chans[ch].Rng[2]);
        }

        static int Pick(double[] weights, Random r)
        {
            double u = r.NextDouble() * weights.Sum();
            for (int i = 0; i < weights.Length; i++) if ((u -= weights[i]) < 0) return i;
            return 0;
        }

        static double Gauss(Random r) { return Math.Sqrt(-2 * Math.Log(1 - r.NextDouble())) * Math.Cos(2 * Math.PI * r.NextDouble()); }

        /// <summary>
        /// n points of a channel's output (LSB), dt us apart, with a pulse at point trig (when the
        /// channel emits) and the others at the written rate; dead time and pile-up limit applied.
        /// </summary>
        double[] Synth(int ch, int n, double dt, int trig)
        {
            var y = new double[n];
            var c = chans[ch];
            if (P(ch, "Enable") == 0 || !c.Running) return y;
            if (P(ch, "ChannelMode") == 1)
            {
                // The waveform generator replays its memory (negative codes stored as 65535 + v).
                var d = A(ch, "AWG");
                int cps = Math.Max(1, (int)P(ch, "AWG.ClockPerStep"));
                for (int i = 0; i < n && d.Length > 0; i++) { double v = d[(int)(i * dt / SampleUs / cps) % d.Length]; y[i] = v > 32767 ? v - 65535 : v; }
                return y;
            }
            double end = n * dt, len = PulseLength(ch), look = Math.Min(len, 200);
            var ev = new List<double[]>(); // {time us, height LSB, shape}
            var src = Sources(ch);
            foreach (var s in src)
            {
                int tch = s[0], kt = 0;
                if (Rate(tch) <= 0) continue;
                // A channel driven by another one's timebase repeats the times of that one's last
                // window; channel 1 takes them DelayUs later.
                if (tch == ch || (tch == 2 && ch == 0)) chans[tch].WindowSeed = c.Rng[1].Next();
                var rt = new Random(chans[tch].WindowSeed);
                double shift = tch != ch && ch == 1 ? P(-1, "DelayUs") : 0;
                double t0 = s == src[0] ? trig * dt : -look + rt.NextDouble() * Math.Min(Interval(tch, rt, ref kt), look + end);
                var times = new List<double>();
                // The event before the first one is at least a dead time earlier, so it cannot hide it.
                for (double t = t0; t > -look && times.Count < 2000; t -= times.Count == 1 ? Math.Max(Interval(tch, rt, ref kt), P(tch, "Deadtime")) : Interval(tch, rt, ref kt)) times.Add(t);
                for (double t = t0 + Interval(tch, rt, ref kt); t < end && times.Count < 4000; t += Interval(tch, rt, ref kt)) times.Add(t);
                foreach (var t in times) ev.Add(new[] { t + shift, Amplitude(ch, Energy(s[1])), PickShape(ch) });
            }
            ev.Sort((a, b) => a[0].CompareTo(b[0]));
            ev = Accept(src[0][0], ev, len);
            double dc = 0;
            if (TransistorReset(ch))
            {
                // The reset pre-amplifier stacks the steps and resets when the limit is passed.
                double limit = P(ch, "TR.Limit"), low = P(ch, "TR.Offset"), level = low + c.Rng[3].NextDouble() * Math.Max(0, limit - low);
                dc = level;
                var steps = new List<double[]>();
                foreach (var e in ev)
                {
                    if (level + e[1] > limit) { steps.Add(new[] { e[0], low - level, 0 }); level = low; }
                    steps.Add(e);
                    level += e[1];
                }
                ev = steps;
            }
            // A pulse rises linearly over r, then decays with f (a reset pre-amplifier's step does
            // not decay); the decays of all pulses run in one accumulator. A custom shape is played
            // as written, one point a sample.
            bool tr = TransistorReset(ch), custom = !tr && P(ch, "ShapeMode") >= 3;
            double r = P(ch, tr ? "TR.RiseTime" : "RiseTime"), f = tr ? double.PositiveInfinity : Math.Max(P(ch, "FallTime"), SampleUs);
            var decayStart = new double[n + 1];
            foreach (var e in ev)
            {
                var pts = custom ? A(ch, "CustomShape" + (int)e[2]) : new double[0];
                int i0 = Math.Max(0, (int)Math.Ceiling(e[0] / dt));
                if (pts.Length > 0)
                {
                    for (int i = i0; i < n && (i * dt - e[0]) / SampleUs < pts.Length; i++) y[i] += e[1] * pts[(int)((i * dt - e[0]) / SampleUs)];
                    continue;
                }
                double peakAt = e[0] + r;
                for (int i = i0; i < n && i * dt < peakAt; i++) y[i] += e[1] * (i * dt - e[0]) / r;
                int ip = Math.Max(0, (int)Math.Ceiling(peakAt / dt));
                if (ip < n) decayStart[ip] += e[1] * Math.Exp(-(ip * dt - peakAt) / f);
            }
            double decay = Math.Exp(-dt / f), tail = 0;
            for (int i = 0; i < n; i++) y[i] += tail = tail * decay + decayStart[i];
            var noise = Noise(ch, n, dt);
            double sign = P(ch, "Invert") != 0 ? -1 : 1, gain = P(ch, "Gain"), offset = P(ch, "Offset");
            for (int i = 0; i < n; i++) y[i] = Math.Max(-32768, Math.Min(32767, offset + sign * (dc + y[i] + gain * noise[i])));
            return y;
        }

        /// <summary>Drops the events that fall in the dead time or above the pile-up limit.</summary>
        List<double[]> Accept(int tch, List<double[]> ev, double len)
        {
            int mode = (int)P(tch, "DeadtimeMode"), limit = (int)P(tch, "PileupLimit"), first = 0;
            double dead = P(tch, "Deadtime"), last = double.NegativeInfinity, lastAny = double.NegativeInfinity;
            var kept = new List<double[]>();
            foreach (var e in ev)
            {
                bool inDead = mode == 1 ? e[0] - lastAny < dead : mode == 2 && e[0] - last < dead;
                lastAny = e[0];
                while (first < kept.Count && e[0] - kept[first][0] >= len) first++;
                if (inDead || (limit > 0 && kept.Count - first >= limit)) continue;
                kept.Add(e);
                last = e[0];
            }
            return kept;
        }

        /// <summary>Noise, interference and baseline of a channel, LSB.</summary>
        double[] Noise(int ch, int n, double dt)
        {
            var r = chans[ch].Rng[3];
            var rf = chans[ch].Rng[4];
            var v = new double[n];
            double white = P(ch, "White"), uniform = P(ch, "Random"), flicker = P(ch, "Flicker"), walk = P(ch, "Walk"), shot = P(ch, "Shot");
            double shotP = P(ch, "ShotProbability") / 100 * dt, decay = Math.Exp(-dt / Math.Max(P(ch, "FallTime"), SampleUs));
            double a = Math.Exp(-2 * Math.PI * 100 * Math.Pow(10, P(ch, "FlickerFreq")) * dt * 1e-6), fl = 0, w = 0, sh = 0;
            double baseline = 0;
            var nodes = A(ch, "BaselineNodes");
            if (P(ch, "BaselineMode") != 0 && nodes.Length > 0)
                baseline = nodes[(int)(Now / (P(ch, "BaselineSlow") + 1) * nodes.Length) % nodes.Length];
            for (int i = 0; i < n; i++)
            {
                fl = a * fl + Math.Sqrt(1 - a * a) * Gauss(rf);
                w = Math.Max(-walk, Math.Min(walk, w + Gauss(r) * walk * 0.05));
                sh = sh * decay + (r.NextDouble() < shotP ? shot : 0);
                v[i] = baseline + white * Gauss(r) + uniform * (2 * r.NextDouble() - 1) + flicker * fl + w + sh;
            }
            var wave = A(ch, "Interference");
            double period = Math.Max(P(ch, "Interference.Period"), dt);
            if (P(ch, "Interference.On") == 0 || wave.Length == 0) return v;
            bool randomTime = P(ch, "Interference.Random") != 0, randomAmp = P(ch, "Interference.RandomAmplitude") != 0;
            for (double ts = r.NextDouble() * period; ts < n * dt; ts += randomTime ? -Math.Log(1 - r.NextDouble()) * period : period)
            {
                double amp = randomAmp ? r.NextDouble() : 1;
                for (int i = (int)Math.Ceiling(ts / dt); i < n && (i * dt - ts) / SampleUs < wave.Length; i++) v[i] += amp * wave[(int)((i * dt - ts) / SampleUs)];
            }
            return v;
        }

        /// <summary>Share of the generated events that come out, after dead time and pile-up limit.</summary>
        double Survival(int tch, double rate, bool fixedRate, double len)
        {
            if (rate <= 0) return 0;
            double dead = P(tch, "Deadtime") * 1e-6, period = 1 / rate, f = 1;
            int mode = (int)P(tch, "DeadtimeMode"), limit = (int)P(tch, "PileupLimit");
            if (mode == 1) f = fixedRate ? (period >= dead ? 1 : 0) : Math.Exp(-rate * dead);
            if (mode == 2) f = fixedRate ? 1 / Math.Max(1, Math.Ceiling(dead / period)) : 1 / (1 + rate * dead);
            if (limit > 0)
            {
                double mu = rate * Math.Min(len, 1e6) * 1e-6, term = Math.Exp(-mu), cdf = 0;
                for (int i = 0; i < limit; i++) { cdf += term; term *= mu / (i + 1); }
                f *= fixedRate ? (Math.Floor(mu) < limit ? 1 : 0) : cdf;
            }
            return f;
        }

        static long Poisson(double mean, Random r)
        {
            if (mean > 30) return Math.Max(0, (long)Math.Round(mean + Math.Sqrt(mean) * Gauss(r)));
            long k = 0;
            for (double p = Math.Exp(-mean), u = r.NextDouble(); u > p; u *= r.NextDouble()) k++;
            return k;
        }

        /// <summary>
        /// Brings a channel's statistics and loop-back spectrum up to now: the events of the time
        /// since the last call, honouring run state, run targets, dead time and pile-up limit.
        /// </summary>
        void Advance(int ch)
        {
            var c = chans[ch];
            var s = c.Status;
            double now = Now, dt = c.Last < 0 ? 0 : now - c.Last;
            c.Last = now;
            s[3] += dt;
            if (ch == 0 && McaRunning)
            {
                mcaTime += dt;
                if (P(-1, "Mca.ELimit") == 1 && mcaTime * 1000 >= P(-1, "Mca.ELimitVal")) mcaStopped = true;
            }
            int target = (int)P(ch, "TargetMode");
            double tTime = P(ch, "TargetTime"), tCount = P(ch, "TargetCount");
            if (target == 5) c.Running = false;
            bool on = c.Running && P(ch, "Enable") != 0 && P(ch, "ChannelMode") == 0;
            s[9] = s[10] = 0;
            s[11] = on ? 1 : 0;
            if (!on) s[7] = c.RateEvents = c.RateTime = 0;
            if (!on || dt <= 0) return;
            double run = dt;
            if (target == 1) run = Math.Min(run, tTime - (s[0] - c.Ref[0]));
            if (target == 2) run = Math.Min(run, tTime - (s[3] - dt - c.Ref[1]));
            if (run <= 0) { c.Running = false; s[7] = s[11] = 0; return; }
            var src = Sources(ch);
            var rates = src.Select(x => Rate(x[0])).ToArray();
            int tch = src[0][0];
            bool fixedRate = P(tch, "TimeMode") == 0;
            long real;
            if (fixedRate) { c.Carry += rates.Sum() * run; real = (long)c.Carry; c.Carry -= real; }
            else real = Poisson(rates.Sum() * run, c.Rng[1]);
            long acc = (long)Math.Round(real * Survival(tch, rates.Sum(), fixedRate, PulseLength(ch)));
            if (target == 3) acc = Math.Min(acc, (long)Math.Max(0, tCount - (s[4] - c.Ref[2])));
            if (target == 4) { real = Math.Min(real, (long)Math.Max(0, tCount - (s[8] - c.Ref[3]))); acc = Math.Min(acc, real); }
            // The energies of up to 2000 of the events, each standing for its share of them.
            int k = (int)Math.Min(acc, 2000);
            double weight = k > 0 ? (double)acc / k : 0, sat = 0;
            double sign = P(ch, "Invert") != 0 ? -1 : 1, offset = P(ch, "Offset");
            for (int i = 0; i < k; i++)
            {
                double e = Energy(src[Pick(rates, c.Rng[1])][1]), a = Amplitude(ch, e);
                if (Math.Abs(offset + sign * a) > 32767) sat += weight;
                c.Spectrum[Math.Max(0, Math.Min(LoopbackPoints - 1, (int)(e / 4)))] += weight;
                if (ch == 0) McaCount(sign * a, weight);
            }
            s[0] += run; s[4] += acc; s[8] += real; s[6] += real - acc; s[5] += sat;
            s[2] += acc * P(tch, "Deadtime") * 1e-6;
            s[1] += sat * Math.Min(PulseLength(ch), 1e6) * 1e-6;
            // The measured rate is refreshed every quarter of a second.
            c.RateEvents += acc;
            c.RateTime += run;
            if (c.RateTime >= 0.25) { s[7] = c.RateEvents / c.RateTime; c.RateEvents = c.RateTime = 0; }
            s[9] = real > acc ? 1 : 0;
            s[10] = sat > 0 ? 1 : 0;
            if (((target == 1 || target == 2) && run < dt) || (target == 3 && s[4] - c.Ref[2] >= tCount) ||
                (target == 4 && s[8] - c.Ref[3] >= tCount)) c.Running = false;
            s[11] = c.Running ? 1 : 0;
        }

        // ---- analog input: scope and MCA ----

        bool McaRunning { get { return P(-1, "Mca.Run") != 0 && !mcaStopped; } }

        /// <summary>ADC codes (14 bit, +-8192 full scale) for an output level of CH1 in LSB.</summary>
        double ToCodes(double lsb)
        {
            double volts = lsb * (P(0, "Range") == 1 ? 5 : 1) / 16384;
            if (P(-1, "Mca.InputImpedance") == 1) volts /= 2;
            double half = 5 / Math.Pow(2, P(-1, "Mca.InputDynamic"));
            return (P(-1, "Mca.Invert") != 0 ? -1 : 1) * volts / half * 8192 * P(-1, "Mca.Gain");
        }

        /// <summary>Counts a pulse of CH1 in the MCA spectrum when it passes the trigger and the energy window.</summary>
        void McaCount(double lsb, double weight)
        {
            double codes = ToCodes(lsb);
            if (!McaRunning || codes < P(-1, "Mca.TriggerLevel")) return;
            double e = (codes + ToCodes(P(0, "White") * P(0, "Gain")) * Gauss(chans[0].Rng[3]) / 4) * 2 * P(-1, "Mca.TrapGain");
            int length = Math.Max(1, (int)P(-1, "Mca.SpectrumLength"));
            if (mcaSpectrum.Length != length) mcaSpectrum = new double[length];
            if (e < P(-1, "Mca.Emin") || e > P(-1, "Mca.Emax") || e >= 16384) return;
            mcaSpectrum[(int)(e * length / 16384)] += weight;
            mcaCounts += weight;
            if (P(-1, "Mca.ELimit") == 2 && mcaCounts >= P(-1, "Mca.ELimitVal")) mcaStopped = true;
        }

        public void GetMcaSpectrum(double[] buf)
        {
            lock (this)
            {
                Advance(Alias(0));
                Array.Clear(buf, 0, buf.Length);
                Array.Copy(mcaSpectrum, buf, Math.Min(buf.Length, mcaSpectrum.Length));
            }
        }

        public void ResetMcaSpectrum()
        {
            lock (this) { Array.Clear(mcaSpectrum, 0, mcaSpectrum.Length); mcaTime = mcaCounts = 0; mcaStopped = false; }
        }

        /// <summary>
        /// One capture of the analog input (CH1 wired to it): probes Mon.Probe0/1 (0 input, 1 trigger,
        /// 2 trigger CR-RC, 3 trapezoid, 4 trapezoid - baseline, 5 baseline, 6 energy) into a and b,
        /// digital probes Mon.Probe2/3 (0 trigger, 1 peaking, 2 saturation, 3 baseline inhibit,
        /// 4 pile-up inhibit) into c and d. False when the trigger did not fire.
        /// </summary>
        public bool GetScope(int[] a, int[] b, int[] c, int[] d)
        {
            lock (this)
            {
                int n = a.Length;
                double dt = SampleUs * (Math.Max(0, P(-1, "Mon.Length")) + 1);
                int pre = Math.Max(1, Math.Min(n - 1, (int)P(-1, "Mon.Delay"))), select = (int)P(-1, "Mon.TriggerSelect");
                var output = Synth(Alias(0), n, dt, pre);
                var x = new double[n];
                var dig = new double[5][];
                for (int p = 0; p < 5; p++) dig[p] = new double[n];
                for (int i = 0; i < n; i++)
                {
                    x[i] = ToCodes(output[i]) + P(-1, "Mca.Offset") / 2;
                    if (Math.Abs(x[i]) > 8191) { x[i] = Math.Sign(x[i]) * 8191; dig[2][i] = 1; }
                }
                double bl = x.Take(pre).Average();
                var sum = new double[n + 1];
                for (int i = 0; i < n; i++) sum[i + 1] = sum[i] + x[i] - bl;
                Func<double[], int, int, double> mean = (q, i0, i1) => (q[Math.Max(0, Math.Min(n, i1 + 1))] - q[Math.Max(0, Math.Min(n, i0))]) / Math.Max(1, i1 - i0 + 1);
                int k1 = Math.Max(1, (int)(P(-1, "Mca.TriggerRiseTime") / dt));
                int k = Math.Max(1, (int)(P(-1, "Mca.TrapRiseTime") / dt)), m = Math.Max(0, (int)(P(-1, "Mca.TrapFlatTop") / dt));
                double tau = P(-1, "Mca.ExpTau"), al = tau > 0 ? Math.Exp(-dt / tau) : 0, gain = P(-1, "Mca.TrapGain");
                var trg = new double[n];
                var u = new double[n + 1]; // pole-zero corrected, integrated input (a step per pulse)
                for (int i = 0; i < n; i++)
                {
                    trg[i] = mean(sum, i - k1 + 1, i) - mean(sum, i - 2 * k1 + 1, i - k1);
                    double yi = x[i] - bl, yp = i > 0 ? x[i - 1] - bl : 0;
                    u[i + 1] = tau > 0 ? u[i] + yi - al * yp : yi;
                }
                var us = new double[n + 1];
                for (int i = 0; i < n; i++) us[i + 1] = us[i] + u[i + 1];
                var trap = new double[n];
                for (int i = 0; i < n; i++) trap[i] = gain * (mean(us, i - k + 1, i) - mean(us, i - 2 * k - m + 1, i - k - m));
                double level = P(-1, "Mca.TriggerLevel");
                int hold = (int)(P(-1, "Mca.TriggerHoldoff") / dt), delay = P(-1, "Mca.TrapFlatTopDelay") > 0 ? (int)(P(-1, "Mca.TrapFlatTopDelay") / dt) : k + m / 2;
                var trigs = new List<int>();
                for (int i = 1; i < n; i++)
                    if (trg[i - 1] < level && trg[i] >= level && (trigs.Count == 0 || i - trigs[trigs.Count - 1] > hold)) trigs.Add(i);
                bool fired = select == 2 ||
                    (select == 0 ? trg.Skip(pre).Take(4 * k1 + 2).DefaultIfEmpty(0).Max() >= P(-1, "Mon.TriggerVal")
                                 : trigs.Any(t => Math.Abs(t - pre) <= 2 * k1 + 1));
                if (!fired) return false;
                var energy = new double[n];
                for (int j = 0; j < trigs.Count; j++)
                {
                    int t = trigs[j], at = Math.Min(n - 1, t + delay), busy = 2 * k + m;
                    dig[0][t] = 1;
                    for (int i = Math.Max(0, at - m / 2); i <= Math.Min(n - 1, at + m / 2); i++) dig[1][i] = 1;
                    for (int i = t; i < Math.Min(n, t + busy + (int)(P(-1, "Mca.BaselineHold") / dt)); i++) dig[3][i] = 1;
                    if (j + 1 < trigs.Count && trigs[j + 1] - t < busy) for (int i = t; i <= trigs[j + 1]; i++) dig[4][i] = 1;
                    for (int i = at; i < n; i++) energy[i] = trap[at];
                }
                Func<int, int, double> analog = (probe, i) =>
                    probe == 1 ? trg[i] : probe == 2 ? trg[i] - (i > 0 ? trg[i - 1] : 0) : probe == 3 ? trap[i] + bl :
                    probe == 4 ? trap[i] : probe == 5 ? bl : probe == 6 ? energy[i] : x[i];
                int p0 = (int)P(-1, "Mon.Probe0"), p1 = (int)P(-1, "Mon.Probe1"), p2 = (int)P(-1, "Mon.Probe2"), p3 = (int)P(-1, "Mon.Probe3");
                for (int i = 0; i < n; i++)
                {
                    a[i] = Code(analog(p0, i));
                    if (i < b.Length) b[i] = Code(analog(p1, i));
                    if (i < c.Length) c[i] = (int)dig[Math.Max(0, Math.Min(4, p2))][i];
                    if (i < d.Length) d[i] = (int)dig[Math.Max(0, Math.Min(4, p3))][i];
                }
                return true;
            }
        }

        /// <summary>Analog probe value as the instrument sends it: negative v as 8191 - v.</summary>
        static int Code(double v) { return v < 0 ? (int)Math.Round(8191 - Math.Max(v, -8191)) : (int)Math.Round(Math.Min(v, 8190)); }
    }
}
