/*
 * Forwards COM connection-point events to .NET delegates for four outgoing event interfaces. Each
 * provider wraps an IConnectionPointContainer. The first handler added makes it look up one
 * connection point. Every added handler gets its own sink helper that implements the event
 * interface, is advised to that point, and keeps its cookie and a single delegate. The COM source
 * calls the helper's methods, and the helper forwards each call to its delegate when one is set.
 * Removing a handler finds its helper by delegate equality and unadvises it; when the last helper
 * goes, the connection point is released so the next add starts over.
 */
namespace RDO {
    
    
    /// <summary>
    ///rdoEnvironmentEvents_SinkHelper
    ///</summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public sealed class rdoEnvironmentEvents_SinkHelper : rdoEnvironmentEvents {
        
        /// <summary>
        /// Set only on helpers created by add_BeginTrans and null on every other helper;
        /// remove_BeginTrans finds its helper by comparing against this field.
        /// </summary>
        public rdoEnvironmentEvents_BeginTransEventHandler m_BeginTransDelegate;
        
        /// <summary>
        /// Filled only by add_CommitTrans, which gives each CommitTrans subscription its own
        /// helper.
        /// </summary>
        public rdoEnvironmentEvents_CommitTransEventHandler m_CommitTransDelegate;
        
        /// <summary>
        /// Filled only by add_RollbackTrans; stays null on helpers made for the other two events.
        /// </summary>
        public rdoEnvironmentEvents_RollbackTransEventHandler m_RollbackTransDelegate;
        
        /// <summary>
        /// Cookie returned by IConnectionPoint.Advise for this helper's connection; Unadvise needs
        /// it to end exactly this connection. It starts at 0 and is overwritten right after Advise.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// The source calls every advised sink for each event, so each helper of the provider
        /// receives BeginTrans, but only the one holding a BeginTrans delegate invokes anything;
        /// the rest return at once.
        /// </summary>
        public void BeginTrans() {
            if (this.m_BeginTransDelegate != null) {
                this.m_BeginTransDelegate();
            }
        }
        
        /// <summary>
        /// Same forwarding rule: a null delegate makes the incoming COM call a no-op rather than an
        /// error.
        /// </summary>
        public void CommitTrans() {
            if (this.m_CommitTransDelegate != null) {
                this.m_CommitTransDelegate();
            }
        }
        
        /// <summary>
        /// Forwards RollbackTrans to the delegate stored by add_RollbackTrans, if this helper was
        /// created for that event.
        /// </summary>
        public void RollbackTrans() {
            if (this.m_RollbackTransDelegate != null) {
                this.m_RollbackTransDelegate();
            }
        }
        
