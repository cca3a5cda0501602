// Stand-in for a device: the control face of the USB-GPIB adapter's driver. CreateObject finds
// it by its ProgId, and every call goes to the simulated bus (Bus). Members that no program
// calls have the shortest body the interface allows.
using System.Runtime.InteropServices;
using System.Threading;
using U2GPIBAXLib;

namespace GpibBus
{
    /// <summary>
    /// Routes the adapter's single-unit GPIB calls either to Bus or to the GpDll functions, and
    /// passes their return codes back. gprds and gptfrins adapt Bus results to the ref short
    /// parameters: gprds writes the status only when the poll returns 0, and gptfrins widens each
    /// received byte into its own short. gpsrq hands this control to Bus.SrqMode, and
    /// RaiseOnEventMsg is internal, so only code in this assembly can fire the OnEventMsg handlers.
    /// Every U2-prefixed, dotNET, port and most wait or delay members do nothing and return 0 or
    /// null.
    /// </summary>
    [ProgId("U2GPIBAX.U2GPIBAXCtrl.1")]
    public class U2GPIBAXCtrl : U2GPIBAX
    {
        _DU2GPIBAXEvents_OnEventMsgEventHandler onEventMsg;

        public void add_OnEventMsg(_DU2GPIBAXEvents_OnEventMsgEventHandler value) => onEventMsg += value;

        public void remove_OnEventMsg(_DU2GPIBAXEvents_OnEventMsgEventHandler value) => onEventMsg -= value;

        internal void RaiseOnEventMsg(int wParam, int lParam) => onEventMsg?.Invoke(wParam, lParam);

        public int gpinit(short GpAdrs, short IOBase, short IrqNo) => GpDll.gp_init(GpAdrs, IOBase, IrqNo);

        public int gpcli() => 0;

        public int gpren() => 0;

        public int gpclr(string adrs) => GpDll.gp_clr(adrs);

        public int gpmyadr() => Bus.MyAddress;

        public int gpwrt(string adrs, string buf) => Bus.Write(adrs, buf);

        public void gpwait(int WaitSecTime) => Thread.Sleep(WaitSecTime * 1000);

        public int gptrg(string adrs) => Bus.ForEach(adrs, false, device => device.Trigger());

        public int gpsrq(int hWnd, int SrqMode)
        {
            Bus.SrqMode(this, SrqMode);
            return 0;
        }

        public int gplcl(string adrs) => GpDll.gp_lcl(adrs);

        public int gpllo() => 0;

        public int gptmout(int SecTime) => GpDll.gp_tmout(SecTime);

        public int gpcount() => Bus.Count;

        public int gpdelm(string mode, int dlm) => GpDll.gp_delm(mode, dlm);

        public int gptfrinit(string adrs) => Bus.TransferInit(adrs);

        public void gptfrend() => Bus.TransferEnd();

        public int gpred(string adrs, ref string buf, int bufLen) => Bus.Read(adrs, ref buf, bufLen);

        public int gprds(string adrs, ref short status_byte)
        {
            int status;
            int rc = Bus.SerialPoll(adrs, out status);
            if (rc == 0) status_byte = (short)status;
            return rc;
        }

        public unsafe int gptfrins(int bufLen, ref short buf)
        {
            int rc;
            byte[] data = Bus.TransferIn(bufLen, out rc);
            fixed (short* start = &buf)
                for (int i = 0; i < data.Length; i++) start[i] = data[i];
            return rc;
        }

