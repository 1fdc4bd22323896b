/*
 * Wraps five ActiveX controls as Windows Forms controls by deriving from AxHost, each class
 * passing its properties and methods straight through to a COM interface held in a private ocx
 * field. AxHost calls AttachInterfaces once the underlying control exists, and that is the only
 * place ocx is assigned. Until then, or if the cast there fails and its exception is swallowed,
 * each wrapped property and method throws InvalidActiveXStateException. Only the preview panel
 * wrapper receives events: CreateSink connects an AxTeePreviewPanelEventMulticaster to the
 * control's connection point. The multicaster packs each callback into an
 * ITeePreviewPanelEvents_OnChangeMarginsEvent object, and RaiseOnOnChangeMargins hands it to the
 * subscribers of OnChangeMargins.
 */
namespace AxTeeChart {
    
    
    /// <summary>
    /// Provides access to a(n) TeePreviewPanel ActiveX control.<para/><para/>The parent
    ///         of this class is <seealso cref="T:System.Windows.Forms.AxHost"/>.
    /// </summary>
    /// <seealso cref="T:System.Windows.Forms.AxHost"/>
    [System.Windows.Forms.AxHost.ClsidAttribute("{1fdb3feb-a12b-4a8f-9ba7-cc342949d9af}")]
    [System.ComponentModel.DesignTimeVisible(true)]
    [System.ComponentModel.DefaultEvent("OnChangeMargins")]
    public class AxTeePreviewPanel : System.Windows.Forms.AxHost {
        
        /// <summary>
        /// Interface to the hosted control, null until AttachInterfaces succeeds. Every wrapped
        /// member tests it first, so a call made before the control exists fails with an
        /// InvalidActiveXStateException naming the member and whether it was a get, set or invoke,
        /// instead of a NullReferenceException.
        /// </summary>
        private TeeChart.ITeePreviewPanel ocx;

        /// <summary>
        /// Event sink created in CreateSink and passed to the connection point; holding it in a
        /// field keeps a reference to it on this control for as long as the control lives.
        /// </summary>
        private AxTeeChart.AxTeePreviewPanelEventMulticaster eventMulticaster;

        /// <summary>
        /// Connection to the control's ITeePreviewPanelEvents connection point, which DetachSink
        /// disconnects through; it stays null if CreateSink never ran or failed before reaching the
        /// assignment.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// Backing delegate for the OnChangeMargins event; null while nobody is subscribed, which
        /// RaiseOnOnChangeMargins checks before invoking.
        /// </summary>
        private AxTeeChart.ITeePreviewPanelEvents_OnChangeMarginsEventHandler OnChangeMarginsEvent;
        
        /// <summary>
        /// Passes the same CLSID as the ClsidAttribute to AxHost, which creates the ActiveX control
        /// from it. The constructor also registers AboutBox as the about-box delegate, so an
        /// about-box request from AxHost lands in AboutBox, which throws if ocx is not attached
        /// yet.
        /// </summary>
        public AxTeePreviewPanel() : 
                base("1fdb3feb-a12b-4a8f-9ba7-cc342949d9af") {
            this.SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(this.AboutBox));
        }
        
