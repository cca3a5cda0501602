/*
 * Declares managed views of COM types so .NET code can drive a resultset component: a table that
 * exposes its columns and opens resultsets, a resultset collection, an outgoing event interface, a
 * creatable resultset class, and delegates shaped like its events. No member has a managed body.
 * The runtime forwards each call to the underlying COM object, which it finds by vtable slot or by
 * dispatch id. Arguments declared as Struct travel as VARIANTs, and those declared as BStr come
 * back as managed strings. Handlers attach through the delegates, which mirror rdoResultsetEvents
 * parameter for parameter.
 */
namespace RDO
{
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Security;
    
    
    /// <summary>
    /// No InterfaceType attribute is given, so the runtime treats this interface as dual and binds
    /// early-bound calls by vtable slot in declaration order. Reordering, inserting or removing
    /// members would route calls to the wrong COM method. DefaultMember names rdoColumns, which
    /// also has DispId 0, the COM default-value id, so late-bound callers reach the columns through
    /// the table itself.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("B541C03D-63BC-11CE-920C-08002B369A33")]
    [TypeLibTypeAttribute(((short)(4288)))]
    [DefaultMemberAttribute("rdoColumns")]
    public interface rdoTable {
        
        [DispId(0)]
        rdoColumns rdoColumns {
            // InternalCall on a ComImport member makes the runtime forward the call to the COM
            // object. The returned interface pointer is wrapped in a runtime callable wrapper.
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(0)]
            get;
        }
        
