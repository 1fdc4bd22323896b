/*
 * Wraps COM charting controls and their event interfaces for managed code. Each of the four event
 * providers wraps a control's connection point container. On the first handler added, it looks up
 * the connection point for one event interface and then advises a new sink helper for each
 * handler. The sink forwards each COM callback to its stored delegate and keeps the cookie that a
 * later Unadvise needs. When the last sink is removed, the connection point is released, and the
 * next add looks it up again. The coclasses route their methods to the COM object by dispatch id,
 * and the enums hold the integer codes the controls accept.
 */
namespace TeeChart {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    ///Sink helper is a class which implements the ITeePreviewPanelEvents interface.
    ///It holds the delegates and they are delegated to a destination object, which has sinked the
    ///ITeePreviewPanel connectionpoint.
    ///</summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class ITeePreviewPanelEvents_SinkHelper : ITeePreviewPanelEvents {
        
        /// <summary>
        /// Handler that OnChangeMargins forwards to. It stays null until the provider assigns it,
        /// just after Advise, so a callback that arrives before then is dropped by the null check.
        /// </summary>
        public ITeePreviewPanelEvents_OnChangeMarginsEventHandler m_OnChangeMarginsDelegate;
        
        /// <summary>
        /// Cookie returned by Advise for this sink. The provider passes it to Unadvise to detach
        /// exactly this sink and leave any others attached.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Called by the control through ITeePreviewPanelEvents. It passes the custom flag and the
        /// four margin values unchanged to the stored delegate, or does nothing when no delegate is
        /// set.
        /// </summary>
        public void OnChangeMargins(bool Custom, int Left, int Top, int Right, int Bottom) {
            if ((this.m_OnChangeMarginsDelegate != null)) {
                this.m_OnChangeMarginsDelegate(Custom, Left, Top, Right, Bottom);
            }
        }
        
