// Stand-in for a device: the simulated instruments that the programs drive over the stand-in's
// bus. Readings are simulated signals with a little noise.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;

namespace GpibBus
{
    /// <summary>Multimeter: settings such as "F3,R0,M1,PR1,H1,DL0"; one reading per trigger.</summary>
    public class R6552 : Instrument
    {
        protected override string Identity => "SIMULATED,R6552,0,1.0";

        protected override bool Command(string unit) => Codes(unit, Settings);

        public override void Trigger() => Reply(Around(1.0, 0.002).ToString("+0.00000E+0;-0.00000E+0", CultureInfo.InvariantCulture));

        /// <summary>A comma-separated list of codes such as F3 or PR1, each kept by its letters.</summary>
        static bool Codes(string unit, Dictionary<string, string> settings)
        {
            Match m = Regex.Match(unit, @"^(?:([A-Z]+)(\d+),?)+$", RegexOptions.IgnoreCase);
            for (int i = 0; m.Success && i < m.Groups[1].Captures.Count; i++)
                settings[m.Groups[1].Captures[i].Value] = m.Groups[2].Captures[i].Value;
            return m.Success;
        }
    }

    /// <summary>
    /// Universal counter. "F0" is check mode, which a device clear leaves, "F1".."F9" the
    /// function, R the gate and P the difference mode, sent together as in "F2R5P0"; "G0" takes
    /// a reading, "G1" resets. A reading is a 5-character head and the value, whose digits
    /// follow the gate time.
    /// </summary>
    public class SC7201 : Instrument
    {
        const double InputA = 1234567.0;
        int function = 2, gate = 5;
        bool check, diff;
        double reference, count;
        DateTime? openSince;

        protected override string Identity => "SIMULATED,SC7201,0,1.0";

        protected override bool Command(string unit)
        {
            if (unit.Equals("G0", StringComparison.OrdinalIgnoreCase))
            {
                Reply(string.Format("F{0}R{1} {2,14}", check ? 0 : function, gate, Format(diff && !check ? Measure() - reference : Measure())));
                return true;
            }
            if (unit.Equals("G1", StringComparison.OrdinalIgnoreCase))
            {
                reference = Measure();
                count = 0;
                openSince = openSince.HasValue ? DateTime.Now : (DateTime?)null;
                return true;
            }
            Match m = Regex.Match(unit, @"^F(\d)(?:R([03567]))?(?:P([01]))?$", RegexOptions.IgnoreCase);
            if (!m.Success) return false;
            int f = m.Groups[1].Value[0] - '0';
            if (f == 0) check = true;
            else Function(f);
            if (m.Groups[2].Success) gate = m.Groups[2].Value[0] - '0';
            bool p1 = m.Groups[3].Value == "1";
            if (p1 && !diff) reference = Measure();
            diff = p1;
            return true;
        }

        /// <summary>F7 clears the manual count, F8 opens its gate and F9 closes it.</summary>
        void Function(int f)
        {
            if (f != 8 && openSince.HasValue) { count = Counted(); openSince = null; }
            if (f == 8 && !openSince.HasValue) openSince = DateTime.Now;
            if (f == 7) count = 0;
            function = f;
        }

        /// <summary>Cycles of input A counted while the manual gate was open.</summary>
        double Counted() => count + (openSince.HasValue ? Math.Floor((DateTime.Now - openSince.Value).TotalSeconds * InputA) : 0);

        public override void Clear()
        {
            base.Clear();
            check = false;
        }

        /// <summary>Input A is about 1.2345 MHz, input B half of it.</summary>
        double Measure()
        {
            double a = Around(InputA, 40.0);
            if (check) return 10000000.0;
            switch (function)
            {
                case 3: return 1.0 / a;
                case 4: return a / Around(617283.5, 0.5);
                case 5: return Around(2.5e-6, 1e-10);
                case 6: return Around(50.0, 0.01);
                case 7: case 8: case 9: return Counted();
                default: return a;
            }
        }

        /// <summary>Significant digits grow with the gate time: 1 ms, 0.1 s, 1 s, 10 s, external.</summary>
        string Format(double value)
        {
            if (function >= 7 && !check) return value.ToString("0", CultureInfo.InvariantCulture);
            int digits = gate == 3 ? 5 : gate == 5 ? 7 : gate == 7 ? 9 : 8;
            return value.ToString("+0." + new string('0', digits - 1) + "E+00;-0." + new string('0', digits - 1) + "E+00", CultureInfo.InvariantCulture);
        }
    }

