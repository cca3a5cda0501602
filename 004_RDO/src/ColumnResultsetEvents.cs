namespace RDO
{
    using System;
    using System.Runtime.InteropServices;
    using System.Threading;
    using System.Collections;
    using System.Runtime.InteropServices.ComTypes;

    //
    // Support class for rdoColumn Event processing
    //
    internal sealed partial class rdoColumnEvents_EventProvider : rdoColumnEvents_Event, IDisposable
    {
        /// <summary>
        /// Set once by the constructor and used only by Init; it stays referenced after the
        /// connection point is released.
        /// </summary>
        private IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// One sink helper per successful add, for all events of this provider, in add order. It is
        /// null exactly when m_ConnectionPoint is null.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        private IConnectionPoint m_ConnectionPoint;

        //
        // Initializes the helper class. 
        // This is an internal function.
        //
        private void Init()
        {
            IConnectionPoint tempConnectionPoint = null;
            // Interface id of the outgoing events this provider connects to. Every sink helper
            // passed to Advise must implement that interface.
            Guid tmpGUID = new Guid(0x8b39dfc0, 0x3647, 0x11cf, 0x81, 0x4a, 0x00, 0xaa, 0x00, 0xa4, 0x0c, 0x25);
            // FindConnectionPoint throws if the container has no connection point for this
            // interface id. Both fields then stay null, so a later add simply retries the lookup.
            m_ConnectionPointContainer.FindConnectionPoint(ref tmpGUID, out tempConnectionPoint);
            m_ConnectionPoint = tempConnectionPoint;
            m_aEventSinkHelpers = new ArrayList();
        }

        //
        // DataChanged Event
        //
        public event rdoColumnEvents_DataChangedEventHandler DataChanged
        {
            // Each add builds its own sink helper and makes its own Advise call, so every
            // subscribed delegate is a separate connection with its own cookie. A helper only ever
            // carries one delegate. If Advise throws, the helper is never listed and the lock is
            // still released.
            add
            {
                // Locks on this, so adds and removes of all events on this provider run one at a
                // time; they share m_ConnectionPoint and the helper list. Enter comes before try
                // and Exit sits in finally, so the lock is freed even when Advise or Unadvise
                // throws.
                Monitor.Enter(this);
                try
                {
                    // The connection point is looked up lazily on the first add, and again on the
                    // first add after the last remove released it.
                    if (m_ConnectionPoint == null) Init();
                    // create a helper that fires the event to the client
                    rdoColumnEvents_SinkHelper EventSinkHelper = new rdoColumnEvents_SinkHelper();
                    // Store the cookie for this sink
                    int dwCookie = 0;
                    // register for events with the server
                    m_ConnectionPoint.Advise(EventSinkHelper, out dwCookie);
                    // store the cookie in the helper so it knows about it
                    EventSinkHelper.m_dwCookie = dwCookie;
                    // add the callback to the helper's delegate
                    EventSinkHelper.m_DataChangedDelegate = value;
                    // keep track of event sink helpers for later
                    m_aEventSinkHelpers.Add(EventSinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    // Null when nothing was ever added, or after the last sink was removed.
                    // Removing then, or removing a handler that was never added, is a silent
                    // no-op.
                    if (m_aEventSinkHelpers != null)
                    {
                        // get the current sinks
                        int cnt = m_aEventSinkHelpers.Count;
                        // iterate over the event sink helpers, looking for a match
                        for (int i = 0; i < cnt; i++)
                        {
                            rdoColumnEvents_SinkHelper EventSinkHelper = (rdoColumnEvents_SinkHelper)m_aEventSinkHelpers[i];
                            // Delegate Equals compares target and method, so a new delegate
                            // instance wrapping the same method on the same object still matches.
                            // A helper made for WillChangeData has this field null and is skipped,
                            // so removing one event's handler never touches another event.
                            if ((EventSinkHelper.m_DataChangedDelegate != null) && (EventSinkHelper.m_DataChangedDelegate.Equals(value)))
                            {
                                // found it
                                m_aEventSinkHelpers.RemoveAt(i);
                                // The cookie from Advise is the only handle for this one
                                // connection. Unadvise with it stops callbacks to this helper
                                // alone, and the sinks of other handlers stay connected.
                                m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
                                // no more sinks, release the connection point
                                if (cnt <= 1)
                                {
                                    // cnt was read before RemoveAt, so cnt <= 1 means the list is
                                    // now empty. The list holds sinks for every event of this
                                    // provider, so the connection point is kept until the last
                                    // handler of any event is gone, not just the last DataChanged
                                    // handler.
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    // don't keep references around
                                    m_ConnectionPoint = null;
                                    // Both fields go null together, which sends the next add back
                                    // through Init for a fresh lookup and a new list. A remove
                                    // while they are null does nothing.
                                    m_aEventSinkHelpers = null;
                                }
                                // Leave the loop right after the removal. RemoveAt has shifted
                                // later entries down and cnt still holds the old count, so going
                                // on would skip an entry and read past the end of the list. Only
                                // one registration is undone per call, so a delegate added twice
                                // needs two removes.
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        //
        // WillChangeData Event
        //
        public event rdoColumnEvents_WillChangeDataEventHandler WillChangeData
        {
            // Same pattern as DataChanged, but the handler goes into m_WillChangeDataDelegate, and
            // only a helper with that field set can match on remove.
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (m_ConnectionPoint == null) Init();
                    // create a helper that fires the event to the client
                    rdoColumnEvents_SinkHelper EventSinkHelper = new rdoColumnEvents_SinkHelper();
                    // Store the cookie for this sink
                    int dwCookie = 0;
                    // register for events with the server
                    m_ConnectionPoint.Advise(EventSinkHelper, out dwCookie);
                    // store the cookie in the helper so it knows about it
                    EventSinkHelper.m_dwCookie = dwCookie;
                    // add the callback to the helper's delegate
                    EventSinkHelper.m_WillChangeDataDelegate = value;
                    // keep track of event sink helpers for later
                    m_aEventSinkHelpers.Add(EventSinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            // Shares the list and the connection point with DataChanged. Removing the last
            // WillChangeData handler keeps the connection alive while any DataChanged handler is
            // still registered.
            remove
            {
                Monitor.Enter(this);
                try
                {
                    if (m_aEventSinkHelpers != null)
                    {
                        // get the current sinks
                        int cnt = m_aEventSinkHelpers.Count;
                        // iterate over the event sink helpers, looking for a match
                        for (int i = 0; i < cnt; i++)
                        {
                            rdoColumnEvents_SinkHelper EventSinkHelper = (rdoColumnEvents_SinkHelper)m_aEventSinkHelpers[i];
                            if ((EventSinkHelper.m_WillChangeDataDelegate != null) && (EventSinkHelper.m_WillChangeDataDelegate.Equals(value)))
                            {
                                // found it
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
                                // no more sinks, release the connection point
                                if (cnt <= 1)
                                {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    // don't keep references around
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                // Stop after one removal; later indexes have moved down.
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        //
        // Constructor
        //
        public rdoColumnEvents_EventProvider(object ContainerInstance)
        {
            // QI for the connection point container interface
            m_ConnectionPointContainer = (IConnectionPointContainer)ContainerInstance;
        }

        //
        // Finalize & Dispose
        //
        public void Dispose()
        {
            // Finalize runs the cleanup now. SuppressFinalize afterwards stops the runtime from
            // running it a second time when the object is collected.
            Finalize();
            GC.SuppressFinalize(this);
        }
    }
}

namespace RDO
{
    using System;
    using System.Runtime.InteropServices;
    using System.Threading;
    using System.Collections;
    using System.Runtime.InteropServices.ComTypes;

    /// <summary>
    /// Event Sink Helper class => A sink is a standard COM
    /// term for a receiver of events from a connectable COM 
    /// object.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class rdoResultsetEvents_SinkHelper : rdoResultsetEvents
    {
        /// <summary>
        /// Storage for Associate Multicast Delegate
        /// </summary>
        public rdoResultsetEvents_AssociateEventHandler m_AssociateDelegate;

        /// <summary>
        /// Storage for ResultsChanged Multicast Delegate
        /// </summary>
        public rdoResultsetEvents_ResultsChangedEventHandler m_ResultsChangedDelegate;

        /// <summary>
        /// Storage for Dissociate Multicast Delegate
        /// </summary>
        public rdoResultsetEvents_DissociateEventHandler m_DissociateDelegate;

        /// <summary>
        /// Storage for RowStatusChanged Multicast Delegate
        /// </summary>
        public rdoResultsetEvents_RowStatusChangedEventHandler m_RowStatusChangedDelegate;

        /// <summary>
        /// Storage for RowCurrencyChange Multicast Delegate
        /// </summary>
        public rdoResultsetEvents_RowCurrencyChangeEventHandler m_RowCurrencyChangeDelegate;

        /// <summary>
        /// Storage for WillAssociate Multicast Delegate
        /// </summary>
        public rdoResultsetEvents_WillAssociateEventHandler m_WillAssociateDelegate;

        /// <summary>
        /// Storage for WillDissociate Multicast Delegate
        /// </summary>
        public rdoResultsetEvents_WillDissociateEventHandler m_WillDissociateDelegate;

        /// <summary>
        /// Storage for WillUpdateRows Multicast Delegate
        /// </summary>
        public rdoResultsetEvents_WillUpdateRowsEventHandler m_WillUpdateRowsDelegate;

        /// <summary>
        /// Storage for the Event Cookie.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// This constructor is internal.
        /// </summary>
        internal rdoResultsetEvents_SinkHelper()
        {
            // Initialize Cookie to 0 indicating
            // no outstanding connection
            m_dwCookie = 0;
            // Initialize our Multicast delegate Storage to null
            m_AssociateDelegate = null;
            // Initialize our Multicast delegate Storage to null
            m_ResultsChangedDelegate = null;
            // Initialize our Multicast delegate Storage to null
            m_DissociateDelegate = null;
            // Initialize our Multicast delegate Storage to null
            m_RowStatusChangedDelegate = null;
            // Initialize our Multicast delegate Storage to null
            m_RowCurrencyChangeDelegate = null;
            // Initialize our Multicast delegate Storage to null
            m_WillAssociateDelegate = null;
            // Initialize our Multicast delegate Storage to null
            m_WillDissociateDelegate = null;
            // Initialize our Multicast delegate Storage to null
            m_WillUpdateRowsDelegate = null;
        }

        /// <summary>
        /// Method to fire the Associate Event on behalf of the rdoResultset.
        /// </summary>
        public void Associate()
        {
            // Make sure any one is listening
            if (m_AssociateDelegate != null)
            {
                // Call the multicast delegate
                m_AssociateDelegate();
            }
        }

        /// <summary>
        /// Method to fire the ResultsChanged Event on behalf of the rdoResultset.
        /// </summary>
        public void ResultsChanged()
        {
            // Make sure any one is listening
            if (m_ResultsChangedDelegate != null)
            {
                // Call the multicast delegate
                m_ResultsChangedDelegate();
            }
        }

        /// <summary>
        /// Method to fire the Dissociate Event on behalf of the rdoResultset.
        /// </summary>
        public void Dissociate()
        {
            // Make sure any one is listening
            if (m_DissociateDelegate != null)
            {
                // Call the multicast delegate
                m_DissociateDelegate();
            }
        }

        /// <summary>
        /// Method to fire the RowStatusChanged Event on behalf of the rdoResultset.
        /// </summary>
        public void RowStatusChanged()
        {
            // Make sure any one is listening
            if (m_RowStatusChangedDelegate != null)
            {
                // Call the multicast delegate
                m_RowStatusChangedDelegate();
            }
        }

        /// <summary>
        /// Method to fire the RowCurrencyChange Event on behalf of the rdoResultset.
        /// </summary>
        public void RowCurrencyChange()
        {
            // Make sure any one is listening
            if (m_RowCurrencyChangeDelegate != null)
            {
                // Call the multicast delegate
                m_RowCurrencyChangeDelegate();
            }
        }

        /// <summary>
        /// Method to fire the WillAssociate Event on behalf of the rdoResultset.
        /// </summary>
        public void WillAssociate(rdoConnection cnDestination, ref bool Cancel)
        {
            // Make sure any one is listening
            if (m_WillAssociateDelegate != null)
            {
                // Call the multicast delegate
                // This event has one or more Ref parameters [Cancel], 
                // make the callback to the client and pass the Ref parameter around.
                m_WillAssociateDelegate(cnDestination, ref Cancel);
            }
        }

        /// <summary>
        /// Method to fire the WillDissociate Event on behalf of the rdoResultset.
        /// </summary>
        public void WillDissociate(ref bool Cancel)
        {
            // Make sure any one is listening
            if (m_WillDissociateDelegate != null)
            {
                // Call the multicast delegate
                // This event has one or more Ref parameters [Cancel], 
                // make the callback to the client and pass the Ref parameter around.
                m_WillDissociateDelegate(ref Cancel);
            }
        }

        /// <summary>
        /// Method to fire the WillUpdateRows Event on behalf of the rdoResultset.
        /// </summary>
        public void WillUpdateRows(ref short UpdateType)
        {
            // Make sure any one is listening
            if (m_WillUpdateRowsDelegate != null)
            {
                // Call the multicast delegate
                // This event has one or more Ref parameters [UpdateType], 
                // make the callback to the client and pass the Ref parameter around.
                m_WillUpdateRowsDelegate(ref UpdateType);
            }
        }

    }

    /// <summary>
    /// Support class for rdoResultset Event processing
    /// </summary>
    internal sealed partial class rdoResultsetEvents_EventProvider : rdoResultsetEvents_Event, IDisposable
    {
        private IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// One helper per successful add across all eight resultset events; null exactly when
        /// m_ConnectionPoint is null.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        private IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Initializes the helper class. 
        /// This is an internal function.
        /// </summary>
        private void Init()
        {
            IConnectionPoint tempConnectionPoint = null;
            // A different interface id from the column provider's. The helpers registered here
            // implement rdoResultsetEvents, so this id and that interface must stay matched.
            Guid tmpGUID = new Guid(0x8b39dfbf, 0x3647, 0x11cf, 0x81, 0x4a, 0x00, 0xaa, 0x00, 0xa4, 0x0c, 0x25);
            m_ConnectionPointContainer.FindConnectionPoint(ref tmpGUID, out tempConnectionPoint);
            m_ConnectionPoint = tempConnectionPoint;
            m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// Associate Event
        /// </summary>
        public event rdoResultsetEvents_AssociateEventHandler Associate
        {
            // The handler is stored only after Advise returns. A callback that arrives in between
            // finds m_AssociateDelegate null, and the helper's null check drops it instead of
            // throwing back into the component.
            add
            {
                // Same lock as every other accessor of this provider, because all eight events
                // share one connection point and one list.
                Monitor.Enter(this);
                try
                {
                    if (m_ConnectionPoint == null) Init();
                    // create a helper that fires the event to the client
                    rdoResultsetEvents_SinkHelper EventSinkHelper = new rdoResultsetEvents_SinkHelper();
                    // Store the cookie for this sink
                    int dwCookie = 0;
                    // register for events with the server
                    m_ConnectionPoint.Advise(EventSinkHelper, out dwCookie);
                    // store the cookie in the helper so it knows about it
                    EventSinkHelper.m_dwCookie = dwCookie;
                    // add the callback to the helper's delegate
                    EventSinkHelper.m_AssociateDelegate = value;
                    // keep track of event sink helpers for later
                    m_aEventSinkHelpers.Add(EventSinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            // Removes only the first helper whose Associate delegate equals value. The connection
            // point is released only when no helper for any resultset event is left.
            remove
            {
                Monitor.Enter(this);
                try
                {
                    if (m_aEventSinkHelpers != null)
                    {
                        // get the current sinks
                        int cnt = m_aEventSinkHelpers.Count;
                        // iterate over the event sink helpers, looking for a match
                        for (int i = 0; i < cnt; i++)
                        {
                            rdoResultsetEvents_SinkHelper EventSinkHelper = (rdoResultsetEvents_SinkHelper)m_aEventSinkHelpers[i];
                            if ((EventSinkHelper.m_AssociateDelegate != null) && (EventSinkHelper.m_AssociateDelegate.Equals(value)))
                            {
                                // found it
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
                                // no more sinks, release the connection point
                                if (cnt <= 1)
                                {
                                    // cnt counted helpers of every event before the removal, so
                                    // this runs only when the list has just become empty.
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    // don't keep references around
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                // Stop here; the list has shifted and cnt is stale.
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// ResultsChanged Event
        /// </summary>
        public event rdoResultsetEvents_ResultsChangedEventHandler ResultsChanged
        {
            // Same pattern as Associate. The handler goes into m_ResultsChangedDelegate of a fresh
            // helper with its own cookie.
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (m_ConnectionPoint == null) Init();
                    // create a helper that fires the event to the client
                    rdoResultsetEvents_SinkHelper EventSinkHelper = new rdoResultsetEvents_SinkHelper();
                    // Store the cookie for this sink
                    int dwCookie = 0;
                    // register for events with the server
                    m_ConnectionPoint.Advise(EventSinkHelper, out dwCookie);
                    // store the cookie in the helper so it knows about it
                    EventSinkHelper.m_dwCookie = dwCookie;
                    // add the callback to the helper's delegate
                    EventSinkHelper.m_ResultsChangedDelegate = value;
                    // keep track of event sink helpers for later
                    m_aEventSinkHelpers.Add(EventSinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    if (m_aEventSinkHelpers != null)
                    {
                        // get the current sinks
                        int cnt = m_aEventSinkHelpers.Count;
                        // iterate over the event sink helpers, looking for a match
                        for (int i = 0; i < cnt; i++)
                        {
                            rdoResultsetEvents_SinkHelper EventSinkHelper = (rdoResultsetEvents_SinkHelper)m_aEventSinkHelpers[i];
                            if ((EventSinkHelper.m_ResultsChangedDelegate != null) && (EventSinkHelper.m_ResultsChangedDelegate.Equals(value)))
                            {
                                // found it
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
                                // no more sinks, release the connection point
                                if (cnt <= 1)
                                {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    // don't keep references around
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Dissociate Event
        /// </summary>
        public event rdoResultsetEvents_DissociateEventHandler Dissociate
        {
            // Same pattern as Associate. Each handler is one connection, held until its matching
            // remove.
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (m_ConnectionPoint == null) Init();
                    // create a helper that fires the event to the client
                    rdoResultsetEvents_SinkHelper EventSinkHelper = new rdoResultsetEvents_SinkHelper();
                    // Store the cookie for this sink
                    int dwCookie = 0;
                    // register for events with the server
                    m_ConnectionPoint.Advise(EventSinkHelper, out dwCookie);
                    // store the cookie in the helper so it knows about it
                    EventSinkHelper.m_dwCookie = dwCookie;
                    // add the callback to the helper's delegate
                    EventSinkHelper.m_DissociateDelegate = value;
                    // keep track of event sink helpers for later
                    m_aEventSinkHelpers.Add(EventSinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    if (m_aEventSinkHelpers != null)
                    {
                        // get the current sinks
                        int cnt = m_aEventSinkHelpers.Count;
                        // iterate over the event sink helpers, looking for a match
                        for (int i = 0; i < cnt; i++)
                        {
                            rdoResultsetEvents_SinkHelper EventSinkHelper = (rdoResultsetEvents_SinkHelper)m_aEventSinkHelpers[i];
                            if ((EventSinkHelper.m_DissociateDelegate != null) && (EventSinkHelper.m_DissociateDelegate.Equals(value)))
                            {
                                // found it
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
                                // no more sinks, release the connection point
                                if (cnt <= 1)
                                {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    // don't keep references around
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// RowStatusChanged Event
        /// </summary>
        public event rdoResultsetEvents_RowStatusChangedEventHandler RowStatusChanged
        {
            // Same pattern as Associate, storing the handler in m_RowStatusChangedDelegate.
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (m_ConnectionPoint == null) Init();
                    // create a helper that fires the event to the client
                    rdoResultsetEvents_SinkHelper EventSinkHelper = new rdoResultsetEvents_SinkHelper();
                    // Store the cookie for this sink
                    int dwCookie = 0;
                    // register for events with the server
                    m_ConnectionPoint.Advise(EventSinkHelper, out dwCookie);
                    // store the cookie in the helper so it knows about it
                    EventSinkHelper.m_dwCookie = dwCookie;
                    // add the callback to the helper's delegate
                    EventSinkHelper.m_RowStatusChangedDelegate = value;
                    // keep track of event sink helpers for later
                    m_aEventSinkHelpers.Add(EventSinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    if (m_aEventSinkHelpers != null)
                    {
                        // get the current sinks
                        int cnt = m_aEventSinkHelpers.Count;
                        // iterate over the event sink helpers, looking for a match
                        for (int i = 0; i < cnt; i++)
                        {
                            rdoResultsetEvents_SinkHelper EventSinkHelper = (rdoResultsetEvents_SinkHelper)m_aEventSinkHelpers[i];
                            if ((EventSinkHelper.m_RowStatusChangedDelegate != null) && (EventSinkHelper.m_RowStatusChangedDelegate.Equals(value)))
                            {
                                // found it
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
                                // no more sinks, release the connection point
                                if (cnt <= 1)
                                {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    // don't keep references around
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// RowCurrencyChange Event
        /// </summary>
        public event rdoResultsetEvents_RowCurrencyChangeEventHandler RowCurrencyChange
        {
            // Same pattern as Associate, storing the handler in m_RowCurrencyChangeDelegate.
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (m_ConnectionPoint == null) Init();
                    // create a helper that fires the event to the client
                    rdoResultsetEvents_SinkHelper EventSinkHelper = new rdoResultsetEvents_SinkHelper();
                    // Store the cookie for this sink
                    int dwCookie = 0;
                    // register for events with the server
                    m_ConnectionPoint.Advise(EventSinkHelper, out dwCookie);
                    // store the cookie in the helper so it knows about it
                    EventSinkHelper.m_dwCookie = dwCookie;
                    // add the callback to the helper's delegate
                    EventSinkHelper.m_RowCurrencyChangeDelegate = value;
                    // keep track of event sink helpers for later
                    m_aEventSinkHelpers.Add(EventSinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    if (m_aEventSinkHelpers != null)
                    {
                        // get the current sinks
                        int cnt = m_aEventSinkHelpers.Count;
                        // iterate over the event sink helpers, looking for a match
                        for (int i = 0; i < cnt; i++)
                        {
                            rdoResultsetEvents_SinkHelper EventSinkHelper = (rdoResultsetEvents_SinkHelper)m_aEventSinkHelpers[i];
                            if ((EventSinkHelper.m_RowCurrencyChangeDelegate != null) && (EventSinkHelper.m_RowCurrencyChangeDelegate.Equals(value)))
                            {
                                // found it
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
                                // no more sinks, release the connection point
                                if (cnt <= 1)
                                {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    // don't keep references around
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// WillAssociate Event
        /// </summary>
        public event rdoResultsetEvents_WillAssociateEventHandler WillAssociate
        {
            // Handlers get Cancel by reference through the sink helper, and the value they leave
            // is what the component sees. With several handlers on one helper, each sees what the
            // previous one left, and the last write wins.
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (m_ConnectionPoint == null) Init();
                    // create a helper that fires the event to the client
                    rdoResultsetEvents_SinkHelper EventSinkHelper = new rdoResultsetEvents_SinkHelper();
                    // Store the cookie for this sink
                    int dwCookie = 0;
                    // register for events with the server
                    m_ConnectionPoint.Advise(EventSinkHelper, out dwCookie);
                    // store the cookie in the helper so it knows about it
                    EventSinkHelper.m_dwCookie = dwCookie;
                    // add the callback to the helper's delegate
                    EventSinkHelper.m_WillAssociateDelegate = value;
                    // keep track of event sink helpers for later
                    m_aEventSinkHelpers.Add(EventSinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    if (m_aEventSinkHelpers != null)
                    {
                        // get the current sinks
                        int cnt = m_aEventSinkHelpers.Count;
                        // iterate over the event sink helpers, looking for a match
                        for (int i = 0; i < cnt; i++)
                        {
                            rdoResultsetEvents_SinkHelper EventSinkHelper = (rdoResultsetEvents_SinkHelper)m_aEventSinkHelpers[i];
                            if ((EventSinkHelper.m_WillAssociateDelegate != null) && (EventSinkHelper.m_WillAssociateDelegate.Equals(value)))
                            {
                                // found it
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
                                // no more sinks, release the connection point
                                if (cnt <= 1)
                                {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    // don't keep references around
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// WillDissociate Event
        /// </summary>
        public event rdoResultsetEvents_WillDissociateEventHandler WillDissociate
        {
            // Cancel reaches the handler by reference, as for WillAssociate; setting it is the
            // handler's only way to answer the component.
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (m_ConnectionPoint == null) Init();
                    // create a helper that fires the event to the client
                    rdoResultsetEvents_SinkHelper EventSinkHelper = new rdoResultsetEvents_SinkHelper();
                    // Store the cookie for this sink
                    int dwCookie = 0;
                    // register for events with the server
                    m_ConnectionPoint.Advise(EventSinkHelper, out dwCookie);
                    // store the cookie in the helper so it knows about it
                    EventSinkHelper.m_dwCookie = dwCookie;
                    // add the callback to the helper's delegate
                    EventSinkHelper.m_WillDissociateDelegate = value;
                    // keep track of event sink helpers for later
                    m_aEventSinkHelpers.Add(EventSinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            remove
            {
                Monitor.Enter(this);
                try
                {
                    if (m_aEventSinkHelpers != null)
                    {
                        // get the current sinks
                        int cnt = m_aEventSinkHelpers.Count;
                        // iterate over the event sink helpers, looking for a match
                        for (int i = 0; i < cnt; i++)
                        {
                            rdoResultsetEvents_SinkHelper EventSinkHelper = (rdoResultsetEvents_SinkHelper)m_aEventSinkHelpers[i];
                            if ((EventSinkHelper.m_WillDissociateDelegate != null) && (EventSinkHelper.m_WillDissociateDelegate.Equals(value)))
                            {
                                // found it
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
                                // no more sinks, release the connection point
                                if (cnt <= 1)
                                {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    // don't keep references around
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// WillUpdateRows Event
        /// </summary>
        public event rdoResultsetEvents_WillUpdateRowsEventHandler WillUpdateRows
        {
            // UpdateType is passed by reference, so a value the handler writes goes back to the
            // component. The allowed values are not checked here.
            add
            {
                Monitor.Enter(this);
                try
                {
                    if (m_ConnectionPoint == null) Init();
                    // create a helper that fires the event to the client
                    rdoResultsetEvents_SinkHelper EventSinkHelper = new rdoResultsetEvents_SinkHelper();
                    // Store the cookie for this sink
                    int dwCookie = 0;
                    // register for events with the server
                    m_ConnectionPoint.Advise(EventSinkHelper, out dwCookie);
                    // store the cookie in the helper so it knows about it
                    EventSinkHelper.m_dwCookie = dwCookie;
                    // add the callback to the helper's delegate
                    EventSinkHelper.m_WillUpdateRowsDelegate = value;
                    // keep track of event sink helpers for later
                    m_aEventSinkHelpers.Add(EventSinkHelper);
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
            // Each removal undoes exactly one add, and a handler added through another event is
            // never matched.
            remove
            {
                Monitor.Enter(this);
                try
                {
                    if (m_aEventSinkHelpers != null)
                    {
                        // get the current sinks
                        int cnt = m_aEventSinkHelpers.Count;
                        // iterate over the event sink helpers, looking for a match
                        for (int i = 0; i < cnt; i++)
                        {
                            rdoResultsetEvents_SinkHelper EventSinkHelper = (rdoResultsetEvents_SinkHelper)m_aEventSinkHelpers[i];
                            if ((EventSinkHelper.m_WillUpdateRowsDelegate != null) && (EventSinkHelper.m_WillUpdateRowsDelegate.Equals(value)))
                            {
                                // found it
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(EventSinkHelper.m_dwCookie);
                                // no more sinks, release the connection point
                                if (cnt <= 1)
                                {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    // don't keep references around
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                        }
                    }
                }
                finally
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Constructor.
        /// </summary>
        public rdoResultsetEvents_EventProvider(object ContainerInstance)
        {
            // QI for the connection point container interface
            m_ConnectionPointContainer = (IConnectionPointContainer)ContainerInstance;
        }

        /// <summary>
        /// Finalize
        /// </summary>
        public void Dispose()
        {
            Finalize();
            GC.SuppressFinalize(this);
        }
    }
}