        /// <summary>
        /// Internal, so only code in this assembly creates helpers; the add methods fill in the
        /// cookie and one delegate after construction.
        /// </summary>
        internal rdoEnvironmentEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_BeginTransDelegate = null;
            this.m_CommitTransDelegate = null;
            this.m_RollbackTransDelegate = null;
        }
    }
    
    /// <summary>
    ///rdoEnvironmentEvents_EventProvider
    ///</summary>
    internal sealed partial class rdoEnvironmentEvents_EventProvider : rdoEnvironmentEvents_Event, System.IDisposable {
        
        /// <summary>
        /// Set once by the constructor and used only by Init to locate the connection point.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Helpers currently advised, in the order they were added. It keeps them reachable and
        /// holds their cookies for Unadvise. It is null before the first add and again after the
        /// last remove.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Null means not connected; the add methods use that as the signal to run Init, so it
        /// doubles as the lazy-initialisation flag.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Called only from the add methods while the lock is held. If FindConnectionPoint throws,
        /// the exception reaches the caller and m_ConnectionPoint stays null, so the next add tries
        /// again.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint connectionPoint = null;
            // Interface ID for FindConnectionPoint; it must name the outgoing interface that
            // rdoEnvironmentEvents_SinkHelper implements, because that is the type later passed to
            // Advise.
            System.Guid eventsGuid = new System.Guid("8B39DFBC-3647-11CF-814A-00AA00A40C25");
            this.m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
            this.m_ConnectionPoint = connectionPoint;
            // A fresh empty list replaces any old one. Init runs only when the connection point is
            // null, and a full removal nulls the list at the same moment.
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Each call creates a separate helper and a separate COM connection, even for a delegate
        /// already added; adding the same handler twice makes it run twice per event and needs two
        /// removes.
        /// </summary>
        public void add_BeginTrans(rdoEnvironmentEvents_BeginTransEventHandler value) {
            // All add and remove methods lock the provider itself, because they share the helper
            // list and the connection point.
            System.Threading.Monitor.Enter(this);
            try {
                // Connects lazily: nothing is looked up until the first handler of any event on
                // this provider arrives.
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                int cookie  = 0;
                rdoEnvironmentEvents_SinkHelper sinkHelper  = new rdoEnvironmentEvents_SinkHelper();
                // Advise runs before the helper is stored; if it throws, the helper is dropped,
                // the list is unchanged and the finally block still releases the lock.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // The cookie is kept on the helper so the matching remove can hand it to Unadvise.
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_BeginTransDelegate = value;
                // Holding the helper in the list keeps the managed sink alive for as long as the
                // source may call it.
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Scans the helpers in order and removes only the first one whose BeginTrans delegate
        /// equals value. A value that matches nothing, or a call made before any add, changes
        /// nothing.
        /// </summary>
        public void remove_BeginTrans(rdoEnvironmentEvents_BeginTransEventHandler value) {
            System.Threading.Monitor.Enter(this);
            try {
                // A null list means nothing was added yet, or the last helper was already removed;
                // the method then does nothing.
                if (this.m_aEventSinkHelpers != null) {
                    // Count is taken before any removal; below it tells whether the matched helper
                    // was the only one left.
                    int count  = this.m_aEventSinkHelpers.Count;
                    int index  = 0;
                    if (0 < count) {
                        do {
                            rdoEnvironmentEvents_SinkHelper sinkHelper  = (rdoEnvironmentEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                            // Delegate Equals compares target and method, so an equal delegate
                            // built separately still matches. Helpers created for other events
                            // have null here and are skipped.
                            if (sinkHelper.m_BeginTransDelegate != null && sinkHelper.m_BeginTransDelegate.Equals(value)) {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                // Unadvise stops the source from calling this helper; the helper
                                // has already been taken out of the list.
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                // With count 3 the loop stops here, leaving two helpers and the
                                // connection point in place. With count 1 the list is now empty
                                // and control falls through to release the point.
                                if (count > 1) {
                                    break;
                                }
                                // Drops the runtime callable wrapper's reference to the connection
                                // point. Nulling both fields returns the provider to its starting
                                // state, so the next add runs Init again.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            // No match at this position: step on, and the loop ends once index
                            // reaches the count taken at the start.
                            index++;
                        }
                        while (count > index);
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same steps as add_BeginTrans; the new helper carries only the CommitTrans delegate, so
        /// the shared connection point gains one sink per CommitTrans handler.
        /// </summary>
        public void add_CommitTrans(rdoEnvironmentEvents_CommitTransEventHandler value) {
            System.Threading.Monitor.Enter(this);
            try {
                // Any earlier add of another event on this provider has already connected, so Init
                // is skipped here.
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                int cookie  = 0;
                rdoEnvironmentEvents_SinkHelper sinkHelper  = new rdoEnvironmentEvents_SinkHelper();
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_CommitTransDelegate = value;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Matches on m_CommitTransDelegate only, so a delegate added through add_BeginTrans is not
        /// found here even if it is the same delegate instance.
        /// </summary>
        public void remove_CommitTrans(rdoEnvironmentEvents_CommitTransEventHandler value) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count  = this.m_aEventSinkHelpers.Count;
                    int index  = 0;
                    if (0 < count) {
                        do {
                            rdoEnvironmentEvents_SinkHelper sinkHelper  = (rdoEnvironmentEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                            if (sinkHelper.m_CommitTransDelegate != null && sinkHelper.m_CommitTransDelegate.Equals(value)) {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                // Count 1 means this was the last helper of any event on this
                                // provider, not merely the last CommitTrans one.
                                if (count > 1) {
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index++;
                        }
                        while (count > index);
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Creates a helper whose only delegate is RollbackTrans, advised to the same connection
        /// point as the other two events.
        /// </summary>
        public void add_RollbackTrans(rdoEnvironmentEvents_RollbackTransEventHandler value) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                int cookie  = 0;
                rdoEnvironmentEvents_SinkHelper sinkHelper  = new rdoEnvironmentEvents_SinkHelper();
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_RollbackTransDelegate = value;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removal on the RollbackTrans field, with the same first-match, last-helper release rule
        /// as the other remove methods.
        /// </summary>
        public void remove_RollbackTrans(rdoEnvironmentEvents_RollbackTransEventHandler value) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count  = this.m_aEventSinkHelpers.Count;
                    int index  = 0;
                    if (0 < count) {
                        do {
                            rdoEnvironmentEvents_SinkHelper sinkHelper  = (rdoEnvironmentEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                            if (sinkHelper.m_RollbackTransDelegate != null && sinkHelper.m_RollbackTransDelegate.Equals(value)) {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                // Once the list empties, the connection point is released here,
                                // whichever event last held a helper.
                                if (count > 1) {
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index++;
                        }
                        while (count > index);
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The cast throws InvalidCastException if obj does not expose IConnectionPointContainer.
        /// No connection is made until the first add.
        /// </summary>
        public rdoEnvironmentEvents_EventProvider(object obj) {
            this.m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)obj;
        }
        
        /// <summary>
        /// Calls the finalizer body directly, then SuppressFinalize keeps the garbage collector
        /// from running it a second time.
        /// </summary>
        public void Dispose() {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
    
    /// <summary>
    ///rdoEngineEvents_SinkHelper
    ///</summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public sealed class rdoEngineEvents_SinkHelper : rdoEngineEvents {
        
        /// <summary>
        /// Set by add_InfoMessage, the only add method for this interface, and compared by
        /// remove_InfoMessage.
        /// </summary>
        public rdoEngineEvents_InfoMessageEventHandler m_InfoMessageDelegate;
        
        /// <summary>
        /// Advise cookie for this helper, passed to Unadvise when its handler is removed.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Invoked by the COM source; a null delegate makes the call a no-op.
        /// </summary>
        public void InfoMessage() {
            if (this.m_InfoMessageDelegate != null) {
                this.m_InfoMessageDelegate();
            }
        }
        
        /// <summary>
        /// Starts with no cookie and no delegate; add_InfoMessage supplies both after Advise
        /// succeeds.
        /// </summary>
        internal rdoEngineEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_InfoMessageDelegate = null;
        }
    }
    
    /// <summary>
    ///rdoEngineEvents_EventProvider
    ///</summary>
    internal sealed partial class rdoEngineEvents_EventProvider : rdoEngineEvents_Event, System.IDisposable {
        
        /// <summary>
        /// Supplied by the constructor; Init asks it for the connection point.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// One entry per added InfoMessage handler, null while no handler is attached.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Null until the first add_InfoMessage and again after the last handler is removed.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Looks up the connection point for the interface rdoEngineEvents_SinkHelper implements
        /// and starts an empty helper list.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint connectionPoint = null;
            // Must be the IID of the interface implemented by rdoEngineEvents_SinkHelper, since
            // helpers of that type are what Advise receives.
            System.Guid eventsGuid = new System.Guid("EE008643-64A8-11CE-920F-08002B369A33");
            this.m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
            this.m_ConnectionPoint = connectionPoint;
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Adding a null value still advises a helper, which then ignores every call;
        /// remove_InfoMessage(null) cannot match it, because the field check requires a non-null
        /// delegate.
        /// </summary>
        public void add_InfoMessage(rdoEngineEvents_InfoMessageEventHandler value) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                int cookie  = 0;
                rdoEngineEvents_SinkHelper sinkHelper  = new rdoEngineEvents_SinkHelper();
                // A failing Advise leaves the list unchanged and the lock is released by the
                // finally block.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_InfoMessageDelegate = value;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// With only one event here, every helper in the list holds an InfoMessage delegate;
        /// equality alone picks which one goes.
        /// </summary>
        public void remove_InfoMessage(rdoEngineEvents_InfoMessageEventHandler value) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count  = this.m_aEventSinkHelpers.Count;
                    int index  = 0;
                    if (0 < count) {
                        do {
                            rdoEngineEvents_SinkHelper sinkHelper  = (rdoEngineEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                            if (sinkHelper.m_InfoMessageDelegate != null && sinkHelper.m_InfoMessageDelegate.Equals(value)) {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                // More than one helper before removal means others remain advised,
                                // so the connection point is kept.
                                if (count > 1) {
                                    break;
                                }
                                // The last helper is gone: the connection point is released and
                                // both fields are cleared so a later add reconnects.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index++;
                        }
                        while (count > index);
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Stores the container only; a non-container object fails at this cast with
        /// InvalidCastException.
        /// </summary>
        public rdoEngineEvents_EventProvider(object obj) {
            this.m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)obj;
        }
        
        /// <summary>
        /// Runs the finalizer body now and keeps the garbage collector from running it again.
        /// </summary>
        public void Dispose() {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
    
    /// <summary>
    ///rdoConnectionEvents_SinkHelper
    ///</summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public sealed class rdoConnectionEvents_SinkHelper : rdoConnectionEvents {
        
        /// <summary>
        /// Each of the six delegate fields is set only by its matching add method, so a given
        /// helper forwards exactly one of the six events.
        /// </summary>
        public rdoConnectionEvents_ConnectEventHandler m_ConnectDelegate;
        
        public rdoConnectionEvents_BeforeConnectEventHandler m_BeforeConnectDelegate;
        
        public rdoConnectionEvents_DisconnectEventHandler m_DisconnectDelegate;
        
        /// <summary>
        /// Receives the rdoQuery object and the success flag unchanged from the COM call.
        /// </summary>
        public rdoConnectionEvents_QueryCompleteEventHandler m_QueryCompleteDelegate;
        
        public rdoConnectionEvents_QueryTimeoutEventHandler m_QueryTimeoutDelegate;
        
        public rdoConnectionEvents_WillExecuteEventHandler m_WillExecuteDelegate;
        
        /// <summary>
        /// Advise cookie for this helper's connection, used by whichever remove method matches its
        /// delegate.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Passes the Connected flag through unchanged to the handler.
        /// </summary>
        public void Connect(bool Connected) {
            if (this.m_ConnectDelegate != null) {
                this.m_ConnectDelegate(Connected);
            }
        }
        
        /// <summary>
        /// Name and CP are by reference, so values the handler assigns are passed back to the COM
        /// caller when this method returns.
        /// </summary>
        public void BeforeConnect(ref string Name, ref object CP) {
            if (this.m_BeforeConnectDelegate != null) {
                this.m_BeforeConnectDelegate(ref Name, ref CP);
            }
        }
        
        /// <summary>
        /// Forwards Disconnect only if this helper was created by add_Disconnect.
        /// </summary>
        public void Disconnect() {
            if (this.m_DisconnectDelegate != null) {
                this.m_DisconnectDelegate();
            }
        }
        
        /// <summary>
        /// Passes the query and the success flag to the handler in that order.
        /// </summary>
        public void QueryComplete(RDO.rdoQuery ry, bool Success) {
            if (this.m_QueryCompleteDelegate != null) {
                this.m_QueryCompleteDelegate(ry, Success);
            }
        }
        
        /// <summary>
        /// Cancel is by reference, so a handler's assignment reaches the caller; if no delegate is
        /// set, Cancel keeps the value the caller sent.
        /// </summary>
        public void QueryTimeout(RDO.rdoQuery ry, ref bool Cancel) {
            if (this.m_QueryTimeoutDelegate != null) {
                this.m_QueryTimeoutDelegate(ry, ref Cancel);
            }
        }
        
        /// <summary>
        /// Same by-reference Cancel as QueryTimeout; it passes the query about to run to the
        /// handler.
        /// </summary>
        public void WillExecute(RDO.rdoQuery ry, ref bool Cancel) {
            if (this.m_WillExecuteDelegate != null) {
                this.m_WillExecuteDelegate(ry, ref Cancel);
            }
        }
        
        /// <summary>
        /// All six delegates start null; the creating add method sets exactly one of them.
        /// </summary>
        internal rdoConnectionEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_ConnectDelegate = null;
            this.m_BeforeConnectDelegate = null;
            this.m_DisconnectDelegate = null;
            this.m_QueryCompleteDelegate = null;
            this.m_QueryTimeoutDelegate = null;
            this.m_WillExecuteDelegate = null;
        }
    }
    
    /// <summary>
    ///rdoConnectionEvents_EventProvider
    ///</summary>
    internal sealed partial class rdoConnectionEvents_EventProvider : rdoConnectionEvents_Event, System.IDisposable {
        
        /// <summary>
        /// Given by the constructor; all six events are found through this container.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Helpers for all six events in one list; the position of an entry says nothing about
        /// which event it serves.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// One connection point carries all six events. It is released only when the last helper,
        /// of any event, is removed.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Runs on the first add of any of the six events, under the lock held by that add method.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint connectionPoint = null;
            // Must be the IID of the interface rdoConnectionEvents_SinkHelper implements, because
            // those helpers are the sinks given to Advise.
            System.Guid eventsGuid = new System.Guid("8B39DFBD-3647-11CF-814A-00AA00A40C25");
            this.m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
            this.m_ConnectionPoint = connectionPoint;
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Gives the Connect handler its own helper and cookie on the shared connection point.
        /// </summary>
        public void add_Connect(rdoConnectionEvents_ConnectEventHandler value) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                int cookie  = 0;
                rdoConnectionEvents_SinkHelper sinkHelper  = new rdoConnectionEvents_SinkHelper();
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_ConnectDelegate = value;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Finds the first helper whose Connect delegate equals value; helpers for the other five
        /// events are skipped on their null field.
        /// </summary>
        public void remove_Connect(rdoConnectionEvents_ConnectEventHandler value) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count  = this.m_aEventSinkHelpers.Count;
                    int index  = 0;
                    if (0 < count) {
                        do {
                            rdoConnectionEvents_SinkHelper sinkHelper  = (rdoConnectionEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                            if (sinkHelper.m_ConnectDelegate != null && sinkHelper.m_ConnectDelegate.Equals(value)) {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                // Count is the size before removal: 2 or more keeps the
                                // connection, 1 means the list just emptied.
                                if (count > 1) {
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index++;
                        }
                        while (count > index);
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Its helper forwards BeforeConnect, including by-reference writes to Name and CP.
        /// </summary>
        public void add_BeforeConnect(rdoConnectionEvents_BeforeConnectEventHandler value) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                int cookie  = 0;
                rdoConnectionEvents_SinkHelper sinkHelper  = new rdoConnectionEvents_SinkHelper();
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_BeforeConnectDelegate = value;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first BeforeConnect match and unadvises its cookie.
        /// </summary>
        public void remove_BeforeConnect(rdoConnectionEvents_BeforeConnectEventHandler value) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count  = this.m_aEventSinkHelpers.Count;
                    int index  = 0;
                    if (0 < count) {
                        do {
                            rdoConnectionEvents_SinkHelper sinkHelper  = (rdoConnectionEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                            if (sinkHelper.m_BeforeConnectDelegate != null && sinkHelper.m_BeforeConnectDelegate.Equals(value)) {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (count > 1) {
                                    break;
                                }
                                // The final helper is gone, so the connection point's wrapper is
                                // released and both fields reset.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index++;
                        }
                        while (count > index);
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Creates one helper per Disconnect handler; the same handler added twice runs twice per
        /// event.
        /// </summary>
        public void add_Disconnect(rdoConnectionEvents_DisconnectEventHandler value) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                int cookie  = 0;
                rdoConnectionEvents_SinkHelper sinkHelper  = new rdoConnectionEvents_SinkHelper();
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DisconnectDelegate = value;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// A delegate not found here leaves both the list and the connection untouched.
        /// </summary>
        public void remove_Disconnect(rdoConnectionEvents_DisconnectEventHandler value) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count  = this.m_aEventSinkHelpers.Count;
                    int index  = 0;
                    if (0 < count) {
                        do {
                            rdoConnectionEvents_SinkHelper sinkHelper  = (rdoConnectionEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                            if (sinkHelper.m_DisconnectDelegate != null && sinkHelper.m_DisconnectDelegate.Equals(value)) {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (count > 1) {
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index++;
                        }
                        while (count > index);
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same lazy connect and Advise steps, with the new helper forwarding QueryComplete only.
        /// </summary>
        public void add_QueryComplete(rdoConnectionEvents_QueryCompleteEventHandler value) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                int cookie  = 0;
                rdoConnectionEvents_SinkHelper sinkHelper  = new rdoConnectionEvents_SinkHelper();
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_QueryCompleteDelegate = value;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Matched on m_QueryCompleteDelegate; a QueryTimeout handler is never removed by this
        /// method.
        /// </summary>
        public void remove_QueryComplete(rdoConnectionEvents_QueryCompleteEventHandler value) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count  = this.m_aEventSinkHelpers.Count;
                    int index  = 0;
                    if (0 < count) {
                        do {
                            rdoConnectionEvents_SinkHelper sinkHelper  = (rdoConnectionEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                            if (sinkHelper.m_QueryCompleteDelegate != null && sinkHelper.m_QueryCompleteDelegate.Equals(value)) {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (count > 1) {
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index++;
                        }
                        while (count > index);
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The handler gets a by-reference Cancel through its helper.
        /// </summary>
        public void add_QueryTimeout(rdoConnectionEvents_QueryTimeoutEventHandler value) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                int cookie  = 0;
                rdoConnectionEvents_SinkHelper sinkHelper  = new rdoConnectionEvents_SinkHelper();
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_QueryTimeoutDelegate = value;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes one QueryTimeout subscription per call, matched by delegate equality.
        /// </summary>
        public void remove_QueryTimeout(rdoConnectionEvents_QueryTimeoutEventHandler value) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count  = this.m_aEventSinkHelpers.Count;
                    int index  = 0;
                    if (0 < count) {
                        do {
                            rdoConnectionEvents_SinkHelper sinkHelper  = (rdoConnectionEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                            if (sinkHelper.m_QueryTimeoutDelegate != null && sinkHelper.m_QueryTimeoutDelegate.Equals(value)) {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (count > 1) {
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index++;
                        }
                        while (count > index);
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Last of the six add methods; it follows the same order: connect if needed, Advise, store
        /// cookie and delegate, keep the helper.
        /// </summary>
        public void add_WillExecute(rdoConnectionEvents_WillExecuteEventHandler value) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                int cookie  = 0;
                rdoConnectionEvents_SinkHelper sinkHelper  = new rdoConnectionEvents_SinkHelper();
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_WillExecuteDelegate = value;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// After this removal, if no helper of any event remains, the connection point is released
        /// and the next add of any event calls Init.
        /// </summary>
        public void remove_WillExecute(rdoConnectionEvents_WillExecuteEventHandler value) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count  = this.m_aEventSinkHelpers.Count;
                    int index  = 0;
                    if (0 < count) {
                        do {
                            rdoConnectionEvents_SinkHelper sinkHelper  = (rdoConnectionEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                            if (sinkHelper.m_WillExecuteDelegate != null && sinkHelper.m_WillExecuteDelegate.Equals(value)) {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (count > 1) {
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index++;
                        }
                        while (count > index);
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The cast is the only work done here; the connection point is found later by Init.
        /// </summary>
        public rdoConnectionEvents_EventProvider(object obj) {
            this.m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)obj;
        }
        
        /// <summary>
        /// Invokes the finalizer body and then SuppressFinalize so the garbage collector does not
        /// repeat it.
        /// </summary>
        public void Dispose() {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
    
    /// <summary>
    ///rdoColumnEvents_SinkHelper
    ///</summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public sealed class rdoColumnEvents_SinkHelper : rdoColumnEvents {
        
        /// <summary>
        /// Forwarded by DataChanged; null on helpers made for WillChangeData.
        /// </summary>
        public rdoColumnEvents_DataChangedEventHandler m_DataChangedDelegate;
        
        /// <summary>
        /// Receives NewValue and Cancel by reference, so the handler can replace the value or set
        /// Cancel.
        /// </summary>
        public rdoColumnEvents_WillChangeDataEventHandler m_WillChangeDataDelegate;
        
        /// <summary>
        /// Cookie from Advise for this helper, stored by the code that advises it.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// A null delegate makes the COM call a no-op.
        /// </summary>
        public void DataChanged() {
            if (this.m_DataChangedDelegate != null) {
                this.m_DataChangedDelegate();
            }
        }
        
        /// <summary>
        /// Writes the handler makes to NewValue or Cancel go back to the COM caller through the ref
        /// parameters; with no delegate both keep their incoming values.
        /// </summary>
        public void WillChangeData(ref object NewValue, ref bool Cancel) {
            if (this.m_WillChangeDataDelegate != null) {
                this.m_WillChangeDataDelegate(ref NewValue, ref Cancel);
            }
        }
        
        /// <summary>
        /// Starts with cookie 0 and both delegates null, ready for one delegate and the cookie to
        /// be set after Advise.
        /// </summary>
        internal rdoColumnEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_DataChangedDelegate = null;
            this.m_WillChangeDataDelegate = null;
        }
    }
}
