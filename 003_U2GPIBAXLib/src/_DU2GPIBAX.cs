/*
 * Declares the managed view of a COM control's dispatch interface, so C# code can call the
 * control's members late-bound through IDispatch. No managed code runs here: each member is a
 * runtime stub that turns the call into IDispatch::Invoke with the member's DispId and converts
 * the arguments to and from VARIANTs. Many members come in two forms, one without a unit argument
 * and a U2-prefixed one whose first parameter is an int hUnit. U2GpOpenUnit returns an int and
 * U2GpCloseUnit takes one, matching that parameter. Members ending in dotNET pass buffers and
 * status values as VARIANT-wrapped objects instead of ref short or BSTR.
 */
namespace U2GPIBAXLib
{
  using System.Runtime.CompilerServices;
  using System.Runtime.InteropServices;

  /// <summary>
  /// The Guid must equal the interface identifier the control publishes, because casting the COM
  /// object to this type asks the object for that identifier. ComImport marks the interface as
  /// defined in COM, so no managed class is expected to implement it. FHidden hides it from type
  /// browsers. InterfaceIsIDispatch sends every call through Invoke rather than a vtable, so the
  /// order of members in this file does not matter, but each DispId must match the control.
  /// </summary>
  [GuidAttribute("CE211EF5-D45A-4DA3-B52B-3101CF9DBC84")]
  [ComImport()]
  [TypeLibTypeAttribute(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
  [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
  public interface _DU2GPIBAX

  {
    
    /// <summary>
    /// The same three attributes appear on each member. DispId is the number passed to Invoke and
    /// must not be renumbered. InternalCall leaves the body to the runtime's interop stub.
    /// PreserveSig keeps the signature exactly as declared. GpPostMessage returns void, so this
    /// call yields no status value.
    /// </summary>
    [DispId(1)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    void GpPostMessage(int hWnd, int uMsg);

    /// <summary>
    /// Reg and bOutVal are 16-bit shorts, so callers holding int values must narrow them before the
    /// call, and the result also comes back as a short. U2OutPort at DispId 29 takes the same pair
    /// after an int hUnit.
    /// </summary>
    [DispId(2)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    short OutPort(short Reg, short bOutVal);

    [DispId(3)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    short InPort(short Reg);

    /// <summary>
    /// gpinit takes three shorts, GpAdrs, IOBase and IrqNo. U2Gpinit at DispId 31 takes only hUnit
    /// and GpAdrs, so the two forms differ in more than the unit argument.
    /// </summary>
    [DispId(4)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gpinit(short GpAdrs, short IOBase, short IrqNo);

    [DispId(5)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gpcli();

    [DispId(6)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gpren();

    /// <summary>
    /// Here and in later members, adrs is marshaled as a BSTR. A null string goes across as a null
    /// BSTR, and how the text is read is up to the control.
    /// </summary>
    [DispId(7)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gpclr([MarshalAs(UnmanagedType.BStr)] string adrs);

    [DispId(8)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gpmyadr();

    /// <summary>
    /// Both strings are in-only BSTRs. They are not declared ref, so nothing the control does to
    /// them is copied back to the caller.
    /// </summary>
    [DispId(9)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gpwrt(
                [MarshalAs(UnmanagedType.BStr)] string adrs, [MarshalAs(UnmanagedType.BStr)] string buf);

    /// <summary>
    /// Like the other void members, gpwait returns nothing, so the caller gets no status from this
    /// call.
    /// </summary>
    [DispId(10)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    void gpwait(int WaitSecTime);

    [DispId(11)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gptrg([MarshalAs(UnmanagedType.BStr)] string adrs);

    [DispId(12)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gpwsrq(int WaitTime);

    [DispId(13)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gpwsrqb(int WaitTime);

    [DispId(14)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gpredrst();

    /// <summary>
    /// hWnd and SrqMode are both 32-bit ints. The U2Gpsrq form at DispId 41 adds hUnit in front of
    /// them.
    /// </summary>
    [DispId(15)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gpsrq(int hWnd, int SrqMode);

    [DispId(16)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gplcl([MarshalAs(UnmanagedType.BStr)] string adrs);

    [DispId(17)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gpllo();

    [DispId(18)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gptmout(int SecTime);

    /// <summary>
    /// gpdelay has no U2-prefixed counterpart in this interface, while gpsetdelay, just below, is
    /// paired with U2Gpsetdelay at DispId 45.
    /// </summary>
    [DispId(19)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gpdelay(int UsecTime);

    [DispId(20)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gpsetdelay(int DelayTime);

    [DispId(21)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gpcount();

    /// <summary>
    /// mode travels as a BSTR and dlm as an int. The U2Gpdelm form at DispId 47 keeps the same
    /// order after hUnit.
    /// </summary>
    [DispId(22)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gpdelm([MarshalAs(UnmanagedType.BStr)] string mode, int dlm);

    [DispId(23)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gptfrinit([MarshalAs(UnmanagedType.BStr)] string adrs);

    [DispId(24)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    void gptfrend();

    [DispId(25)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gpwtb([MarshalAs(UnmanagedType.BStr)] string buf);

    /// <summary>
    /// U2GpOpenUnit takes a short UnitId and returns an int. That int has the same type as hUnit in
    /// U2GpCloseUnit and in most U2-prefixed members. The interface holds no state of its own, so
    /// any record of open units lives inside the control.
    /// </summary>
    [DispId(26)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2GpOpenUnit(short UnitId);

    [DispId(27)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    void U2GpCloseUnit(int hUnit);

    /// <summary>
    /// pUnitId passes a single short by reference, which the control may overwrite, and MaxUnit
    /// goes in by value. U2GpEnumUnitdotNET at DispId 74 returns the ids in an out object instead.
    /// </summary>
    [DispId(28)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2GpEnumUnit(
                ref short pUnitId, short MaxUnit);

    [DispId(29)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    short U2OutPort(int hUnit, short Reg, short bOutVal);

    [DispId(30)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    short U2InPort(int hUnit, short Reg);

    [DispId(31)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gpinit(int hUnit, short GpAdrs);

    [DispId(32)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gpcli(int hUnit);

    [DispId(33)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gpren(int hUnit);

    [DispId(34)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gpclr(
                int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs);

    [DispId(35)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gpmyadr(int hUnit);

    [DispId(36)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gpwrt(
                int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs, [MarshalAs(UnmanagedType.BStr)] string buf);

    [DispId(37)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gptrg(int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs);

    [DispId(38)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gpwsrq(int hUnit, int WaitSecTime);

    [DispId(39)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gpwsrqb(int hUnit, int WaitSecTime);

    [DispId(40)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gpredrst(int hUnit);

    [DispId(41)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gpsrq(int hUnit, int hWnd, int SrqMode);

    [DispId(42)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gplcl(int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs);

    [DispId(43)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gpllo(int hUnit);

    [DispId(44)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gptmout(int hUnit, int SecTime);

    [DispId(45)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gpsetdelay(int hUnit, int DelayTime);

    [DispId(46)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gpcount(int hUnit);

    [DispId(47)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gpdelm(
                int hUnit, [MarshalAs(UnmanagedType.BStr)] string mode, int dlm);

    [DispId(48)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gptfrinit(int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs);

    [DispId(49)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gpwtb(
                int hUnit, [MarshalAs(UnmanagedType.BStr)] string buf);

    [DispId(50)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    void U2Gptfrend(int hUnit);

    /// <summary>
    /// buf is a ref BSTR, so the caller's string goes in, and whatever string the control leaves
    /// there is copied back, replacing the caller's reference. bufLen travels separately as an int.
    /// </summary>
    [DispId(51)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gpred([MarshalAs(UnmanagedType.BStr)] string adrs, [MarshalAs(UnmanagedType.BStr)] ref string buf, int bufLen);

    /// <summary>
    /// status_byte is a ref short, so the value the control writes lands in the caller's variable
    /// after the call. gprds1 at DispId 53 has the identical signature and differs here only by its
    /// DispId.
    /// </summary>
    [DispId(52)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gprds([MarshalAs(UnmanagedType.BStr)] string adrs, ref short status_byte);

    [DispId(53)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gprds1([MarshalAs(UnmanagedType.BStr)] string adrs, ref short status_byte);

    /// <summary>
    /// gpredd has no adrs argument, unlike gpred and gpredah, so only the ref BSTR buffer and its
    /// length cross the call.
    /// </summary>
    [DispId(54)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gpredd([MarshalAs(UnmanagedType.BStr)] ref string buf, int bufLen);

    [DispId(55)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gpredah([MarshalAs(UnmanagedType.BStr)] string adrs, [MarshalAs(UnmanagedType.BStr)] ref string buf, int bufLen);

    /// <summary>
    /// buf is a ref short, passed to the control as a by-reference 16-bit value, alongside an int
    /// bufLen. gptfrindotNET at DispId 70 returns the data in an out object instead.
    /// </summary>
    [DispId(56)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gptfrin([MarshalAs(UnmanagedType.BStr)] string adrs, int bufLen, ref short buf);

    [DispId(57)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gptfrins(int bufLen, ref short buf);

    [DispId(58)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gprds(
                int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs, ref short status_byte);

    [DispId(59)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gprds1(
                int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs, ref short status_byte);

    [DispId(60)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gpred(
                int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs, [MarshalAs(UnmanagedType.BStr)] ref string buf, int bufLen);

    [DispId(61)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gpredd(
                int hUnit, [MarshalAs(UnmanagedType.BStr)] ref string buf, int bufLen);

    [DispId(62)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gpredah(
                int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs, [MarshalAs(UnmanagedType.BStr)] ref string buf, int bufLen);

    [DispId(63)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gptfrin(
                int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs, int bufLen, ref short buf);

    [DispId(64)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gptfrins(
                int hUnit, int bufLen, ref short buf);

    /// <summary>
    /// The method returns void, so its results reach the caller only through the two ref arguments,
    /// bPoint as a short and data as a float. gpstrtodbl below does the same with a double.
    /// </summary>
    [DispId(65)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    void gpstrtoflt(ref short bPoint, ref float data);

    [DispId(66)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    void gpstrtodbl(ref short bPoint, ref double data);

    [DispId(67)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gptfrout([MarshalAs(UnmanagedType.BStr)] string adrs, int bufLen, ref short buf);

    [DispId(68)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gptfrout(
                int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs, int bufLen, ref short buf);

    /// <summary>
    /// [In] on a ref object sends the VARIANT to the control but does not copy any change back into
    /// the caller's object. Whatever the control expects inside the VARIANT must therefore be built
    /// before the call.
    /// </summary>
    [DispId(69)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gptfroutdotNET([MarshalAs(UnmanagedType.BStr)] string adrs, int bufLen, [In()] [MarshalAs(UnmanagedType.Struct)] ref object buf);

    /// <summary>
    /// The out object is filled only by the control, and any value the caller held beforehand is
    /// ignored. The caller must check or cast the returned object's runtime type, which the control
    /// decides.
    /// </summary>
    [DispId(70)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gptfrindotNET([MarshalAs(UnmanagedType.BStr)] string adrs, int bufLen, [MarshalAs(UnmanagedType.Struct)] out object buf);

    [DispId(71)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gptfrinsdotNET(int bufLen, [MarshalAs(UnmanagedType.Struct)] out object buf);

    /// <summary>
    /// Unlike gprds, status_byte comes back as an out object holding a VARIANT. The caller has to
    /// unbox or convert it rather than read a short directly.
    /// </summary>
    [DispId(72)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gprdsdotNET([MarshalAs(UnmanagedType.BStr)] string adrs, [MarshalAs(UnmanagedType.Struct)] out object status_byte);

    [DispId(73)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gprds1dotNET([MarshalAs(UnmanagedType.BStr)] string adrs, [MarshalAs(UnmanagedType.Struct)] out object status_byte);

    [DispId(74)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2GpEnumUnitdotNET([MarshalAs(UnmanagedType.Struct)] out object pUnitId, short MaxUnit);

    [DispId(75)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2GptfroutdotNET(int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs, int bufLen, [In()] [MarshalAs(UnmanagedType.Struct)] ref object buf);

    [DispId(76)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2GptfrindotNET(int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs, int bufLen, [MarshalAs(UnmanagedType.Struct)] out object buf);

    [DispId(77)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2GptfrinsdotNET(int hUnit, int bufLen, [MarshalAs(UnmanagedType.Struct)] out object buf);

    [DispId(78)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2GprdsdotNET(int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs, [MarshalAs(UnmanagedType.Struct)] out object status_byte);

    [DispId(79)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gprds1dotNET(int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs, [MarshalAs(UnmanagedType.Struct)] out object status_byte);

    /// <summary>
    /// bPoint is [In] ref object, so it goes in as a VARIANT and is never copied back. data is a
    /// plain ref float, so the control's value for it does return to the caller.
    /// </summary>
    [DispId(80)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    void gpstrtofltdotNET([In()] [MarshalAs(UnmanagedType.Struct)] ref object bPoint, ref float data);

    [DispId(81)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    void gpstrtodbldotNET([In()] [MarshalAs(UnmanagedType.Struct)] ref object bPoint, ref double data);

    /// <summary>
    /// gpsrqCheck takes no arguments and returns an int. U2GpsrqCheck below takes only hUnit.
    /// </summary>
    [DispId(82)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gpsrqCheck();

    [DispId(83)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2GpsrqCheck(int hUnit);

    /// <summary>
    /// buf is an in-only BSTR with a separate int bufLen, so the control is told the length
    /// explicitly rather than relying only on the string.
    /// </summary>
    [DispId(84)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gpwrtd(
                [MarshalAs(UnmanagedType.BStr)] string buf, int bufLen);

    [DispId(85)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gpwrtd(
                int hUnit, [MarshalAs(UnmanagedType.BStr)] string buf, int bufLen);

    /// <summary>
    /// gptfroutd passes bufLen and a by-reference short with no adrs argument, unlike gptfrout at
    /// DispId 67.
    /// </summary>
    [DispId(86)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gptfroutd(int bufLen, ref short buf);

    [DispId(87)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gptfroutd(
                int hUnit, int bufLen, ref short buf);

    [DispId(88)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gptfroutddotNET(int bufLen, [In()] [MarshalAs(UnmanagedType.Struct)] ref object buf);

    [DispId(89)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2GptfroutddotNET(int hUnit, int bufLen, [In()] [MarshalAs(UnmanagedType.Struct)] ref object buf);

    /// <summary>
    /// adrs is a ref BSTR paired with adrsLen, so the control can hand back a different string,
    /// which replaces the caller's reference on return.
    /// </summary>
    [DispId(90)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int gpfindlstn([MarshalAs(UnmanagedType.BStr)] ref string adrs, int adrsLen);

    [DispId(91)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    int U2Gpfindlstn(
                int hUnit, [MarshalAs(UnmanagedType.BStr)] ref string adrs, int adrsLen);

    /// <summary>
    /// DispId -552 is the standard dispatch number ActiveX controls use for their About box. It
    /// sits outside the 1 to 91 sequence used by the rest of this interface.
    /// </summary>
    [DispId(-552)]
    [MethodImplAttribute(MethodImplOptions.InternalCall)]
    [PreserveSig()]
    void AboutBox();

  }
 
}
