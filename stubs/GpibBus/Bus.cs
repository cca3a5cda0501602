// Stand-in for a device: the USB-GPIB adapter and the bus behind it, simulated in the process.
// Both faces of the driver, the control (U2GPIBAXCtrl) and the DLL functions (GpDll), work on
// this one bus. GPIB_BUS names the instruments and their addresses, e.g. "1=R6552,4=SC7201".
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using System.Threading;

namespace GpibBus
{
    public static class Bus
    {
        /// <summary>Error codes the stand-in's driver returns.</summary>
        public const int Timeout = 1;
        public const int NoListener = 2;
        public const int BadAddress = 3;
        /// <summary>gptfrins: the read reached the end of the message.</summary>
        public const int EndOfMessage = 24;

        static readonly Encoding Bytes = Encoding.GetEncoding(28591);
        static readonly SortedDictionary<int, Instrument> devices = Load(Environment.GetEnvironmentVariable("GPIB_BUS"));

        public static int MyAddress;
        public static int Count;
        public static int TimeoutSeconds = 10;
        public static string DelimiterMode = "b";
        public static int Delimiter = 10;

        static byte[] transfer;
        static int transferPos;
        static U2GPIBAXCtrl srqTarget;
        static SynchronizationContext srqContext;

        static SortedDictionary<int, Instrument> Load(string spec)
        {
            var bus = new SortedDictionary<int, Instrument>();
            foreach (string entry in (spec ?? "").Split(new[] { ',' }, StringSplitOptions.RemoveEmptyEntries))
            {
                string[] pair = entry.Split('=');
                Type type = Type.GetType("GpibBus." + pair[1].Trim(), true, true);
                bus[int.Parse(pair[0])] = (Instrument)Activator.CreateInstance(type);
            }
            return bus;
        }

        public static IEnumerable<int> Listeners => devices.Keys;

        public static bool SrqAsserted => devices.Values.Any(d => (d.StatusByte & 0x40) != 0);

        /// <summary>
        /// The instruments an address string names: " 5", "1,4", or "" for every device where
        /// allowEmpty is set. Returns an error code, or 0 with the list.
        /// </summary>
        public static int Find(string adrs, bool allowEmpty, out List<Instrument> found)
        {
            found = new List<Instrument>();
            string[] parts = (adrs ?? "").TrimEnd('\0').Split(new[] { ',' }, StringSplitOptions.RemoveEmptyEntries);
            if (parts.All(p => p.Trim().Length == 0))
            {
                if (!allowEmpty) return BadAddress;
                found.AddRange(devices.Values);
                return 0;
            }
            foreach (string part in parts)
            {
                int address;
                if (!int.TryParse(part.Trim(), out address) || address < 0 || address > 30) return BadAddress;
                Instrument device;
                if (!devices.TryGetValue(address, out device)) return NoListener;
                found.Add(device);
            }
            return 0;
        }

        public static int Write(string adrs, byte[] message)
        {
            List<Instrument> found;
            int rc = Find(adrs, false, out found);
            Count = 0;
            if (rc != 0) return rc;
            foreach (Instrument device in found) device.Write(Bytes.GetString(message).TrimEnd(' ', '\0', '\r', '\n'));
            Count = message.Length;
            return 0;
        }

        public static int Write(string adrs, string message) => Write(adrs, Bytes.GetBytes(message));

        /// <summary>The first listed instrument's reply, at most bufLen bytes of it.</summary>
        public static int Read(string adrs, int bufLen, out byte[] reply)
        {
            List<Instrument> found;
            reply = new byte[0];
            Count = 0;
            int rc = Find(adrs, false, out found);
            if (rc != 0) return rc;
            string text = found[0].Read();
            if (text == null) return Timeout;
            reply = Bytes.GetBytes(text.Length > bufLen ? text.Substring(0, Math.Max(bufLen, 0)) : text);
            Count = reply.Length;
            return 0;
        }

        public static int Read(string adrs, ref string buf, int bufLen)
        {
            byte[] reply;
            int rc = Read(adrs, bufLen, out reply);
            if (rc == 0) buf = Bytes.GetString(reply);
            return rc;
        }

        public static int ForEach(string adrs, bool allowEmpty, Action<Instrument> action)
        {
            List<Instrument> found;
            int rc = Find(adrs, allowEmpty, out found);
            if (rc == 0) found.ForEach(action);
            return rc;
        }

        public static int SerialPoll(string adrs, out int status)
        {
            List<Instrument> found;
            status = 0;
            int rc = Find(adrs, false, out found);
            if (rc == 0) status = found[0].SerialPoll();
            return rc;
        }

        public static int TransferInit(string adrs)
        {
            List<Instrument> found;
            int rc = Find(adrs, false, out found);
            transfer = null;
            if (rc != 0) return rc;
            string text = found[0].Read();
            if (text == null) return Timeout;
            transfer = Bytes.GetBytes(text);
            transferPos = 0;
            return 0;
        }

        /// <summary>
        /// The next bufLen bytes, at most, of the transfer begun by TransferInit; rc is 0 when more
        /// data follows and EndOfMessage when the last byte was read.
        /// </summary>
        public static byte[] TransferIn(int bufLen, out int rc)
        {
            Count = 0;
            rc = Timeout;
            if (transfer == null || transferPos >= transfer.Length) return new byte[0];
            Count = Math.Min(Math.Max(bufLen, 0), transfer.Length - transferPos);
            byte[] data = new byte[Count];
            Array.Copy(transfer, transferPos, data, 0, Count);
            transferPos += Count;
            rc = transferPos >= transfer.Length ? EndOfMessage : 0;
            return data;
        }

        public static void TransferEnd() => transfer = null;

        /// <summary>
        /// Mode 1 sends the caller's control an OnEventMsg on the calling thread for each service
        /// request; mode 0 sends none.
        /// </summary>
        public static void SrqMode(U2GPIBAXCtrl target, int mode)
        {
            srqTarget = mode == 1 ? target : null;
            srqContext = SynchronizationContext.Current;
        }

        /// <summary>Called by an instrument as it asserts SRQ.</summary>
        public static void RequestService(Instrument device)
        {
            U2GPIBAXCtrl target = srqTarget;
            if (target == null) return;
            int lParam = (1 << 16) | device.StatusByte;
            if (srqContext == null) target.RaiseOnEventMsg(0, lParam);
            else srqContext.Post(_ => target.RaiseOnEventMsg(0, lParam), null);
        }
    }
}