    /// <summary>
    /// Two-channel function generator. Headers are :OUTn:...; after ';' a header without its own
    /// ':' continues under the :OUTn: of the one before. Queries answer what was set.
    /// </summary>
    public class SG4115 : Instrument
    {
        static readonly string[] Headers = new[] { "FUNC", "FREQ", "OFFS:STAT", "AMPL", "OUTP" }
            .SelectMany(h => new[] { ":OUT1:" + h, ":OUT2:" + h }).ToArray();
        string path = ":";

        protected override string Identity => "SIMULATED,SG4115,0,1.0";

        public override void Write(string message)
        {
            path = ":";
            base.Write(message);
        }

        protected override bool Command(string unit)
        {
            if (unit.StartsWith(":")) path = unit.Substring(0, unit.IndexOf(':', 1) + 1);
            else unit = path + unit;
            return Setting(unit, Headers);
        }
    }

    /// <summary>
    /// Multimeter: "H0KM01" holds the trigger and enables SRQ on data ready (mask bit 1 of the
    /// octal M code). A trigger takes a reading and, with that mask, requests service with 01H.
    /// </summary>
    public class HP3478A : Instrument
    {
        int mask;

        protected override string Identity => "SIMULATED,HP3478A,0,1.0";

        protected override bool Command(string unit)
        {
            if (!Regex.IsMatch(unit, @"^([A-Z]\d*)+$", RegexOptions.IgnoreCase)) return false;
            Match m = Regex.Match(unit, @"M([0-7]{2})", RegexOptions.IgnoreCase);
            if (m.Success) mask = Convert.ToInt32(m.Groups[1].Value, 8);
            return true;
        }

        public override void Trigger()
        {
            Reply(Around(1.0, 0.002).ToString("+0.00000E+0;-0.00000E+0", CultureInfo.InvariantCulture));
            if ((mask & 1) != 0) RequestService(0x01);
            else StatusByte = 0x01;
        }
    }

    /// <summary>
    /// Programmable DC source. PRS..PRE stores the points "F1R5S&lt;value&gt;E+0", PI sets the
    /// interval, RU2 runs the program (one point each interval, repeating) and RU0 stops it.
    /// After OD the status byte reads 65 once a new point is out, and the read gives it as
    /// "NDCV&lt;volts&gt;,".
    /// </summary>
    public class YG7651 : Instrument
    {
        readonly List<double> program = new List<double>();
        bool programming, requested;
        double interval = 1.0, output;
        DateTime? started;
        int shown = -1;

        protected override string Identity => "SIMULATED,7651,0,1.0";

        protected override bool Command(string unit)
        {
            switch (unit.ToUpperInvariant())
            {
                case "PRS": program.Clear(); programming = true; return true;
                case "PRE": programming = false; return true;
                case "RU2": started = DateTime.Now; shown = -1; return true;
                case "RU0": started = null; return true;
                case "OD": requested = true; return true;
            }
            Match m = Regex.Match(unit, @"^PI([\d.]+)$", RegexOptions.IgnoreCase);
            if (m.Success) interval = double.Parse(m.Groups[1].Value, CultureInfo.InvariantCulture);
            Match point = Regex.Match(unit, @"^F1R5S([-+]?[\d.]+)\s*E([-+]?\d*)$", RegexOptions.IgnoreCase);
            if (point.Success)
            {
                double value = double.Parse(point.Groups[1].Value, CultureInfo.InvariantCulture) * Math.Pow(10, point.Groups[2].Value.Trim('+', '-').Length == 0 ? 0 : int.Parse(point.Groups[2].Value));
                if (programming) program.Add(value);
                else output = value;
            }
            return m.Success || point.Success || Regex.IsMatch(unit, @"^[A-Z]+\d*E?$", RegexOptions.IgnoreCase);
        }

        int Step => started.HasValue && program.Count > 0 ? (int)((DateTime.Now - started.Value).TotalSeconds / interval) : shown + 1;

        public override int SerialPoll()
        {
            int step = Step;
            if (!requested || step == shown) return 0;
            shown = step;
            requested = false;
            if (started.HasValue && program.Count > 0) output = program[step % program.Count];
            Reply("NDCV" + output.ToString("+0.00000E+0;-0.00000E+0", CultureInfo.InvariantCulture) + ",");
            return 65;
        }
    }

