using System.Runtime.InteropServices;

namespace U2GPIBAXLib
{
  /// <summary>
  /// Coclass interface of the control: the dispatch members of _DU2GPIBAX and the OnEventMsg
  /// event. U2GPIBAXClass is the class COM creates for it.
  /// </summary>
  [Guid("CE211EF5-D45A-4DA3-B52B-3101CF9DBC84")]
  [CoClass(typeof(U2GPIBAXClass))]
  [ComImport]
  public interface U2GPIBAX : _DU2GPIBAX, _DU2GPIBAXEvents_Event
  {
  }

  /// <summary>
  /// .NET face of the _DU2GPIBAXEvents source interface: add_OnEventMsg and remove_OnEventMsg
  /// attach and detach an OnEventMsg handler. _DU2GPIBAXEvents_EventProvider turns each into an
  /// Advise and Unadvise on the connection point.
  /// </summary>
  [ComEventInterface(typeof(_DU2GPIBAXEvents), typeof(_DU2GPIBAXEvents_EventProvider))]
  [TypeLibType(TypeLibTypeFlags.FHidden)]
  [ComVisible(false)]
  public interface _DU2GPIBAXEvents_Event
  {
    void add_OnEventMsg(_DU2GPIBAXEvents_OnEventMsgEventHandler value);
    void remove_OnEventMsg(_DU2GPIBAXEvents_OnEventMsgEventHandler value);
  }
}
