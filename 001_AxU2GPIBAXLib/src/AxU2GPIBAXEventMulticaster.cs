/*
 * Receives the U2GPIBAX control's events: the multicaster implements the _DU2GPIBAXEvents
 * interface, and each OnEventMsg call wraps its two integers in an event object and forwards it to
 * the parent's RaiseOnOnEventMsg.
 */
namespace AxU2GPIBAXLib
{
    public class _DU2GPIBAXEvents_OnEventMsgEvent
    {
        public int wParam;
        public int lParam;


        public _DU2GPIBAXEvents_OnEventMsgEvent (int wParam, int lParam)
        {
            this.wParam = wParam;
            this.lParam = lParam;
        }
    }

    /// <summary>
    /// With ClassInterfaceType.None, COM sees only the implemented event interface, not a generated
    /// class interface.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxU2GPIBAXEventMulticaster : U2GPIBAXLib._DU2GPIBAXEvents
    {

        AxU2GPIBAX parent;

        public AxU2GPIBAXEventMulticaster(AxU2GPIBAX parent) {
            this.parent = parent;
        }
    
        public virtual void OnEventMsg (int wParam, int lParam)
        {
            // The parent, not this multicaster, is passed as sender.
            parent.RaiseOnOnEventMsg(parent, new _DU2GPIBAXEvents_OnEventMsgEvent(wParam, lParam));
        }
    }


    public delegate void _DU2GPIBAXEvents_OnEventMsgEventHandler(object sender, _DU2GPIBAXEvents_OnEventMsgEvent e);
}
