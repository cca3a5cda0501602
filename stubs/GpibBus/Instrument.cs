// Stand-in for a device: the base of the simulated instruments on the GPIB stand-in's bus.
using System;
using System.Collections.Generic;

namespace GpibBus
{
    /// <summary>
    /// One instrument: it takes messages, answers the IEEE 488.2 common commands and SYST:ERR?,
    /// and keeps a status byte. A message's units are separated by ';'. A unit the instrument
    /// does not know queues -113 in its error queue.
    /// </summary>
    public abstract class Instrument
    {
        protected static readonly Random Noise = new Random();
        protected readonly Dictionary<string, string> Settings = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
        readonly Queue<string> errors = new Queue<string>();
        string output;

        public int StatusByte;

        protected abstract string Identity { get; }

        /// <summary>One unit of a message that is not a common command; false when unknown.</summary>
        protected abstract bool Command(string unit);

        public virtual void Write(string message)
        {
            output = null;
            foreach (string part in message.Split(';'))
            {
                string unit = part.Trim();
                if (unit.Length > 0 && !Common(unit) && !Command(unit))
                    errors.Enqueue("-113,\"Undefined header\"");
            }
        }

        bool Common(string unit)
        {
            switch (unit.ToUpperInvariant())
            {
                case "*IDN?": Reply(Identity); return true;
                case "*OPC?": Reply("1"); return true;
                case "*TST?": Reply("0"); return true;
                case "*STB?": Reply(StatusByte.ToString()); return true;
                case "*CLS": StatusByte = 0; errors.Clear(); return true;
                case "*RST": Settings.Clear(); return true;
                case "*TRG": Trigger(); return true;
                case "SYST:ERR?": Reply(errors.Count > 0 ? errors.Dequeue() : "+0,\"No error\""); return true;
            }
            return false;
        }

        /// <summary>Adds a reply to the output; several in one message are joined by ';'.</summary>
        protected void Reply(string text) => output = output == null ? text : output + ";" + text;

        /// <summary>The pending reply, which the read takes; null when there is none.</summary>
        public string Read()
        {
            string text = output;
            output = null;
            return text;
        }

        public virtual int SerialPoll()
        {
            int status = StatusByte;
            StatusByte &= ~0x40;
            return status;
        }

        /// <summary>Device clear.</summary>
        public virtual void Clear() => output = null;

        /// <summary>Group execute trigger.</summary>
        public virtual void Trigger() { }

        /// <summary>Sets the status byte, with RQS, and asserts SRQ on the bus.</summary>
        protected void RequestService(int status)
        {
            StatusByte = status | 0x40;
            Bus.RequestService(this);
        }

        /// <summary>
        /// A SCPI unit that sets one of the headers given, or queries one of them for its last
        /// setting. Headers compare without regard to case.
        /// </summary>
        protected bool Setting(string unit, params string[] headers)
        {
            int space = unit.IndexOf(' ');
            string header = space < 0 ? unit : unit.Substring(0, space);
            bool query = header.EndsWith("?");
            header = header.TrimEnd('?');
            if (Array.FindIndex(headers, h => string.Equals(h, header, StringComparison.OrdinalIgnoreCase)) < 0) return false;
            if (!query) Settings[header] = space < 0 ? "" : unit.Substring(space + 1).Trim();
            else Reply(Settings.TryGetValue(header, out string value) ? value : "0");
            return true;
        }

        /// <summary>A reading with a little noise, as a meter shows it.</summary>
        protected static double Around(double value, double spread) => value + spread * (Noise.NextDouble() - 0.5);
    }
}