    /// <summary>
    /// Power meter: "MEASure? V,A,W" answers V, A and W as "+d.ddddE±d" fields at columns 3, 16
    /// and 29. The load draws a current that swings between 0.2 and 0.8 mA.
    /// </summary>
    public class PowerMeter : Instrument
    {
        readonly DateTime start = DateTime.Now;

        protected override string Identity => "SIMULATED,POWER METER,0,1.0";

        protected override bool Command(string unit)
        {
            if (!Regex.IsMatch(unit, @"^MEAS(ure)?\?\s*V,A,W$", RegexOptions.IgnoreCase))
                return Setting(unit, "VOLTage:AUTO", "CURRent:AUTO", "RESPonse");
            double t = (DateTime.Now - start).TotalSeconds;
            double volts = Around(0.6 + 0.05 * Math.Sin(t / 5.0), 0.002);
            double amps = Around(5e-4 + 3e-4 * Math.Sin(t / 3.0), 1e-6);
            Reply("V " + Field(volts) + ",A " + Field(amps) + ",W " + Field(volts * amps));
            return true;
        }

        static string Field(double value)
        {
            int exponent = value == 0 ? 0 : (int)Math.Floor(Math.Log10(Math.Abs(value)));
            double mantissa = Math.Round(value / Math.Pow(10, exponent), 4);
            if (Math.Abs(mantissa) >= 10) { mantissa /= 10; exponent++; }
            return mantissa.ToString("+0.0000;-0.0000", CultureInfo.InvariantCulture) + "E" + (exponent < 0 ? "-" : "+") + Math.Abs(exponent);
        }
    }

    /// <summary>Function generator: takes the output, FSK, burst and trigger settings.</summary>
    public class HP33120A : Instrument
    {
        protected override string Identity => "SIMULATED,33120A,0,1.0";

        protected override bool Command(string unit) => Setting(unit, "OUTP:LOAD", "APPL:SIN", "FSK:FREQ", "FSK:INT:RATE",
            "FSK:SOUR", "FSK:STAT", "BM:NCYC", "BM:INT:RATE", "TRIG:SOUR", "BM:STAT");
    }

    /// <summary>
    /// Oscilloscope: DIGitize captures channel 1, a 1 kHz sine of 0.8 V over 2 ms, as 1000 words.
    /// WAVeform:DATA? gives them as the block "#8" + eight digits + a signed 16-bit word a point,
    /// low byte first; volts = (word - YREFerence) * YINCrement + YORigin.
    /// </summary>
    public class Infiniium : Instrument
    {
        const int Points = 1000;
        const double YIncrement = 1e-4, YOrigin = 0, YReference = 0;
        int[] words = Digitize();

        protected override string Identity => "SIMULATED,INFINIIUM,0,1.0";

        protected override bool Command(string unit)
        {
            if (Regex.IsMatch(unit, @"^DIGitize\s+CHANnel1$", RegexOptions.IgnoreCase)) { words = Digitize(); return true; }
            switch (unit.ToUpperInvariant())
            {
                case "WAVEFORM:YINCREMENT?": Reply(YIncrement.ToString("R", CultureInfo.InvariantCulture)); return true;
                case "WAVEFORM:YORIGIN?": Reply(YOrigin.ToString("R", CultureInfo.InvariantCulture)); return true;
                case "WAVEFORM:YREFERENCE?": Reply(YReference.ToString("R", CultureInfo.InvariantCulture)); return true;
                case "WAVEFORM:DATA?":
                    var block = new StringBuilder("#8" + (2 * Points).ToString("D8"));
                    foreach (int word in words) block.Append((char)(word & 0xFF)).Append((char)((word >> 8) & 0xFF));
                    Reply(block.ToString());
                    return true;
            }
            return Setting(unit, "AUToscale", "CHANnel1:DISPlay", "WAVeform:ForMat", "WAVeform:BYTeorder", "WAVeform:SOURce");
        }

        static int[] Digitize()
        {
            double phase = Noise.NextDouble() * 2 * Math.PI;
            return Enumerable.Range(0, Points).Select(i =>
                (int)Math.Round((Around(0.8 * Math.Sin(phase + 2 * Math.PI * i / 500.0), 0.01) - YOrigin) / YIncrement + YReference)).ToArray();
        }
    }
}