        public void GpPostMessage(int hWnd, int uMsg) { }
        public short OutPort(short Reg, short bOutVal) => 0;
        public short InPort(short Reg) => 0;
        public int gpwsrq(int WaitTime) => 0;
        public int gpwsrqb(int WaitTime) => 0;
        public int gpredrst() => 0;
        public int gpdelay(int UsecTime) => 0;
        public int gpsetdelay(int DelayTime) => 0;
        public int gpwtb(string buf) => 0;
        public int U2GpOpenUnit(short UnitId) => 0;
        public void U2GpCloseUnit(int hUnit) { }
        public int U2GpEnumUnit(ref short pUnitId, short MaxUnit) => 0;
        public short U2OutPort(int hUnit, short Reg, short bOutVal) => 0;
        public short U2InPort(int hUnit, short Reg) => 0;
        public int U2Gpinit(int hUnit, short GpAdrs) => 0;
        public int U2Gpcli(int hUnit) => 0;
        public int U2Gpren(int hUnit) => 0;
        public int U2Gpclr(int hUnit, string adrs) => 0;
        public int U2Gpmyadr(int hUnit) => 0;
        public int U2Gpwrt(int hUnit, string adrs, string buf) => 0;
        public int U2Gptrg(int hUnit, string adrs) => 0;
        public int U2Gpwsrq(int hUnit, int WaitSecTime) => 0;
        public int U2Gpwsrqb(int hUnit, int WaitSecTime) => 0;
        public int U2Gpredrst(int hUnit) => 0;
        public int U2Gpsrq(int hUnit, int hWnd, int SrqMode) => 0;
        public int U2Gplcl(int hUnit, string adrs) => 0;
        public int U2Gpllo(int hUnit) => 0;
        public int U2Gptmout(int hUnit, int SecTime) => 0;
        public int U2Gpsetdelay(int hUnit, int DelayTime) => 0;
        public int U2Gpcount(int hUnit) => 0;
        public int U2Gpdelm(int hUnit, string mode, int dlm) => 0;
        public int U2Gptfrinit(int hUnit, string adrs) => 0;
        public int U2Gpwtb(int hUnit, string buf) => 0;
        public void U2Gptfrend(int hUnit) { }
        public int gprds1(string adrs, ref short status_byte) => 0;
        public int gpredd(ref string buf, int bufLen) => 0;
        public int gpredah(string adrs, ref string buf, int bufLen) => 0;
        public int gptfrin(string adrs, int bufLen, ref short buf) => 0;
        public int U2Gprds(int hUnit, string adrs, ref short status_byte) => 0;
        public int U2Gprds1(int hUnit, string adrs, ref short status_byte) => 0;
        public int U2Gpred(int hUnit, string adrs, ref string buf, int bufLen) => 0;
        public int U2Gpredd(int hUnit, ref string buf, int bufLen) => 0;
        public int U2Gpredah(int hUnit, string adrs, ref string buf, int bufLen) => 0;
        public int U2Gptfrin(int hUnit, string adrs, int bufLen, ref short buf) => 0;
        public int U2Gptfrins(int hUnit, int bufLen, ref short buf) => 0;
        public void gpstrtoflt(ref short bPoint, ref float data) { }
        public void gpstrtodbl(ref short bPoint, ref double data) { }
        public int gptfrout(string adrs, int bufLen, ref short buf) => 0;
        public int U2Gptfrout(int hUnit, string adrs, int bufLen, ref short buf) => 0;
        public int gptfroutdotNET(string adrs, int bufLen, ref object buf) => 0;
        public int gptfrindotNET(string adrs, int bufLen, out object buf) { buf = null; return 0; }
        public int gptfrinsdotNET(int bufLen, out object buf) { buf = null; return 0; }
        public int gprdsdotNET(string adrs, out object status_byte) { status_byte = null; return 0; }
        public int gprds1dotNET(string adrs, out object status_byte) { status_byte = null; return 0; }
        public int U2GpEnumUnitdotNET(out object pUnitId, short MaxUnit) { pUnitId = null; return 0; }
        public int U2GptfroutdotNET(int hUnit, string adrs, int bufLen, ref object buf) => 0;
        public int U2GptfrindotNET(int hUnit, string adrs, int bufLen, out object buf) { buf = null; return 0; }
        public int U2GptfrinsdotNET(int hUnit, int bufLen, out object buf) { buf = null; return 0; }
        public int U2GprdsdotNET(int hUnit, string adrs, out object status_byte) { status_byte = null; return 0; }
        public int U2Gprds1dotNET(int hUnit, string adrs, out object status_byte) { status_byte = null; return 0; }
        public void gpstrtofltdotNET(ref object bPoint, ref float data) { }
        public void gpstrtodbldotNET(ref object bPoint, ref double data) { }
        public int gpsrqCheck() => 0;
        public int U2GpsrqCheck(int hUnit) => 0;
        public int gpwrtd(string buf, int bufLen) => 0;
        public int U2Gpwrtd(int hUnit, string buf, int bufLen) => 0;
        public int gptfroutd(int bufLen, ref short buf) => 0;
        public int U2Gptfroutd(int hUnit, int bufLen, ref short buf) => 0;
        public int gptfroutddotNET(int bufLen, ref object buf) => 0;
        public int U2GptfroutddotNET(int hUnit, int bufLen, ref object buf) => 0;
        public int gpfindlstn(ref string adrs, int adrsLen) => 0;
        public int U2Gpfindlstn(int hUnit, ref string adrs, int adrsLen) => 0;
        public void AboutBox() { }
    }
}
