/*
 * Declares managed bindings for a COM type library, so .NET code can drive an environment object,
 * its collection, its error objects and its locale codes. Every member is an extern stub, and the
 * runtime forwards each call to the underlying COM object. The environment class exposes
 * transaction control and connection opening, and raises transaction events through a separate
 * dispatch interface. The collection interfaces share one shape: count, add and remove, a
 * VARIANT-keyed indexer, a DISPID_NEWENUM enumerator and hidden position-based accessors. The
 * error interface is a read-only record whose default member is its description.
 */
namespace RDO
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

#pragma warning disable 1591

    /// <summary>
    /// ComImport with ClassInterface None means the runtime builds no class interface; callers
    /// reach the object only through the listed interfaces. ComSourceInterfaces makes
    /// rdoEnvironmentEvents the outgoing interface, so sinks for its three callbacks can be hooked
    /// through rdoEnvironmentEvents_Event. DefaultMember names rdoConnections, which is not
    /// declared in this class.
    /// </summary>
    [ComImport, Guid("5EBB68F6-3BF1-11CF-814C-00AA00A40C25"), TypeLibType((short) 4), ClassInterface((short) 0), ComSourceInterfaces("RDO.rdoEnvironmentEvents\0\0"), DefaultMember("rdoConnections")]
    public class rdoEnvironmentClass : _rdoEnvironment, rdoEnvironment, rdoEnvironmentEvents_Event
    {
        /// <summary>
        /// None of these methods has a managed body: InternalCall with MethodCodeType Runtime makes
        /// the CLR marshal each call to the COM object. A failing HRESULT surfaces as a .NET
        /// exception because PreserveSig is not set. The DispIds must match the type library for
        /// late-bound callers.
        /// </summary>
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void BeginTrans();
        [DispId(6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Close();
        [DispId(7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void CommitTrans();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(8)]
        public virtual extern void RollbackTrans();
        /// <summary>
        /// dsName is marshaled as a BSTR, and each optional argument as a VARIANT. When a C# caller
        /// omits one, Type.Missing is passed and reaches COM as a "parameter not found" VARIANT, so
        /// the COM side applies its own default.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern rdoConnection OpenConnection([In, MarshalAs(UnmanagedType.BStr)] string dsName, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Prompt, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Readonly, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Connect, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Options);
        /// <summary>
        /// TypeLibFunc 0x41 combines FRestricted and FHidden, so browsers and scripting hosts do
        /// not show this member. It takes the same arguments as OpenConnection except Options, and
        /// has its own DispId.
        /// </summary>
        [DispId(100), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 0x41)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern rdoConnection RDCOpenConnection([In, MarshalAs(UnmanagedType.BStr)] string dsName, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Prompt, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Readonly, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Connect);
        /// <summary>
        /// Hidden and restricted like the member above; it returns the owning rdoEngine as an
        /// interface pointer.
        /// </summary>
        [DispId(0x65), TypeLibFunc((short) 0x41), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern rdoEngine GetOwner();
        /// <summary>
        /// A second, hidden entry point with the same five arguments as OpenConnection but a
        /// separate DispId. Callers binding by DispId get whichever one they name.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x27), TypeLibFunc((short) 0x41)]
        public virtual extern rdoConnection OpenConnectionA([In, MarshalAs(UnmanagedType.BStr)] string dsName, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Prompt, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Readonly, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Connect, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Options);
        [return: MarshalAs(UnmanagedType.Interface)]
        [TypeLibFunc((short) 0x41), DispId(130), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern rdoConnection RDCOpenConnectionA([In, MarshalAs(UnmanagedType.BStr)] string dsName, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Prompt, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Readonly, [Optional, In, MarshalAs(UnmanagedType.Struct)] object Connect);
    }

    /// <summary>
    /// InterfaceType 2 is InterfaceIsIDispatch, so the source calls these by DispId through
    /// IDispatch.Invoke and not through a vtable. The DispIds 1 to 3 here are separate from the
    /// class's own 5 to 8 for the same names.
    /// </summary>
    [ComImport, InterfaceType((short) 2), Guid("8B39DFBC-3647-11CF-814A-00AA00A40C25"), TypeLibType((short) 0x1010)]
    public interface rdoEnvironmentEvents
    {
        /// <summary>
        /// PreserveSig keeps the COM signature as it is, so no HRESULT is turned into an exception
        /// when the call returns.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void BeginTrans();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
        void CommitTrans();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(3)]
        void RollbackTrans();
    }

    /// <summary>
    /// Takes no arguments and returns nothing, the same signature as the BeginTrans event method,
    /// so it can receive that callback.
    /// </summary>
    [ComVisible(false)]
    public delegate void rdoEnvironmentEvents_BeginTransEventHandler();

    [ComVisible(false)]
    public delegate void rdoEnvironmentEvents_CommitTransEventHandler();

    [ComVisible(false)]
    public delegate void rdoEnvironmentEvents_RollbackTransEventHandler();

    /// <summary>
    /// TypeLibType 0x10c0 marks the interface dual, non-extensible and dispatchable. Inheriting
    /// IEnumerable together with the DispId -4 GetEnumerator below lets foreach walk the
    /// collection.
    /// </summary>
    [ComImport, Guid("5E71F053-551F-11CF-8152-00AA00A40C25"), TypeLibType((short) 0x10c0)]
    public interface rdoEnvironments : IEnumerable
    {
        [DispId(1)]
        int Count { [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// Hidden and restricted property with both getter and setter.
        /// </summary>
        [DispId(2)]
        bool Editable { [TypeLibFunc((short) 0x41), DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [TypeLibFunc((short) 0x41), DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In] set; }
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Remove([In, MarshalAs(UnmanagedType.Struct)] object ItemToRemove);
        [DispId(6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Add([In, MarshalAs(UnmanagedType.Interface)] rdoEnvironment prdoEnvironment);
        [TypeLibFunc((short) 0x40), DispId(7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Refresh();
        /// <summary>
        /// DispId 0 makes this the default value member. Index is passed as a VARIANT, so the key
        /// type accepted, such as an ordinal or a name, is decided on the COM side.
        /// </summary>
        [DispId(0)]
        rdoEnvironment this[[In, MarshalAs(UnmanagedType.Struct)] object Index] { [DispId(0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// DispId -4 is DISPID_NEWENUM. The custom marshaler wraps the returned IEnumVARIANT as an
        /// IEnumerator, and each VARIANT comes back as an object to be cast to rdoEnvironment.
        /// </summary>
        [TypeLibFunc((short) 0x40), DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        IEnumerator GetEnumerator();
        [TypeLibFunc((short) 0x41), DispId(9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Clear();
        [DispId(0x19), TypeLibFunc((short) 0x41), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RemoveA([In, MarshalAs(UnmanagedType.Struct)] object ItemToRemove);
        /// <summary>
        /// SpecialName with a get_ prefix declares a plain method, not a property, so C# calls it
        /// directly as get_ItemA(index).
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [TypeLibFunc((short) 0x41), DispId(20), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        rdoEnvironment get_ItemA([In, MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// The four Fox_ members give position-based traversal. GetHeadPos yields a starting
        /// position in pPos. GetNext and GetPrev take pPos by reference in both directions, so the
        /// caller passes back the value each call leaves there.
        /// </summary>
        [TypeLibFunc((short) 0x41), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(30)]
        void Fox_GetHeadPos(out int pPos);
        [TypeLibFunc((short) 0x41), DispId(0x1f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Fox_GetNext([In, Out] ref int pPos, [MarshalAs(UnmanagedType.Interface)] out rdoEnvironment lplpItem);
        [TypeLibFunc((short) 0x41), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20)]
        void Fox_GetPrev([In, Out] ref int pPos, [MarshalAs(UnmanagedType.Interface)] out rdoEnvironment lplpItem);
        /// <summary>
        /// Unlike the indexer, Index here is a plain int and not a VARIANT, and the item comes back
        /// through an out parameter instead of a return value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x21), TypeLibFunc((short) 0x41)]
        void Fox_GetItem([In] int Index, [MarshalAs(UnmanagedType.Interface)] out rdoEnvironment lplpItem);
    }

    /// <summary>
    /// DefaultMember and DispId 0 make Description the default value, so a late-bound read of the
    /// error object with no member name yields the description text. Every property has only a
    /// getter.
    /// </summary>
    [ComImport, TypeLibType((short) 0x10c0), DefaultMember("Description"), Guid("b541c034-63bc-11ce-920c-08002b369a33")]
    public interface rdoError
    {
        [DispId(1)]
        int Number { [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(2)]
        string Source { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(0)]
        string Description { [DispId(0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(4)]
        int HelpContext { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(4)] get; }
        [DispId(5)]
        string HelpFile { [DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        /// <summary>
        /// SQLState is a BSTR and SQLRetcode an int, read alongside Number from the same error
        /// object.
        /// </summary>
        [DispId(6)]
        string SQLState { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(6)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(7)]
        int SQLRetcode { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(7)] get; }
        /// <summary>
        /// The hidden "A" properties have their own DispIds but return the same string types as
        /// their visible counterparts.
        /// </summary>
        [DispId(0x16)]
        string SourceA { [DispId(0x16), TypeLibFunc((short) 0x41), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(20)]
        string DescriptionA { [DispId(20), TypeLibFunc((short) 0x41), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(0x19)]
        string HelpFileA { [TypeLibFunc((short) 0x41), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x19)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(0x1a)]
        string SQLStateA { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 0x41), DispId(0x1a)] [return: MarshalAs(UnmanagedType.BStr)] get; }
    }

    /// <summary>
    /// Same collection layout as rdoEnvironments, with rdoError items. Only some members are hidden
    /// here: Remove and Add carry TypeLibFunc 0x41, while Clear does not.
    /// </summary>
    [ComImport, Guid("2E7464A0-6ED1-11CE-9223-08002B369A33"), TypeLibType((short) 0x10c0)]
    public interface rdoErrors : IEnumerable
    {
        [DispId(1)]
        int Count { [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(2)]
        bool Editable { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 0x41), DispId(2)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 0x41), DispId(2)] [param: In] set; }
        [TypeLibFunc((short) 0x41), DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Remove([In, MarshalAs(UnmanagedType.Struct)] object ItemToRemove);
        /// <summary>
        /// The argument is marshaled as a raw IDispatch object and not as the typed rdoError
        /// interface, so any dispatch object passes the managed type check.
        /// </summary>
        [DispId(6), TypeLibFunc((short) 0x41), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Add([In, MarshalAs(UnmanagedType.IDispatch)] object prdoError);
        [DispId(7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 0x40)]
        void Refresh();
        [DispId(0)]
        rdoError this[[In, MarshalAs(UnmanagedType.Struct)] object Index] { [DispId(0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [TypeLibFunc((short) 0x40), DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        IEnumerator GetEnumerator();
        /// <summary>
        /// Unlike the Clear on rdoEnvironments, this one is not marked hidden or restricted.
        /// </summary>
        [DispId(9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Clear();
        [DispId(0x19), TypeLibFunc((short) 0x41), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RemoveA([In, MarshalAs(UnmanagedType.Struct)] object ItemToRemove);
        [return: MarshalAs(UnmanagedType.Interface)]
        [TypeLibFunc((short) 0x41), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(20), SpecialName]
        rdoError get_ItemA([In, MarshalAs(UnmanagedType.Struct)] object Index);
        [TypeLibFunc((short) 0x41), DispId(0x1e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Fox_GetHeadPos(out int pPos);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1f), TypeLibFunc((short) 0x41)]
        void Fox_GetNext([In, Out] ref int pPos, [MarshalAs(UnmanagedType.Interface)] out rdoError lplpItem);
        [TypeLibFunc((short) 0x41), DispId(0x20), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Fox_GetPrev([In, Out] ref int pPos, [MarshalAs(UnmanagedType.Interface)] out rdoError lplpItem);
        [TypeLibFunc((short) 0x41), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x21)]
        void Fox_GetItem([In] int Index, [MarshalAs(UnmanagedType.Interface)] out rdoError lplpItem);
    }

    /// <summary>
    /// The values are not in declaration order and skip none from 0 to 9. For example, casting 8
    /// yields rdLocaleSimplifiedChinese even though it is declared after rdLocaleKorean = 9. A
    /// numeric value outside 0 to 9 still casts without error but matches no named member.
    /// </summary>
    [Guid("B8F425A0-AB49-11CE-9296-08002B369A33")]
    public enum rdoLocaleIDConstants
    {
        rdLocaleEnglish = 1,
        rdLocaleFrench = 2,
        rdLocaleGerman = 3,
        rdLocaleItalian = 4,
        rdLocaleJapanese = 5,
        rdLocaleKorean = 9,
        rdLocaleSimplifiedChinese = 8,
        rdLocaleSpanish = 6,
        rdLocaleChinese = 7,
        /// <summary>
        /// Zero is also the default value of the enum type, so an uninitialized
        /// rdoLocaleIDConstants field reads as rdLocaleSystem.
        /// </summary>
        rdLocaleSystem = 0
    }
}
