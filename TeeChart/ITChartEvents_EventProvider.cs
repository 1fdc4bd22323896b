/*
 * Lets managed code attach delegates to the events of a COM source object, turning each add_ call
 * into an Advise and each remove_ call into an Unadvise on one shared connection point. The
 * constructor only stores the connection point container. The first subscription of any kind calls
 * Init, which finds the connection point and creates the list of sink helpers. Each add creates
 * its own ITChartEvents_SinkHelper holding one delegate and its cookie, then advises it and
 * appends it to that list. Each remove finds the first helper whose field for that event equals
 * the argument, unadvises it and drops it; when it was the last helper, the connection point is
 * released and both fields are reset to null, so a later add starts again through Init. All add
 * and remove methods lock the provider's own monitor because they share the list and the
 * connection point.
 */
#pragma warning disable 1591

namespace TeeChart {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Collections;
    
    
    /// <summary>
    ///  Handling class to advise and unadvise connection points.
    /// <p>
    ///  Helper around the IConnectionPoint interface.
    /// </summary>
    internal sealed partial class ITChartEvents_EventProvider : ITChartEvents_Event, IDisposable {
        /// <summary>
        /// Set once by the constructor and never cleared in this code, so Init can ask it again for
        /// the connection point after a full release has nulled m_ConnectionPoint.
        /// </summary>
        private IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one sink helper per successful add call, in call order, mixing every event kind.
        /// It is null until the first add and becomes null again when the last helper is removed,
        /// and that null is what the remove methods test before scanning.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null here acts as the "not connected" flag that every add method checks. Init sets it,
        /// and a remove method resets it to null after releasing its COM reference when the final
        /// helper goes away.
        /// </summary>
        private IConnectionPoint m_ConnectionPoint;

