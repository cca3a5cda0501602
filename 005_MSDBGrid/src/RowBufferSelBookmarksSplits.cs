/*
 * Declares managed views of a COM grid component's automation objects: a row buffer, a collection
 * of selected bookmarks, one split pane and a collection of splits, plus the integer constant sets
 * they use. All four interfaces are dispatch-only COM imports, so each member call is routed
 * through IDispatch by its DispId, and the runtime supplies the bodies. A Splits collection hands
 * out typed Split objects through its default indexer and get_Add, and Split properties are typed
 * with the hidden enum-prefixed constant sets. Three visible dbg-prefixed enums repeat, value for
 * value, hidden counterparts declared further down.
 */
namespace MSDBGrid
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Rows are addressed by int and columns by short, so a column index above 32767 cannot be
    /// passed. RowCount can be read and written, while ColumnCount is read-only.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("00028C31-0000-0000-0000-000000000046"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface RowBuffer
    {
        [DispId(2)]
        int RowCount { [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }

        [DispId(3)]
        short ColumnCount { [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        /// <summary>
        /// IndexerName publishes this indexer as Bookmark, so other .NET languages see a Bookmark
        /// property that takes a row. The value travels as a VARIANT in both directions, so any
        /// type the VARIANT marshaler accepts can be stored or returned.
        /// </summary>
        [IndexerName("Bookmark"), DispId(1)]
        object this[[In] int Row] { [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Struct)] get; [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In, MarshalAs(UnmanagedType.Struct)] set; }

        /// <summary>
        /// Declared as a get_ method rather than a property because it takes an argument, and C#
        /// allows arguments only on the single default indexer. The BSTR result is converted to a
        /// managed string by the marshaler.
        /// </summary>
        [DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ColumnName([In] short Col);

        /// <summary>
        /// set_Value and get_Value share DispId 5, so they address one dispatch member. One writes
        /// p2 into the cell at Row and Col, and the other reads that cell back, both as VARIANTs.
        /// </summary>
        [DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        void set_Value([In] int Row, [In] short Col, [In, MarshalAs(UnmanagedType.Struct)] object p2);

        [DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_Value([In] int Row, [In] short Col);
    }

    /// <summary>
    /// Members are listed by name, not by value. Only the explicit numbers cross to COM, so
    /// reordering lines is harmless but editing a number is not. The values match
    /// enumScrollBarsConstants (dbgBoth and _Both are both 3), so a value can be cast between the
    /// two types without changing its meaning.
    /// </summary>
    public enum ScrollBarsConstants
    {
        dbgAutomatic = 4,
        dbgBoth = 3,
        dbgHorizontal = 1,
        dbgNone = 0,
        dbgVertical = 2
    }

    /// <summary>
    /// Count, Add and Remove use DispIds 0x7d2, 0x7d5 and 0x7d6 (2002, 2005 and 2006), the same
    /// numbers Splits uses for its members of those names.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("00028C0B-0000-0000-0000-000000000046")]
    public interface SelBookmarks : IEnumerable
    {
        [DispId(0x7d2)]
        int Count { [DispId(0x7d2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        /// <summary>
        /// DispId -4 is the standard new-enumerator member. The custom marshaler wraps the returned
        /// IEnumVARIANT as an IEnumerator, which is what lets foreach walk the collection. The new
        /// modifier hides IEnumerable.GetEnumerator, so this dispatch-bound version is the one
        /// called through the interface.
        /// </summary>
        [DispId(-4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();

        /// <summary>
        /// DispId 0 makes this the default member. Both the index and the returned item are
        /// VARIANTs, so the key type is not checked here and goes to the component as given.
        /// </summary>
        [DispId(0)]
        object this[[In, MarshalAs(UnmanagedType.Struct)] object Index] { [DispId(0), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Struct)] get; }

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x7d5)]
        void Add([In, MarshalAs(UnmanagedType.Struct)] object Bookmark);
        /// <summary>
        /// Remove's parameter is named Index and Add's is named Bookmark. Both are passed as
        /// VARIANTs, so nothing here checks which kind of value is given.
        /// </summary>
        [DispId(0x7d6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Remove([In, MarshalAs(UnmanagedType.Struct)] object Index);
    }

    /// <summary>
    /// Each property has its own DispId, and getters and setters share it. Enum-typed properties
    /// use the hidden enum types, not the dbg-prefixed ones.
    /// </summary>
    [ComImport, Guid("00028C0C-0000-0000-0000-000000000046"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface Split
    {
        [DispId(1)]
        bool Locked { [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }

        [DispId(2)]
        short Index { [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        [DispId(3)]
        short ScrollGroup { [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }

        /// <summary>
        /// enumMarqueeStyleConstants values run from 0 to 6. Assigning a number outside that range
        /// through a cast is not rejected on the managed side.
        /// </summary>
        [DispId(0x1f)]
        enumMarqueeStyleConstants MarqueeStyle { [DispId(0x1f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(0x1f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }

        [DispId(4)]
        bool AllowSizing { [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }

        [DispId(5)]
        bool AllowFocus { [DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }

        [DispId(7)]
        enumSplitSizeModeConstants SizeMode { [DispId(7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }

        /// <summary>
        /// Size is a VARIANT, while SizeMode is a fixed enum. Whatever is assigned to Size is
        /// passed through without a managed type check.
        /// </summary>
        [DispId(6)]
        object Size { [DispId(6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }

        [DispId(15)]
        bool AllowRowSizing { [DispId(15), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(15), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }

        [DispId(0x10)]
        bool RecordSelectors { [DispId(0x10), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(0x10), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }

        [DispId(0x11)]
        enumScrollBarsConstants ScrollBars { [DispId(0x11), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(0x11), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }

        /// <summary>
        /// ComAliasName only records the type library alias stdole.OLE_HANDLE. The value crosses as
        /// a plain 32-bit int.
        /// </summary>
        [ComAliasName("stdole.OLE_HANDLE"), DispId(0x203)]
        int _ColumnProps { [DispId(0x203), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(0x203), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }

        [DispId(0x21)]
        bool CurrentCellVisible { [DispId(0x21), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(0x21), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }

        /// <summary>
        /// FirstRow is a VARIANT, unlike LeftCol, which is a short column index. A row position can
        /// therefore be carried in whatever form the component returns, such as a bookmark from
        /// RowBuffer.
        /// </summary>
        [DispId(0x22)]
        object FirstRow { [DispId(0x22), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(0x22), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }

        [DispId(0x23)]
        short LeftCol { [DispId(0x23), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(0x23), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }

        /// <summary>
        /// SelStartCol and SelEndCol are shorts, like every other column index in this file.
        /// </summary>
        [DispId(0x24)]
        short SelStartCol { [DispId(0x24), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(0x24), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }

        [DispId(0x25)]
        short SelEndCol { [DispId(0x25), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(0x25), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }

        /// <summary>
        /// Published under the name Columns. The index is marked Optional so a caller may leave it
        /// out. The result is an IDispatch pointer held as object, so its members are reached by
        /// late binding or by a cast to a matching interface.
        /// </summary>
        [IndexerName("Columns"), DispId(10)]
        object this[[In, Optional, MarshalAs(UnmanagedType.Struct)] object Index] { [DispId(10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.IDispatch)] get; }

        [DispId(0x26), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ClearSelCols();
    }

    public enum SplitSizeModeConstants
    {
        dbgExact = 1,
        dbgNumberOfColumns = 2,
        dbgScalable = 0
    }

    /// <summary>
    /// Unlike SelBookmarks, whose items are plain VARIANTs, this default indexer returns the typed
    /// Split interface. Split properties can therefore be called directly on the result.
    /// </summary>
    [ComImport, Guid("00028C09-0000-0000-0000-000000000046"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface Splits : IEnumerable
    {
        [DispId(0x7d2)]
        int Count { [DispId(0x7d2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }

        [DispId(-4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();

        [DispId(0)]
        Split this[[In, MarshalAs(UnmanagedType.Struct)] object Index] { [DispId(0), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Add is declared twice on DispId 0x7d5: as this set-only short property, and as get_Add,
        /// which takes a short index and returns a Split. Both calls go to the same dispatch
        /// member.
        /// </summary>
        short Add { [DispId(0x7d5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }

        [DispId(0x7d5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        [return: MarshalAs(UnmanagedType.Interface)]
        Split get_Add(short Index);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x7d6)]
        void Remove([In, MarshalAs(UnmanagedType.Struct)] object Index);
    }

    /// <summary>
    /// Values match enumTabActionConstants, e.g. dbgGridNavigation and _GridNavigation are both 2.
    /// </summary>
    public enum TabActionConstants
    {
        dbgColumnNavigation = 1,
        dbgControlNavigation = 0,
        dbgGridNavigation = 2
    }

    /// <summary>
    /// FHidden marks the enum as hidden in the type library, so type browsers do not list it.
    /// _NoAddNew is 0, so a zero-initialized field of this type reads as _NoAddNew.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum enumAddNewModeConstants
    {
        _AddNewCurrent = 1,
        _AddNewPending = 2,
        _NoAddNew = 0
    }

    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum enumAlignmentConstants
    {
        _Center = 2,
        _General = 3,
        _Left = 0,
        _Right = 1
    }

    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum enumAppearanceConstants
    {
        _3D = 1,
        _Flat = 0
    }

    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum enumBorderStyleConstants
    {
        _FixedSingle = 1,
        _None = 0
    }

    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum enumDataModeConstants
    {
        _Bound = 0,
        _Unbound = 1
    }

    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum enumDividerStyleConstants
    {
        _BlackLine = 1,
        _DarkGrayLine = 2,
        _Inset = 4,
        _LightGrayLine = 6,
        _NoDividers = 0,
        _Raised = 3,
        _UseForeColor = 5
    }

    /// <summary>
    /// Codes are written in hexadecimal and listed by name, so numeric neighbours are scattered. To
    /// match a decimal error number, convert it first: for example, 0x1001 (_BINDERROR) is 4097 and
    /// 0x1864 (_SPLITINDEX) is 6244.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum enumErrorConstants
    {
        _ADDCELLCOND = 0x186c,
        _ADDERROR = 0x180a,
        _APPLYSTYLE = 0x186e,
        _BADEVENT = 0x1811,
        _BADSELRIDX = 0x1806,
        _BINDERROR = 0x1001,
        _BMPTOOLARGE = 0x186f,
        _CAPTOOLONG = 0x1814,
        _CNOTFOUND = 0x1803,
        _COLDATA = 0x180c,
        _COLINDEX = 0x1801,
        _DATAACCESS = 0x1810,
        _DELERROR = 0x180b,
        _DELMULTROWS = 0x180f,
        _DUPSTYLE = 0x1868,
        _FIELDERR = 0x180e,
        _INCOMPAT = 0x180d,
        _INVBOOKMARK = 0x1805,
        _INVPROPVAL = 0x1002,
        _INVROWNUM = 0x1804,
        _INVSBSTYLE = 0x1808,
        _NOCURREC = 0x1813,
        _NOPROPNOW = 0x1812,
        _NOTINIT = 0x1802,
        _REMSTYLE = 0x186b,
        _SCROLLRANGE = 0x1807,
        _SPLITINDEX = 0x1864,
        _STYLEERR = 0x1869,
        _STYLEINDEX = 0x1867,
        _STYLENAME = 0x186d,
        _UPDERROR = 0x1809,
        _UPDSTYLE = 0x186a,
        _VITEMERR = 0x1866,
        _VLINDEX = 0x1865
    }

    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum enumMarqueeStyleConstants
    {
        _DottedCellBorder = 0,
        _FloatingEditor = 6,
        _HighlightCell = 2,
        _HighlightRow = 3,
        _HighlightRowRaiseCell = 4,
        _NoMarquee = 5,
        _SolidCellBorder = 1
    }

    /// <summary>
    /// Split.ScrollBars takes this type rather than ScrollBarsConstants. _Automatic is 4, the
    /// largest value.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum enumScrollBarsConstants
    {
        _Automatic = 4,
        _Both = 3,
        _Horizontal = 1,
        _None = 0,
        _Vertical = 2
    }

    /// <summary>
    /// Used by Split.SizeMode. _Scalable is 0, so a zero-initialized value means _Scalable.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum enumSplitSizeModeConstants
    {
        _Exact = 1,
        _NumberOfColumns = 2,
        _Scalable = 0
    }

    /// <summary>
    /// Hidden counterpart of TabActionConstants, with matching values 0, 1 and 2.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public enum enumTabActionConstants
    {
        _ColumnNavigation = 1,
        _ControlNavigation = 0,
        _GridNavigation = 2
    }
}