        [DispId(2)]
        string Name {
            // BStr marshaling converts the returned COM string into a managed string, and the
            // marshaler releases the native copy.
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispId(2)]
            get;
        }
        
        [DispId(3)]
        bool Updatable {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(3)]
            get;
        }
        
        [DispId(4)]
        int RowCount {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(4)]
            get;
        }
        
        [DispId(5)]
        string Type {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispId(5)]
            get;
        }
        
        /// <summary>
        /// All three arguments are VARIANTs declared optional, so a caller may pass any of them or
        /// leave them out. Their VARIANT type follows the managed value that is passed.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(6)]
        rdoResultset OpenResultset([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Type, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object LockType, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Options);
        
        /// <summary>
        /// NameA and TypeA repeat the Name and Type getters under their own dispatch ids and carry
        /// a TypeLibFunc flag value that those getters lack.
        /// </summary>
        [DispId(22)]
        string NameA {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(65)))]
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispId(22)]
            get;
        }
        
        [DispId(25)]
        string TypeA {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(65)))]
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispId(25)]
            get;
        }
    }
    
    /// <summary>
    /// A collection of resultsets, indexed by a VARIANT and enumerable with foreach through the
    /// redeclared GetEnumerator.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("2E746496-6ED1-11CE-9223-08002B369A33")]
    [TypeLibTypeAttribute(((short)(4288)))]
    public interface rdoResultsets : System.Collections.IEnumerable {
        
        [DispId(1)]
        int Count {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [DispId(1)]
            get;
        }
        
        /// <summary>
        /// Editable has a getter and a setter that share DispId 2. The setter's value is marked In,
        /// so it only travels to the COM object.
        /// </summary>
        [DispId(2)]
        bool Editable {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(65)))]
            [DispId(2)]
            get;
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [TypeLibFuncAttribute(((short)(65)))]
            [DispId(2)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Remove takes its key as a VARIANT, so the runtime picks the VARIANT type from the
        /// managed value given. Add instead needs an object that can be passed as IDispatch.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(5)]
        [TypeLibFuncAttribute(((short)(65)))]
        void Remove([In()] [MarshalAs(UnmanagedType.Struct)] object ItemToRemove);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(6)]
        [TypeLibFuncAttribute(((short)(65)))]
        void Add([In()] [MarshalAs(UnmanagedType.IDispatch)] object prdoResultset);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(7)]
        [TypeLibFuncAttribute(((short)(64)))]
        void Refresh();

        /// <summary>
        /// The indexer uses DispId 0, the default dispatch member, so late-bound code indexing the
        /// collection lands here. get_ItemA reaches a separate lookup under DispId 20.
        /// </summary>
        [DispId(0)]
        rdoResultset this[[In()] [MarshalAs(UnmanagedType.Struct)] object Index] {
            [MethodImplAttribute(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(0)]
            get;
        }
        
        /// <summary>
        /// Redeclared with new to replace IEnumerable.GetEnumerator. The custom marshaler wraps the
        /// IEnumVARIANT returned by the COM object in a managed IEnumerator, which is what lets
        /// foreach walk the collection. DispId -4 is the standard COM id for an enumerator.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [DispId(-4)]
        [TypeLibFuncAttribute(((short)(64)))]
        new System.Collections.IEnumerator GetEnumerator();
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(9)]
        [TypeLibFuncAttribute(((short)(65)))]
        void Clear();
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(25)]
        [TypeLibFuncAttribute(((short)(65)))]
        void RemoveA([In()] [MarshalAs(UnmanagedType.Struct)] object ItemToRemove);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(20)]
        [SpecialNameAttribute()]
        [TypeLibFuncAttribute(((short)(65)))]
        rdoResultset get_ItemA([In()] [MarshalAs(UnmanagedType.Struct)] object Index);
        
        /// <summary>
        /// Fox_GetHeadPos only outputs a position. Fox_GetNext and Fox_GetPrev take pPos by
        /// reference, reading the caller's position and writing back a new one along with the item.
        /// A walk therefore feeds each returned position into the next call.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(30)]
        [TypeLibFuncAttribute(((short)(65)))]
        void Fox_GetHeadPos(out int pPos);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(31)]
        [TypeLibFuncAttribute(((short)(65)))]
        void Fox_GetNext([In()] [Out()] ref int pPos, [Out()] [MarshalAs(UnmanagedType.Interface)] out rdoResultset lplpItem);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(32)]
        [TypeLibFuncAttribute(((short)(65)))]
        void Fox_GetPrev([In()] [Out()] ref int pPos, [Out()] [MarshalAs(UnmanagedType.Interface)] out rdoResultset lplpItem);
        
        /// <summary>
        /// Unlike the position-based calls, Fox_GetItem takes a plain integer index and returns the
        /// item through an out parameter.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(33)]
        [TypeLibFuncAttribute(((short)(65)))]
        void Fox_GetItem([In()] int Index, [Out()] [MarshalAs(UnmanagedType.Interface)] out rdoResultset lplpItem);
    }
    
    /// <summary>
    /// InterfaceIsIDispatch means the source raises each event through IDispatch::Invoke using the
    /// DispIds shown. Those ids, not the method order, must match the source.
    /// </summary>
    [ComImportAttribute()]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibTypeAttribute(((short)(4112)))]
    [GuidAttribute("8B39DFBF-3647-11CF-814A-00AA00A40C25")]
    public interface rdoResultsetEvents {
        /// <summary>
        /// PreserveSig keeps each signature exactly as declared, instead of treating it as an
        /// HRESULT-returning call that the runtime would turn into an exception.
        /// </summary>
        [PreserveSig()]
        [DispId(1)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Associate();
        
        [PreserveSig()]
        [DispId(2)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ResultsChanged();
        
        [PreserveSig()]
        [DispId(3)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Dissociate();
        
        [PreserveSig()]
        [DispId(4)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void RowStatusChanged();
        
        [PreserveSig()]
        [DispId(5)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void RowCurrencyChange();
        
        /// <summary>
        /// Cancel is passed by reference, so a value a handler assigns goes back to the source when
        /// the call returns. WillDissociate uses the same pattern.
        /// </summary>
        [PreserveSig()]
        [DispId(6)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void WillAssociate([MarshalAs(UnmanagedType.Interface)] rdoConnection Connection, ref bool Cancel);
        
        [PreserveSig()]
        [DispId(7)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void WillDissociate(ref bool Cancel);
        
        /// <summary>
        /// ReturnCode is a 16-bit value passed by reference. A handler can read the value it
        /// receives and replace it.
        /// </summary>
        [PreserveSig()]
        [DispId(8)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void WillUpdateRows(ref short ReturnCode);
    }
    
    /// <summary>
    /// Constructing this ComImport class with new asks COM to create the instance registered under
    /// this GUID, and the extern members forward to that instance. ClassInterfaceType.None means no
    /// class interface is generated, so callers use the implemented interfaces. ComSourceInterfaces
    /// names rdoResultsetEvents as the event source.
    /// </summary>
    [ComImportAttribute()]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComSourceInterfaces(typeof(RDO.rdoResultsetEvents))]
    [TypeLibTypeAttribute(((short)(4)))]
    [GuidAttribute("5EBB68F4-3BF1-11CF-814C-00AA00A40C25")]
    public class rdoResultsetClass : _rdoResultset, rdoResultset, rdoResultsetEvents_Event {
        
        /// <summary>
        /// Each extern member here is virtual and has no managed body. InternalCall makes the
        /// runtime dispatch it to the COM object, and the DispId ties it to the matching COM
        /// member.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(17)]
        public virtual extern void AddNew();
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(18)]
        public virtual extern void Close();
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(19)]
        public virtual extern void Delete();
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(20)]
        public virtual extern void Edit();
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(21)]
        public virtual extern void MoveFirst();
        
        /// <summary>
        /// Options is an optional VARIANT. Requery, Move, BatchUpdate and CancelBatch handle their
        /// trailing arguments the same way.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(22)]
        public virtual extern void MoveLast([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Options);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(23)]
        public virtual extern void MoveNext();
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(28)]
        public virtual extern void MovePrevious();
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(25)]
        public virtual extern void Update();
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(26)]
        public virtual extern void Requery([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Options);
        
        /// <summary>
        /// Rows goes to the COM object as a plain signed 32-bit integer, while Start is an optional
        /// VARIANT.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(27)]
        public virtual extern void Move([In()] int Rows, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Start);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(24)]
        public virtual extern bool MoreResults();
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(29)]
        public virtual extern void Cancel();
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(30)]
        public virtual extern void CancelUpdate();
        
        /// <summary>
        /// NumRows and the result are both VARIANTs, so the runtime type of the returned object
        /// depends on what the COM object places in it. Callers must check or cast it. GetRowsA has
        /// the same shape under DispId 85.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(35)]
        public virtual extern object GetRows([In()] [MarshalAs(UnmanagedType.Struct)] object NumRows);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(44)]
        public virtual extern void BatchUpdate([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object SingleRow, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Force);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(45)]
        public virtual extern void CancelBatch([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object SingleRow);
        
        /// <summary>
        /// NumRows is a required integer, while the three text options are optional VARIANTs. The
        /// BSTR result becomes a managed string. GetClipStrCurrentRow takes the same three options
        /// with no row count.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(46)]
        public virtual extern string GetClipString([In()] int NumRows, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object ColumnDelimiter, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object RowDelimiter, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object NullExpr);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [TypeLibFuncAttribute(((short)(65)))]
        [DispId(100)]
        public virtual extern void IsKnownLastRow([In()] ref bool pRetval);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [TypeLibFuncAttribute(((short)(65)))]
        [DispId(101)]
        public virtual extern void IsKnownFirstRow([In()] ref bool pRetval);
        
        /// <summary>
        /// Advise passes a sink as IUnknown and gets an integer back through pnCookie. Unadvise
        /// takes an integer of the same type, so a caller keeps the value from Advise to hand back
        /// later.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(102)]
        [TypeLibFuncAttribute(((short)(65)))]
        public virtual extern void Advise([In()] [MarshalAs(UnmanagedType.IUnknown)] object pSink, out int pnCookie);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(103)]
        [TypeLibFuncAttribute(((short)(65)))]
        public virtual extern void Unadvise([In()] int nCookie);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(104)]
        [TypeLibFuncAttribute(((short)(65)))]
        public virtual extern void FreezeNotifications([In()] bool Frozen);
        
        /// <summary>
        /// Each object argument is marshaled as IUnknown, so the runtime passes these interface
        /// pointers without any VARIANT conversion. The integer arguments go as plain values.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(105)]
        [TypeLibFuncAttribute(((short)(65)))]
        public virtual extern void FindByValues([In()] int bmk, [In()] [MarshalAs(UnmanagedType.IUnknown)] object pBmk, [In()] int lFF, [In()] int lV, [In()] [MarshalAs(UnmanagedType.IUnknown)] object rgColumns, [In()] [MarshalAs(UnmanagedType.IUnknown)] object rgValues, [In()] [MarshalAs(UnmanagedType.IUnknown)] object plSeekFlags, [In()] [MarshalAs(UnmanagedType.IUnknown)] object pvFetchParams);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(107)]
        [TypeLibFuncAttribute(((short)(65)))]
        public virtual extern void RDCClose();
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(85)]
        [TypeLibFuncAttribute(((short)(65)))]
        public virtual extern object GetRowsA([In()] [MarshalAs(UnmanagedType.Struct)] object NumRows);
        
        /// <summary>
        /// get_CollectA and set_CollectA share DispId 90 and form one indexed property. It is split
        /// into two SpecialName methods because C# cannot declare a named property with a
        /// parameter. The getter returns the VARIANT at Index, and the setter sends Index first and
        /// the new value second.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(90)]
        [SpecialNameAttribute()]
        [TypeLibFuncAttribute(((short)(65)))]
        public virtual extern object get_CollectA([In()] [MarshalAs(UnmanagedType.Struct)] object Index);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(90)]
        [SpecialNameAttribute()]
        [TypeLibFuncAttribute(((short)(65)))]
        public virtual extern void set_CollectA([In()] [MarshalAs(UnmanagedType.Struct)] object Index, [In()] [MarshalAs(UnmanagedType.Struct)] object pRetval);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(47)]
        public virtual extern void Resync();
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610743899)]
        [TypeLibFuncAttribute(((short)(65)))]
        public virtual extern void FoxCreateErrorInfo([In()] int scode, [In()] int IdDecription, [In()] int IdHelp);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610743900)]
        [TypeLibFuncAttribute(((short)(65)))]
        public virtual extern void FoxCreateSQLErro([In()] int retcode, [In()] bool bCreateInfo, [In()] int hDbc, [In()] int hResults);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(1610743902)]
        [TypeLibFuncAttribute(((short)(65)))]
        public virtual extern string GetClipStrCurrentRow([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object ColumnDelimiter, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object RowDelimiter, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object NullExpr);
    }
    
    /// <summary>
    /// ComVisible false keeps these delegates hidden from COM. Each of the eight matches one
    /// rdoResultsetEvents method with the same parameters, so a handler has the signature of the
    /// event it handles.
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void rdoResultsetEvents_AssociateEventHandler();
    
    [ComVisibleAttribute(false)]
    public delegate void rdoResultsetEvents_ResultsChangedEventHandler();
    
    [ComVisibleAttribute(false)]
    public delegate void rdoResultsetEvents_DissociateEventHandler();
    
    [ComVisibleAttribute(false)]
    public delegate void rdoResultsetEvents_RowStatusChangedEventHandler();
    
    [ComVisibleAttribute(false)]
    public delegate void rdoResultsetEvents_RowCurrencyChangeEventHandler();
    
    /// <summary>
    /// The delegate keeps the ref and marshaling of WillAssociate, so a handler's assignment to
    /// Cancel is seen by the code that invoked it.
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void rdoResultsetEvents_WillAssociateEventHandler([MarshalAs(UnmanagedType.Interface)] rdoConnection Connection, ref bool Cancel);
    
    [ComVisibleAttribute(false)]
    public delegate void rdoResultsetEvents_WillDissociateEventHandler(ref bool Cancel);
    
    /// <summary>
    /// ReturnCode is a ref short, as in WillUpdateRows, so a handler's assignment reaches the code
    /// that invoked the delegate.
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void rdoResultsetEvents_WillUpdateRowsEventHandler(ref short ReturnCode);
}