        /// <summary>
        /// Internal, so only code in this assembly, such as the event provider, creates sinks. A
        /// sink starts with a zero cookie and no handler until Advise and the provider fill them
        /// in.
        /// </summary>
        internal ITeePreviewPanelEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_OnChangeMarginsDelegate = null;
        }
    }
    
    /// <summary>
    ///ITeePreviewPanelEvents_EventProvider is a class that implements the ITeePreviewPanelEvents_Event interface and
    ///provides the necessary logic for firing events. This is a private class that is used internally.
    ///</summary>
    internal sealed partial class ITeePreviewPanelEvents_EventProvider : ITeePreviewPanelEvents_Event, IDisposable {
        
        /// <summary>
        /// Container cast from the control object in the constructor. Only Init uses it, to find
        /// the event connection point.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Holds one sink helper per added handler, in the order added. It is null before the first
        /// add and again after the last handler is removed.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Null means the connection point has not been looked up yet or has already been released.
        /// The add method tests this to decide whether to call Init.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Finds the connection point for the event interface whose id is built from the byte
        /// array, stores it, and starts an empty sink list. It is called lazily from add, so a
        /// control with no handlers is never advised.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint pCP = null;
            System.Guid g = new System.Guid(new System.Byte[] { ((System.Byte)(80)), ((System.Byte)(69)), ((System.Byte)(245)), ((System.Byte)(38)),
                    ((System.Byte)(183)), ((System.Byte)(188)), ((System.Byte)(174)), ((System.Byte)(76)),
                    ((System.Byte)(184)), ((System.Byte)(23)), ((System.Byte)(13)), ((System.Byte)(104)),
                    ((System.Byte)(31)), ((System.Byte)(239)), ((System.Byte)(7)), ((System.Byte)(247)) });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out pCP);
            m_ConnectionPoint = ((System.Runtime.InteropServices.ComTypes.IConnectionPoint)(pCP));
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Each call creates and advises a new sink, so adding the same handler twice gives two
        /// sinks and the handler is called once per sink. The lock serializes this with remove on
        /// the same provider, so the list and connection point change together.
        /// </summary>
        public void add_OnChangeMargins(ITeePreviewPanelEvents_OnChangeMarginsEventHandler handler) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                ITeePreviewPanelEvents_SinkHelper helper = new ITeePreviewPanelEvents_SinkHelper();
                int dwCookie = 0;
                // Advise happens before the delegate is stored. The cookie it returns is kept on
                // the sink so remove can later Unadvise this sink alone.
                this.m_ConnectionPoint.Advise(((object)(helper)), out dwCookie);
                helper.m_dwCookie = dwCookie;
                helper.m_OnChangeMarginsDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
        }
        
        /// <summary>
        /// Detaches only the first sink whose delegate equals handler, using delegate equality
        /// (same method and target). Nothing happens when no handler was ever added, when the list
        /// was already released, or when no sink matches.
        /// </summary>
        public void remove_OnChangeMargins(ITeePreviewPanelEvents_OnChangeMarginsEventHandler handler) {
            int b;
            int i;
            ITeePreviewPanelEvents_SinkHelper helper;
            lock (this) {
                if ((this.m_aEventSinkHelpers != null)) {
                    b = m_aEventSinkHelpers.Count;
                    for (i = 0; (i < b); i = (i + 1)) {
                        helper = ((ITeePreviewPanelEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        if ((helper.m_OnChangeMarginsDelegate != null)) {
                            if (helper.m_OnChangeMarginsDelegate.Equals(handler)) {
                                // Removing inside the loop does no harm because the loop breaks
                                // right after. The sink is taken out of the list before Unadvise
                                // is called with its cookie.
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                // b is the count before removal, so b equal to 1 means the list is
                                // now empty. Example: after adding A then B, removing A sees b = 2
                                // and keeps the connection; removing B sees b = 1, releases the
                                // connection point and nulls both fields, so the next add runs
                                // Init again.
                                if ((b == 1)) {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Casting a COM object to IConnectionPointContainer performs a QueryInterface, which
        /// throws InvalidCastException if the control does not expose connection points. No
        /// connection point is looked up until the first add.
        /// </summary>
        public ITeePreviewPanelEvents_EventProvider(object container) {
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(container));
        }

        /// <summary>
        /// Runs Finalize directly, then SuppressFinalize stops the garbage collector from running
        /// it again for this object.
        /// </summary>
        public void Dispose() {
            Finalize();
            GC.SuppressFinalize(this);
        }
    }
    
    /// <summary>
    ///Sink helper is a class which implements the IChartGridEvents interface.
    ///It holds the delegates and they are delegated to a destination object, which has sinked the
    ///ChartGrid connectionpoint.
    ///</summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IChartGridEvents_SinkHelper : IChartGridEvents {
        
        /// <summary>
        /// Delegate called by OnClick. It is null until the provider sets it after advising this
        /// sink.
        /// </summary>
        public IChartGridEvents_OnClickEventHandler m_OnClickDelegate;
        
        /// <summary>
        /// Advise cookie for this sink, read back by the provider's remove method for Unadvise.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// The grid's click event carries no arguments, so the sink only checks for a delegate and
        /// calls it.
        /// </summary>
        public void OnClick() {
            if ((this.m_OnClickDelegate != null)) {
                this.m_OnClickDelegate();
            }
        }
        
        /// <summary>
        /// Created only by the provider inside add, which then fills in the cookie and the handler.
        /// </summary>
        internal IChartGridEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_OnClickDelegate = null;
        }
    }
    
    /// <summary>
    ///IChartGridEvents_EventProvider is a class that implements the IChartGridEvents_Event interface and
    ///provides the necessary logic for firing events. This is a private class that is used internally.
    ///</summary>
    internal sealed partial class IChartGridEvents_EventProvider : IChartGridEvents_Event, IDisposable {
        
        /// <summary>
        /// Grid control viewed as a connection point container, set once in the constructor.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Sinks for the click handlers in the order added, or null while nothing is advised.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Lazily found in Init and released when the last click handler is removed.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Same lazy lookup as the preview panel provider, but for the grid's click event interface
        /// id.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint pCP = null;
            System.Guid g = new System.Guid(new System.Byte[] { ((System.Byte)(133)), ((System.Byte)(127)), ((System.Byte)(104)), ((System.Byte)(116)),
                    ((System.Byte)(68)), ((System.Byte)(39)), ((System.Byte)(213)), ((System.Byte)(17)),
                    ((System.Byte)(148)), ((System.Byte)(17)), ((System.Byte)(0)), ((System.Byte)(96)),
                    ((System.Byte)(8)), ((System.Byte)(167)), ((System.Byte)(238)), ((System.Byte)(212)) });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out pCP);
            m_ConnectionPoint = ((System.Runtime.InteropServices.ComTypes.IConnectionPoint)(pCP));
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Each added click handler gets its own sink and cookie. The first add triggers Init
        /// because the connection point is still null.
        /// </summary>
        public void add_OnClick(IChartGridEvents_OnClickEventHandler handler) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                IChartGridEvents_SinkHelper helper = new IChartGridEvents_SinkHelper();
                int dwCookie = 0;
                // The connection point holds the sink from here on. The cookie is what later
                // identifies it to Unadvise.
                this.m_ConnectionPoint.Advise(((object)(helper)), out dwCookie);
                helper.m_dwCookie = dwCookie;
                helper.m_OnClickDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
        }
        
        /// <summary>
        /// Removes the first sink holding an equal click handler. If the handler was added several
        /// times, each call removes one registration.
        /// </summary>
        public void remove_OnClick(IChartGridEvents_OnClickEventHandler handler) {
            int b;
            int i;
            IChartGridEvents_SinkHelper helper;
            lock (this) {
                if ((this.m_aEventSinkHelpers != null)) {
                    b = m_aEventSinkHelpers.Count;
                    for (i = 0; (i < b); i = (i + 1)) {
                        helper = ((IChartGridEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        if ((helper.m_OnClickDelegate != null)) {
                            if (helper.m_OnClickDelegate.Equals(handler)) {
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                // A count of 1 before removal means the last sink is gone, so the
                                // connection point is released and both fields are reset to allow
                                // a fresh Init later.
                                if ((b == 1)) {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                        }
                    }
                }
            }
        }

        /// <summary>
        /// The cast requires the container to implement the connection point container interface.
        /// Otherwise it throws before any field is set.
        /// </summary>
        public IChartGridEvents_EventProvider(object container) {
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(container));
        }

        /// <summary>
        /// Finalize followed by SuppressFinalize, as in the other providers.
        /// </summary>
        public void Dispose() {
            Finalize();
            GC.SuppressFinalize(this);
        }
    }
    
    /// <summary>
    ///Sink helper is a class which implements the ITeeListBoxEvents interface.
    ///It holds the delegates and they are delegated to a destination object, which has sinked the
    ///ITeeListBox connectionpoint.
    ///</summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class ITeeListBoxEvents_SinkHelper : ITeeListBoxEvents {
        
        /// <summary>
        /// Delegate for the double-click event. It is null until the provider assigns it after
        /// Advise.
        /// </summary>
        public ITeeListBoxEvents_OnDblClickSeriesEventHandler m_OnDblClickSeriesDelegate;
        
        /// <summary>
        /// Cookie from Advise, used to unadvise this sink and no other.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Forwards the series index reported by the list box unchanged. No range check is done
        /// here, so the handler sees whatever index the control sends.
        /// </summary>
        public void OnDblClickSeries(int SeriesIndex) {
            if ((this.m_OnDblClickSeriesDelegate != null)) {
                this.m_OnDblClickSeriesDelegate(SeriesIndex);
            }
        }
        
        /// <summary>
        /// Starts with a zero cookie and no delegate; the provider fills both after Advise.
        /// </summary>
        internal ITeeListBoxEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_OnDblClickSeriesDelegate = null;
        }
    }
    
    /// <summary>
    ///ITeeListBoxEvents_EventProvider is a class that implements the ITeeListBoxEvents_Event interface and
    ///provides the necessary logic for firing events. This is a private class that is used internally.
    ///</summary>
    internal sealed partial class ITeeListBoxEvents_EventProvider : ITeeListBoxEvents_Event, IDisposable {
        
        /// <summary>
        /// List box control as a connection point container, taken from the constructor argument.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// One sink per double-click handler; null when no connection exists.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Connection point for the list box events. A null value makes the next add run Init.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Looks up the list box event connection point by the interface id built from the bytes
        /// and resets the sink list to empty.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint pCP = null;
            System.Guid g = new System.Guid(new System.Byte[] { ((System.Byte)(44)), ((System.Byte)(5)), ((System.Byte)(193)), ((System.Byte)(182)),
                    ((System.Byte)(137)), ((System.Byte)(251)), ((System.Byte)(212)), ((System.Byte)(17)),
                    ((System.Byte)(147)), ((System.Byte)(201)), ((System.Byte)(0)), ((System.Byte)(96)),
                    ((System.Byte)(8)), ((System.Byte)(167)), ((System.Byte)(238)), ((System.Byte)(212)) });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out pCP);
            m_ConnectionPoint = ((System.Runtime.InteropServices.ComTypes.IConnectionPoint)(pCP));
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Advises a new sink for every call, even for a handler already added. The lock keeps the
        /// list and the connection point consistent with concurrent removes.
        /// </summary>
        public void add_OnDblClickSeries(ITeeListBoxEvents_OnDblClickSeriesEventHandler handler) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                ITeeListBoxEvents_SinkHelper helper = new ITeeListBoxEvents_SinkHelper();
                int dwCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out dwCookie);
                helper.m_dwCookie = dwCookie;
                helper.m_OnDblClickSeriesDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
        }
        
        /// <summary>
        /// Searches sinks in the order they were added and stops at the first equal delegate, so
        /// only one registration is removed per call.
        /// </summary>
        public void remove_OnDblClickSeries(ITeeListBoxEvents_OnDblClickSeriesEventHandler handler) {
            int b;
            int i;
            ITeeListBoxEvents_SinkHelper helper;
            lock (this) {
                if ((this.m_aEventSinkHelpers != null)) {
                    b = m_aEventSinkHelpers.Count;
                    for (i = 0; (i < b); i = (i + 1)) {
                        helper = ((ITeeListBoxEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        if ((helper.m_OnDblClickSeriesDelegate != null)) {
                            if (helper.m_OnDblClickSeriesDelegate.Equals(handler)) {
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                // Releasing here when the list had one entry means a later add
                                // starts over with Init instead of reusing a released connection
                                // point.
                                if ((b == 1)) {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Only stores the cast container. The connection is made lazily by the first add.
        /// </summary>
        public ITeeListBoxEvents_EventProvider(object container) {
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(container));
        }

        /// <summary>
        /// Calls Finalize and then suppresses further finalization of this object.
        /// </summary>
        public void Dispose() {
            Finalize();
            GC.SuppressFinalize(this);
        }
    }
    
    /// <summary>
    ///Sink helper is a class which implements the ITeeCommanderEvents interface.
    ///It holds the delegates and they are delegated to a destination object, which has sinked the
    ///ITeeCommander connectionpoint.
    ///</summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class ITeeCommanderEvents_SinkHelper : ITeeCommanderEvents {
        
        /// <summary>
        /// Delegate called when the commander reports an edited chart. It is null until set by the
        /// provider.
        /// </summary>
        public ITeeCommanderEvents_OnEditedChartEventHandler m_OnEditedChartDelegate;
        
        /// <summary>
        /// Cookie from Advise that remove passes to Unadvise.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// No arguments are passed; the sink simply calls the stored delegate if one is present.
        /// </summary>
        public void OnEditedChart() {
            if ((this.m_OnEditedChartDelegate != null)) {
                this.m_OnEditedChartDelegate();
            }
        }
        
        /// <summary>
        /// Only the provider creates these. It sets the cookie and handler right after advising.
        /// </summary>
        internal ITeeCommanderEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_OnEditedChartDelegate = null;
        }
    }
    
    /// <summary>
    ///ITeeCommanderEvents_EventProvider is a class that implements the ITeeCommanderEvents_Event interface and
    ///provides the necessary logic for firing events. This is a private class that is used internally.
    ///</summary>
    internal sealed partial class ITeeCommanderEvents_EventProvider : ITeeCommanderEvents_Event, IDisposable {
        
        /// <summary>
        /// Commander control cast to a connection point container in the constructor.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Sinks for the edited-chart handlers, in add order, or null when disconnected.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Null until the first add, and null again after the last remove releases it.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Finds the commander's event connection point by the interface id from the byte array and
        /// starts a new, empty sink list.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint pCP = null;
            System.Guid g = new System.Guid(new System.Byte[] { ((System.Byte)(41)), ((System.Byte)(5)), ((System.Byte)(193)), ((System.Byte)(182)),
                    ((System.Byte)(137)), ((System.Byte)(251)), ((System.Byte)(212)), ((System.Byte)(17)),
                    ((System.Byte)(147)), ((System.Byte)(201)), ((System.Byte)(0)), ((System.Byte)(96)),
                    ((System.Byte)(8)), ((System.Byte)(167)), ((System.Byte)(238)), ((System.Byte)(212)) });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out pCP);
            m_ConnectionPoint = ((System.Runtime.InteropServices.ComTypes.IConnectionPoint)(pCP));
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Connects on the first add, then advises one new sink per call, storing its cookie and
        /// handler before adding it to the list.
        /// </summary>
        public void add_OnEditedChart(ITeeCommanderEvents_OnEditedChartEventHandler handler) {
            lock (this) {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                ITeeCommanderEvents_SinkHelper helper = new ITeeCommanderEvents_SinkHelper();
                int dwCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out dwCookie);
                helper.m_dwCookie = dwCookie;
                helper.m_OnEditedChartDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
        }
        
        /// <summary>
        /// Unadvises and drops the first sink whose delegate equals handler. Calls with an unknown
        /// handler, or after full release, change nothing.
        /// </summary>
        public void remove_OnEditedChart(ITeeCommanderEvents_OnEditedChartEventHandler handler) {
            int b;
            int i;
            ITeeCommanderEvents_SinkHelper helper;
            lock (this) {
                if ((this.m_aEventSinkHelpers != null)) {
                    b = m_aEventSinkHelpers.Count;
                    for (i = 0; (i < b); i = (i + 1)) {
                        helper = ((ITeeCommanderEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        if ((helper.m_OnEditedChartDelegate != null)) {
                            if (helper.m_OnEditedChartDelegate.Equals(handler)) {
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                                // The count taken before removal is 1, so the list is now empty;
                                // releasing the connection point lets the control drop its
                                // reference to the sinks' connection.
                                if ((b == 1)) {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Casting the control here means a control without connection points fails at construction
        /// rather than at the first add.
        /// </summary>
        public ITeeCommanderEvents_EventProvider(object container) {
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(container));
        }

        /// <summary>
        /// Runs Finalize then SuppressFinalize, the same as the other three providers.
        /// </summary>
        public void Dispose() {
            Finalize();
            GC.SuppressFinalize(this);
        }
    }
    
    /// <summary>
    ///ChartEditorPanel Class
    ///</summary>
    /// <remarks>
    ///You should use the interface IChartEditorPanel for access
    ///</remarks>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [Guid("2C37B0AD-0FF7-4E18-BF8A-B43469A2C414")]
    [ComImport()]
    public partial class ChartEditorPanelClass : IChartEditorPanel, ChartEditorPanel {
        
        // Methods
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AboutBox();

        /// <summary>
        /// Like AboutBox above, this has no managed body. InternalCall with the Runtime code type
        /// makes the runtime forward the call to the COM object, here by dispatch id 3.
        /// </summary>
        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SelectUnderMouse();
    }
    
    /// <summary>
    ///ChartGrid Class
    ///</summary>
    /// <remarks>
    ///You should use the interface IChartGrid for access
    ///</remarks>
    [ComSourceInterfaces("TeeChart.IChartGridEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [Guid("F069C83A-876F-4C9D-B540-D761428606DB")]
    [ComImport()]
    public partial class ChartGridClass : IChartGrid, ChartGrid, IChartGridEvents_Event {
        
        // Methods
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AboutBox();

        /// <summary>
        /// Dispatched to the grid by id 10. AboutBox above uses id -552, the standard COM dispatch
        /// id for showing an About box.
        /// </summary>
        [DispId(10)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void RecalcDimensions();

        /// <summary>
        /// Returns the grid's column collection; MarshalAs Interface makes the returned COM
        /// interface pointer arrive wrapped as IChartGridCols.
        /// </summary>
        [DispId(19)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IChartGridCols Cols();

        /// <summary>
        /// Same as Cols, but for the row collection, dispatched by id 20.
        /// </summary>
        [DispId(20)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IChartGridRows Rows();
    }
    
    /// <summary>
    ///ChartGridNavigator Class
    ///</summary>
    /// <remarks>
    ///You should use the interface IChartGridNavigator for access
    ///</remarks>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [Guid("A92B03A8-D509-4D2F-A953-B26ED8498AB0")]
    [ComImport()]
    public partial class ChartGridNavigatorClass : IChartGridNavigator, ChartGridNavigator {
        
        // Methods
        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void EnableButtons();
    }
    
    /// <summary>
    ///ChartPageNavigator Class
    ///</summary>
    /// <remarks>
    ///You should use the interface IChartPageNavigator for access
    ///</remarks>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [Guid("C4BB55C5-9F2C-4B46-86F3-F3BB52A83B4E")]
    [ComImport()]
    public partial class ChartPageNavigatorClass : IChartPageNavigator, ChartPageNavigator {
        
        // Methods
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AboutBox();

        /// <summary>
        /// Uses dispatch id 2 here, while the grid navigator's EnableButtons uses id 3, so ids
        /// belong to each interface and are not shared by method name.
        /// </summary>
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void EnableButtons();
    }
    
    /// <summary>
    ///Possible positions of annotation
    ///</summary>
    [Guid("E517CB2B-1C48-11D5-9400-006008A7EED4")]
    public enum EAnnotationPosition {
        /// <summary>
        /// These integers are what the controls receive. Renumbering a member would change the
        /// meaning of any value already passed or stored.
        /// </summary>
        ppLeftTop = 0,
        ppLeftBottom = 1,
        ppRightTop = 2,
        ppRightBottom = 3,
    }
    
    /// <summary>
    ///Possible positions of arrow
    ///</summary>
    [Guid("499A9AB7-0C46-4B9C-BFE7-EC3347471066")]
    public enum EAxisArrowToolPosition {
        /// <summary>
        /// aaBoth is the third value, separate from aaStart and aaEnd, not a bit combination of
        /// them.
        /// </summary>
        aaStart = 0,
        aaEnd = 1,
        aaBoth = 2,
    }
    
    [Guid("6B2467B8-1132-4543-862F-A54B1B55322B")]
    public enum EAxisLabelAlign {
        /// <summary>
        /// Two values only: 0 for the default side and 1 for the opposite side.
        /// </summary>
        alDefault = 0,
        alOpposite = 1,
    }
    
    [Guid("3B2B97F1-FBBF-11D4-93CA-006008A7EED4")]
    public enum EAxisLabelStyle {
        /// <summary>
        /// Values run from 0 to 4 in list order.
        /// </summary>
        talAuto = 0,
        talNone = 1,
        talValue = 2,
        talMark = 3,
        talText = 4,
    }
    
    [Guid("3B2B97FC-FBBF-11D4-93CA-006008A7EED4")]
    public enum EAxisType {
        /// <summary>
        /// The five fixed axes take 0 to 4, and atCustom follows as 5.
        /// </summary>
        atLeft = 0,
        atTop = 1,
        atRight = 2,
        atBottom = 3,
        atDepth = 4,
        atCustom = 5,
    }
    
    /// <summary>
    ///Back image mode
    ///</summary>
    [Guid("3B2B980A-FBBF-11D4-93CA-006008A7EED4")]
    public enum EBackImageMode {
        /// <summary>
        /// Zero is the first member, so an uninitialized field of this type reads as pbmStretch.
        /// </summary>
        pbmStretch = 0,
        pbmTile = 1,
        pbmCenter = 2,
    }
    
    /// <summary>
    ///Possible types of bar series
    ///</summary>
    [Guid("3B2B97F8-FBBF-11D4-93CA-006008A7EED4")]
    public enum EBarStyle {
        /// <summary>
        /// Eight styles numbered 0 through 7 with no gaps.
        /// </summary>
        bsRectangle = 0,
        bsPyramid = 1,
        bsInvPyramid = 2,
        bsCilinder = 3,
        bsEllipse = 4,
        bsArrow = 5,
        bsRectGradient = 6,
        bsCone = 7,
    }
    
    [Guid("105CD92A-ED20-11D4-93AC-006008A7EED4")]
    public enum EBezierStyle {
        /// <summary>
        /// bsWindows is 0, followed by the two Bezier variants at 1 and 2.
        /// </summary>
        bsWindows = 0,
        bsBezier3 = 1,
        bsBezier4 = 2,
    }
    
    /// <summary>
    ///Possible types of borders
    ///</summary>
    [Guid("3B2B97EA-FBBF-11D4-93CA-006008A7EED4")]
    public enum EBorderStyle {
        /// <summary>
        /// TypeLibVar with 1 sets TypeLibVarFlags.FReadOnly on the member in its type library
        /// description. It does not affect the value itself.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        bsNone = 0,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        bsSingle = 1,
    }
    
    [Guid("3B2B97F3-FBBF-11D4-93CA-006008A7EED4")]
    public enum EBrushStyle {
        /// <summary>
        /// Twenty styles numbered 0 through 19 with no gaps, so any value outside that range
        /// matches no member.
        /// </summary>
        bsSolid = 0,
        bsClear = 1,
        bsHorizontal = 2,
        bsVertical = 3,
        bsFDiagonal = 4,
        bsBDiagonal = 5,
        bsCross = 6,
        bsDiagCross = 7,
        bsFill80 = 8,
        bsFill60 = 9,
        bsFill40 = 10,
        bsFill20 = 11,
        bsFill10 = 12,
        bsZigZag = 13,
        bsVertSmall = 14,
        bsHorizSmall = 15,
        bsDiagSmall = 16,
        bsBackDiagSmall = 17,
        bsCrossSmall = 18,
        bsBackCrossSmall = 19,
    }
    
    /// <summary>
    ///Possible styles of candle series
    ///</summary>
    [Guid("3B2B9802-FBBF-11D4-93CA-006008A7EED4")]
    public enum ECandleStyle {
        /// <summary>
        /// Three styles from 0 to 2; csCandleBar is the zero value.
        /// </summary>
        csCandleBar = 0,
        csCandleStick = 1,
        csOpenClose = 2,
    }
    
    /// <summary>
    ///BackMode property of TeeCanvas
    ///</summary>
    [Guid("3B2B980F-FBBF-11D4-93CA-006008A7EED4")]
    public enum ECanvasBackMode {
        /// <summary>
        /// Listed in descending order, but only the numbers count: opaque is 2, transparent is 1,
        /// none is 0.
        /// </summary>
        cbmOpaque = 2,
        cbmTransparent = 1,
        cbmNone = 0,
    }
    
    [Guid("3B2B9810-FBBF-11D4-93CA-006008A7EED4")]
    public enum ECanvasTextAlign {
        /// <summary>
        /// Left, center and right map to 0, 1 and 2.
        /// </summary>
        ctaLeft = 0,
        ctaCenter = 1,
        ctaRight = 2,
    }
    
    /// <summary>
    ///Possible shapes of classRectangle in custom chart boxes
    ///</summary>
    [Guid("5A8B401F-3AD3-417D-8DD0-E06CEAEC8B57")]
    public enum EChartObjectShapeStyle {
        /// <summary>
        /// Two shapes: 0 for a plain rectangle and 1 for a rounded one.
        /// </summary>
        fosRectangle = 0,
        fosRoundRectangle = 1,
    }
    
    /// <summary>
    ///Possible types of lines
    ///</summary>
    [Guid("3B2B97EC-FBBF-11D4-93CA-006008A7EED4")]
    public enum EChartPenStyle {
        /// <summary>
        /// The first seven pen styles carry the read-only flag; their values are 0 through 6.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        psSolid = 0,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        psDash = 1,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        psDot = 2,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        psDashDot = 3,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        psDashDotDot = 4,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        psClear = 5,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        psInsideFrame = 6,
        /// <summary>
        /// psSmallDots, at 7, is the only pen style without the read-only flag.
        /// </summary>
        psSmallDots = 7,
    }
    
    /// <summary>
    ///Possible modes of scrolling and zooming
    ///</summary>
    [Guid("3B2B97F9-FBBF-11D4-93CA-006008A7EED4")]
    public enum EChartScroll {
        /// <summary>
        /// All four modes are flagged read-only. pmBoth is 3, the sum of pmHorizontal and
        /// pmVertical, though the type is not marked as a flags enum.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        pmNone = 0,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        pmHorizontal = 1,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        pmVertical = 2,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        pmBoth = 3,
    }
    
    /// <summary>
    ///Default values of constants
    ///</summary>
    [Guid("3B2B97FF-FBBF-11D4-93CA-006008A7EED4")]
    public enum EConstants {
        /// <summary>
        /// clNone is exactly one below clTeeColor, and only clTeeColor carries the read-only flag.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        clTeeColor = 536870912,
        clNone = 536870911,
    }
    
    /// <summary>
    ///Possible styles of cusor tools
    ///</summary>
    [Guid("054D2794-0B03-4879-80D6-E6708BE79B14")]
    public enum ECursorToolStyle {
        /// <summary>
        /// cssBoth is its own value 2, not a bit combination of the horizontal and vertical styles.
        /// </summary>
        cssHorizontal = 0,
        cssVertical = 1,
        cssBoth = 2,
    }
    
    /// <summary>
    ///Possible options for stacking
    ///</summary>
    [Guid("F3588AC4-8EBE-4ED8-9F98-A7411B88DDFD")]
    public enum ECustomSeriesStack {
        /// <summary>
        /// Four options from 0 to 3; cssNone is the zero value.
        /// </summary>
        cssNone = 0,
        cssOverlap = 1,
        cssStack = 2,
        cssStack100 = 3,
    }
    
    /// <summary>
    ///Definition of datasource type
    ///</summary>
    [Guid("E23E11A3-394D-11D5-943A-006008A7EED4")]
    public enum EDatasourceType {
        /// <summary>
        /// Zero selects all records and 1 a single record.
        /// </summary>
        dstAllRecords = 0,
        dstSingleRecord = 1,
    }
    
    /// <summary>
    ///Possible increaments for series of type dtDateTimePoint
    ///</summary>
    [Guid("3B2B97FD-FBBF-11D4-93CA-006008A7EED4")]
    public enum EDateTimeStep {
        /// <summary>
        /// Steps run from 1 upward in list order, each flagged read-only, up to dtFourMonths at 23.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        dtOneSecond = 1,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        dtFiveSeconds = 2,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        dtTenSeconds = 3,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        dtFifteenSeconds = 4,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        dtThirtySeconds = 5,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        dtOneMinute = 6,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        dtFiveMinutes = 7,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        dtTenMinutes = 8,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        dtFifteenMinutes = 9,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        dtThirtyMinutes = 10,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        dtOneHour = 11,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        dtTwoHours = 12,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        dtSixHours = 13,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        dtTwelveHours = 14,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        dtOneDay = 15,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        dtTwoDays = 16,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        dtThreeDays = 17,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        dtOneWeek = 18,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        dtHalfMonth = 19,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        dtOneMonth = 20,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        dtTwoMonths = 21,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        dtThreeMonths = 22,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        dtFourMonths = 23,
        /// <summary>
        /// Listed near the end, dtOneMillisecond still has the value 0, so it comes first by value
        /// and is the default of this type.
        /// </summary>
        dtOneMillisecond = 0,
        /// <summary>
        /// dtSixMonths and dtOneYear continue the sequence at 24 and 25, without the read-only
        /// flag.
        /// </summary>
        dtSixMonths = 24,
        dtOneYear = 25,
    }
    
    /// <summary>
    ///Possible ways of initiating drag and drop
    ///</summary>
    [Guid("3B2B97EB-FBBF-11D4-93CA-006008A7EED4")]
    public enum EDragMode {
        /// <summary>
        /// Manual is 0 and automatic is 1.
        /// </summary>
        dmManual = 0,
        dmAutomatic = 1,
    }
    
    [Guid("3B2B97EF-FBBF-11D4-93CA-006008A7EED4")]
    public enum EDragState {
        /// <summary>
        /// Enter, leave and move map to 0, 1 and 2.
        /// </summary>
        dsDragEnter = 0,
        dsDragLeave = 1,
        dsDragMove = 2,
    }
    
    /// <summary>
    ///Possible styles of error series
    ///</summary>
    [Guid("3B2B9812-FBBF-11D4-93CA-006008A7EED4")]
    public enum EErrorSeriesStyle {
        /// <summary>
        /// Six styles from 0 to 5. The combined styles have their own values rather than bit
        /// combinations of the single sides.
        /// </summary>
        essLeft = 0,
        essRight = 1,
        essLeftRight = 2,
        essTop = 3,
        essBottom = 4,
        essTopBottom = 5,
    }
    
    [Guid("3B2B9803-FBBF-11D4-93CA-006008A7EED4")]
    public enum EErrorWidthUnits {
        /// <summary>
        /// Both units carry the read-only flag: percent is 0 and pixels is 1.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        ewuPercent = 0,
        [System.Runtime.InteropServices.TypeLibVar(((short)(1)))]
        ewuPixels = 1,
    }
    
    /// <summary>
    ///Possible functions that group series values into a period
    ///</summary>
    [Guid("3B2B9813-FBBF-11D4-93CA-006008A7EED4")]
    public enum EFunctionPeriodAlign {
        /// <summary>
        /// First, center and last alignment map to 0, 1 and 2.
        /// </summary>
        paFirst = 0,
        paCenter = 1,
        paLast = 2,
    }
    
    /// <summary>
    ///Possible ways of calculating period
    ///</summary>
    [Guid("3B2B9814-FBBF-11D4-93CA-006008A7EED4")]
    public enum EFunctionPeriodStyle {
        /// <summary>
        /// Zero measures a period by number of points and 1 by range.
        /// </summary>
        psNumPoints = 0,
        psRange = 1,
    }
}
