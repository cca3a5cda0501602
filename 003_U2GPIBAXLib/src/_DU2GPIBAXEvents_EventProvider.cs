/*
 * Bridges a COM connection point's event calls to .NET delegates. Each handler that is added gets
 * its own sink object, which is advised on the connection point, and the returned cookie is kept
 * so the sink can be unadvised later. The connection point is looked up from the container given
 * to the constructor on the first add, and it is released when the last sink is removed, so a
 * later add looks it up again. Adding and removing lock on the provider instance.
 */
namespace U2GPIBAXLib
{
    using System.Runtime.InteropServices;
    using System;

    /// <summary>
    /// The sink that COM calls back on; it forwards each call to the single delegate it holds.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class _DU2GPIBAXEvents_SinkHelper : _DU2GPIBAXEvents
    {
        public _DU2GPIBAXEvents_OnEventMsgEventHandler m_OnEventMsgDelegate = null;
        /// <summary>
        /// Cookie returned by Advise; Unadvise needs it to disconnect this sink.
        /// </summary>
        public int m_dwCookie;
        
        public void OnEventMsg(int wMsg, int wParam)
        {
            // Advise runs before the delegate is stored, so a call arriving in between finds null
            // and is ignored.
            if (this.m_OnEventMsgDelegate != null)
            {
                this.m_OnEventMsgDelegate(wMsg, wParam);
            }
        }

        internal _DU2GPIBAXEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_OnEventMsgDelegate = null;
        }
    }

    internal sealed class _DU2GPIBAXEvents_EventProvider : _DU2GPIBAXEvents_Event, IDisposable
    {
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        private void Init()
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint connectionPoint = null;
            // Interface ID of the event interface whose connection point is requested.
            Guid eventsGuid = new Guid("F2FF0ADE-2EE5-4A13-8A48-A4F307CB9AAE");
            m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
            this.m_ConnectionPoint = connectionPoint;
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        public void add_OnEventMsg(_DU2GPIBAXEvents_OnEventMsgEventHandler value)
        {
            lock(this)
            {
                // Null before the first add and again after the last remove.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DU2GPIBAXEvents_SinkHelper sinkHelper = new _DU2GPIBAXEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_OnEventMsgDelegate = value;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
        }

        public void remove_OnEventMsg(_DU2GPIBAXEvents_OnEventMsgEventHandler value)
        {
            lock(this)
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    // Stops at the first matching sink, so a delegate added twice needs two
                    // removes.
                    for (int index = 0; index < count; index++)
                    {
                        _DU2GPIBAXEvents_SinkHelper sinkHelper = (_DU2GPIBAXEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((sinkHelper.m_OnEventMsgDelegate != null) && sinkHelper.m_OnEventMsgDelegate.Equals(value))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // The count was read before RemoveAt, so 1 means the list is now
                            // empty: the connection point is released and the state is reset for a
                            // fresh Init.
                            if (count == 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            return;
                        }
                    }
                }
            }
        }

        public _DU2GPIBAXEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer) container;
        }

        public void Dispose()
        {
            // Invokes this instance's Finalize method by reflection, then suppresses finalization
            // so the finalizer does not run a second time.
            this.GetType().GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            GC.SuppressFinalize(this);
        }
    }
}
