/*
 * Declares managed COM interop bindings for an environment object, a resultset, a column coclass
 * with its event source, and a column collection, so that managed code can call an existing COM
 * library. No member has a managed body. Each is InternalCall or extern on a ComImport type, so
 * the runtime forwards every call to the underlying COM object and turns failed HRESULTs into
 * exceptions. Objects pass between the types only by return value: OpenConnection yields
 * rdoConnection, and the rdoColumns indexer and Fox_ methods yield rdoColumn. rdoColumnClass
 * raises the two rdoColumnEvents callbacks that the paired delegate types receive. GUIDs, DispIds
 * and, for the dual interfaces, declaration order must all match the COM type library, because
 * binding is by identifier and vtable position, not by name.
 */
namespace RDO {
    using System.Runtime.InteropServices;
    using System;
    
    
    /// <summary>
    /// _rdoEnvironment Interface
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("5E71F051-551F-11CF-8152-00AA00A40C25")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDual)]
    [System.Reflection.DefaultMemberAttribute("rdoConnections")]
    public interface _rdoEnvironment {
        
        // Methods:
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(5)]
        void BeginTrans();

        /// <summary>
        /// _rdoEnvironment has no InterfaceTypeAttribute, so the runtime treats it as dual.
        /// Early-bound calls use vtable slots in declaration order. Inserting, removing or
        /// reordering any member here, including the hidden ones below, shifts every later slot and
        /// sends calls to the wrong COM method. Close, like BeginTrans, takes nothing and returns
        /// nothing, so a failure reaches the caller only as an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(6)]
        void Close();

        /// <summary>
        /// The binding keeps no state between calls, so nothing here checks that BeginTrans came
        /// before CommitTrans or RollbackTrans. Any ordering rule lives in the COM object, and a
        /// failure it reports surfaces as an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(7)]
        void CommitTrans();

        /// <summary>
        /// Late-bound callers reach this method by DispId 8 and early-bound callers by vtable slot.
        /// Both must stay as they are for either kind of caller to keep working.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(8)]
        void RollbackTrans();

        /// <summary>
        /// Only dsName is required. The four optional parameters are objects marshaled as VARIANT
        /// (UnmanagedType.Struct), so each accepts anything the interop layer can turn into a
        /// VARIANT. An omitted argument is passed as Type.Missing, which becomes the VARIANT COM
        /// uses for a parameter that was not supplied, and the COM object then applies its own
        /// default. A null instead becomes an empty VARIANT, which is a different value. The result
        /// is an interface pointer wrapped as rdoConnection.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(9)]
        rdoConnection OpenConnection([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string dsName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Prompt, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Readonly, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Connect, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Options);

        /// <summary>
        /// Takes the same leading four parameters as OpenConnection but no Options, under its own
        /// DispId 100. FHidden and FRestricted keep it out of object browsers and macro-language
        /// callers, yet C# code holding _rdoEnvironment can still call it through its vtable slot.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(100)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        rdoConnection RDCOpenConnection([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string dsName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Prompt, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Readonly, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Connect);

        /// <summary>
        /// Takes no arguments and returns an rdoEngine interface pointer wrapped by the runtime.
        /// Like every hidden member it must keep its position, or the slots after it stop lining
        /// up.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(101)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        rdoEngine GetOwner();

        /// <summary>
        /// Matches OpenConnection parameter for parameter, but is bound to DispId 39 and hidden.
        /// Early-bound calls tell these look-alike methods apart only by vtable slot, so their
        /// declaration order must not be swapped.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(39)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        rdoConnection OpenConnectionA([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string dsName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Prompt, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Readonly, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Connect, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Options);

        /// <summary>
        /// Repeats RDCOpenConnection's four-parameter list under DispId 130. As the final
        /// _rdoEnvironment member it holds the last vtable slot, so a new member can go after it
        /// only if the type library adds one there too.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(130)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        rdoConnection RDCOpenConnectionA([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string dsName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Prompt, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Readonly, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Connect);
    }

    /// <summary>
    /// _rdoResultset Interface
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("5E71F04F-551F-11CF-8152-00AA00A40C25")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDual)]
    public interface _rdoResultset {
        
        // Methods:
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(17)]
        void AddNew();

        /// <summary>
        /// _rdoResultset is also dual by default, so its vtable follows declaration order, not
        /// DispId order. MovePrevious (28) comes before Update (25), and sorting members by DispId
        /// would misroute early-bound calls. Close, AddNew, Delete and Edit take no arguments and
        /// report failure only by exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(18)]
        void Close();

        /// <summary>
        /// The binding forwards Delete with no argument and adds no check of its own, for example
        /// that a current row exists. Any such rule lives in the COM object and arrives as an
        /// exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(19)]
        void Delete();

        /// <summary>
        /// No managed state links Edit to Update or CancelUpdate, so any required order of these
        /// calls is held only by the COM object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(20)]
        void Edit();

        /// <summary>
        /// MoveFirst, MoveNext and MovePrevious take no arguments, and every Move method returns
        /// void. None reports a position back, so the caller has to ask the COM object separately.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(21)]
        void MoveFirst();

        /// <summary>
        /// Options is an optional VARIANT. Passing Type.Missing omits it, while null sends an empty
        /// VARIANT, which the COM object sees as a different value. Because the parameter is typed
        /// object, an int, a bool or a string all compile, so only the COM object decides whether
        /// the value is acceptable.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(22)]
        void MoveLast([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Options);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(23)]
        void MoveNext();

        /// <summary>
        /// DispId 28 is higher than Update's 25 even though MovePrevious is declared earlier. The
        /// vtable slot comes from position and late binding from the DispId, and each must match
        /// the type library on its own.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(28)]
        void MovePrevious();

        /// <summary>
        /// Update returns void, so success is simply the absence of an exception. A failed HRESULT
        /// is thrown as a COMException or as a mapped exception type.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(25)]
        void Update();

        /// <summary>
        /// Takes one optional Options VARIANT, marshaled like MoveLast's: Type.Missing omits it and
        /// null sends an empty VARIANT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(26)]
        void Requery([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Options);

        /// <summary>
        /// Rows is a 32-bit int passed by value, and nothing on the managed side range-checks it,
        /// so zero or negative values go to the COM object unchanged. Start is an optional VARIANT:
        /// Move(5, Type.Missing) sends 5 with Start omitted, while Move(5, 0) sends an explicit 0.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(27)]
        void Move([System.Runtime.InteropServices.InAttribute()] int Rows, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Start);

        /// <summary>
        /// By default the bool return is marshaled from a VARIANT_BOOL, where any nonzero value
        /// reads as true and 0 as false. This is the only _rdoResultset method whose return type is
        /// bool.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(24)]
        bool MoreResults();

        /// <summary>
        /// Cancel (DispId 29) and CancelUpdate (DispId 30) are separate COM members, each with its
        /// own vtable slot and dispatch entry. A wrapper must not merge them into one call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(29)]
        void Cancel();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(30)]
        void CancelUpdate();

        /// <summary>
        /// NumRows is a required VARIANT, and the VARIANT result is unmarshaled into object. If the
        /// COM object returns a SAFEARRAY, it arrives as a managed System.Array, so check the
        /// runtime type before casting, for example to object[,].
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.InteropServices.DispId(35)]
        object GetRows([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object NumRows);

        /// <summary>
        /// Both arguments are optional VARIANTs, and BatchUpdate(Type.Missing, Type.Missing) omits
        /// both. Passing true marshals as VT_BOOL while passing 1 marshals as VT_I4, and the COM
        /// object receives whichever type was sent.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(44)]
        void BatchUpdate([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object SingleRow, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Force);

        /// <summary>
        /// Takes only the optional SingleRow VARIANT, marshaled as in BatchUpdate. Type.Missing
        /// omits it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(45)]
        void CancelBatch([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object SingleRow);

        /// <summary>
        /// NumRows is a required int, while the three delimiter and null-text arguments are
        /// optional VARIANTs. GetClipString(10, Type.Missing, Type.Missing, Type.Missing) therefore
        /// leaves all three to the COM object. The returned BSTR is copied into a managed string
        /// and the native BSTR is freed by the marshaler. A null BSTR arrives as null.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispId(46)]
        string GetClipString([System.Runtime.InteropServices.InAttribute()] int NumRows, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object ColumnDelimiter, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object RowDelimiter, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object NullExpr);

        /// <summary>
        /// The answer comes back through pRetval rather than as a return value. Because the
        /// parameter is ref, C# requires an initialized variable, as in bool last = false;
        /// rs.IsKnownLastRow(ref last);.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(100)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        void IsKnownLastRow([System.Runtime.InteropServices.InAttribute()] ref bool pRetval);

        /// <summary>
        /// Has the same shape as IsKnownLastRow. The two are separate hidden members with adjacent
        /// DispIds 100 and 101 and consecutive vtable slots.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(101)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        void IsKnownFirstRow([System.Runtime.InteropServices.InAttribute()] ref bool pRetval);

        /// <summary>
        /// pSink is marshaled as a raw IUnknown, so no interface type is checked at compile time,
        /// and null passes a null pointer. pnCookie is an out int assigned on return. Under the
        /// usual COM connection convention that value is what a later Unadvise call takes.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(102)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        void Advise([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object pSink, [System.Runtime.InteropServices.OutAttribute()] out int pnCookie);

        /// <summary>
        /// Takes the int written by Advise. Nothing in this binding records cookies, so a caller
        /// that discards the value has no member here to look it up again.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(103)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        void Unadvise([System.Runtime.InteropServices.InAttribute()] int nCookie);

        /// <summary>
        /// Frozen is passed by value as a VARIANT_BOOL. The binding keeps no count of calls, so
        /// whatever pairing of true and false calls the COM object expects must be kept by the
        /// caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(104)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        void FreezeNotifications([System.Runtime.InteropServices.InAttribute()] bool Frozen);

        /// <summary>
        /// All eight parameters are required and positional. bmk, lFF and lV are 32-bit ints, while
        /// pBmk, rgColumns, rgValues, plSeekFlags and pvFetchParams are each marshaled as an
        /// untyped IUnknown pointer, where null sends a null pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(105)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        void FindByValues([System.Runtime.InteropServices.InAttribute()] int bmk, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object pBmk, [System.Runtime.InteropServices.InAttribute()] int lFF, [System.Runtime.InteropServices.InAttribute()] int lV, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object rgColumns, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object rgValues, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object plSeekFlags, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object pvFetchParams);

        /// <summary>
        /// A separate member from Close, with its own DispId 107 and vtable slot. Calling one does
        /// nothing to invoke the other on the managed side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(107)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        void RDCClose();

        /// <summary>
        /// Has the same signature as GetRows, a required NumRows VARIANT in and a VARIANT out, but
        /// is bound to DispId 85 and hidden. Cast its result the same way.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.InteropServices.DispId(85)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        object GetRowsA([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object NumRows);

        /// <summary>
        /// get_CollectA and set_CollectA share DispId 90, which IDispatch tells apart by invoke
        /// kind, get versus put. Here both are plain methods, so each still takes its own vtable
        /// slot in declaration order.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.InteropServices.DispId(90)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        object get_CollectA([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Index);

        /// <summary>
        /// Index comes first and pRetval second, both as VARIANTs. set_CollectA("x", 5) therefore
        /// sends a string VARIANT and then an integer one under the put form of DispId 90.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(90)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        void set_CollectA([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Index, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object pRetval);

        /// <summary>
        /// Unlike Requery, Resync takes no optional Options VARIANT and passes no arguments at all.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(47)]
        void Resync();

        /// <summary>
        /// All three parameters are 32-bit ints passed by value. COM binds arguments by position,
        /// so parameter names play no part in matching the native method.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(0x6002005B)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        void FoxCreateErrorInfo([System.Runtime.InteropServices.InAttribute()] int scode, [System.Runtime.InteropServices.InAttribute()] int IdDecription, [System.Runtime.InteropServices.InAttribute()] int IdHelp);

        /// <summary>
        /// Takes a return code, a bool marshaled as VARIANT_BOOL, and two ints named hDbc and
        /// hResults, all by value. None is optional, so every call must supply all four.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(0x6002005C)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        void FoxCreateSQLErro([System.Runtime.InteropServices.InAttribute()] int retcode, [System.Runtime.InteropServices.InAttribute()] bool bCreateInfo, [System.Runtime.InteropServices.InAttribute()] int hDbc, [System.Runtime.InteropServices.InAttribute()] int hResults);

        /// <summary>
        /// Like GetClipString but without NumRows. All three arguments are optional VARIANTs, so
        /// passing three Type.Missing values leaves every one to the COM object. As the last
        /// _rdoResultset member it holds the final vtable slot.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispId(0x6002005E)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        string GetClipStrCurrentRow([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object ColumnDelimiter, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object RowDelimiter, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object NullExpr);
    }

    /// <summary>
    /// rdoColumn Class
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("5EBB68F3-3BF1-11CF-814C-00AA00A40C25")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("RDO.rdoColumnEvents\0\0")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FLicensed)]
    [System.Reflection.DefaultMemberAttribute("Value")]
    public class rdoColumnClass : RDO._rdoColumn, RDO.rdoColumn, RDO.rdoColumnEvents_Event {
        
        /// <summary>
        /// rdoColumnClass is a ComImport coclass with ClassInterfaceType.None, so it exposes no
        /// class interface of its own. ComSourceInterfaces names rdoColumnEvents as its source
        /// interface, with the list ended by the null characters that the attribute's format
        /// requires. AppendChunk forwards Chunk as a VARIANT: a byte[] becomes a SAFEARRAY of bytes
        /// and a string becomes a BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(12)]
        public virtual extern void AppendChunk([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Chunk);

        /// <summary>
        /// Size is an int passed by value, and the result returns as a VARIANT. A SAFEARRAY of
        /// bytes arrives as byte[] and a BSTR as string, so test the runtime type before casting.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.InteropServices.DispId(13)]
        public virtual extern object GetChunk([System.Runtime.InteropServices.InAttribute()] int Size);

        /// <summary>
        /// Returns a plain int straight from the COM call, so it is limited to the signed 32-bit
        /// range. The class carries FLicensed, which marks the coclass as supporting licensing.
        /// Creating it with new goes through COM activation, where that licensing can make
        /// construction fail with an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(14)]
        public virtual extern int ColumnSize();

        /// <summary>
        /// Hidden counterpart to AppendChunk, taking the same single VARIANT Chunk under DispId 42.
        /// Because it is virtual extern in a ComImport class, the runtime supplies the body and
        /// forwards the call to the COM object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(42)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        public virtual extern void AppendChunkA([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Chunk);

        /// <summary>
        /// Mirrors GetChunk's int Size parameter and VARIANT result under DispId 43, so handle the
        /// returned object in the same way.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.InteropServices.DispId(43)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        public virtual extern object GetChunkA([System.Runtime.InteropServices.InAttribute()] int Size);
    }

    /// <summary>
    /// rdoColumnEvents Interface
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("8B39DFC0-3647-11CF-814A-00AA00A40C25")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public interface rdoColumnEvents {
        
        // Methods:
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1)]
        void DataChanged();

        /// <summary>
        /// rdoColumnEvents is InterfaceIsIDispatch, so the COM object calls its members through
        /// IDispatch::Invoke by DispId. Declaration order does not matter here, but DispIds 1 and 2
        /// must stay. Both parameters are by reference: a handler can replace newvalue or set
        /// Cancel to true, and those values go back to the COM caller when it returns.
        /// </summary>
        [System.Runtime.InteropServices.PreserveSigAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(2)]
        void WillChangeData([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object newvalue, ref bool Cancel);
    }

    /// <summary>
    /// Matches DataChanged's empty parameter list. ComVisible(false) keeps the delegate type out of
    /// COM, so it serves only on the managed side to receive the event.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void rdoColumnEvents_DataChangedEventHandler();

    /// <summary>
    /// Mirrors WillChangeData and keeps both parameters ref, so a handler's writes to newvalue and
    /// Cancel reach the event's caller. A handler that writes neither returns the values it
    /// received; for example, Cancel stays false if it arrived false.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void rdoColumnEvents_WillChangeDataEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object newvalue, ref bool Cancel);

    /// <summary>
    /// rdoColumns Interface
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("2E746492-6ED1-11CE-9223-08002B369A33")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDual)]
    public interface rdoColumns : System.Collections.IEnumerable {
        
        /// <summary>
        /// rdoColumns is dual by default, so the vtable holds Count's getter, then Editable's
        /// getter and setter, then each method, in exactly this declaration order. Moving any
        /// accessor or method misroutes every early-bound call after it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        int Count {
            // Count has only a getter, so assigning it does not compile. Each read makes a fresh
            // COM call, so code that adds or removes columns should read it again rather than rely
            // on an earlier value.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(1)]
            get;
        }
        
        /// <summary>
        /// Editable is readable and writable under DispId 2. Its accessors are hidden and
        /// restricted, so macro-language clients cannot use them while C# callers can.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        bool Editable {
            // The getter takes the slot right after Count's getter. Its bool is read from a
            // VARIANT_BOOL, where any nonzero value means true.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(2)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
            get;
            // The setter comes right after the getter in the vtable. It passes its bool by value
            // as VARIANT_BOOL, so writing true sends -1 and false sends 0.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispId(2)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }

        /// <summary>
        /// ItemToRemove is a required VARIANT, so an int or a string can be passed, and the COM
        /// object decides how to interpret it. Remove returns nothing, so any failure it reports
        /// comes back as an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(5)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        void Remove([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object ItemToRemove);

        /// <summary>
        /// prdoColumn is marshaled as an IDispatch pointer, so the argument must be an object the
        /// interop layer can expose through IDispatch. null passes a null pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(6)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        void Add([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object prdoColumn);

        /// <summary>
        /// Refresh, Count and the indexer are the only rdoColumns members with no TypeLibFunc
        /// flags. GetEnumerator is hidden but not restricted, and every other member is both.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(7)]
        void Refresh();

        /// <summary>
        /// The indexer is bound to DispId 0, the IDispatch value member, so late-bound clients can
        /// reach it as the object's default. Index is a VARIANT: cols[0] sends an integer and
        /// cols["Name"] sends a string, and the COM object decides which forms it accepts.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        rdoColumn this[[System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Index] {
            // There is a getter and no setter, so the indexer cannot replace columns. The returned
            // interface pointer is wrapped as rdoColumn.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.InteropServices.DispId(0)]
            get;
        }

        /// <summary>
        /// DispId -4 is the COM new-enum member. The custom marshaler turns the IEnumVARIANT
        /// returned there into a System.Collections.IEnumerator, which lets foreach walk the
        /// collection. The new modifier hides IEnumerable.GetEnumerator so this COM-backed version
        /// is the one bound. Current is typed object, so each element must be cast to rdoColumn.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [System.Runtime.InteropServices.DispId(-4)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        new System.Collections.IEnumerator GetEnumerator();

        /// <summary>
        /// Clear takes no arguments. Early-bound callers reach it through its place between
        /// GetEnumerator and RemoveA in the vtable, not through DispId 9.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(9)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        void Clear();

        /// <summary>
        /// Takes the same required VARIANT ItemToRemove as Remove but has its own DispId 25 and
        /// slot. Calling one does not call the other on the managed side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(25)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        void RemoveA([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object ItemToRemove);

        /// <summary>
        /// A method form of item lookup, with a VARIANT Index and an rdoColumn result. It is
        /// declared as a plain method rather than an indexer, so C# callers write
        /// cols.get_ItemA(0).
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(20)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        rdoColumn get_ItemA([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Index);

        /// <summary>
        /// Writes a starting position to the out int pPos. This member and the next three work with
        /// a plain int position instead of the IEnumerator that GetEnumerator returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(30)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        void Fox_GetHeadPos([System.Runtime.InteropServices.OutAttribute()] out int pPos);

        /// <summary>
        /// pPos goes both ways by ref and lplpItem is an out interface pointer. A walk reads as int
        /// p; cols.Fox_GetHeadPos(out p); and then repeated cols.Fox_GetNext(ref p, out c), each
        /// sending p in and reading the updated p back. This binding holds no end test, so when to
        /// stop depends on what the COM object writes back.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(31)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        void Fox_GetNext([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int pPos, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out rdoColumn lplpItem);

        /// <summary>
        /// Has the same shape as Fox_GetNext: pPos goes in and comes back by ref, and lplpItem is
        /// set on return. One position variable can therefore be passed to either method in turn.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(32)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        void Fox_GetPrev([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int pPos, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out rdoColumn lplpItem);

        /// <summary>
        /// Unlike the indexer, Index here is a plain 32-bit int passed by value, so only numeric
        /// positions can be given. The item comes back through the out lplpItem rather than as a
        /// return value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(33)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        void Fox_GetItem([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out rdoColumn lplpItem);
    }
}
