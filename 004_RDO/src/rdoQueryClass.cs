/*
 * Declares managed views of a COM library's parameter, query and prepared-statement objects so
 * .NET code can call them through runtime callable wrappers. Each interface carries the GUID,
 * dispatch IDs and marshaling rules the runtime uses to route a call to the right COM member and
 * to convert strings to BSTRs and object values to VARIANTs. The collection interfaces hand out
 * rdoParameter and rdoQuery items by index, by enumeration or through position-based walks.
 * rdoQueryClass is the creatable class; constructing it asks COM for the object by its class GUID.
 * No member has a managed body, so every call is forwarded by the runtime to the COM server.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace RDO
{
    /// <summary>
    /// The GUID is the interface ID used when the runtime queries the COM object, so it must match
    /// the type library exactly or casts to this interface fail. FDual means callers can bind
    /// through the vtable or through IDispatch, so the declaration order of members fixes the
    /// vtable slots and must not be changed. DefaultMember("Value") matches the DispId 0 property
    /// below.
    /// </summary>
    [Guid("5E71F052-551F-11CF-8152-00AA00A40C25")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual)]
    [DefaultMember("Value")]
    [ComImport]
    public interface rdoParameter
    {
        /// <summary>
        /// Getter and setter share DispId 1, as a COM property get/put pair does, and the string
        /// crosses as a BSTR in both directions.
        /// </summary>
        [DispId(1)]
        string Name
        {
            [DispId(1)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(1)]
            [param: MarshalAs(UnmanagedType.BStr)]
            [param: In]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            set;
        }

        [DispId(2)]
        DataTypeConstants Type
        {
            [DispId(2)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(2)]
            [param: In]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            set;
        }

        /// <summary>
        /// DispId 0 is the COM default value member, so late-bound callers that use the parameter
        /// object itself as a value reach this property. UnmanagedType.Struct sends the object as a
        /// VARIANT, so the boxed type the caller chooses (an int versus a string, for example)
        /// decides the VARIANT type the server receives.
        /// </summary>
        [DispId(0)]
        object Value
        {
            [DispId(0)]
            [return: MarshalAs(UnmanagedType.Struct)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(0)]
            [param: In]
            [param: MarshalAs(UnmanagedType.Struct)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            set;
        }

        [DispId(3)]
        DirectionConstants Direction
        {
            [DispId(3)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(3)]
            [param: In]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            set;
        }

        /// <summary>
        /// Each call hands one value, marshaled as a VARIANT, to the COM object; nothing is
        /// returned, so failures surface only as COM exceptions from the call.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void AppendChunk([In] [MarshalAs(UnmanagedType.Struct)] object Chunk);

        /// <summary>
        /// TypeLibFunc 0x41 combines TypeLibFuncFlags.FRestricted (0x1) and FHidden (0x40). The
        /// member is hidden from browsers and restricted from macro-language callers, but it still
        /// occupies DispId 21 and its vtable slot, so it must stay declared in place.
        /// </summary>
        [DispId(21)]
        string NameA
        {
            [DispId(21)]
            [TypeLibFunc((short)0x41)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(21)]
            [TypeLibFunc((short)0x41)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            set;
        }

        /// <summary>
        /// A separate DispId (20) from Value's DispId 0, so this reaches a different COM member
        /// even though both carry a VARIANT.
        /// </summary>
        [DispId(20)]
        object ValueA
        {
            [DispId(20)]
            [TypeLibFunc((short)0x41)]
            [return: MarshalAs(UnmanagedType.Struct)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(20)]
            [TypeLibFunc((short)0x41)]
            [param: In]
            [param: MarshalAs(UnmanagedType.Struct)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            set;
        }

        [DispId(5)]
        int Size
        {
            [DispId(5)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(5)]
            [param: In]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            set;
        }
    }

    /// <summary>
    /// Extends IEnumerable so foreach works on the collection; the redeclared GetEnumerator below
    /// supplies the enumerator from the COM side.
    /// </summary>
    [Guid("2E746495-6ED1-11CE-9223-08002B369A33")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual)]
    [ComImport]
    public interface rdoParameters : IEnumerable
    {
        [DispId(1)]
        int Count
        {
            [DispId(1)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        /// <summary>
        /// Both accessors are hidden and restricted (0x41), yet they keep DispId 2 and their slots
        /// in the vtable.
        /// </summary>
        [DispId(2)]
        bool Editable
        {
            [DispId(2)]
            [TypeLibFunc((short)0x41)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(2)]
            [TypeLibFunc((short)0x41)]
            [param: In]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            set;
        }

        /// <summary>
        /// ItemToRemove travels as a VARIANT, so whatever boxed type is passed reaches the server
        /// unchanged in type; the server decides how it is matched.
        /// </summary>
        [DispId(5)]
        [TypeLibFunc((short)0x41)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Remove([In] [MarshalAs(UnmanagedType.Struct)] object ItemToRemove);
        /// <summary>
        /// The argument is marshaled as an IDispatch pointer, so it must be an object the runtime
        /// can hand out as IDispatch, such as another COM wrapper; otherwise the call fails during
        /// marshaling.
        /// </summary>
        [DispId(6)]
        [TypeLibFunc((short)0x41)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Add([In] [MarshalAs(UnmanagedType.IDispatch)] object prdoParameter);
        /// <summary>
        /// 0x40 is FHidden alone, so unlike Add and Remove this member is hidden but not
        /// restricted.
        /// </summary>
        [DispId(7)]
        [TypeLibFunc((short)0x40)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Refresh();

        /// <summary>
        /// In C# this is the indexer; through COM it is the default member (DispId 0). The index
        /// goes out as a VARIANT, and the returned interface pointer is wrapped as rdoParameter.
        /// </summary>
        [DispId(0)]
        rdoParameter this[[In] [MarshalAs(UnmanagedType.Struct)] object Index]
        {
            [DispId(0)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        /// <summary>
        /// DispId -4 is the standard new-enumerator member. The custom marshaler wraps the
        /// IEnumVARIANT that the server returns as a .NET IEnumerator, which is what lets foreach
        /// walk the items. The `new` modifier hides IEnumerable.GetEnumerator so that this COM slot
        /// is the one called.
        /// </summary>
        [DispId(-4)]
        [TypeLibFunc((short)0x40)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        new IEnumerator GetEnumerator();
        [DispId(9)]
        [TypeLibFunc((short)0x41)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Clear();
        [DispId(0x19)]
        [TypeLibFunc((short)0x41)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void RemoveA([In] [MarshalAs(UnmanagedType.Struct)] object ItemToRemove);
        /// <summary>
        /// Takes the index as a VARIANT and returns the item as an interface pointer under DispId
        /// 20, separately from the DispId 0 indexer; SpecialName marks it with accessor-style
        /// naming in metadata.
        /// </summary>
        [DispId(20)]
        [SpecialName]
        [TypeLibFunc((short)0x41)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        rdoParameter get_ItemA([In] [MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// Writes a starting position into pPos. By their signatures, Fox_GetNext and Fox_GetPrev
        /// take that int by reference, read it, return one item and write an updated position back.
        /// </summary>
        [DispId(0x1e)]
        [TypeLibFunc((short)0x41)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Fox_GetHeadPos(out int pPos);
        /// <summary>
        /// pPos is both read and written, so the caller must pass the same variable on every call
        /// for the walk to move on; the item comes back through lplpItem as an interface pointer.
        /// </summary>
        [TypeLibFunc((short)0x41)]
        [DispId(0x1f)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Fox_GetNext([In] [Out] ref int pPos, [MarshalAs(UnmanagedType.Interface)] out rdoParameter lplpItem);
        [TypeLibFunc((short)0x41)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(0x20)]
        void Fox_GetPrev([In] [Out] ref int pPos, [MarshalAs(UnmanagedType.Interface)] out rdoParameter lplpItem);
        /// <summary>
        /// Unlike the indexer, the index here is a plain int passed by value rather than a VARIANT,
        /// so only numeric positions can be used.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc((short)0x41)]
        [DispId(0x21)]
        void Fox_GetItem([In] int Index, [MarshalAs(UnmanagedType.Interface)] out rdoParameter lplpItem);
    }

    /// <summary>
    /// Members are declared in vtable order for this dual interface, and their DispIds (0x12, 0x13,
    /// 20, 0x17, 0x34) are repeated on rdoQueryClass below.
    /// </summary>
    [Guid("5E71F050-551F-11CF-8152-00AA00A40C25")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual)]
    [DefaultMember("rdoParameters")]
    [ComImport]
    public interface rdoPreparedStatement
    {
        [DispId(0x12)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Close();
        /// <summary>
        /// Options is optional. When a C# caller omits it, the runtime passes Type.Missing, which
        /// reaches COM as a missing-argument VARIANT rather than as null.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(0x13)]
        void Execute([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object Options);
        /// <summary>
        /// All three arguments are optional VARIANTs, so any of them can be left out, and the
        /// result is wrapped as rdoResultset from the returned interface pointer.
        /// </summary>
        [DispId(20)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        rdoResultset OpenResultset([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object Type, [Optional] [MarshalAs(UnmanagedType.Struct)] [In] object LockType, [Optional] [MarshalAs(UnmanagedType.Struct)] [In] object Options);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(0x17)]
        void Cancel();
        /// <summary>
        /// Same argument shape as OpenResultset, but it is hidden and restricted (0x41) and uses
        /// its own DispId 0x34.
        /// </summary>
        [TypeLibFunc((short)0x41)]
        [DispId(0x34)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        rdoResultset DaoOpenResultset([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object Type, [MarshalAs(UnmanagedType.Struct)] [Optional] [In] object LockType, [Optional] [In] [MarshalAs(UnmanagedType.Struct)] object Options);
    }

    /// <summary>
    /// FHidden on the type itself keeps this collection out of type browsers; its members still
    /// work when called through the interface.
    /// </summary>
    [Guid("5D545B93-97CA-11CF-8171-00AA00A40C25")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FHidden)]
    [ComImport]
    public interface rdoPreparedStatements : IEnumerable
    {
        /// <summary>
        /// The getter is marked hidden (0x40), unlike Count on rdoParameters, while its DispId
        /// stays 1.
        /// </summary>
        [DispId(1)]
        int Count
        {
            [TypeLibFunc((short)0x40)]
            [DispId(1)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        [DispId(2)]
        bool Editable
        {
            [TypeLibFunc((short)0x41)]
            [DispId(2)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(2)]
            [TypeLibFunc((short)0x41)]
            [param: In]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            set;
        }

        [DispId(5)]
        [TypeLibFunc((short)0x41)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Remove([In] [MarshalAs(UnmanagedType.Struct)] object ItemToRemove);
        [TypeLibFunc((short)0x41)]
        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Add([MarshalAs(UnmanagedType.IDispatch)] [In] object prdoQuery);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc((short)0x40)]
        [DispId(7)]
        void Refresh();

        /// <summary>
        /// The default member under DispId 0 takes a VARIANT index and wraps the returned interface
        /// pointer as rdoQuery.
        /// </summary>
        [DispId(0)]
        rdoQuery this[[MarshalAs(UnmanagedType.Struct)] [In] object Index]
        {
            [DispId(0)]
            [TypeLibFunc((short)0x40)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        /// <summary>
        /// The same new-enumerator pattern as rdoParameters: DispId -4 plus the
        /// IEnumVARIANT-to-IEnumerator marshaler, so foreach yields the collection's items.
        /// </summary>
        [TypeLibFunc((short)0x40)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        new IEnumerator GetEnumerator();
        [DispId(9)]
        [TypeLibFunc((short)0x41)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Clear();
        [DispId(0x19)]
        [TypeLibFunc((short)0x41)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void RemoveA([In] [MarshalAs(UnmanagedType.Struct)] object ItemToRemove);
        [DispId(20)]
        [SpecialName]
        [TypeLibFunc((short)0x41)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        rdoQuery get_ItemA([In] [MarshalAs(UnmanagedType.Struct)] object Index);
    }

    /// <summary>
    /// The member layout and DispIds match rdoParameters, but items come back as rdoQuery. Adding
    /// takes an IDispatch object, and the Fox_ walk members return rdoQuery through their out
    /// parameters.
    /// </summary>
    [Guid("2E746498-6ED1-11CE-9223-08002B369A33")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual)]
    [ComImport]
    public interface rdoQueries : IEnumerable
    {
        [DispId(1)]
        int Count
        {
            [DispId(1)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        [DispId(2)]
        bool Editable
        {
            [DispId(2)]
            [TypeLibFunc((short)0x41)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [DispId(2)]
            [TypeLibFunc((short)0x41)]
            [param: In]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            set;
        }

        [DispId(5)]
        [TypeLibFunc((short)0x41)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Remove([In] [MarshalAs(UnmanagedType.Struct)] object ItemToRemove);
        [DispId(6)]
        [TypeLibFunc((short)0x41)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Add([In] [MarshalAs(UnmanagedType.IDispatch)] object prdoQuery);
        [DispId(7)]
        [TypeLibFunc((short)0x40)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Refresh();

        /// <summary>
        /// Default member (DispId 0); the VARIANT index is forwarded unchanged, and the result is
        /// wrapped as rdoQuery.
        /// </summary>
        [DispId(0)]
        rdoQuery this[[In] [MarshalAs(UnmanagedType.Struct)] object Index]
        {
            [DispId(0)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        [DispId(-4)]
        [TypeLibFunc((short)0x40)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        new IEnumerator GetEnumerator();
        [DispId(9)]
        [TypeLibFunc((short)0x41)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Clear();
        [DispId(0x19)]
        [TypeLibFunc((short)0x41)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void RemoveA([In] [MarshalAs(UnmanagedType.Struct)] object ItemToRemove);
        [DispId(20)]
        [SpecialName]
        [TypeLibFunc((short)0x41)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        rdoQuery get_ItemA([In] [MarshalAs(UnmanagedType.Struct)] object Index);
        [DispId(0x1e)]
        [TypeLibFunc((short)0x41)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Fox_GetHeadPos(out int pPos);
        /// <summary>
        /// pPos is read and rewritten on each call, so reusing one variable advances the walk one
        /// item at a time.
        /// </summary>
        [DispId(0x1f)]
        [TypeLibFunc((short)0x41)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Fox_GetNext([In] [Out] ref int pPos, [MarshalAs(UnmanagedType.Interface)] out rdoQuery lplpItem);
        [DispId(0x20)]
        [TypeLibFunc((short)0x41)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Fox_GetPrev([In] [Out] ref int pPos, [MarshalAs(UnmanagedType.Interface)] out rdoQuery lplpItem);
        [DispId(0x21)]
        [TypeLibFunc((short)0x41)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Fox_GetItem([In] int Index, [MarshalAs(UnmanagedType.Interface)] out rdoQuery lplpItem);
    }

    /// <summary>
    /// ComImport with this GUID makes `new rdoQueryClass()` create the COM object through its class
    /// ID. The type-library flags record it as creatable and licensed, and ClassInterfaceType.None
    /// means no class interface is generated, so its members are reached through the interfaces it
    /// lists.
    /// </summary>
    [ComImport]
    [Guid("9A8831F2-A263-11D1-8DCF-00A0C90FFFC2")]
    [DefaultMember("rdoParameters")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed)]
    [ClassInterface(ClassInterfaceType.None)]
    public class rdoQueryClass : rdoPreparedStatement, rdoQuery
    {
        /// <summary>
        /// Each extern virtual method carries the same DispId as the matching rdoPreparedStatement
        /// member, so calling it on the class reaches the same COM member as calling it through
        /// that interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(0x12)]
        public virtual extern void Close();
        [DispId(0x13)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Execute([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object Options);
        /// <summary>
        /// As on the interface, all three arguments are optional VARIANTs, and the returned
        /// interface pointer is wrapped as rdoResultset.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(20)]
        public virtual extern rdoResultset OpenResultset([In] [Optional] [MarshalAs(UnmanagedType.Struct)] object Type, [Optional] [MarshalAs(UnmanagedType.Struct)] [In] object LockType, [Optional] [In] [MarshalAs(UnmanagedType.Struct)] object Options);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(0x17)]
        public virtual extern void Cancel();
        /// <summary>
        /// Hidden and restricted (0x41) like the interface member it mirrors, with the same DispId
        /// 0x34 and the same optional VARIANT arguments.
        /// </summary>
        [DispId(0x34)]
        [TypeLibFunc((short)0x41)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern rdoResultset DaoOpenResultset([In] [MarshalAs(UnmanagedType.Struct)] [Optional] object Type, [MarshalAs(UnmanagedType.Struct)] [Optional] [In] object LockType, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object Options);
    }
}
