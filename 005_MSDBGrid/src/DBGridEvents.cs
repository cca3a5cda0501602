/*
 * Declares the managed side of COM interop for a data grid ActiveX control: a dispatch-only event
 * interface the control calls by DispId, one delegate per event with a matching signature, a
 * dispatch interface for calling the control's methods, and enums of numeric constants exchanged
 * with it. No logic runs here. The runtime builds every call from these declarations, so dispatch
 * ids, parameter types and marshaling attributes must match what the control expects. Event
 * arguments flow from the control into a sink, and by-ref parameters such as Cancel, Response or
 * KeyCode carry values written by the handler back to the control.
 */
namespace MSDBGrid
{
	using System;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;

	/// <summary>
	/// Source event interface dispatched through IDispatch::Invoke, so each member is matched by
	/// its DispId, not by its position; renumbering a DispId silently disconnects that event.
	/// ComImport means no managed implementation of the interface itself exists here.
	/// </summary>
	[Guid("00028C05-0000-0000-0000-000000000046")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	public interface DBGridEvents
	{
		/// <summary>
		/// -600 and -601 are the standard OLE stock event ids for click and double click, so
		/// containers treat these as stock events.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-600)]
		void Click();
		[DispId(-601), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void DblClick();
		/// <summary>
		/// Positive DispIds are specific to this control, and gaps in the sequence (for example 12,
		/// 23, 28 to 32) are ids that no member declared here uses.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(1)]
		void AfterColUpdate(short ColIndex);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
		void AfterDelete();
		[DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void AfterInsert();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
		void AfterUpdate();
		[DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void BeforeColUpdate(short ColIndex, [MarshalAs(UnmanagedType.Struct)] ref object OldValue, ref short Cancel);
		[DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void BeforeDelete(ref short Cancel);
		[DispId(7), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void BeforeInsert(ref short Cancel);
		[DispId(8), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void BeforeUpdate(ref short Cancel);
		[DispId(9), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void ColResize(short ColIndex, ref short Cancel);
		[DispId(10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void HeadClick(short ColIndex);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(11)]
		void RowColChange([MarshalAs(UnmanagedType.Struct)] ref object LastRow, short LastCol);
		[DispId(13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void RowResize(ref short Cancel);
		[DispId(14), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Scroll(ref short Cancel);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(15)]
		void SelChange(ref short Cancel);
		[DispId(24), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void SplitChange();
		/// <summary>
		/// -605, -606 and -607 are the stock OLE mouse event ids. ComAliasName only records the
		/// stdole pixel typedef; X and Y still arrive as 32-bit ints.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-606)]
		void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-605)]
		void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-607)]
		void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
		/// <summary>
		/// -602, -603 and -604 are the stock key event ids. KeyCode and KeyAscii are by ref so a
		/// handler can replace the key value, while Shift is by value and read-only.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-604)]
		void KeyUp(ref short KeyCode, short Shift);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-602)]
		void KeyDown(ref short KeyCode, short Shift);
		[DispId(-603), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void KeyPress(ref short KeyAscii);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(16)]
		void Change();
		/// <summary>
		/// Both locations are VARIANTs and OffSet is a signed 32-bit row offset. Every parameter
		/// carries [In], including the by-ref NewLocation and ApproximatePosition.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(17)]
		void UnboundGetRelativeBookmark([In, MarshalAs(UnmanagedType.Struct)] ref object StartLocation, [In] int OffSet, [In, MarshalAs(UnmanagedType.Struct)] ref object NewLocation, [In] ref int ApproximatePosition);
		/// <summary>
		/// RowBuf is passed as an interface pointer rather than copied, so calls on it reach the
		/// caller's object. ReadPriorRows chooses the reading direction from StartLocation.
		/// </summary>
		[DispId(18), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void UnboundReadData([MarshalAs(UnmanagedType.Interface)] RowBuffer RowBuf, [In, MarshalAs(UnmanagedType.Struct)] ref object StartLocation, [In] bool ReadPriorRows);
		[DispId(19), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void UnboundWriteData([MarshalAs(UnmanagedType.Interface)] RowBuffer RowBuf, [In, MarshalAs(UnmanagedType.Struct)] ref object WriteLocation);
		[DispId(20), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void UnboundAddData([MarshalAs(UnmanagedType.Interface)] RowBuffer RowBuf, [MarshalAs(UnmanagedType.Struct)] ref object NewRowBookmark);
		[DispId(21), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void UnboundDeleteRow([In, MarshalAs(UnmanagedType.Struct)] ref object Bookmark);
		[DispId(22), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Error(short DataError, ref short Response);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(25)]
		void AfterColEdit([In] short ColIndex);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(26)]
		void BeforeColEdit([In] short ColIndex, [In] short KeyAscii, ref short Cancel);
		[DispId(27), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void ColEdit([In] short ColIndex);
		[DispId(33), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void ButtonClick([In] short ColIndex);
		/// <summary>
		/// DispId 37 is the highest id on this interface and OnAddNew takes no arguments.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(37)]
		void OnAddNew();
	}

	/// <summary>
	/// Each delegate mirrors one event member's parameters and marshaling attributes exactly, so a
	/// sink can forward the same arguments unchanged; editing one side without the other breaks
	/// that match. ComVisible(false) keeps these delegates out of any exported type library.
	/// </summary>
	[ComVisible(false)]
	public delegate void DBGridEvents_AfterColEditEventHandler([In] short ColIndex);
	[ComVisible(false)]
	public delegate void DBGridEvents_AfterColUpdateEventHandler(short ColIndex);
	[ComVisible(false)]
	public delegate void DBGridEvents_AfterDeleteEventHandler();
	[ComVisible(false)]
	public delegate void DBGridEvents_AfterInsertEventHandler();
	[ComVisible(false)]
	public delegate void DBGridEvents_AfterUpdateEventHandler();
	[ComVisible(false)]
	public delegate void DBGridEvents_BeforeColEditEventHandler([In] short ColIndex, [In] short KeyAscii, ref short Cancel);
	[ComVisible(false)]
	public delegate void DBGridEvents_BeforeColUpdateEventHandler(short ColIndex, [MarshalAs(UnmanagedType.Struct)] ref object OldValue, ref short Cancel);
	[ComVisible(false)]
	public delegate void DBGridEvents_BeforeDeleteEventHandler(ref short Cancel);
	[ComVisible(false)]
	public delegate void DBGridEvents_BeforeInsertEventHandler(ref short Cancel);
	[ComVisible(false)]
	public delegate void DBGridEvents_BeforeUpdateEventHandler(ref short Cancel);
	[ComVisible(false)]
	public delegate void DBGridEvents_ButtonClickEventHandler([In] short ColIndex);
	[ComVisible(false)]
	public delegate void DBGridEvents_ChangeEventHandler();
	[ComVisible(false)]
	public delegate void DBGridEvents_ClickEventHandler();
	[ComVisible(false)]
	public delegate void DBGridEvents_ColEditEventHandler([In] short ColIndex);
	[ComVisible(false)]
	public delegate void DBGridEvents_ColResizeEventHandler(short ColIndex, ref short Cancel);
	[ComVisible(false)]
	public delegate void DBGridEvents_DblClickEventHandler();
	[ComVisible(false)]
	public delegate void DBGridEvents_ErrorEventHandler(short DataError, ref short Response);
	[ComVisible(false)]
	public delegate void DBGridEvents_HeadClickEventHandler(short ColIndex);
	[ComVisible(false)]
	public delegate void DBGridEvents_KeyDownEventHandler(ref short KeyCode, short Shift);
	[ComVisible(false)]
	public delegate void DBGridEvents_KeyPressEventHandler(ref short KeyAscii);
	[ComVisible(false)]
	public delegate void DBGridEvents_KeyUpEventHandler(ref short KeyCode, short Shift);
	[ComVisible(false)]
	public delegate void DBGridEvents_MouseDownEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
	[ComVisible(false)]
	public delegate void DBGridEvents_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
	[ComVisible(false)]
	public delegate void DBGridEvents_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
	[ComVisible(false)]
	public delegate void DBGridEvents_OnAddNewEventHandler();
	[ComVisible(false)]
	public delegate void DBGridEvents_RowColChangeEventHandler([MarshalAs(UnmanagedType.Struct)] ref object LastRow, short LastCol);
	[ComVisible(false)]
	public delegate void DBGridEvents_RowResizeEventHandler(ref short Cancel);
	[ComVisible(false)]
	public delegate void DBGridEvents_ScrollEventHandler(ref short Cancel);
	[ComVisible(false)]
	public delegate void DBGridEvents_SelChangeEventHandler(ref short Cancel);
	[ComVisible(false)]
	public delegate void DBGridEvents_SplitChangeEventHandler();
	[ComVisible(false)]
	public delegate void DBGridEvents_UnboundAddDataEventHandler([MarshalAs(UnmanagedType.Interface)] RowBuffer RowBuf, [MarshalAs(UnmanagedType.Struct)] ref object NewRowBookmark);
	[ComVisible(false)]
	public delegate void DBGridEvents_UnboundDeleteRowEventHandler([In, MarshalAs(UnmanagedType.Struct)] ref object Bookmark);
	[ComVisible(false)]
	public delegate void DBGridEvents_UnboundGetRelativeBookmarkEventHandler([In, MarshalAs(UnmanagedType.Struct)] ref object StartLocation, [In] int OffSet, [In, MarshalAs(UnmanagedType.Struct)] ref object NewLocation, [In] ref int ApproximatePosition);
	[ComVisible(false)]
	public delegate void DBGridEvents_UnboundReadDataEventHandler([MarshalAs(UnmanagedType.Interface)] RowBuffer RowBuf, [In, MarshalAs(UnmanagedType.Struct)] ref object StartLocation, [In] bool ReadPriorRows);
	[ComVisible(false)]
	public delegate void DBGridEvents_UnboundWriteDataEventHandler([MarshalAs(UnmanagedType.Interface)] RowBuffer RowBuf, [In, MarshalAs(UnmanagedType.Struct)] ref object WriteLocation);

	/// <summary>
	/// No explicit values, so dbgBound is 0 and dbgUnbound is 1; reordering the members changes the
	/// numbers exchanged with the control.
	/// </summary>
	public enum DataModeConstants
	{		
		dbgBound,						
		dbgUnbound,						
	}

	/// <summary>
	/// Values count up from 0 in declaration order, for example dbgRaised is 3, dbgUseForeColor is
	/// 5 and dbgLightGrayLine is 6. New members must go at the end to keep existing numbers.
	/// </summary>
	public enum DividerStyleConstants
	{		
		dbgNoDividers,		
		dbgBlackLine,						
		dbgDarkGrayLine,		
		dbgRaised,						
		dbgInset,				
		dbgUseForeColor,						
		dbgLightGrayLine,										
	}


	/// <summary>
	/// Every member has an explicit value, so order does not matter. The values fall in three runs:
	/// 4097 to 4098, 6145 to 6164, and 6244 to 6255.
	/// </summary>
	public enum ErrorConstants
	{		
		/// <summary>
		/// These codes share the 16-bit width of the Error event's DataError argument; every value
		/// listed fits in a short.
		/// </summary>
		dbgBINDERROR = 4097,
		dbgINVPROPVAL = 4098,
		dbgCOLINDEX = 6145,		
		dbgNOTINIT = 6146,
		dbgCNOTFOUND = 6147,
		dbgINVROWNUM = 6148,
		dbgINVBOOKMARK = 6149,
		dbgBADSELRIDX = 6150,
		dbgSCROLLRANGE = 6151,
		dbgINVSBSTYLE = 6152,
		dbgUPDERROR = 6153,
		dbgADDERROR = 6154,
		dbgDELERROR = 6155,
		dbgCOLDATA = 6156,
		dbgINCOMPAT = 6157,
		dbgFIELDERR = 6158,
		dbgDELMULTROWS = 6159,
		dbgDATAACCESS = 6160,
		dbgBADEVENT = 6161,
		dbgNOPROPNOW = 6162,
		dbgNOCURREC = 6163,
		dbgCAPTOOLONG = 6164,
		dbgSPLITINDEX = 6244,
		dbgVLINDEX = 6245,
		dbgVITEMERR = 6246,
		dbgSTYLEINDEX = 6247,
		dbgDUPSTYLE = 6248,
		dbgSTYLEERR = 6249,
		dbgUPDSTYLE = 6250,
		dbgREMSTYLE = 6251,
		dbgADDCELLCOND = 6252,
		dbgSTYLENAME = 6253,
		dbgAPPLYSTYLE = 6254,
		dbgBMPTOOLARGE = 6255,
	}

	/// <summary>
	/// Dispatch interface for calling the control; FNonExtensible declares that no members beyond
	/// those described are added at run time, and FHidden hides it from object browsers.
	/// </summary>
	[Guid("00028C02-0000-0000-0000-000000000046"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), ComImport]
	public interface IMsDgridCtrl
	{
		[DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void AboutBox();
		/// <summary>
		/// SpecialName marks a property getter that takes an index. Index is an optional VARIANT
		/// and the result comes back as an IDispatch object.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(35), SpecialName]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object get_Splits([Optional, MarshalAs(UnmanagedType.Struct), In] object Index);
		/// <summary>
		/// Unlike Splits, the selected-bookmark getter returns a VARIANT rather than an IDispatch
		/// object.
		/// </summary>
		[SpecialName, MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(21)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object get_SelBookmarks([Optional, MarshalAs(UnmanagedType.Struct), In] object Index);
		/// <summary>
		/// Takes a float coordinate, while the mouse events supply int pixel values; nothing here
		/// converts between the two.
		/// </summary>
		[DispId(24), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short ColContaining([In] float X);
		/// <summary>
		/// RowNum is a 32-bit int here but a 16-bit short in RowBookmark and RowTop, so callers
		/// must match the width each method declares.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(25)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object GetBookmark([In] int RowNum);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(26)]
		void ReBind();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(27)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object RowBookmark([In] short RowNum);
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(28)]
		short RowContaining([In] float Y);
		[DispId(29), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		float RowTop([In] short RowNum);
		/// <summary>
		/// Cols and Rows are both signed 32-bit counts.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(30)]
		void Scroll([In] int Cols, [In] int Rows);
		/// <summary>
		/// -550 is the stock Refresh dispatch id, as -552 on AboutBox is the stock about-box id.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-550)]
		void Refresh();
		/// <summary>
		/// Returns a stdole IPictureDisp interface pointer for the captured image.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(36)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[return: ComAliasName("stdole.IPictureDisp")]
		stdole.IPictureDisp CaptureImage();
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(76)]
		void ClearSelCols();
		[DispId(77), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void ClearFields();
		[DispId(89), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void HoldFields();
		/// <summary>
		/// Takes both coordinates as floats and returns a 16-bit split index.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(83)]
		short SplitContaining([In] float X, [In] float Y);
	}

	/// <summary>
	/// Implicit values again: dbgDottedCellBorder is 0, dbgNoMarquee is 5 and dbgFloatingEditor is
	/// 6, so inserting a member shifts every later value.
	/// </summary>
	public enum MarqueeStyleConstants
	{		
		dbgDottedCellBorder,						
		dbgSolidCellBorder,						
		dbgHighlightCell,						
		dbgHighlightRow,		
		dbgHighlightRowRaiseCell,				
		dbgNoMarquee,
		dbgFloatingEditor,		
	}
}
