// Stand-in for a device: the DLL face of the USB-GPIB adapter's driver, the gp_* functions that
// 006_GPIBCNTL calls. It works on the same simulated bus as the control face. Byte buffers are
// passed as their first element, and the functions reach the rest through a pointer, as the
// driver does.
namespace GpibBus
{
    public static class GpDll
    {
        public static int gp_init(short myAdrs, short ioBase, short irqNo)
        {
            if (myAdrs < 0 || myAdrs > 30) return Bus.BadAddress;
            Bus.MyAddress = myAdrs;
            return 0;
        }

        public static int gp_cli() => 0;

        public static int gp_ren() => 0;

        public static int gp_clr(string adrs) => Bus.ForEach(adrs, true, device => device.Clear());

        /// <summary>The number of listeners, with their addresses as "1,4,5" in adrs.</summary>
        public static int gp_findlstn(ref string adrs, int adrsLen)
        {
            string list = string.Join(",", Bus.Listeners);
            adrs = list.Length > adrsLen ? list.Substring(0, adrsLen) : list;
            return System.Linq.Enumerable.Count(Bus.Listeners);
        }

        public static int gp_wrt(string adrs, string buf) => Bus.Write(adrs, buf);

        public static int gp_red(string adrs, ref string buf, int bufLen) => Bus.Read(adrs, ref buf, bufLen);

        public static int gp_count() => Bus.Count;

        public static int gp_rds(string adrs, ref byte status)
        {
            int polled;
            int rc = Bus.SerialPoll(adrs, out polled);
            if (rc == 0) status = (byte)polled;
            return rc;
        }

        /// <summary>1 while an instrument asserts SRQ.</summary>
        public static int gp_srqCheck() => Bus.SrqAsserted ? 1 : 0;

        public static unsafe int gp_tfrin(string adrs, int bufLen, ref byte buf)
        {
            byte[] data;
            int rc = Bus.Read(adrs, bufLen, out data);
            fixed (byte* start = &buf)
                for (int i = 0; i < data.Length; i++) start[i] = data[i];
            return rc;
        }

        public static unsafe int gp_tfrout(string adrs, int bufLen, ref byte buf)
        {
            byte[] data = new byte[bufLen];
            fixed (byte* start = &buf)
                for (int i = 0; i < bufLen; i++) data[i] = start[i];
            return Bus.Write(adrs, data);
        }

        public static int gp_lcl(string adrs) => Bus.ForEach(adrs, true, device => { });

        public static int gp_tmout(int secTime)
        {
            Bus.TimeoutSeconds = secTime;
            return 0;
        }

        public static int gp_delm(string mode, int dlm)
        {
            Bus.DelimiterMode = mode;
            Bus.Delimiter = dlm;
            return 0;
        }
    }
}