        /// <summary>
        /// Set-only: there is no getter, so code can hand a chart to the panel but cannot read it
        /// back through this wrapper. Browsable(false) keeps it out of the property grid, and
        /// Hidden serialization keeps the designer from writing it into initialization code, so it
        /// must be assigned at run time after the control is attached.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(44)]
        public virtual TeeChart.TChart Chart {
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Chart", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Chart = value;
            }
        }
        
        /// <summary>
        /// Set-only int forwarded unchanged to the control's ChartLink; like Chart it is hidden
        /// from the designer and throws with ActiveXInvokeKind.PropertySet when assigned before
        /// attachment.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(1)]
        public virtual int ChartLink {
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ChartLink", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ChartLink = value;
            }
        }
        
        /// <summary>
        /// The getter and setter each forward to the control, and each passes its own
        /// ActiveXInvokeKind so the exception says which direction failed. The property is visible
        /// in the property grid, but Hidden serialization means the designer writes no code for it.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(2)]
        public virtual bool AllowResize {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AllowResize", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AllowResize;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AllowResize", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AllowResize = value;
            }
        }
        
        /// <summary>
        /// Same get/set pattern as AllowResize; nothing is cached on the .NET side, so each read
        /// goes to the control.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(3)]
        public virtual bool AllowMove {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AllowMove", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AllowMove;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AllowMove", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AllowMove = value;
            }
        }
        
        /// <summary>
        /// Passed through as a bool with no conversion in either direction.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(4)]
        public virtual bool AsBitmap {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AsBitmap", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AsBitmap;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AsBitmap", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.AsBitmap = value;
            }
        }
        
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(5)]
        public virtual bool DragImage {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DragImage", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DragImage;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DragImage", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DragImage = value;
            }
        }
        
        /// <summary>
        /// Uses the interop enum ETeePreviewPanelOrientation directly with no range check, so an
        /// integer cast to this enum is handed to the control as it is.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(6)]
        public virtual TeeChart.ETeePreviewPanelOrientation Orientation {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Orientation", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Orientation;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Orientation", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Orientation = value;
            }
        }
        
        /// <summary>
        /// The COM side holds colors as an unsigned OLE color, hence ComAliasName System.UInt32, so
        /// both directions convert through AxHost helpers. An OLE color keeps red in its lowest
        /// byte: setting Color.Red sends 0x000000FF, and reading 0x000000FF back yields red again.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(7)]
        [System.Runtime.InteropServices.ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color PaperColor {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PaperColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return System.Windows.Forms.AxHost.GetColorFromOleColor(ocx.PaperColor);
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PaperColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PaperColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// Converted exactly like PaperColor. A system color such as SystemColors.Window is sent as
        /// an OLE system-color reference rather than as its current RGB bytes.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(8)]
        [System.Runtime.InteropServices.ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color ShadowColor {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShadowColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return System.Windows.Forms.AxHost.GetColorFromOleColor(ocx.ShadowColor);
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShadowColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ShadowColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// Forwarded as an int with no range check on this side; any limits are left to the
        /// control.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(9)]
        public virtual int ShadowSize {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShadowSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ShadowSize;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShadowSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ShadowSize = value;
            }
        }
        
        /// <summary>
        /// Plain bool pass-through using the same null guard as the other properties.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(10)]
        public virtual bool ShowImage {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowImage", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ShowImage;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowImage", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ShowImage = value;
            }
        }
        
        /// <summary>
        /// Strings go to COM through the interop marshaller; this wrapper checks neither null nor
        /// length, so whatever string is assigned is passed on as it is.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(11)]
        public virtual string Title {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Title", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Title;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Title", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Title = value;
            }
        }
        
        /// <summary>
        /// Get-only and hidden from the property grid; there is no setter to replace the list, so
        /// any change has to go through members of the returned ITeePanelsList.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(13)]
        [System.ComponentModel.Browsable(false)]
        public virtual TeeChart.ITeePanelsList Panels {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Panels", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Panels;
            }
        }
        
        /// <summary>
        /// Get-only like Panels; there is no setter here, so any change has to go through members
        /// of the returned IGradient.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(15)]
        public virtual TeeChart.IGradient Gradient {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Gradient", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Gradient;
            }
        }
        
        /// <summary>
        /// Get-only; returns the control's Margins value, typed IPen by the interface, without
        /// conversion.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(17)]
        public virtual TeeChart.IPen Margins {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Margins", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Margins;
            }
        }

        /// <summary>
        /// The Synchronized accessors lock on this instance, so concurrent subscribe and
        /// unsubscribe calls cannot lose a handler while the delegate is being combined.
        /// Subscribing never touches COM; handlers only run once CreateSink has connected the
        /// multicaster and the control raises the callback.
        /// </summary>
        public event AxTeeChart.ITeePreviewPanelEvents_OnChangeMarginsEventHandler OnChangeMargins {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                OnChangeMarginsEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                OnChangeMarginsEvent -= value;
            }
        }
        
        /// <summary>
        /// This is also the delegate registered in the constructor, so an about-box request from
        /// AxHost ends here and fails with MethodInvoke if the control is not attached.
        /// </summary>
        public virtual void AboutBox() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AboutBox();
        }
        
        /// <summary>
        /// Forwards to the control's own Repaint; it does not invalidate the AxHost window itself.
        /// </summary>
        public virtual void Repaint() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Repaint", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.Repaint();
        }
        
        /// <summary>
        /// Passes the TChart reference to the control with no null check.
        /// </summary>
        public virtual void AddChart(TeeChart.TChart value) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddChart", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AddChart(value);
        }
        
        /// <summary>
        /// Takes no arguments and returns nothing, so a failure in the control surfaces as an
        /// exception from the COM call, not as a result value.
        /// </summary>
        public virtual void PrintPage() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintPage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.PrintPage();
        }
        
        /// <summary>
        /// Takes an int instead of a TChart and forwards it unchanged to the control.
        /// </summary>
        public virtual void AddChartLink(int value) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddChartLink", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AddChartLink(value);
        }
        
        /// <summary>
        /// Builds the multicaster with this control as its parent, then connects it to the
        /// ITeePreviewPanelEvents connection point of ocx, so this relies on AttachInterfaces
        /// having run first. Any exception is swallowed: the control still works, but
        /// OnChangeMargins never fires. If the multicaster is created and the connection then
        /// fails, eventMulticaster is set while cookie keeps its earlier value.
        /// </summary>
        protected override void CreateSink() {
            try {
                // Create an instance of the EventSink class to sink the events
                // for the control.
                eventMulticaster = new AxTeePreviewPanelEventMulticaster(this);
                // Request a connection to the connection point.
                cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(TeeChart.ITeePreviewPanelEvents));
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// If cookie is still null because CreateSink never connected, the resulting exception is
        /// caught like any other, so detaching never throws.
        /// </summary>
        protected override void DetachSink() {
            // If a connection was made, terminate it.
            try {
                cookie.Disconnect();
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// AxHost calls this once the ActiveX object exists. GetOcx returns that object, and the
        /// cast requires it to implement ITeePreviewPanel. A failed cast is swallowed and leaves
        /// ocx null, so the failure shows up later as InvalidActiveXStateException from whichever
        /// member is used first.
        /// </summary>
        protected override void AttachInterfaces() {
            // Attach to the activex interface.
            try {
                ocx = ((TeeChart.ITeePreviewPanel)(GetOcx()));
            }
            catch (System.Exception ) {
            }
        }

        /// <summary>
        /// Called by the multicaster for each margin-change callback, with sender set to this
        /// control. With no subscribers the callback is dropped.
        /// </summary>
        internal void RaiseOnOnChangeMargins(object sender, ITeePreviewPanelEvents_OnChangeMarginsEvent e) {
            if ((OnChangeMarginsEvent != null)) {
                OnChangeMarginsEvent(sender, e);
            }
        }
    }

    /// <summary><para>Event arguments for the event.</para></summary>
    public class ITeePreviewPanelEvents_OnChangeMarginsEvent {       
        /// <summary>
        /// Public mutable fields holding the values of one OnChangeMargins callback, filled once by
        /// the constructor. The multicaster does not read them back after handlers run, so edits
        /// made by a handler do not reach the control.
        /// </summary>
        public System.Boolean disableProportional;       
        /// <summary>
        /// Edge values arrive as ints in the callback's order: left, top, right, bottom.
        /// </summary>
        public System.Int32 left;
        public System.Int32 top;
        public System.Int32 right;
        public System.Int32 bottom;

        /// <summary>
        /// Copies the five callback arguments one to one; for example, (false, 10, 20, 30, 40)
        /// gives disableProportional false, left 10, top 20, right 30 and bottom 40.
        /// </summary>
        public ITeePreviewPanelEvents_OnChangeMarginsEvent(bool disableProportional, int left, int top, int right, int bottom) {
            this.disableProportional = disableProportional;
            this.left = left;
            this.top = top;
            this.right = right;
            this.bottom = bottom;
        }
    }

    /// <summary>Handles event from default interface of AxTeeChart.AxTeePreviewPanel</summary>
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxTeePreviewPanelEventMulticaster : TeeChart.ITeePreviewPanelEvents {
        /// <summary>
        /// The control that events are forwarded to, set once in the constructor and used as both
        /// target and sender. ClassInterfaceType.None on the class means COM sees it only through
        /// the interfaces it implements, so the connection point reaches it as
        /// ITeePreviewPanelEvents.
        /// </summary>
        private AxTeeChart.AxTeePreviewPanel parent;

        /// <summary>
        /// Takes the owning AxTeePreviewPanel; CreateSink passes this, so each sink belongs to
        /// exactly one control.
        /// </summary>
        public AxTeePreviewPanelEventMulticaster(AxTeePreviewPanel parent) {
            this.parent = parent;
        }

        /// <param name="disableProportional" type="System.Boolean">Event parameter disableProportional.</param>
        /// <param name="left" type="System.Int32">Event parameter left.</param>
        /// <param name="top" type="System.Int32">Event parameter top.</param>
        /// <param name="right" type="System.Int32">Event parameter right.</param>
        /// <param name="bottom" type="System.Int32">Event parameter bottom.</param>
        public virtual void OnChangeMargins(bool disableProportional, int left, int top, int right, int bottom) {
            // Wraps the five COM arguments in one event object, so a handler receives a single
            // argument instead of five.
            AxTeeChart.ITeePreviewPanelEvents_OnChangeMarginsEvent e = new AxTeeChart.ITeePreviewPanelEvents_OnChangeMarginsEvent(disableProportional, left, top, right, bottom);
            // The sender is parent, not this multicaster, so handlers see the AxTeePreviewPanel
            // they subscribed on.
            this.parent.RaiseOnOnChangeMargins(parent, e);
        }
    }

    /// <summary>
    /// Provides access to a(n) ChartGridNavigator ActiveX control.<para/><para/>The
    ///         parent of this class is <seealso cref="T:System.Windows.Forms.AxHost"/>.
    /// </summary>
    /// <seealso cref="T:System.Windows.Forms.AxHost"/>
    [System.Windows.Forms.AxHost.ClsidAttribute("{a92b03a8-d509-4d2f-a953-b26ed8498ab0}")]
    [System.ComponentModel.DesignTimeVisible(true)]
    public class AxChartGridNavigator : System.Windows.Forms.AxHost {
        
        /// <summary>
        /// Holds the IChartGridNavigator from AttachInterfaces; this wrapper has no event sink and
        /// overrides neither CreateSink nor DetachSink.
        /// </summary>
        private TeeChart.IChartGridNavigator ocx;
        
        /// <summary>
        /// Unlike the other wrappers it registers no about-box delegate, and the class has no
        /// AboutBox method.
        /// </summary>
        public AxChartGridNavigator() : 
                base("a92b03a8-d509-4d2f-a953-b26ed8498ab0") {
        }
        
        /// <summary>
        /// Set-only ChartGrid link, hidden from the property grid and from designer code; assigning
        /// before attachment throws with PropertySet.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(4)]
        public virtual TeeChart.ChartGrid Grid {
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Grid", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Grid = value;
            }
        }
        
        /// <summary>
        /// Set-only int forwarded unchanged to the control's GridLink.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(2)]
        public virtual int GridLink {
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GridLink", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.GridLink = value;
            }
        }
        
        /// <summary>
        /// Forwards to the control. Since Grid and GridLink have no getters here, the wrapper keeps
        /// no record of which grid was assigned.
        /// </summary>
        public virtual void EnableButtons() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EnableButtons", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.EnableButtons();
        }
        
        /// <summary>
        /// Same attach pattern as the preview panel: a failed cast is swallowed and leaves ocx
        /// null, so later calls throw InvalidActiveXStateException.
        /// </summary>
        protected override void AttachInterfaces() {
            // Attach to the activex interface.
            try {
                ocx = ((TeeChart.IChartGridNavigator)(GetOcx()));
            }
            catch (System.Exception ) {
            }
        }
    }

    /// <summary>
    /// Provides access to a(n) ChartPageNavigator ActiveX control.<para/><para/>The
    ///         parent of this class is <seealso cref="T:System.Windows.Forms.AxHost"/>.
    /// </summary>
    /// <seealso cref="T:System.Windows.Forms.AxHost"/>
    [System.Windows.Forms.AxHost.ClsidAttribute("{c4bb55c5-9f2c-4b46-86f3-f3bb52a83b4e}")]
    [System.ComponentModel.DesignTimeVisible(true)]
    public class AxChartPageNavigator : System.Windows.Forms.AxHost {
        
        /// <summary>
        /// Holds the IChartPageNavigator from AttachInterfaces; there is no event sink, so only
        /// properties and methods reach the control.
        /// </summary>
        private TeeChart.IChartPageNavigator ocx;
        
        /// <summary>
        /// Registers AboutBox with AxHost, as the preview panel does.
        /// </summary>
        public AxChartPageNavigator() : 
                base("c4bb55c5-9f2c-4b46-86f3-f3bb52a83b4e") {
            this.SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(this.AboutBox));
        }
        
        /// <summary>
        /// Set-only and hidden from the designer, so the chart must be assigned in code after
        /// attachment.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(44)]
        public virtual TeeChart.TChart Chart {
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Chart", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Chart = value;
            }
        }
        
        /// <summary>
        /// Set-only int forwarded unchanged to the control's ChartLink.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(1)]
        public virtual int ChartLink {
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ChartLink", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ChartLink = value;
            }
        }
        
        /// <summary>
        /// Target of the about-box delegate; throws with MethodInvoke before attachment.
        /// </summary>
        public virtual void AboutBox() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AboutBox();
        }
        
        /// <summary>
        /// Forwards to the control with no state kept on the .NET side.
        /// </summary>
        public virtual void EnableButtons() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EnableButtons", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.EnableButtons();
        }
        
        /// <summary>
        /// A failed cast is swallowed and leaves ocx null, like the other wrappers.
        /// </summary>
        protected override void AttachInterfaces() {
            // Attach to the activex interface.
            try {
                ocx = ((TeeChart.IChartPageNavigator)(GetOcx()));
            }
            catch (System.Exception ) {
            }
        }
    }

    /// <summary>
    /// Provides access to a(n) ChartEditorPanel ActiveX control.<para/><para/>The
    ///         parent of this class is <seealso cref="T:System.Windows.Forms.AxHost"/>.
    /// </summary>
    /// <seealso cref="T:System.Windows.Forms.AxHost"/>
    [System.Windows.Forms.AxHost.ClsidAttribute("{2c37b0ad-0ff7-4e18-bf8a-b43469a2c414}")]
    [System.ComponentModel.DesignTimeVisible(true)]
    public class AxChartEditorPanel : System.Windows.Forms.AxHost {
        
        /// <summary>
        /// Holds the IChartEditorPanel from AttachInterfaces; there is no event sink for this
        /// control.
        /// </summary>
        private TeeChart.IChartEditorPanel ocx;
        
        /// <summary>
        /// Registers AboutBox with AxHost, so the about-box request reaches the control once it is
        /// attached.
        /// </summary>
        public AxChartEditorPanel() : 
                base("2c37b0ad-0ff7-4e18-bf8a-b43469a2c414") {
            this.SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(this.AboutBox));
        }
        
        /// <summary>
        /// Set-only and hidden from the designer; there is no way to read the chart back through
        /// this wrapper.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(44)]
        public virtual TeeChart.TChart Chart {
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Chart", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Chart = value;
            }
        }
        
        /// <summary>
        /// Set-only int forwarded unchanged to the control's ChartLink.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(1)]
        public virtual int ChartLink {
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ChartLink", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ChartLink = value;
            }
        }
        
        /// <summary>
        /// Uses the interop enum EPanelBevel directly with no range check in either direction.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(2)]
        public virtual TeeChart.EPanelBevel BevelOuter {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BevelOuter", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.BevelOuter;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BevelOuter", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BevelOuter = value;
            }
        }
        
        /// <summary>
        /// Target of the about-box delegate set in the constructor.
        /// </summary>
        public virtual void AboutBox() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AboutBox();
        }
        
        /// <summary>
        /// Takes no position argument; the wrapper forwards the call and leaves it to the control
        /// to find what is under the mouse.
        /// </summary>
        public virtual void SelectUnderMouse() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelectUnderMouse", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SelectUnderMouse();
        }
        
        /// <summary>
        /// A failed cast is swallowed and leaves ocx null, so the first later call throws
        /// InvalidActiveXStateException.
        /// </summary>
        protected override void AttachInterfaces() {
            // Attach to the activex interface.
            try {
                ocx = ((TeeChart.IChartEditorPanel)(GetOcx()));
            }
            catch (System.Exception ) {
            }
        }
    }

    /// <summary>
    /// Provides access to a(n) SeriesTextSource ActiveX control.<para/><para/>The
    ///         parent of this class is <seealso cref="T:System.Windows.Forms.AxHost"/>.
    /// </summary>
    /// <seealso cref="T:System.Windows.Forms.AxHost"/>
    [System.Windows.Forms.AxHost.ClsidAttribute("{4061f8f2-1d1c-11d5-9401-006008a7eed4}")]
    [System.ComponentModel.DesignTimeVisible(true)]
    public class AxSeriesTextSource : System.Windows.Forms.AxHost {
        
        /// <summary>
        /// Holds the ISeriesTextSource from AttachInterfaces; there is no event sink, so loading
        /// results are not reported back through events here.
        /// </summary>
        private TeeChart.ISeriesTextSource ocx;
        
        /// <summary>
        /// Registers AboutBox with AxHost, as the other about-capable wrappers do.
        /// </summary>
        public AxSeriesTextSource() : 
                base("4061f8f2-1d1c-11d5-9401-006008a7eed4") {
            this.SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(this.AboutBox));
        }
        
        /// <summary>
        /// Set-only and hidden from the designer; it must be assigned in code after attachment.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(44)]
        public virtual TeeChart.TChart Chart {
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Chart", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Chart = value;
            }
        }
        
        /// <summary>
        /// Set-only int forwarded unchanged to the control's ChartLink.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(1)]
        public virtual int ChartLink {
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ChartLink", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ChartLink = value;
            }
        }
        
        /// <summary>
        /// Bool pass-through; reading or writing before attachment throws with the matching
        /// PropertyGet or PropertySet kind.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(9)]
        public virtual bool Active {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Active", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Active;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Active", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Active = value;
            }
        }
        
        /// <summary>
        /// No range check on this side, so a negative count is handed to the control unchanged.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(10)]
        public virtual int HeaderLines {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderLines", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.HeaderLines;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HeaderLines", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.HeaderLines = value;
            }
        }
        
        /// <summary>
        /// Get-only and hidden from the property grid; fields are added through AddField or through
        /// members of the returned ISeriesTextFields, since there is no setter.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(11)]
        public virtual TeeChart.ISeriesTextFields Fields {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Fields", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Fields;
            }
        }
        
        /// <summary>
        /// String pass-through with no null or length check in the wrapper.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(12)]
        public virtual string FieldSeparator {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FieldSeparator", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.FieldSeparator;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FieldSeparator", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.FieldSeparator = value;
            }
        }
        
        /// <summary>
        /// The name is passed to the control unchanged; the wrapper does not check whether the path
        /// exists.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(13)]
        public virtual string FileName {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FileName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.FileName;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FileName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.FileName = value;
            }
        }
        
        /// <summary>
        /// Typed object, so any value compiles and reaches COM as a VARIANT; which values are
        /// accepted is decided by the control, not here.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(14)]
        public virtual object Series {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Series", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Series;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Series", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Series = value;
            }
        }
        
        /// <summary>
        /// Target of the about-box delegate; throws with MethodInvoke before attachment.
        /// </summary>
        public virtual void AboutBox() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AboutBox();
        }
        
        /// <summary>
        /// Forwards with no arguments and keeps no open or closed flag on the .NET side.
        /// </summary>
        public virtual void Close() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Close", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.Close();
        }
        
        /// <summary>
        /// Forwards with no arguments; what gets loaded depends on the control's current
        /// properties, such as those set through FileName and Series.
        /// </summary>
        public virtual void Load() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Load", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.Load();
        }
        
        /// <summary>
        /// The stream goes through as an object, so it reaches COM as a VARIANT and no type check
        /// happens here.
        /// </summary>
        public virtual void LoadAsStream(object aStream) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadAsStream", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.LoadAsStream(aStream);
        }
        
        /// <summary>
        /// Takes the file name as an argument and forwards it unchanged, without touching the
        /// FileName property in this wrapper.
        /// </summary>
        public virtual void LoadFromFile(string fileName) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadFromFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.LoadFromFile(fileName);
        }
        
        /// <summary>
        /// The address string is forwarded unchanged; the wrapper does no validation of it.
        /// </summary>
        public virtual void LoadFromURL(string uRL) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadFromURL", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.LoadFromURL(uRL);
        }
        
        /// <summary>
        /// Forwards with no arguments, like Close.
        /// </summary>
        public virtual void Open() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Open", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.Open();
        }
        
        /// <summary>
        /// Returns the ISeriesTextField the control creates for the given name and index, with no
        /// null check on the result; aIndex is passed without a range check.
        /// </summary>
        public virtual TeeChart.ISeriesTextField AddField(string aName, int aIndex) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddField", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            TeeChart.ISeriesTextField ret = ocx.AddField(aName, aIndex);
            return ret;
        }

        /// <summary>
        /// The cast requires ISeriesTextSource; a failure is swallowed and leaves ocx null, so each
        /// later member call throws InvalidActiveXStateException.
        /// </summary>
        protected override void AttachInterfaces() {
            // Attach to the activex interface.
            try {
                ocx = ((TeeChart.ISeriesTextSource)(GetOcx()));
            }
            catch (System.Exception ) {
            }
        }
    }
}
