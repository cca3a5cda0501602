/*
 * Connects handlers to the outgoing events of a COM object through its connection points. The
 * constructor only stores the container; the first add_ call runs Init, which looks up the event
 * connection point and creates the helper list. Each add_ method creates a fresh
 * DBGridEvents_SinkHelper, advises it on the connection point, stores the returned cookie and one
 * handler on it, and appends it to the one list shared by every event kind. Each remove_ method
 * finds the first helper holding an equal handler and unadvises its cookie. When that was the last
 * helper of any kind, it also releases the connection point, so a later add starts over. Every
 * add_ and remove_ method locks on the instance itself, so their changes to the list and the
 * connection point never interleave.
 */
namespace MSDBGrid {
    using System;
    using System.Runtime.InteropServices;
    
    
    internal sealed partial class DBGridEvents_EventProvider : DBGridEvents_Event, System.IDisposable {
        
        /// <summary>
        /// Set once by the constructor and only read afterwards, by Init, each time the connection
        /// point has to be looked up again.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Holds one sink helper per successful add_ call, for every event kind in a single list,
        /// in the order they were added. It is null before the first add_ and again after the last
        /// helper is removed, and remove_ methods treat null as nothing to remove.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// Serves as the initialized flag: add_ methods call Init whenever it is null. It becomes
        /// null again, together with the helper list, when a remove_ call takes out the only
        /// remaining helper.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Looks up the connection point for the event interface on the stored container and starts
        /// a new, empty helper list. It is called only from add_ methods, while the lock is held
        /// and the connection point is null, so it runs again after a full teardown and asks the
        /// container afresh.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint pPoint = null;
            // This is the interface ID of the outgoing event interface requested from the
            // container. It must match the interface the sink helper implements, or the lookup
            // or the Advise calls fail.
            System.Guid eventsGuid = new System.Guid("00028C05-0000-0000-C000-000000000046");
            // The found connection point comes back through the out parameter. If the lookup
            // fails, the exception leaves the calling add_ method before any helper is created,
            // and that method's finally block releases the lock.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out pPoint);
            // Assigned only after the lookup returns, so a failed lookup leaves the field null and
            // the next add_ call tries Init again.
            this.m_ConnectionPoint = pPoint;
            // Init only runs while the connection point is null, and in every path here the list
            // is then null or holds no helpers. Replacing it therefore drops no registered helper.
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Registers a Click handler by giving it its own sink helper and its own connection. Two
        /// add_Click calls with the same handler create two advised helpers with two cookies, not
        /// one shared registration.
        /// </summary>
        public void add_Click(DBGridEvents_ClickEventHandler handler) {
            // Takes the same lock as every other add_ and remove_ method, so Init, Advise and the
            // list update form one step relative to the other accessors.
            System.Threading.Monitor.Enter(this);
            try {
                // Null here means either that no add_ has run yet or that the last helper was
                // removed; either way the connection point must be looked up before Advise can be
                // called.
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                // A new helper per call, never shared or reused, so each handler has its own
                // cookie and can be unadvised on its own.
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                // Advise connects the helper as an event sink and returns the cookie that
                // identifies this one connection. Unadvise needs that cookie to undo it, so it is
                // kept on the helper.
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The handler is attached only after Advise succeeds. If Advise throws, the helper
                // gets no handler and is not listed, and the finally block still releases the
                // lock.
                helper.m_ClickDelegate = handler;
                // Appending last keeps the rule that every listed helper already carries the
                // cookie from its Advise; remove_ methods rely on that when they call Unadvise.
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                // Runs even when Init or Advise throws, so a failed add never leaves the instance
                // locked.
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Undoes one earlier add_Click for an equal handler. It scans the shared list from the
        /// oldest helper, acts on the first match only and stops, so a handler added twice needs
        /// two calls. A handler that was never added, or a call made while the list is null,
        /// changes nothing and throws nothing.
        /// </summary>
        public void remove_Click(DBGridEvents_ClickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                // Null when nothing is registered for any event, including after the last removal
                // has torn the connection down.
                if (this.m_aEventSinkHelpers != null) {
                    // The count is read once before the loop. That holds only because the loop
                    // breaks right after RemoveAt; going on past a removal would index beyond the
                    // shortened list.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        // The cast holds because the add_ methods only ever put
                        // DBGridEvents_SinkHelper objects into this list.
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        // This provider sets only one handler field per helper, so helpers
                        // registered for other events have no Click handler and the null check
                        // skips them before Equals is called.
                        if (helper.m_ClickDelegate != null && helper.m_ClickDelegate.Equals(handler)) {
                            // The helper leaves the list before Unadvise is called, while the lock
                            // is still held; its cookie is read afterwards from the local
                            // variable.
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            // Unadvise with the cookie stored at add time ends only this helper's
                            // connection; every other helper keeps its own.
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // count is the list size before RemoveAt, so 1 means the list is now
                            // empty across every event kind, not just Click. Example: after
                            // add_Click(A) and add_KeyUp(B), remove_Click(A) sees count 2 and
                            // keeps the connection point; a following remove_KeyUp(B) sees count 1
                            // and releases it.
                            if (count == 1) {
                                // ReleaseComObject drops the runtime wrapper's reference to the
                                // connection point. Both fields are then cleared, so the next add_
                                // call runs Init and obtains a fresh one.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Stores the handler in m_DblClickDelegate. Click and DblClick helpers share one list and
        /// one connection point, so the first add of either kind runs Init, and later adds of both
        /// reuse that connection point.
        /// </summary>
        public void add_DblClick(DBGridEvents_DblClickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DblClickDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Matches only on m_DblClickDelegate. Example: with the list [Click A, DblClick B], index
        /// 0 fails the null check and index 1 matches; because count was 2, the connection point
        /// stays open for the Click helper.
        /// </summary>
        public void remove_DblClick(DBGridEvents_DblClickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_DblClickDelegate != null && helper.m_DblClickDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Adds one more connection, for an AfterColUpdate handler. Three adds of any events leave
        /// three helpers with three cookies from the same connection point; nothing here merges
        /// handlers per event.
        /// </summary>
        public void add_AfterColUpdate(DBGridEvents_AfterColUpdateEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_AfterColUpdateDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the oldest helper whose m_AfterColUpdateDelegate equals handler. Example: with
        /// list [X, Y] holding the same handler H added twice, the call removes X at index 0 and
        /// unadvises X's cookie, leaving Y connected until a second call.
        /// </summary>
        public void remove_AfterColUpdate(DBGridEvents_AfterColUpdateEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_AfterColUpdateDelegate != null && helper.m_AfterColUpdateDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The Init check and the Advise call sit in the same locked region, so two threads adding
        /// the first handlers at the same time cannot both run Init.
        /// </summary>
        public void add_AfterDelete(DBGridEvents_AfterDeleteEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_AfterDeleteDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// When the matched helper was the only one listed, this call also releases the connection
        /// point and sets both fields to null, so a later add of any event repeats the lookup
        /// through Init.
        /// </summary>
        public void remove_AfterDelete(DBGridEvents_AfterDeleteEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_AfterDeleteDelegate != null && helper.m_AfterDeleteDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// If Init throws, the exception passes out of this method with nothing listed and the lock
        /// released. The connection point stays null, so the next add_ call retries the lookup.
        /// </summary>
        public void add_AfterInsert(DBGridEvents_AfterInsertEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_AfterInsertDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Equals on the stored handler decides the match, and the null check in front of it keeps
        /// Equals from being called on helpers that belong to other events.
        /// </summary>
        public void remove_AfterInsert(DBGridEvents_AfterInsertEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_AfterInsertDelegate != null && helper.m_AfterInsertDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The helper is listed with its cookie already set, so any later remove_ call can pass
        /// that cookie straight to Unadvise.
        /// </summary>
        public void add_AfterUpdate(DBGridEvents_AfterUpdateEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_AfterUpdateDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// With the list null, this returns at once without touching the connection point, which is
        /// also null in that state.
        /// </summary>
        public void remove_AfterUpdate(DBGridEvents_AfterUpdateEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_AfterUpdateDelegate != null && helper.m_AfterUpdateDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Each add_ method differs only in the handler field it fills, here
        /// m_BeforeColUpdateDelegate. A change to the connect steps has to be repeated in every
        /// add_ method to keep them consistent.
        /// </summary>
        public void add_BeforeColUpdate(DBGridEvents_BeforeColUpdateEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_BeforeColUpdateDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The loop bound is the count taken before any removal. At most one RemoveAt happens per
        /// call and it is followed by break, so indexing never passes the end of the list.
        /// </summary>
        public void remove_BeforeColUpdate(DBGridEvents_BeforeColUpdateEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_BeforeColUpdateDelegate != null && helper.m_BeforeColUpdateDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Advise hands the helper object to the connection point as the sink. The provider keeps
        /// its own reference in the list, so the same helper and its cookie can be found again
        /// later.
        /// </summary>
        public void add_BeforeDelete(DBGridEvents_BeforeDeleteEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_BeforeDeleteDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// After RemoveAt, the helper can no longer be reached through this provider, but its
        /// cookie is still read from the local variable for Unadvise.
        /// </summary>
        public void remove_BeforeDelete(DBGridEvents_BeforeDeleteEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_BeforeDeleteDelegate != null && helper.m_BeforeDeleteDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The lock is entered before try, so the finally block calls Monitor.Exit only when the
        /// lock was actually taken.
        /// </summary>
        public void add_BeforeInsert(DBGridEvents_BeforeInsertEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_BeforeInsertDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Worked case: the list [Click A, BeforeInsert B, BeforeInsert B] gives count 3. The loop
        /// skips index 0, removes index 1, unadvises its cookie and breaks, leaving [Click A,
        /// BeforeInsert B] with the connection point open.
        /// </summary>
        public void remove_BeforeInsert(DBGridEvents_BeforeInsertEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_BeforeInsertDelegate != null && helper.m_BeforeInsertDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registration never checks for an existing equal handler. Calling this twice with the
        /// same handler gives two connections, and each needs its own remove_BeforeUpdate.
        /// </summary>
        public void add_BeforeUpdate(DBGridEvents_BeforeUpdateEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_BeforeUpdateDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// If no helper carries an equal handler, the loop runs up to count and the method returns
        /// with the list and the connection point unchanged.
        /// </summary>
        public void remove_BeforeUpdate(DBGridEvents_BeforeUpdateEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_BeforeUpdateDelegate != null && helper.m_BeforeUpdateDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Advise comes before listing and throws out of the method on failure, so the list never
        /// receives a helper whose Advise failed.
        /// </summary>
        public void add_ColResize(DBGridEvents_ColResizeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ColResizeDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Only the call that removes the last listed helper, whatever its event, releases the
        /// connection point. Removing every ColResize helper does not release it while helpers of
        /// other events remain.
        /// </summary>
        public void remove_ColResize(DBGridEvents_ColResizeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_ColResizeDelegate != null && helper.m_ColResizeDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Adds take the same instance lock as removes, so add_HeadClick cannot observe the
        /// connection point partway through being released and nulled by a remove_ call.
        /// </summary>
        public void add_HeadClick(DBGridEvents_HeadClickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_HeadClickDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The index found by the scan goes straight to RemoveAt with no second search, so the
        /// helper removed and the cookie unadvised belong to the same object.
        /// </summary>
        public void remove_HeadClick(DBGridEvents_HeadClickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_HeadClickDelegate != null && helper.m_HeadClickDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Example: the first add on a new provider finds the connection point null, runs Init,
        /// gets cookie c1 from Advise and leaves the list as [RowColChange handler with c1].
        /// </summary>
        public void add_RowColChange(DBGridEvents_RowColChangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_RowColChangeDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unadvise is called without a null check on the connection point. Init creates a non-null
        /// list only after assigning the connection point, and teardown clears both together.
        /// </summary>
        public void remove_RowColChange(DBGridEvents_RowColChangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_RowColChangeDelegate != null && helper.m_RowColChangeDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// A helper is created fresh for every call and is never reused, even after its handler is
        /// removed; remove_ methods simply drop it from the list.
        /// </summary>
        public void add_RowResize(DBGridEvents_RowResizeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_RowResizeDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The scan walks the shared list of all events rather than a per-event list, so its cost
        /// grows with the number of helpers of every kind.
        /// </summary>
        public void remove_RowResize(DBGridEvents_RowResizeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_RowResizeDelegate != null && helper.m_RowResizeDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Scroll handlers get the same treatment as every other event: one helper, one Advise, one
        /// cookie, appended to the shared list under the instance lock.
        /// </summary>
        public void add_Scroll(DBGridEvents_ScrollEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ScrollDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Only helpers whose m_ScrollDelegate is set can match. A helper registered through
        /// add_Click with the same handler is unaffected, because it is found through a different
        /// field.
        /// </summary>
        public void remove_Scroll(DBGridEvents_ScrollEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_ScrollDelegate != null && helper.m_ScrollDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The initial 0 is overwritten through the out argument, so the value kept on the helper
        /// is always the one Advise returned.
        /// </summary>
        public void add_SelChange(DBGridEvents_SelChangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_SelChangeDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Release and nulling happen inside the lock. A concurrent add therefore sees either the
        /// old connection point with its list, or null for both, and in the second case it runs
        /// Init.
        /// </summary>
        public void remove_SelChange(DBGridEvents_SelChangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_SelChangeDelegate != null && helper.m_SelChangeDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// This method reaches Init only when the field is null. Once set, the connection point is
        /// shared by every later add_ of any event until teardown.
        /// </summary>
        public void add_SplitChange(DBGridEvents_SplitChangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_SplitChangeDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// After a match the method breaks out, so later helpers with an equal handler stay listed
        /// and connected.
        /// </summary>
        public void remove_SplitChange(DBGridEvents_SplitChangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_SplitChangeDelegate != null && helper.m_SplitChangeDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// MouseMove handlers may be added many times. Each call costs one Advise call on the COM
        /// connection point and adds one list entry.
        /// </summary>
        public void add_MouseMove(DBGridEvents_MouseMoveEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_MouseMoveDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Example: with list [MouseMove H] alone, count is 1. The match at index 0 is removed and
        /// its cookie unadvised, and because count was 1 the connection point is released and both
        /// fields become null.
        /// </summary>
        public void remove_MouseMove(DBGridEvents_MouseMoveEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_MouseMoveDelegate != null && helper.m_MouseMoveDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The helper type is the same for every event. Which remove_ method can find this helper
        /// later is decided only by the field set here, m_MouseDownDelegate.
        /// </summary>
        public void add_MouseDown(DBGridEvents_MouseDownEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_MouseDownDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// A handler registered only through add_MouseUp finds no match here, because the lookup
        /// reads m_MouseDownDelegate and this provider leaves that field unset on MouseUp helpers.
        /// </summary>
        public void remove_MouseDown(DBGridEvents_MouseDownEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_MouseDownDelegate != null && helper.m_MouseDownDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// If Init ran during this call and Advise then fails, the connection point stays assigned
        /// with an empty list, and the next add_ reuses it without calling Init.
        /// </summary>
        public void add_MouseUp(DBGridEvents_MouseUpEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_MouseUpDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The teardown check uses the count from before the removal, not the list's current Count,
        /// which would already be 0 for the last helper.
        /// </summary>
        public void remove_MouseUp(DBGridEvents_MouseUpEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_MouseUpDelegate != null && helper.m_MouseUpDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// KeyUp handlers are stored in m_KeyUpDelegate. The lock is released in the finally block
        /// whether Init, Advise or the list append throws.
        /// </summary>
        public void add_KeyUp(DBGridEvents_KeyUpEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_KeyUpDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// On a provider that has never had an add_ call, this returns without effect, because the
        /// list field is still null.
        /// </summary>
        public void remove_KeyUp(DBGridEvents_KeyUpEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_KeyUpDelegate != null && helper.m_KeyUpDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// KeyUp, KeyDown and KeyPress each have their own field on the helper but go through the
        /// one connection point. The order of the add calls decides their order in the shared list.
        /// </summary>
        public void add_KeyDown(DBGridEvents_KeyDownEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_KeyDownDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// RemoveAt shifts later helpers down by one; the break right after it stops the loop
        /// before it could skip or misread the next entry.
        /// </summary>
        public void remove_KeyDown(DBGridEvents_KeyDownEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_KeyDownDelegate != null && helper.m_KeyDownDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Example: after add_KeyDown(A) the list is [A with c1]. add_KeyPress(B) skips Init
        /// because the connection point is set, gets c2, and the list becomes [A with c1, B with
        /// c2].
        /// </summary>
        public void add_KeyPress(DBGridEvents_KeyPressEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_KeyPressDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unadvise receives the cookie stored on the matched helper and no other, so further
        /// KeyPress registrations of equal handlers remain connected.
        /// </summary>
        public void remove_KeyPress(DBGridEvents_KeyPressEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_KeyPressDelegate != null && helper.m_KeyPressDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Change handlers follow the same lazy path: nothing is asked of the COM container until
        /// the first add_ of any event.
        /// </summary>
        public void add_Change(DBGridEvents_ChangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ChangeDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The connection point is released only on the last removal, so while any helper is listed
        /// the provider keeps the reference that Unadvise needs for each later removal.
        /// </summary>
        public void remove_Change(DBGridEvents_ChangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_ChangeDelegate != null && helper.m_ChangeDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Stores the handler in m_UnboundGetRelativeBookmarkDelegate after a successful Advise.
        /// Like every add_ method, it never removes or replaces existing helpers.
        /// </summary>
        public void add_UnboundGetRelativeBookmark(DBGridEvents_UnboundGetRelativeBookmarkEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_UnboundGetRelativeBookmarkDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The lookup compares each non-null m_UnboundGetRelativeBookmarkDelegate with handler
        /// through Equals, in list order, and acts on the first hit.
        /// </summary>
        public void remove_UnboundGetRelativeBookmark(DBGridEvents_UnboundGetRelativeBookmarkEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_UnboundGetRelativeBookmarkDelegate != null && helper.m_UnboundGetRelativeBookmarkDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// No limit is placed on the number of helpers. The list grows by one per successful add_
        /// call and shrinks by one per matching remove_ call.
        /// </summary>
        public void add_UnboundReadData(DBGridEvents_UnboundReadDataEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_UnboundReadDataDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Worked case: count 4 with the match at index 3. RemoveAt(3) leaves three helpers and the
        /// cookie is unadvised; since 4 is not 1, the connection point is kept.
        /// </summary>
        public void remove_UnboundReadData(DBGridEvents_UnboundReadDataEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_UnboundReadDataDelegate != null && helper.m_UnboundReadDataDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Init runs under the lock, so its FindConnectionPoint call into the COM container is made
        /// while other add_ and remove_ callers wait.
        /// </summary>
        public void add_UnboundWriteData(DBGridEvents_UnboundWriteDataEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_UnboundWriteDataDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Equals is called on the stored value with handler as the argument, so handler itself is
        /// never dereferenced here.
        /// </summary>
        public void remove_UnboundWriteData(DBGridEvents_UnboundWriteDataEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_UnboundWriteDataDelegate != null && helper.m_UnboundWriteDataDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// A call that throws from Init or Advise leaves no new helper in the list; only a
        /// completed call adds one entry.
        /// </summary>
        public void add_UnboundAddData(DBGridEvents_UnboundAddDataEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_UnboundAddDataDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The teardown here touches no handlers of other events. It runs only when this helper was
        /// the last one listed, so none remain.
        /// </summary>
        public void remove_UnboundAddData(DBGridEvents_UnboundAddDataEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_UnboundAddDataDelegate != null && helper.m_UnboundAddDataDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The handler goes into m_UnboundDeleteRowDelegate; apart from the cookie, this method
        /// sets nothing else on the helper.
        /// </summary>
        public void add_UnboundDeleteRow(DBGridEvents_UnboundDeleteRowEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_UnboundDeleteRowDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Holding the lock across the scan keeps the captured count in step with the list, since
        /// no other accessor can add or remove helpers in the meantime.
        /// </summary>
        public void remove_UnboundDeleteRow(DBGridEvents_UnboundDeleteRowEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_UnboundDeleteRowDelegate != null && helper.m_UnboundDeleteRowDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Error handlers are registered like every other event. Failures from Init or Advise get
        /// no special handling here, so their exceptions reach the caller.
        /// </summary>
        public void add_Error(DBGridEvents_ErrorEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ErrorDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removal follows the shared rule: the first equal match is taken and unadvised by its
        /// cookie, and the connection point is released only when the list held just that helper.
        /// </summary>
        public void remove_Error(DBGridEvents_ErrorEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_ErrorDelegate != null && helper.m_ErrorDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Example: with the list [BeforeColEdit A with c1], add_AfterColEdit(B) gets cookie c2
        /// from the same connection point and appends, giving [A with c1, B with c2].
        /// </summary>
        public void add_AfterColEdit(DBGridEvents_AfterColEditEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_AfterColEditDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The m_AfterColEditDelegate field ties a helper to this method. Helpers created by
        /// add_BeforeColEdit or add_ColEdit are skipped by the null check.
        /// </summary>
        public void remove_AfterColEdit(DBGridEvents_AfterColEditEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_AfterColEditDelegate != null && helper.m_AfterColEditDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Adding after a full teardown is allowed: the null connection point sends this call
        /// through Init, which creates a new list instead of reusing the cleared one.
        /// </summary>
        public void add_BeforeColEdit(DBGridEvents_BeforeColEditEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_BeforeColEditDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// If the same handler was added through both add_BeforeColEdit and add_AfterColEdit, this
        /// call removes only the BeforeColEdit helper.
        /// </summary>
        public void remove_BeforeColEdit(DBGridEvents_BeforeColEditEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_BeforeColEditDelegate != null && helper.m_BeforeColEditDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The helper reference stays local until it is listed, so if Advise throws, no field of
        /// the provider refers to it.
        /// </summary>
        public void add_ColEdit(DBGridEvents_ColEditEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ColEditDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// ReleaseComObject ends the wrapper's reference at once, on the same call that removes the
        /// last helper.
        /// </summary>
        public void remove_ColEdit(DBGridEvents_ColEditEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_ColEditDelegate != null && helper.m_ColEditDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// ButtonClick handlers, like the rest, each get a separate cookie. Once stored, the cookie
        /// is the only link between the helper and its connection.
        /// </summary>
        public void add_ButtonClick(DBGridEvents_ButtonClickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ButtonClickDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Worked case: with list [ButtonClick H with c5], calling remove_ButtonClick(G) where G
        /// does not equal H finds no match and returns, so c5 stays advised.
        /// </summary>
        public void remove_ButtonClick(DBGridEvents_ButtonClickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_ButtonClickDelegate != null && helper.m_ButtonClickDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Follows the same sequence as every add_ method: lock, lazy Init, new helper, Advise,
        /// store cookie and handler, append, unlock.
        /// </summary>
        public void add_OnAddNew(DBGridEvents_OnAddNewEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                DBGridEvents_SinkHelper helper = new DBGridEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnAddNewDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// As with every remove_ method, a helper leaves the list only through a matching call
        /// here.
        /// </summary>
        public void remove_OnAddNew(DBGridEvents_OnAddNewEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if (this.m_aEventSinkHelpers != null) {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++) {
                        DBGridEvents_SinkHelper helper = (DBGridEvents_SinkHelper)this.m_aEventSinkHelpers[index];
                        if (helper.m_OnAddNewDelegate != null && helper.m_OnAddNewDelegate.Equals(handler)) {
                            this.m_aEventSinkHelpers.RemoveAt(index);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count == 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Casts the event source to IConnectionPointContainer; an object that does not support
        /// that interface throws InvalidCastException here. No connection is made until the first
        /// add_ call.
        /// </summary>
        public DBGridEvents_EventProvider(object container) {
            this.m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)container;
        }
        
        /// <summary>
        /// Finds the non-public instance method named Finalize on the runtime type by reflection
        /// and invokes it on this instance, so the finalization work runs now. Reflection is used
        /// because C# does not allow calling Finalize directly.
        /// </summary>
        public void Dispose() {
            this.GetType().GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            // Called after the explicit Finalize call, so the garbage collector does not finalize
            // this object a second time.
            System.GC.SuppressFinalize(this);
        }
    }
}
