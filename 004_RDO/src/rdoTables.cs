/*
 * Declares the managed view of a COM dual interface for a collection of rdoTable objects; calls go
 * straight to the COM object through vtable slots, and the DispIds serve late-bound IDispatch
 * callers. Items are reached by a VARIANT index through the default indexer or get_ItemA, by an
 * int index through Fox_GetItem, or by enumeration. Fox_GetHeadPos supplies a starting position
 * that Fox_GetNext and Fox_GetPrev then carry forward by ref.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Collections;

namespace RDO
{
    /// <summary>
    /// Members must keep this order and these signatures, because the runtime maps them to vtable
    /// slots by their position.
    /// </summary>
    [ComImport]
    [Guid("2E746493-6ED1-11CE-9223-08002B369A33")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface rdoTables : IEnumerable
    {
        [DispId(1)]
        int Count { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(1)] get; }

        [DispId(2)]
        bool Editable { [DispId(2)] [MethodImpl(MethodImplOptions.InternalCall)] [TypeLibFunc(65)] get; [MethodImpl(MethodImplOptions.InternalCall)] [DispId(2)] [TypeLibFunc(65)] [param: In] set; }

        [TypeLibFunc(65)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        void Remove([In][MarshalAs(UnmanagedType.Struct)] object ItemToRemove);

        [TypeLibFunc(65)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(6)]
        void Add([In][MarshalAs(UnmanagedType.IDispatch)] object prdoTable);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(7)]
        void Refresh();

        /// <summary>
        /// The index travels as a VARIANT, so the COM side decides how a given value selects an
        /// item.
        /// </summary>
        [DispId(0)]
        rdoTable this[[In][MarshalAs(UnmanagedType.Struct)] object Index] { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0)] get; }

        /// <summary>
        /// DispId -4 marks this as the standard enumerator member, and the custom marshaler wraps
        /// the returned COM IEnumVARIANT as an IEnumerator so foreach works.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(64)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        IEnumerator GetEnumerator();

        [TypeLibFunc(65)]
        [DispId(9)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Clear();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(65)]
        [DispId(25)]
        void RemoveA([In][MarshalAs(UnmanagedType.Struct)] object ItemToRemove);

        [SpecialName]
        [TypeLibFunc(65)]
        [DispId(20)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        rdoTable get_ItemA([In][MarshalAs(UnmanagedType.Struct)] object Index);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(65)]
        [DispId(30)]
        void Fox_GetHeadPos(out int pPos);

        /// <summary>
        /// pPos goes in and comes back updated, so pass the same variable to each call to keep
        /// walking the list.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(65)]
        [DispId(31)]
        void Fox_GetNext([In][Out] ref int pPos, [MarshalAs(UnmanagedType.Interface)] out rdoTable lplpItem);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(32)]
        [TypeLibFunc(65)]
        void Fox_GetPrev([In][Out] ref int pPos, [MarshalAs(UnmanagedType.Interface)] out rdoTable lplpItem);

        /// <summary>
        /// Unlike the indexer, this takes a plain int and returns the item through an out
        /// parameter.
        /// </summary>
        [DispId(33)]
        [TypeLibFunc(65)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Fox_GetItem([In] int Index, [MarshalAs(UnmanagedType.Interface)] out rdoTable lplpItem);
    }
}
