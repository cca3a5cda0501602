/*
 * Declares the IDispatch event interface through which the COM object raises one event carrying
 * two integers.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace U2GPIBAXLib
{
  [Guid("F2FF0ADE-2EE5-4A13-8A48-A4F307CB9AAE")]
  [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
  [TypeLibType(TypeLibTypeFlags.FDispatchable)]
  [ComImport]
  public interface _DU2GPIBAXEvents
  {
    /// <summary>
    /// Dispatch ID 1 selects this method when the COM object fires that event.
    /// </summary>
    [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
    [DispId(1)]
    void OnEventMsg(int wParam, int lParam);
  }
}