        /// <summary>
        ///  This method gets the connection point container, calls
        /// FindConnectionPoint to get the matching connection point, and create
        /// the event-handler list
        /// </summary>
        private void Init() {
            // Init is called only from the add methods while they hold the monitor, so the lookup
            // and both field assignments finish before any other add or remove can run.
            IConnectionPoint tmpConnectionPoint = null;
            // These sixteen bytes form the interface ID handed to FindConnectionPoint. The
            // Guid(byte[]) constructor throws unless the array has exactly sixteen entries.
            Guid tmpGuid = new System.Guid(new byte[] {
                        135, 
                        4, 
                        193, 
                        182, 
                        137, 
                        251, 
                        212, 
                        17, 
                        147, 
                        201, 
                        0, 
                        96, 
                        8, 
                        167, 
                        238, 
                        212});
            // The container is asked for the connection point that matches the ID. If this call
            // throws, m_ConnectionPoint stays null and no list is created, so the next add call
            // repeats the whole lookup.
            m_ConnectionPointContainer.FindConnectionPoint(ref tmpGuid, out tmpConnectionPoint);
            // The field is copied from the temporary only after the call returns, so a lookup that
            // throws leaves the field as it was.
            m_ConnectionPoint = tmpConnectionPoint;
            // A new list is made on every Init. After a full release the old list has already been
            // set to null by the remove method, so no helpers are lost here.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        ///  Subscribe
        /// </summary>
        public void add_OnGetSeriesPointerStyle(ITChartEvents_OnGetSeriesPointerStyleEventHandler NewDelegate) {
            // Monitor.Enter sits before the try so that the finally only exits a lock that was
            // actually taken. Every add and remove method here locks this same provider object, so
            // they never overlap.
            System.Threading.Monitor.Enter(this);
            try {
                // A null connection point means nothing is connected yet. Either this is the first
                // subscription of any event kind, or the last helper was removed and the point was
                // released.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                // Each call gets its own sink object rather than sharing one per event kind, so
                // each add produces a separate COM connection.
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // Advise hands the helper to the COM source as its callback sink and returns a
                // cookie naming this one connection. If Advise throws, the helper is never listed
                // and the finally still releases the lock.
                m_ConnectionPoint.Advise(helper, out iCookie);
                // The cookie is kept on the helper because the remove method's Unadvise needs
                // exactly this value to cut this connection and no other.
                helper.m_dwCookie = iCookie;
                // Only this one delegate field is filled in, and the helper's other delegate
                // fields stay null. The remove methods rely on that null to skip helpers that
                // belong to other events.
                helper.m_OnGetSeriesPointerStyleDelegate = NewDelegate;
                // Appending keeps the helper referenced for as long as the subscription lasts. It
                // also records the order of subscription, which decides which duplicate a later
                // remove finds first.
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                // Runs whether Init, Advise or the append succeeded or threw, so a failed
                // subscribe never leaves the monitor held.
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnGetSeriesPointerStyle(ITChartEvents_OnGetSeriesPointerStyleEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // The list is null before the first subscription and again after the final
                // release, so a remove at either time does nothing.
                if ((m_aEventSinkHelpers != null)) {
                    // The count is read once. The stale bound never matters, because the loop ends
                    // with a break right after its single RemoveAt, before the shorter list could
                    // be indexed past its end.
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Helpers made for other events hold null in this field and are skipped.
                        // Delegate Equals compares target and method, so a separately created
                        // delegate for the same handler still matches.
                        if (((helper.m_OnGetSeriesPointerStyleDelegate != null) 
                                    && helper.m_OnGetSeriesPointerStyleDelegate.Equals(RemovedDelegate))) {
                            // The helper leaves the list before Unadvise runs, while the local
                            // variable still holds it and its cookie.
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // count is the size of the whole list before removal, across every
                            // event kind, so release happens only when this was the last
                            // subscription of any kind. Example: with one OnGetSeriesPointerStyle
                            // helper and one OnZoom helper, removing the first sees count 2 and
                            // keeps the point. Removing OnZoom afterwards sees count 1 and
                            // releases it.
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                // Resetting both fields returns the provider to its starting
                                // state, so the next add goes through Init and queries the
                                // container again.
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // Only the first matching helper is removed. If the same delegate was
                            // added twice, a second remove call is needed to drop the second
                            // connection.
                            break;
                        }
                    }
                }
            }
            finally {
                // Releases the monitor even when Unadvise or the release call throws, so later add
                // and remove calls are not blocked.
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Subscribe
        /// </summary>
        public void add_OnGetSeriesContourLevel(ITChartEvents_OnGetSeriesContourLevelEventHandler NewDelegate) {
            // All add and remove methods share this lock, so a remove cannot release the
            // connection point between this method's Init and its Advise.
            System.Threading.Monitor.Enter(this);
            try {
                // An earlier subscription of any event kind has already set up the connection
                // point, so Init runs only when no helper exists at all.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // The helper is advised before its delegate field is set and before it joins the
                // list. The cookie comes back through the out parameter.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // This is the only delegate stored on this helper, so the helper serves
                // OnGetSeriesContourLevel alone.
                helper.m_OnGetSeriesContourLevelDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnGetSeriesContourLevel(ITChartEvents_OnGetSeriesContourLevelEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // A null list means no subscriptions are held at all, and the remove then returns
                // without making any COM call.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // A null RemovedDelegate never matches, because Equals(null) on a delegate
                        // returns false. Passing null is therefore a no-op.
                        if (((helper.m_OnGetSeriesContourLevelDelegate != null) 
                                    && helper.m_OnGetSeriesContourLevelDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Release happens only when the list held a single helper before this
                            // removal, which means the list is now empty.
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // Breaking here also stops the loop from reading index count - 1,
                            // which no longer exists after RemoveAt.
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
        ///  Subscribe
        /// </summary>
        public void add_OnBeforeDrawChart(ITChartEvents_OnBeforeDrawChartEventHandler NewDelegate) {
            // Holding the monitor across Init, Advise and the append means a concurrent remove
            // cannot release the connection point partway through these steps.
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                // A fresh helper per call means subscribing the same handler twice gives two
                // connections, so the handler is invoked twice for each OnBeforeDrawChart
                // callback.
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // The same shared connection point serves every event kind. What sets the kinds
                // apart is which delegate field the helper has filled in.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                helper.m_OnBeforeDrawChartDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnBeforeDrawChart(ITChartEvents_OnBeforeDrawChartEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // This method never creates the list. Only Init does that, so removing before any
                // add leaves the provider untouched.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Scanning from index zero finds the earliest OnBeforeDrawChart
                        // subscription that matches.
                        if (((helper.m_OnBeforeDrawChartDelegate != null) 
                                    && helper.m_OnBeforeDrawChartDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Unadvise ends this single connection using the cookie saved at
                            // subscription time, and the other helpers' connections stay advised.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                // The wrapper reference was released just above, before the field
                                // is cleared, so this provider holds nothing on the connection
                                // point afterwards.
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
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
        ///  Subscribe
        /// </summary>
        public void add_OnSeriesBeforeDrawValues(ITChartEvents_OnSeriesBeforeDrawValuesEventHandler NewDelegate) {
            // Enter and Exit bracket the whole method, so the list is read and changed by one add
            // or remove at a time.
            System.Threading.Monitor.Enter(this);
            try {
                // After a full release this check runs Init again, which builds a new list and
                // looks up the connection point again through the container kept since
                // construction.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // The handler is set on a helper that has already been advised and already carries
                // its cookie.
                helper.m_OnSeriesBeforeDrawValuesDelegate = NewDelegate;
                // The list holds the managed reference to the helper. Taking it out of the list is
                // the step in the remove methods that lets go of it.
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                // The finally keeps the lock balanced if Init finds nothing usable and the later
                // Advise call throws.
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnSeriesBeforeDrawValues(ITChartEvents_OnSeriesBeforeDrawValuesEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Equality is used rather than reference identity, so removing with a new
                        // delegate built from the same method and target still works.
                        if (((helper.m_OnSeriesBeforeDrawValuesDelegate != null) 
                                    && helper.m_OnSeriesBeforeDrawValuesDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // If Unadvise throws, the helper has already left the list, and the
                            // finally below still releases the monitor.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // With two OnSeriesBeforeDrawValues helpers and no others, removing
                            // one sees count 2 and keeps the point. Removing the other then sees
                            // count 1 and releases it.
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // Stops after the first match, which undoes at most one earlier
                            // add_OnSeriesBeforeDrawValues call.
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
        ///  Subscribe
        /// </summary>
        public void add_OnSeriesAfterDrawValues(ITChartEvents_OnSeriesAfterDrawValuesEventHandler NewDelegate) {
            // This monitor is the single lock shared by every accessor pair in the class, not one
            // lock per event.
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // Advise is called on the shared point, not on the container. Init is the only
                // place the container is used.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // A helper created here answers only to OnSeriesAfterDrawValues, because this is
                // the one delegate field it gets.
                helper.m_OnSeriesAfterDrawValuesDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnSeriesAfterDrawValues(ITChartEvents_OnSeriesAfterDrawValuesEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // Remove calls that arrive while nothing is subscribed fall through this test and
                // return.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        // ArrayList stores untyped elements, and the add methods insert
                        // ITChartEvents_SinkHelper instances, which this cast expects.
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        if (((helper.m_OnSeriesAfterDrawValuesDelegate != null) 
                                    && helper.m_OnSeriesAfterDrawValuesDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Release depends on the size of the list, not on this event kind, so
                            // subscriptions to other events keep the connection point open.
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                // Once this is null, the next add of any event sees the null check
                                // succeed and calls Init again.
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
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
        ///  Subscribe
        /// </summary>
        public void add_OnMarkTipToolGetText(ITChartEvents_OnMarkTipToolGetTextEventHandler NewDelegate) {
            // Taking the lock first also protects the lazy Init below from running twice when two
            // threads subscribe at once.
            System.Threading.Monitor.Enter(this);
            try {
                // The connection point, not the list, decides whether Init is needed. Init sets
                // the two together and the remove methods clear them together.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                // The helper is the COM-visible sink, and creating it does not yet connect
                // anything.
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // Helpers for OnMarkTipToolGetText carry this delegate, and their other delegate
                // fields stay null.
                helper.m_OnMarkTipToolGetTextDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                // Exiting in finally keeps the lock balanced on every path, including an exception
                // from Init.
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnMarkTipToolGetText(ITChartEvents_OnMarkTipToolGetTextEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // Guards against a remove that comes before any add, or after the last helper has
                // already been released.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Equals is called on the stored delegate, never on RemovedDelegate, so a
                        // null argument cannot throw here.
                        if (((helper.m_OnMarkTipToolGetTextDelegate != null) 
                                    && helper.m_OnMarkTipToolGetTextDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // After Unadvise with this cookie, the source stops calling this
                            // helper over this connection.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Example: three helpers of any kinds give count 3 here, so removing
                            // this one leaves two and nothing is released.
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // Returning after one match leaves any later duplicates of this
                            // handler subscribed.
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
        ///  Subscribe
        /// </summary>
        public void add_OnCursorToolChange(ITChartEvents_OnCursorToolChangeEventHandler NewDelegate) {
            // Callers that lock this provider object themselves would contend with these
            // accessors, because this is the object being locked.
            System.Threading.Monitor.Enter(this);
            try {
                // Init is reached here with the monitor held, so two threads subscribing at once
                // cannot both create a connection point and a list.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // Each OnCursorToolChange subscription is advised on its own, so the source keeps
                // one connection per handler added.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // The handler is stored on the helper that owns cookie iCookie, pairing one
                // handler with one connection.
                helper.m_OnCursorToolChangeDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnCursorToolChange(ITChartEvents_OnCursorToolChangeEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // Handlers that were never added are ignored silently rather than reported.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // A helper whose OnCursorToolChange field is null belongs to another event
                        // and is passed over.
                        if (((helper.m_OnCursorToolChangeDelegate != null) 
                                    && helper.m_OnCursorToolChangeDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // The cookie names this connection at the source, so unadvising it
                            // leaves every other handler connected.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                // Clearing the list as well as the point lets the null checks in
                                // both the add and remove methods see a fresh state.
                                m_aEventSinkHelpers = null;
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
        ///  Subscribe
        /// </summary>
        public void add_OnDrawLineToolLineDrag(ITChartEvents_OnDrawLineToolLineDragEventHandler NewDelegate) {
            // Takes the lock shared with Init and every remove method. The finally at the end
            // releases it on both normal and exceptional exits.
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    // Subscribing OnDrawLineToolLineDrag first triggers the same one-time setup as
                    // subscribing any other event first.
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // If the source rejects the sink, Advise throws, the new helper is discarded and
                // the list is left unchanged.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                helper.m_OnDrawLineToolLineDragDelegate = NewDelegate;
                // Order in the list follows the order of add calls, whatever the event kind.
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnDrawLineToolLineDrag(ITChartEvents_OnDrawLineToolLineDragEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // Without a list there are no cookies to unadvise, so the method ends here.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // A match needs both a non-null field and equality with the argument, so
                        // only OnDrawLineToolLineDrag helpers can be chosen.
                        if (((helper.m_OnDrawLineToolLineDragDelegate != null) 
                                    && helper.m_OnDrawLineToolLineDragDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // After this removal the list is empty exactly when count was 1
                            // beforehand.
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                // Dropping the list reference lets the empty ArrayList be
                                // collected, and Init allocates a new one on the next add.
                                m_aEventSinkHelpers = null;
                            }
                            // Leaves the loop after the first hit, so this remove undoes at most
                            // one earlier add.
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
        ///  Subscribe
        /// </summary>
        public void add_OnDrawLineToolNewLine(ITChartEvents_OnDrawLineToolNewLineEventHandler NewDelegate) {
            // The add accessor does its whole job while holding the monitor, then hands the lock
            // back in the finally.
            System.Threading.Monitor.Enter(this);
            try {
                // Every add method starts with this same lazy setup, so it does not matter which
                // event is subscribed first.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                // The helper is created inside the lock, so the helper, its cookie and its list
                // entry are all set up before any remove can run.
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // Stored in the field that remove_OnDrawLineToolNewLine inspects, and in no other.
                helper.m_OnDrawLineToolNewLineDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnDrawLineToolNewLine(ITChartEvents_OnDrawLineToolNewLineEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // A null list is the state the remove methods leave behind after a full release,
                // as well as the state before any add.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // For multicast delegates, Equals compares whole invocation lists, so
                        // removing with a combined delegate matches only a helper that stored the
                        // same combination.
                        if (((helper.m_OnDrawLineToolNewLineDelegate != null) 
                                    && helper.m_OnDrawLineToolNewLineDelegate.Equals(RemovedDelegate))) {
                            // RemoveAt shifts later helpers down one index. That does no harm
                            // because the loop stops right after.
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                // Released and cleared together with the list, so the add methods
                                // never find one of the pair set without the other.
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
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
        ///  Subscribe
        /// </summary>
        public void add_OnDrawLineToolDraggedLine(ITChartEvents_OnDrawLineToolDraggedLineEventHandler NewDelegate) {
            // The same lock guards the connection point for every event, so the
            // OnDrawLineToolDraggedLine accessors also wait on any other accessor that is running.
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    // When a previous remove emptied the list and released the point, this Init
                    // starts from scratch.
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // One Advise per add call: n adds give n cookies and n helpers, even when they all
                // target OnDrawLineToolDraggedLine.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                helper.m_OnDrawLineToolDraggedLineDelegate = NewDelegate;
                // Only after this append can remove_OnDrawLineToolDraggedLine find and unadvise
                // the helper.
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnDrawLineToolDraggedLine(ITChartEvents_OnDrawLineToolDraggedLineEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // A remove that runs before any add, or after the last remove, finds the list null
                // and returns at once.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Helpers for other events never match, even if they wrap the same method,
                        // because their delegate sits in a different field.
                        if (((helper.m_OnDrawLineToolDraggedLineDelegate != null) 
                                    && helper.m_OnDrawLineToolDraggedLineDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Unadvise gets the cookie from the matching helper, since the
                            // caller's delegate carries no cookie.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // This compares the count taken before RemoveAt, so it sees 1 when the
                            // removed helper was the only one.
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                // From here the provider holds no COM reference to the connection
                                // point until the next Init.
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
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
        ///  Subscribe
        /// </summary>
        public void add_OnDrawLineToolSelectLine(ITChartEvents_OnDrawLineToolSelectLineEventHandler NewDelegate) {
            // Serializes this subscribe with every other accessor, because they all work on one
            // list and one point.
            System.Threading.Monitor.Enter(this);
            try {
                // The lazy setup is shared by all add methods, so the container is queried at most
                // once per connected period.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // The helper passed to Advise is the object the COM source calls on this
                // connection.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // The delegate and cookie now sit on one helper, which is what lets
                // remove_OnDrawLineToolSelectLine find the cookie from the delegate.
                helper.m_OnDrawLineToolSelectLineDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnDrawLineToolSelectLine(ITChartEvents_OnDrawLineToolSelectLineEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // Guards the loop below, which would otherwise dereference a null list.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Delegate equality lets a caller remove with any delegate equal to the
                        // one added, not only the same instance.
                        if (((helper.m_OnDrawLineToolSelectLineDelegate != null) 
                                    && helper.m_OnDrawLineToolSelectLineDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // If other helpers remain, only this connection is dropped, and the
                            // point stays ready for later adds without another Init.
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                // Clearing the field is what lets the add methods detect, through
                                // their null check, that Init must run again.
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // The break keeps the loop from continuing over a list that RemoveAt
                            // has just shortened.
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
        ///  Subscribe
        /// </summary>
        public void add_OnCalendarSeriesChange(ITChartEvents_OnCalendarSeriesChangeEventHandler NewDelegate) {
            // The lock covers setup, Advise and the append, so another accessor never sees a
            // helper whose Advise has not returned.
            System.Threading.Monitor.Enter(this);
            try {
                // Skipped whenever any helper is still listed, since the point is then already
                // connected.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // Advise connects the new helper, and the cookie it returns identifies only this
                // OnCalendarSeriesChange subscription.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // The field name follows the event name, and that field is how the remove method
                // below finds helpers of this kind.
                helper.m_OnCalendarSeriesChangeDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnCalendarSeriesChange(ITChartEvents_OnCalendarSeriesChangeEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // Remove on an unconnected provider is allowed and does nothing.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Handlers added through other event accessors do not match here even if
                        // they wrap the same method.
                        if (((helper.m_OnCalendarSeriesChangeDelegate != null) 
                                    && helper.m_OnCalendarSeriesChangeDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // The helper is already out of the list, but the local still holds its
                            // cookie for this call.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Release is tied to the list emptying, not to the last
                            // OnCalendarSeriesChange handler going away.
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // Exactly one helper is affected per successful call.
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
        ///  Subscribe
        /// </summary>
        public void add_OnSeriesBeforeAdd(ITChartEvents_OnSeriesBeforeAddEventHandler NewDelegate) {
            // Lock order is simple: this one monitor is the only lock taken, and no other lock is
            // acquired while it is held.
            System.Threading.Monitor.Enter(this);
            try {
                // Init also creates the list, so the append below has a list to add to.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // The new connection is independent of any helpers already listed, whatever their
                // event kind.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                helper.m_OnSeriesBeforeAddDelegate = NewDelegate;
                // Appending under the lock keeps the list and the advised connections in step for
                // the other accessors.
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnSeriesBeforeAdd(ITChartEvents_OnSeriesBeforeAddEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // With no list, there is nothing to match or unadvise.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // The first helper in list order whose OnSeriesBeforeAdd delegate equals
                        // the argument is the one removed.
                        if (((helper.m_OnSeriesBeforeAddDelegate != null) 
                                    && helper.m_OnSeriesBeforeAddDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Example: a list holding only this helper has count 1, so after
                            // Unadvise the connection point is released and both fields become
                            // null.
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                // Setting the field to null after the release keeps the provider
                                // from handing a released wrapper to a later Advise.
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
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
        ///  Subscribe
        /// </summary>
        public void add_OnAfterDraw(ITChartEvents_OnAfterDrawEventHandler NewDelegate) {
            // Every path through this method ends in the finally, which releases the monitor.
            System.Threading.Monitor.Enter(this);
            try {
                // Init runs at most once per connected period, and here it runs only when the
                // point is currently null.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // A separate Advise per OnAfterDraw subscription lets each handler be disconnected
                // on its own later.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // The handler is attached only to this helper, so removing it affects no other
                // connection.
                helper.m_OnAfterDrawDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnAfterDraw(ITChartEvents_OnAfterDrawEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // Skips the scan entirely when no subscriptions exist.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // A helper whose OnAfterDraw field is null was made by another add method
                        // and is passed over.
                        if (((helper.m_OnAfterDrawDelegate != null) 
                                    && helper.m_OnAfterDrawDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // The source is told to stop calling the helper on this cookie, and
                            // only this connection ends.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                // With the list gone, later remove calls return at the null test
                                // until a new add runs Init.
                                m_aEventSinkHelpers = null;
                            }
                            // Stops at the first equal delegate, leaving any duplicates in place.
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
        ///  Subscribe
        /// </summary>
        public void add_OnBeforeDrawSeries(ITChartEvents_OnBeforeDrawSeriesEventHandler NewDelegate) {
            // Enter blocks until any other accessor on this provider has left its finally.
            System.Threading.Monitor.Enter(this);
            try {
                // Subscribing OnBeforeDrawSeries after everything was removed re-runs the lookup
                // on the stored container.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // The out parameter receives the connection cookie from the source.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // The delegate is stored on the helper instead of the provider, one delegate per
                // helper.
                helper.m_OnBeforeDrawSeriesDelegate = NewDelegate;
                // The list keeps the helper, along with its cookie, for the matching remove call
                // to find.
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnBeforeDrawSeries(ITChartEvents_OnBeforeDrawSeriesEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // Nothing is listed yet, so this remove has no effect.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Comparing delegates by equality lets a caller pass a newly built
                        // delegate for the same handler.
                        if (((helper.m_OnBeforeDrawSeriesDelegate != null) 
                                    && helper.m_OnBeforeDrawSeriesDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Disconnects only the matching helper, and subscriptions to other
                            // events continue.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // When other helpers are still listed, count is above 1 and the
                            // connection point is kept.
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // One remove undoes one add.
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
        ///  Subscribe
        /// </summary>
        public void add_OnBeforeDrawAxes(ITChartEvents_OnBeforeDrawAxesEventHandler NewDelegate) {
            // The whole method is serialized with the other accessors through this monitor.
            System.Threading.Monitor.Enter(this);
            try {
                // The same test in every add method guarantees the point is ready before Advise is
                // called on it.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // A failing Advise leaves nothing half-registered, because the append below is
                // skipped.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // From now on this helper is the OnBeforeDrawAxes subscription identified by its
                // cookie.
                helper.m_OnBeforeDrawAxesDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnBeforeDrawAxes(ITChartEvents_OnBeforeDrawAxesEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // Without a list, no OnBeforeDrawAxes handler can be subscribed, so there is
                // nothing to do.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Helpers are examined in subscription order, and the earliest equal one
                        // is taken.
                        if (((helper.m_OnBeforeDrawAxesDelegate != null) 
                                    && helper.m_OnBeforeDrawAxesDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // The stored cookie is what lets this exact connection be ended.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Example: helpers for OnClick, OnZoom and this event give count 3, so
                            // removing this one keeps the point for the other two.
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // The loop ends here, so the count captured before RemoveAt is never
                            // used to index the shorter list.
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
        ///  Subscribe
        /// </summary>
        public void add_OnClick(ITChartEvents_OnClickEventHandler NewDelegate) {
            // All subscription state changes here happen under this monitor.
            System.Threading.Monitor.Enter(this);
            try {
                // The first OnClick subscription after construction, or after a full release,
                // performs the lookup.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                // One helper per add keeps the cookie-to-handler mapping one to one.
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // Advise registers the helper with the connection point and yields the cookie.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                helper.m_OnClickDelegate = NewDelegate;
                // From this point the helper is listed and can be found by remove_OnClick.
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnClick(ITChartEvents_OnClickEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // Remove before any add finds no list and returns.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Only helpers that hold an OnClick delegate equal to the argument match.
                        if (((helper.m_OnClickDelegate != null) 
                                    && helper.m_OnClickDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Unadvise uses the helper's own cookie, so other OnClick handlers
                            // remain connected.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // The whole-list count decides release, so OnClick removal alone does
                            // not disconnect other events.
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                // Both fields are cleared together, matching how Init sets them
                                // together.
                                m_aEventSinkHelpers = null;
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
        ///  Subscribe
        /// </summary>
        public void add_OnClickAxis(ITChartEvents_OnClickAxisEventHandler NewDelegate) {
            // Accessors for every event use this same lock.
            System.Threading.Monitor.Enter(this);
            try {
                // Init is skipped while any subscription exists, because the point is then
                // non-null.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // Each OnClickAxis subscription becomes a separate advised connection with its own
                // cookie.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // The handler is tied to this helper alone.
                helper.m_OnClickAxisDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnClickAxis(ITChartEvents_OnClickAxisEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // The list is checked before Count is read, because after a full release it is
                // null.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // A null field marks a helper of another event, and Equals on the stored
                        // delegate checks for a match.
                        if (((helper.m_OnClickAxisDelegate != null) 
                                    && helper.m_OnClickAxisDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Only the matched connection is unadvised.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                // Cleared after release, so a later add reconnects through Init
                                // instead of using a released wrapper.
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // The first match ends the scan.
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
        ///  Subscribe
        /// </summary>
        public void add_OnClickBackground(ITChartEvents_OnClickBackgroundEventHandler NewDelegate) {
            // Enter runs before the try, so if it throws, the finally's Exit is not reached.
            System.Threading.Monitor.Enter(this);
            try {
                // The shared setup runs only for the first subscription of the current connected
                // period.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // Advise produces a cookie unique to this OnClickBackground subscription.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                helper.m_OnClickBackgroundDelegate = NewDelegate;
                // The append makes this subscription visible to the remove accessor.
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnClickBackground(ITChartEvents_OnClickBackgroundEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // Without a list there are no helpers to check.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Equality of delegates, not identity, decides the match.
                        if (((helper.m_OnClickBackgroundDelegate != null) 
                                    && helper.m_OnClickBackgroundDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // The source drops this one sink connection and keeps the rest.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Release happens only when this was the single remaining helper
                            // before removal.
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // Any duplicate OnClickBackground handlers stay subscribed.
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
        ///  Subscribe
        /// </summary>
        public void add_OnClickLegend(ITChartEvents_OnClickLegendEventHandler NewDelegate) {
            // Held across the whole subscribe, so Init, Advise and the append act as one unit for
            // other accessors.
            System.Threading.Monitor.Enter(this);
            try {
                // The connection point is found lazily on the first add.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // A new connection is opened for this OnClickLegend handler.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // This field is what remove_OnClickLegend compares against.
                helper.m_OnClickLegendDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnClickLegend(ITChartEvents_OnClickLegendEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // A null list ends the call at once.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Helpers from other events are ignored because this field is null on
                        // them.
                        if (((helper.m_OnClickLegendDelegate != null) 
                                    && helper.m_OnClickLegendDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // The matched helper's cookie ends its connection.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                // With the point cleared, the next add of any event kind runs
                                // Init.
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // One matching helper is removed per call.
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
        ///  Subscribe
        /// </summary>
        public void add_OnClickSeries(ITChartEvents_OnClickSeriesEventHandler NewDelegate) {
            // Serializes with every other subscribe and unsubscribe on this provider.
            System.Threading.Monitor.Enter(this);
            try {
                // Only the first subscription after construction or after a full release pays for
                // the lookup.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // Each OnClickSeries add is advised separately, so each has its own cookie.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // Ties this handler to this helper's connection.
                helper.m_OnClickSeriesDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnClickSeries(ITChartEvents_OnClickSeriesEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // Unsubscribing when nothing is subscribed is harmless.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Matches the first helper holding an equal OnClickSeries delegate.
                        if (((helper.m_OnClickSeriesDelegate != null) 
                                    && helper.m_OnClickSeriesDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Unadvise with the stored cookie disconnects exactly this
                            // subscription.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                // The point is released and cleared only when no helpers remain.
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // Leaves the loop once the matching helper is handled.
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
        ///  Subscribe
        /// </summary>
        public void add_OnDblClick(ITChartEvents_OnDblClickEventHandler NewDelegate) {
            // The monitor guards the lazy Init as well as the list.
            System.Threading.Monitor.Enter(this);
            try {
                // After all handlers were removed, this re-initializes from the stored container.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // The source records this helper as a sink and returns its cookie.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // One handler per helper keeps removal precise.
                helper.m_OnDblClickDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnDblClick(ITChartEvents_OnDblClickEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // A list of null means nothing is left to unsubscribe.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Other event kinds never match this OnDblClick check.
                        if (((helper.m_OnDblClickDelegate != null) 
                                    && helper.m_OnDblClickDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Only this cookie's connection is ended.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Release happens only if the list now stands empty.
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // The first match is the only one removed.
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
        ///  Subscribe
        /// </summary>
        public void add_OnDragDrop(ITChartEvents_OnDragDropEventHandler NewDelegate) {
            // Every accessor locks this provider, so this method waits for any one already
            // running.
            System.Threading.Monitor.Enter(this);
            try {
                // The null point triggers the shared setup for this and all other events.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // A fresh connection is advised for each OnDragDrop add.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // The helper now carries the handler for its connection.
                helper.m_OnDragDropDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnDragDrop(ITChartEvents_OnDragDropEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // Nothing to do before any subscription or after the last one is gone.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Equal delegates match even when they are different instances.
                        if (((helper.m_OnDragDropDelegate != null) 
                                    && helper.m_OnDragDropDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Disconnects this one helper using its saved cookie.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                // Both fields go back to null, the same state the constructor
                                // leaves them in.
                                m_aEventSinkHelpers = null;
                            }
                            // One subscription removed per call.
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
        ///  Subscribe
        /// </summary>
        public void add_OnDragOver(ITChartEvents_OnDragOverEventHandler NewDelegate) {
            // Locks out concurrent accessors for the whole subscribe.
            System.Threading.Monitor.Enter(this);
            try {
                // The lookup happens here only if no connection point is held.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // The cookie returned identifies only this OnDragOver subscription.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // The helper serves this one event through this one field.
                helper.m_OnDragOverDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnDragOver(ITChartEvents_OnDragOverEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // Remove calls with no list present change nothing.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // The earliest equal OnDragOver delegate in the list is chosen.
                        if (((helper.m_OnDragOverDelegate != null) 
                                    && helper.m_OnDragOverDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Other OnDragOver handlers keep their own connections.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Example: with this as the last of two helpers, count was 1 after the
                            // earlier removal, so this call releases the point.
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // The scan stops after the first removal.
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
        ///  Subscribe
        /// </summary>
        public void add_OnEndDrag(ITChartEvents_OnEndDragEventHandler NewDelegate) {
            // The monitor makes this subscribe atomic with respect to other accessors.
            System.Threading.Monitor.Enter(this);
            try {
                // The connection point is set up lazily, shared by all events.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // The new helper becomes a sink on its own connection.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // Only the OnEndDrag field is set on this helper.
                helper.m_OnEndDragDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnEndDrag(ITChartEvents_OnEndDragEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // A null list means the provider is disconnected, and nothing happens.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Helpers for other events have a null OnEndDrag field and are skipped.
                        if (((helper.m_OnEndDragDelegate != null) 
                                    && helper.m_OnEndDragDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Only the matched helper's connection is ended.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                // The next add after this reconnects through Init.
                                m_aEventSinkHelpers = null;
                            }
                            // Exactly one helper is removed.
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
        ///  Subscribe
        /// </summary>
        public void add_OnEnter(ITChartEvents_OnEnterEventHandler NewDelegate) {
            // Held for the full duration of setup, Advise and append.
            System.Threading.Monitor.Enter(this);
            try {
                // Init runs when the provider has no live connection point.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // Advise opens the OnEnter subscription's own connection.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // The OnEnter delegate is stored on the newly advised helper.
                helper.m_OnEnterDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnEnter(ITChartEvents_OnEnterEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // Skips work when nothing has been subscribed.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Matches only helpers whose OnEnter delegate equals the argument.
                        if (((helper.m_OnEnterDelegate != null) 
                                    && helper.m_OnEnterDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Ends just this connection with its saved cookie.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Release is decided on the total helper count before removal.
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // Duplicates beyond the first remain subscribed.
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
        ///  Subscribe
        /// </summary>
        public void add_OnExit(ITChartEvents_OnExitEventHandler NewDelegate) {
            // Every accessor in the class locks this same object.
            System.Threading.Monitor.Enter(this);
            try {
                // The shared connection point is obtained here on first use.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // Each OnExit handler gets its own cookie from the source.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // This helper forwards only the OnExit handler stored here, and its other fields
                // are null.
                helper.m_OnExitDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnExit(ITChartEvents_OnExitEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // A null list returns immediately.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // The first helper with an equal OnExit delegate is taken.
                        if (((helper.m_OnExitDelegate != null) 
                                    && helper.m_OnExitDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Disconnects the matched helper only.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                // Both references are cleared once the list is empty.
                                m_aEventSinkHelpers = null;
                            }
                            // One removal per call.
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
        ///  Subscribe
        /// </summary>
        public void add_OnGetAxisLabel(ITChartEvents_OnGetAxisLabelEventHandler NewDelegate) {
            // Locks for the whole OnGetAxisLabel subscribe.
            System.Threading.Monitor.Enter(this);
            try {
                // The setup is shared, so subscribing OnGetAxisLabel first works like any other
                // event.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // A separate connection is advised for this handler.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // This delegate lives on this helper and nowhere else.
                helper.m_OnGetAxisLabelDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnGetAxisLabel(ITChartEvents_OnGetAxisLabelEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // The scan is not needed when no list exists.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Equal delegates match, so a new instance for the same method and target
                        // is enough.
                        if (((helper.m_OnGetAxisLabelDelegate != null) 
                                    && helper.m_OnGetAxisLabelDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Only the matched helper's cookie is unadvised.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Release happens when the removed helper was the only one listed.
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // The first match ends the loop.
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
        ///  Subscribe
        /// </summary>
        public void add_OnGetLegendRect(ITChartEvents_OnGetLegendRectEventHandler NewDelegate) {
            // Serializes this subscribe with all other accessors.
            System.Threading.Monitor.Enter(this);
            try {
                // The point is created on demand by Init.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // The cookie uniquely identifies this OnGetLegendRect connection.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // Pairs the handler with the helper's connection.
                helper.m_OnGetLegendRectDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnGetLegendRect(ITChartEvents_OnGetLegendRectEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // Nothing is subscribed, so the call ends.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Helpers for other events are skipped through the null test.
                        if (((helper.m_OnGetLegendRectDelegate != null) 
                                    && helper.m_OnGetLegendRectDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Ends this one connection.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                // The list goes back to null along with the point.
                                m_aEventSinkHelpers = null;
                            }
                            // Stops at the first matching helper.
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
        ///  Subscribe
        /// </summary>
        public void add_OnGetNextAxisLabel(ITChartEvents_OnGetNextAxisLabelEventHandler NewDelegate) {
            // Single monitor shared by every accessor.
            System.Threading.Monitor.Enter(this);
            try {
                // Lazily connects the provider before advising.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // Advise connects this OnGetNextAxisLabel helper.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // The helper holds just this handler.
                helper.m_OnGetNextAxisLabelDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnGetNextAxisLabel(ITChartEvents_OnGetNextAxisLabelEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // Returns at once when there is no list.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Takes the earliest OnGetNextAxisLabel helper whose delegate is equal to
                        // the argument.
                        if (((helper.m_OnGetNextAxisLabelDelegate != null) 
                                    && helper.m_OnGetNextAxisLabelDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Unadvises only this connection.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // The whole list count before removal decides release.
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // The loop ends after one removal.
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
        ///  Subscribe
        /// </summary>
        public void add_OnMouseDown(ITChartEvents_OnMouseDownEventHandler NewDelegate) {
            // Locks the provider for this subscribe.
            System.Threading.Monitor.Enter(this);
            try {
                // Connects on first use or after a full release.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // Each OnMouseDown handler is advised on its own connection.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // The handler is linked to this helper and its cookie.
                helper.m_OnMouseDownDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnMouseDown(ITChartEvents_OnMouseDownEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // Skips when nothing is subscribed.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Only OnMouseDown helpers with an equal delegate qualify.
                        if (((helper.m_OnMouseDownDelegate != null) 
                                    && helper.m_OnMouseDownDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // The matched helper's connection is ended.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                // Clears the list together with the released point.
                                m_aEventSinkHelpers = null;
                            }
                            // One subscription removed per call.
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
        ///  Subscribe
        /// </summary>
        public void add_OnMouseMove(ITChartEvents_OnMouseMoveEventHandler NewDelegate) {
            // Serializes with other accessors on this provider.
            System.Threading.Monitor.Enter(this);
            try {
                // The first subscription sets up the shared point.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // A new cookie is issued for this OnMouseMove connection.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // The helper carries only the OnMouseMove handler.
                helper.m_OnMouseMoveDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnMouseMove(ITChartEvents_OnMouseMoveEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // A null list means there is nothing to remove.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Helpers of other kinds have a null field here and are skipped.
                        if (((helper.m_OnMouseMoveDelegate != null) 
                                    && helper.m_OnMouseMoveDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Disconnects just the matched helper.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Example: a list of one helper gives count 1, so the point is
                            // released after this Unadvise.
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // The first match is the only one removed.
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
        ///  Subscribe
        /// </summary>
        public void add_OnMouseUp(ITChartEvents_OnMouseUpEventHandler NewDelegate) {
            // The monitor keeps this subscribe from interleaving with other accessors.
            System.Threading.Monitor.Enter(this);
            try {
                // Init is skipped whenever the point is already held.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // Each OnMouseUp subscription gets its own advised connection.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // The handler is stored on the helper that owns this cookie.
                helper.m_OnMouseUpDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnMouseUp(ITChartEvents_OnMouseUpEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // Nothing to scan when the list is null.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // The earliest equal OnMouseUp delegate is chosen.
                        if (((helper.m_OnMouseUpDelegate != null) 
                                    && helper.m_OnMouseUpDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Only this cookie's connection is unadvised.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                // The next add will create a new list through Init.
                                m_aEventSinkHelpers = null;
                            }
                            // Leaves the loop after the single removal.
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
        ///  Subscribe
        /// </summary>
        public void add_OnPageChange(ITChartEvents_OnPageChangeEventHandler NewDelegate) {
            // Locks for the duration of this OnPageChange subscribe.
            System.Threading.Monitor.Enter(this);
            try {
                // The shared point is found on demand.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // Advise yields the cookie for this handler's connection.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // One handler per helper, on this event's field.
                helper.m_OnPageChangeDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnPageChange(ITChartEvents_OnPageChangeEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // A remove with no list does nothing.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Matches helpers holding an equal OnPageChange delegate.
                        if (((helper.m_OnPageChangeDelegate != null) 
                                    && helper.m_OnPageChangeDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Ends this connection only.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Release only if this helper was the last one listed.
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // Duplicates need their own remove calls.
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
        ///  Subscribe
        /// </summary>
        public void add_OnResize(ITChartEvents_OnResizeEventHandler NewDelegate) {
            // Serializes with all other accessors.
            System.Threading.Monitor.Enter(this);
            try {
                // The first subscription of any kind connects the provider.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // Each OnResize add creates its own advised connection.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // Stores the handler on its helper.
                helper.m_OnResizeDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnResize(ITChartEvents_OnResizeEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // Returns when no subscriptions exist.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Helpers from other events are passed over by the null test.
                        if (((helper.m_OnResizeDelegate != null) 
                                    && helper.m_OnResizeDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // The saved cookie ends exactly this connection.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                // The list is cleared with the released point.
                                m_aEventSinkHelpers = null;
                            }
                            // Stops after the first removal.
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
        ///  Subscribe
        /// </summary>
        public void add_OnScroll(ITChartEvents_OnScrollEventHandler NewDelegate) {
            // The monitor guards the setup and the list.
            System.Threading.Monitor.Enter(this);
            try {
                // The connection point is looked up here when absent.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // A new connection is opened for this OnScroll handler.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // The helper is bound to OnScroll through this field.
                helper.m_OnScrollDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnScroll(ITChartEvents_OnScrollEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // Nothing to remove with no list present.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Takes the first helper whose OnScroll delegate equals the argument.
                        if (((helper.m_OnScrollDelegate != null) 
                                    && helper.m_OnScrollDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Disconnects this helper only.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // The total list count decides whether to release the point.
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // Only one helper is removed.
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
        ///  Subscribe
        /// </summary>
        public void add_OnStartDrag(ITChartEvents_OnStartDragEventHandler NewDelegate) {
            // Locks for the whole OnStartDrag subscribe.
            System.Threading.Monitor.Enter(this);
            try {
                // Init sets up the point shared by every event.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // The cookie from Advise identifies this OnStartDrag connection.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // The handler sits on this helper alone.
                helper.m_OnStartDragDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnStartDrag(ITChartEvents_OnStartDragEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // A null list ends the call.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Only OnStartDrag helpers with an equal delegate match.
                        if (((helper.m_OnStartDragDelegate != null) 
                                    && helper.m_OnStartDragDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Ends this one subscription's connection.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                // Both fields return to their initial null state.
                                m_aEventSinkHelpers = null;
                            }
                            // Exits after the first removal.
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
        ///  Subscribe
        /// </summary>
        public void add_OnUndoZoom(ITChartEvents_OnUndoZoomEventHandler NewDelegate) {
            // Serializes with every other accessor.
            System.Threading.Monitor.Enter(this);
            try {
                // Connects lazily before advising.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // Each OnUndoZoom handler is advised separately.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // The helper holds only this handler.
                helper.m_OnUndoZoomDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnUndoZoom(ITChartEvents_OnUndoZoomEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // Returns immediately when nothing is subscribed.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // The earliest equal OnUndoZoom delegate is chosen.
                        if (((helper.m_OnUndoZoomDelegate != null) 
                                    && helper.m_OnUndoZoomDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Only the matched connection is ended.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                // A later add rebuilds the list through Init.
                                m_aEventSinkHelpers = null;
                            }
                            // One helper removed per call.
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
        ///  Subscribe
        /// </summary>
        public void add_OnZoom(ITChartEvents_OnZoomEventHandler NewDelegate) {
            // Locks the provider for this subscribe.
            System.Threading.Monitor.Enter(this);
            try {
                // The shared point is found on first use.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // A new connection is advised for this OnZoom handler.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // Binds the handler to this helper's connection.
                helper.m_OnZoomDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnZoom(ITChartEvents_OnZoomEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // There is nothing to scan when the list is null.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Helpers of other events are skipped.
                        if (((helper.m_OnZoomDelegate != null) 
                                    && helper.m_OnZoomDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Unadvises just this helper's cookie.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Release happens when this was the only helper listed.
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // The first match ends the scan.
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
        ///  Subscribe
        /// </summary>
        public void add_OnAllowScroll(ITChartEvents_OnAllowScrollEventHandler NewDelegate) {
            // Serializes this subscribe with all other accessors.
            System.Threading.Monitor.Enter(this);
            try {
                // Init runs only when no point is held.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // Each OnAllowScroll add gets its own cookie.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // The helper carries only this handler.
                helper.m_OnAllowScrollDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnAllowScroll(ITChartEvents_OnAllowScrollEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // A remove with no list present does nothing.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Matches the first helper with an equal OnAllowScroll delegate.
                        if (((helper.m_OnAllowScrollDelegate != null) 
                                    && helper.m_OnAllowScrollDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Ends this connection only.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                // Clears the list once no helpers remain.
                                m_aEventSinkHelpers = null;
                            }
                            // One removal per call.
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
        ///  Subscribe
        /// </summary>
        public void add_OnGetLegendPos(ITChartEvents_OnGetLegendPosEventHandler NewDelegate) {
            // Locks for this OnGetLegendPos subscribe.
            System.Threading.Monitor.Enter(this);
            try {
                // Connects the provider on demand.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // Advise opens a separate connection for this handler.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // The handler is stored on its own helper.
                helper.m_OnGetLegendPosDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnGetLegendPos(ITChartEvents_OnGetLegendPosEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // Returns at once without a list.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Helpers of other kinds hold null here and are skipped.
                        if (((helper.m_OnGetLegendPosDelegate != null) 
                                    && helper.m_OnGetLegendPosDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Disconnects the matched helper only.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // The count before removal across all events decides release.
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // Stops at the first match.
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
        ///  Subscribe
        /// </summary>
        public void add_OnGetLegendText(ITChartEvents_OnGetLegendTextEventHandler NewDelegate) {
            // Serializes with every other accessor.
            System.Threading.Monitor.Enter(this);
            try {
                // The shared point is set up here when absent.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // Each OnGetLegendText handler gets its own connection.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // Ties the handler to this helper's cookie.
                helper.m_OnGetLegendTextDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnGetLegendText(ITChartEvents_OnGetLegendTextEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // Nothing to remove without a list.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // The earliest equal OnGetLegendText delegate is chosen.
                        if (((helper.m_OnGetLegendTextDelegate != null) 
                                    && helper.m_OnGetLegendTextDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Ends just this connection.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                // The list is dropped together with the released point.
                                m_aEventSinkHelpers = null;
                            }
                            // One helper removed per call.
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
        ///  Subscribe
        /// </summary>
        public void add_OnDatabaseRecord(ITChartEvents_OnDatabaseRecordEventHandler NewDelegate) {
            // Locks for the whole OnDatabaseRecord subscribe.
            System.Threading.Monitor.Enter(this);
            try {
                // Lazily connects before the first Advise.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // A new cookie is issued for this handler's connection.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // Only this helper carries the handler.
                helper.m_OnDatabaseRecordDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnDatabaseRecord(ITChartEvents_OnDatabaseRecordEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // Returns when nothing is subscribed.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Only helpers with an equal OnDatabaseRecord delegate match.
                        if (((helper.m_OnDatabaseRecordDelegate != null) 
                                    && helper.m_OnDatabaseRecordDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Unadvises only the matched helper.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Release happens only if no other helper of any kind remains.
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // Any duplicates stay subscribed.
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
        ///  Subscribe
        /// </summary>
        public void add_OnTimer(ITChartEvents_OnTimerEventHandler NewDelegate) {
            // Serializes with the other accessors.
            System.Threading.Monitor.Enter(this);
            try {
                // Connects the provider if no point is held.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // Each OnTimer handler is advised on its own connection.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // The helper holds just the OnTimer handler.
                helper.m_OnTimerDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnTimer(ITChartEvents_OnTimerEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // Nothing to scan with no list.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Takes the first helper holding an equal OnTimer delegate.
                        if (((helper.m_OnTimerDelegate != null) 
                                    && helper.m_OnTimerDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Ends this one connection with its saved cookie.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                // Both fields are reset once the list is empty.
                                m_aEventSinkHelpers = null;
                            }
                            // Only one helper is removed.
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
        ///  Subscribe
        /// </summary>
        public void add_OnGetSeriesMark(ITChartEvents_OnGetSeriesMarkEventHandler NewDelegate) {
            // Locks for this OnGetSeriesMark subscribe.
            System.Threading.Monitor.Enter(this);
            try {
                // The shared point is looked up on first use.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                ITChartEvents_SinkHelper helper = new ITChartEvents_SinkHelper();
                int iCookie = 0;
                // Advise connects this helper and returns its cookie.
                m_ConnectionPoint.Advise(helper, out iCookie);
                helper.m_dwCookie = iCookie;
                // The handler is bound to this helper alone.
                helper.m_OnGetSeriesMarkDelegate = NewDelegate;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///  Unsubscribe
        /// </summary>
        public void remove_OnGetSeriesMark(ITChartEvents_OnGetSeriesMarkEventHandler RemovedDelegate) {
            System.Threading.Monitor.Enter(this);
            try {
                // A null list ends the call without any COM work.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        ITChartEvents_SinkHelper helper = ((ITChartEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Helpers from other events have a null field and are skipped.
                        if (((helper.m_OnGetSeriesMarkDelegate != null) 
                                    && helper.m_OnGetSeriesMarkDelegate.Equals(RemovedDelegate))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            // Disconnects exactly this helper's connection.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Example: if this helper and one OnClick helper are listed, count is
                            // 2 and the point is kept for the OnClick handler.
                            if ((count == 1)) {
                                // cleaning...
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                // Leaves the provider ready for a fresh Init on the next add.
                                m_aEventSinkHelpers = null;
                            }
                            // The loop ends after this one removal.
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
        ///  The standard constructor/initializer.
        /// </summary>
        public ITChartEvents_EventProvider(object connectionPointContainer_p) {
            // The cast queries the object for IConnectionPointContainer and throws
            // InvalidCastException if it does not support it. A null argument passes the cast and
            // only fails later, when the first add calls Init. Nothing is connected here, so no
            // connection point lookup happens until something subscribes.
            m_ConnectionPointContainer = ((IConnectionPointContainer)(connectionPointContainer_p));
        }
        
        /// <summary>
        ///  Runs the cleanup and suppresses finalization.
        /// </summary>
        public void Dispose() {
            // Runs the cleanup on the caller's thread. If it throws, the SuppressFinalize call
            // below is not reached.
            Finalize();
            // Asks the runtime not to call this object's finalizer afterwards, so the cleanup just
            // performed is not repeated by the garbage collector.
            GC.SuppressFinalize(this);
        }
    }
}

#pragma warning restore 1591
