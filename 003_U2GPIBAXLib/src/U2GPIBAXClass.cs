/*
 * Declares the managed class through which .NET code creates and calls a registered ActiveX
 * control; every member is an extern InternalCall method with no managed body. Each dispatch
 * member carries a DispId that routes the call to the control. Many come as a plain form and a
 * U2-prefixed form that takes an int hUnit first, and many have a dotNET form that exchanges a
 * boxed VARIANT in place of a ref short parameter. Strings cross as BSTRs, and results come back
 * as int or short return values or through ref and out parameters. OnEventMsg handlers are
 * attached through add_OnEventMsg and remove_OnEventMsg, which have no DispId.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace U2GPIBAXLib
{
	#region U2GPIBAXClass
	/// <summary>
	/// Managed face of a registered ActiveX control. The Guid has to match the CLSID the control is
	/// registered under, or creating the object fails. The methods have no managed body: calls go
	/// through the _DU2GPIBAX and U2GPIBAX interfaces to the COM object. ComSourceInterfaces takes
	/// a null-separated list that ends in a double null, so renaming the event interface means
	/// editing this string as well. Event handlers are attached through _DU2GPIBAXEvents_Event.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
	[Guid("88752593-5280-4902-BA13-5F2368DFC1EF")]
	[ComSourceInterfaces("U2GPIBAXLib._DU2GPIBAXEvents\0\0")]
	[ClassInterface(ClassInterfaceType.None)]
    [ComImport]
	public class U2GPIBAXClass : _DU2GPIBAX, U2GPIBAX, _DU2GPIBAXEvents_Event
	{
		#region Members
		/// <summary>
		/// The DispId, not the order of declaration, identifies each member for late-bound calls.
		/// Changing a number points the call at a different control method. PreserveSig passes the
		/// declared return value through unchanged, so callers must check the int or short result
		/// themselves.
		/// </summary>
		[DispId(1)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void GpPostMessage(int hWnd, int uMsg);
		/// <summary>
		/// Returns a short rather than an int like most members here. Reg and bOutVal go to the
		/// control by value. U2OutPort at DispId 29 is the same call with an hUnit in front.
		/// </summary>
		[DispId(2)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern short OutPort(short Reg, short bOutVal);
		/// <summary>
		/// Only Reg goes in, and the short return value is the only thing that comes back. U2InPort
		/// at DispId 30 is the hUnit form.
		/// </summary>
		[DispId(3)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern short InPort(short Reg);
		/// <summary>
		/// Methods without the U2 prefix take no unit handle. Each U2 counterpart below takes an
		/// int hUnit as its first argument.
		/// </summary>
		[DispId(4)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gpinit(short GpAdrs, short IOBase, short IrqNo);
		/// <summary>
		/// Takes no arguments, so whatever it acts on is chosen by the control, not by the caller.
		/// U2Gpcli at DispId 32 adds the hUnit.
		/// </summary>
		[DispId(5)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gpcli();
		[DispId(6)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gpren();
		/// <summary>
		/// adrs is marshalled as a BSTR and only in one direction. A null string reaches the
		/// control as a null BSTR.
		/// </summary>
		[DispId(7)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gpclr([MarshalAs(UnmanagedType.BStr)] string adrs);
		[DispId(8)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gpmyadr();
		/// <summary>
		/// Both strings go in only and are not copied back. The int return value is the only result
		/// the caller gets.
		/// </summary>
		[DispId(9)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gpwrt([MarshalAs(UnmanagedType.BStr)] string adrs, [MarshalAs(UnmanagedType.BStr)] string buf);
		/// <summary>
		/// Declared void, so no status reaches the caller. Nothing among this class's members takes
		/// an hUnit alongside WaitSecTime for this call.
		/// </summary>
		[DispId(10)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void gpwait(int WaitSecTime);
		[DispId(11)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gptrg([MarshalAs(UnmanagedType.BStr)] string adrs);
		/// <summary>
		/// The U2 counterpart at DispId 38 names its time parameter WaitSecTime. Both are plain
		/// ints, and the names are not checked at run time.
		/// </summary>
		[DispId(12)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gpwsrq(int WaitTime);
		/// <summary>
		/// Same signature as gpwsrq at DispId 12. Only the DispId tells the two calls apart.
		/// </summary>
		[DispId(13)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gpwsrqb(int WaitTime);
		[DispId(14)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gpredrst();
		/// <summary>
		/// hWnd is declared as an int here and in GpPostMessage, and it is passed to the control
		/// unchanged.
		/// </summary>
		[DispId(15)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gpsrq(int hWnd, int SrqMode);
		[DispId(16)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gplcl([MarshalAs(UnmanagedType.BStr)] string adrs);
		[DispId(17)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gpllo();
		[DispId(18)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gptmout(int SecTime);
		/// <summary>
		/// Unlike gpsetdelay, this call has no U2 counterpart taking an hUnit among this class's
		/// members.
		/// </summary>
		[DispId(19)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gpdelay(int UsecTime);
		[DispId(20)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gpsetdelay(int DelayTime);
		[DispId(21)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gpcount();
		[DispId(22)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gpdelm([MarshalAs(UnmanagedType.BStr)] string mode, int dlm);
		/// <summary>
		/// adrs goes in as a BSTR. gptfrend at DispId 24 takes no arguments and returns nothing.
		/// </summary>
		[DispId(23)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gptfrinit([MarshalAs(UnmanagedType.BStr)] string adrs);
		[DispId(24)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void gptfrend();
		[DispId(25)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gpwtb([MarshalAs(UnmanagedType.BStr)] string buf);
		/// <summary>
		/// The int it returns has the same type as the hUnit that U2GpCloseUnit and every
		/// U2-prefixed call take as their first argument.
		/// </summary>
		[DispId(26)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2GpOpenUnit(short UnitId);
		/// <summary>
		/// Declared void, so a failure to close is not reported through a return value.
		/// </summary>
		[DispId(27)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void U2GpCloseUnit(int hUnit);
		/// <summary>
		/// ref short marshals a single short by reference. U2GpEnumUnitdotNET exchanges the same
		/// data as a VARIANT boxed in object.
		/// </summary>
		[DispId(28)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2GpEnumUnit(ref short pUnitId, short MaxUnit);
		/// <summary>
		/// Same as OutPort, with an hUnit in front.
		/// </summary>
		[DispId(29)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern short U2OutPort(int hUnit, short Reg, short bOutVal);
		[DispId(30)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern short U2InPort(int hUnit, short Reg);
		/// <summary>
		/// Takes only GpAdrs after the hUnit. The IOBase and IrqNo arguments of gpinit have no
		/// place in this form.
		/// </summary>
		[DispId(31)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gpinit(int hUnit, short GpAdrs);
		[DispId(32)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gpcli(int hUnit);
		[DispId(33)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gpren(int hUnit);
		[DispId(34)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gpclr(int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs);
		[DispId(35)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gpmyadr(int hUnit);
		[DispId(36)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gpwrt(int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs, [MarshalAs(UnmanagedType.BStr)] string buf);
		[DispId(37)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gptrg(int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs);
		[DispId(38)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gpwsrq(int hUnit, int WaitSecTime);
		[DispId(39)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gpwsrqb(int hUnit, int WaitSecTime);
		[DispId(40)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gpredrst(int hUnit);
		/// <summary>
		/// Same as gpsrq at DispId 15, with the hUnit in front of hWnd and SrqMode.
		/// </summary>
		[DispId(41)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gpsrq(int hUnit, int hWnd, int SrqMode);
		[DispId(42)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gplcl(int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs);
		[DispId(43)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gpllo(int hUnit);
		[DispId(44)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gptmout(int hUnit, int SecTime);
		[DispId(45)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gpsetdelay(int hUnit, int DelayTime);
		[DispId(46)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gpcount(int hUnit);
		[DispId(47)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gpdelm(int hUnit, [MarshalAs(UnmanagedType.BStr)] string mode, int dlm);
		[DispId(48)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gptfrinit(int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs);
		[DispId(49)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gpwtb(int hUnit, [MarshalAs(UnmanagedType.BStr)] string buf);
		[DispId(50)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void U2Gptfrend(int hUnit);
		/// <summary>
		/// The BSTR is passed by reference, so the control can hand back a different string in buf.
		/// bufLen travels separately and is not computed from buf.
		/// </summary>
		[DispId(51)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gpred([MarshalAs(UnmanagedType.BStr)] string adrs, [MarshalAs(UnmanagedType.BStr)] ref string buf, int bufLen);
		/// <summary>
		/// status_byte is copied in and back out. The caller's starting value reaches the control,
		/// and the control's value replaces it on return. gprdsdotNET at DispId 72 returns the same
		/// data as a boxed VARIANT.
		/// </summary>
		[DispId(52)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gprds([MarshalAs(UnmanagedType.BStr)] string adrs, ref short status_byte);
		[DispId(53)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gprds1([MarshalAs(UnmanagedType.BStr)] string adrs, ref short status_byte);
		/// <summary>
		/// Takes no adrs, only the buffer and its length. buf is passed by reference like gpred's.
		/// </summary>
		[DispId(54)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gpredd([MarshalAs(UnmanagedType.BStr)] ref string buf, int bufLen);
		[DispId(55)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gpredah([MarshalAs(UnmanagedType.BStr)] string adrs, [MarshalAs(UnmanagedType.BStr)] ref string buf, int bufLen);
		/// <summary>
		/// bufLen comes before buf here, while gpred puts bufLen after buf. Swapping the order
		/// would give the wrong marshalling types.
		/// </summary>
		[DispId(56)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gptfrin([MarshalAs(UnmanagedType.BStr)] string adrs, int bufLen, ref short buf);
		[DispId(57)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gptfrins(int bufLen, ref short buf);
		/// <summary>
		/// Same as gprds, with the hUnit in front.
		/// </summary>
		[DispId(58)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gprds(int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs, ref short status_byte);
		[DispId(59)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gprds1(int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs, ref short status_byte);
		[DispId(60)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gpred(int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs, [MarshalAs(UnmanagedType.BStr)] ref string buf, int bufLen);
		[DispId(61)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gpredd(int hUnit, [MarshalAs(UnmanagedType.BStr)] ref string buf, int bufLen);
		[DispId(62)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gpredah(int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs, [MarshalAs(UnmanagedType.BStr)] ref string buf, int bufLen);
		[DispId(63)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gptfrin(int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs, int bufLen, ref short buf);
		[DispId(64)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gptfrins(int hUnit, int bufLen, ref short buf);
		/// <summary>
		/// Both parameters are ref without [In], so the control can change bPoint as well as data.
		/// This differs from gpstrtofltdotNET, which copies back only data.
		/// </summary>
		[DispId(65)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void gpstrtoflt(ref short bPoint, ref float data);
		/// <summary>
		/// Same pattern as gpstrtoflt, but data is a double.
		/// </summary>
		[DispId(66)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void gpstrtodbl(ref short bPoint, ref double data);
		/// <summary>
		/// Same parameter order as gptfrin (adrs, bufLen, buf). buf is a ref short, so it marshals
		/// both in and out.
		/// </summary>
		[DispId(67)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gptfrout([MarshalAs(UnmanagedType.BStr)] string adrs, int bufLen, ref short buf);
		[DispId(68)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gptfrout(int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs, int bufLen, ref short buf);
		/// <summary>
		/// [In] on a ref parameter makes marshalling one-way. Anything the control writes into buf
		/// is not copied back into the caller's object.
		/// </summary>
		[DispId(69)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gptfroutdotNET([MarshalAs(UnmanagedType.BStr)] string adrs, int bufLen, [In, MarshalAs(UnmanagedType.Struct)] ref object buf);
		/// <summary>
		/// The VARIANT comes back boxed in object. Its runtime type is whatever the control stores,
		/// so callers have to cast to match.
		/// </summary>
		[DispId(70)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gptfrindotNET([MarshalAs(UnmanagedType.BStr)] string adrs, int bufLen, [MarshalAs(UnmanagedType.Struct)] out object buf);
		/// <summary>
		/// out means no value is sent to the control. On return, buf holds whatever VARIANT the
		/// control produced.
		/// </summary>
		[DispId(71)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gptfrinsdotNET(int bufLen, [MarshalAs(UnmanagedType.Struct)] out object buf);
		/// <summary>
		/// The status comes back as a boxed object rather than a short. Callers must cast it to
		/// match its runtime type.
		/// </summary>
		[DispId(72)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gprdsdotNET([MarshalAs(UnmanagedType.BStr)] string adrs, [MarshalAs(UnmanagedType.Struct)] out object status_byte);
		[DispId(73)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gprds1dotNET([MarshalAs(UnmanagedType.BStr)] string adrs, [MarshalAs(UnmanagedType.Struct)] out object status_byte);
		/// <summary>
		/// pUnitId is an out VARIANT placed before MaxUnit, mirroring U2GpEnumUnit at DispId 28
		/// with its ref short.
		/// </summary>
		[DispId(74)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2GpEnumUnitdotNET([MarshalAs(UnmanagedType.Struct)] out object pUnitId, short MaxUnit);
		/// <summary>
		/// Same one-way marshalling as gptfroutdotNET: changes to buf are not copied back.
		/// </summary>
		[DispId(75)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2GptfroutdotNET(int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs, int bufLen, [In, MarshalAs(UnmanagedType.Struct)] ref object buf);
		/// <summary>
		/// Same as gptfrindotNET, with the hUnit in front.
		/// </summary>
		[DispId(76)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2GptfrindotNET(int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs, int bufLen, [MarshalAs(UnmanagedType.Struct)] out object buf);
		[DispId(77)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2GptfrinsdotNET(int hUnit, int bufLen, [MarshalAs(UnmanagedType.Struct)] out object buf);
		/// <summary>
		/// Same as gprdsdotNET, with the hUnit in front. The result is still an untyped boxed
		/// VARIANT.
		/// </summary>
		[DispId(78)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2GprdsdotNET(int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs, [MarshalAs(UnmanagedType.Struct)] out object status_byte);
		[DispId(79)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gprds1dotNET(int hUnit, [MarshalAs(UnmanagedType.BStr)] string adrs, [MarshalAs(UnmanagedType.Struct)] out object status_byte);
		/// <summary>
		/// bPoint is in-only because of [In]. Only data is copied back to the caller.
		/// </summary>
		[DispId(80)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void gpstrtofltdotNET([In, MarshalAs(UnmanagedType.Struct)] ref object bPoint, ref float data);
		/// <summary>
		/// bPoint is in-only because of [In]. Only data is copied back to the caller.
		/// </summary>
		[DispId(81)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void gpstrtodbldotNET([In, MarshalAs(UnmanagedType.Struct)] ref object bPoint, ref double data);
		/// <summary>
		/// Takes no arguments. U2GpsrqCheck at DispId 83 is the hUnit form.
		/// </summary>
		[DispId(82)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gpsrqCheck();
		[DispId(83)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2GpsrqCheck(int hUnit);
		/// <summary>
		/// buf goes in only. bufLen is passed separately, so it is not taken from buf's length.
		/// </summary>
		[DispId(84)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gpwrtd([MarshalAs(UnmanagedType.BStr)] string buf, int bufLen);
		[DispId(85)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gpwrtd(int hUnit, [MarshalAs(UnmanagedType.BStr)] string buf, int bufLen);
		/// <summary>
		/// bufLen and a ref short buf, with no adrs. gptfroutddotNET at DispId 88 passes buf as a
		/// boxed VARIANT instead.
		/// </summary>
		[DispId(86)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gptfroutd(int bufLen, ref short buf);
		[DispId(87)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gptfroutd(int hUnit, int bufLen, ref short buf);
		/// <summary>
		/// buf is marshalled in only. The control's changes to it do not reach the caller.
		/// </summary>
		[DispId(88)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gptfroutddotNET(int bufLen, [In, MarshalAs(UnmanagedType.Struct)] ref object buf);
		/// <summary>
		/// Same as gptfroutddotNET, with the hUnit in front. buf is still in-only.
		/// </summary>
		[DispId(89)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2GptfroutddotNET(int hUnit, int bufLen, [In, MarshalAs(UnmanagedType.Struct)] ref object buf);
		/// <summary>
		/// adrs is passed by reference so the control can replace the string. adrsLen is given
		/// separately and is not derived from adrs.
		/// </summary>
		[DispId(90)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int gpfindlstn([MarshalAs(UnmanagedType.BStr)] ref string adrs, int adrsLen);
		/// <summary>
		/// Same as gpfindlstn, with the hUnit in front. adrs can come back changed.
		/// </summary>
		[DispId(91)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int U2Gpfindlstn(int hUnit, [MarshalAs(UnmanagedType.BStr)] ref string adrs, int adrsLen);
		/// <summary>
		/// -552 is the standard dispatch ID for an ActiveX control's About box.
		/// </summary>
		[DispId(-552)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void AboutBox();
		/// <summary>
		/// Has no DispId because it is not a dispatch member. It comes from _DU2GPIBAXEvents_Event,
		/// whose ComEventInterface attribute names _DU2GPIBAXEvents_EventProvider, and that
		/// provider gives each added handler its own sink and Advise cookie.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void add_OnEventMsg(_DU2GPIBAXEvents_OnEventMsgEventHandler value);
		/// <summary>
		/// The event provider unadvises only the first sink whose delegate equals value, so each
		/// add needs its own remove. After the last removal, the connection point is released.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void remove_OnEventMsg(_DU2GPIBAXEvents_OnEventMsgEventHandler value);
		#endregion
	}
	#endregion
}
