/*
 * Wraps a COM ActiveX grid control as a Windows Forms control, forwarding properties and methods
 * to its IChartGrid interface and turning its click notifications into a .NET event. AxHost calls
 * AttachInterfaces to store that interface in ocx, CreateSink to connect an
 * AxChartGridEventMulticaster to the control's IChartGridEvents connection point, and DetachSink
 * to disconnect it. Each forwarding member throws InvalidActiveXStateException while ocx is null,
 * that is before the control exists or when fetching the interface failed. A click travels from
 * the multicaster's OnClick through RaiseOnOnClick to the handlers held in ba.
 */
namespace AxTeeChart
{
    using System;
    using System.ComponentModel;
    using System.Drawing.Design;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    using TeeChart;
    
    
    /// <summary>
    /// DefaultEvent makes OnClick the event the designer wires up by default; the class ID here
    /// matches the string passed to the base constructor, from which AxHost creates the ActiveX
    /// control.
    /// </summary>
    [DefaultEvent("OnClick")]
    [AxHost.ClsidAttribute("{f069c83a-876f-4c9d-b540-d761428606db}")]
    [DesignTimeVisibleAttribute(true)]
    public class AxChartGrid : AxHost
    {
        
        /// <summary>
        /// Set only by AttachInterfaces; it stays null until then, or for good if the cast there
        /// fails.
        /// </summary>
        private IChartGrid ocx;
        
        /// <summary>
        /// Receives calls from the control; created in CreateSink and held for as long as the
        /// connection lasts.
        /// </summary>
        private AxChartGridEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Connection to the control's event source; DetachSink disconnects it, and it stays null
        /// if CreateSink failed.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// Invocation list of OnClick handlers; null when nobody is subscribed, which
        /// RaiseOnOnClick checks before calling.
        /// </summary>
        private System.EventHandler ba;
        
        /// <summary>
        /// ocx is still null at this point, so calling any forwarding member from here would throw.
        /// </summary>
        public AxChartGrid() : 
                base("f069c83a-876f-4c9d-b540-d761428606db")
        {
            //Adding the delegate for the About Box verb
            base.SetAboutBoxDelegate(new AxHost.AboutBoxDelegate(this.AboutBox));
        }
        
        /// <summary>
        /// Write-only: there is no getter, and the property is hidden from the property grid and
        /// designer serialization, so it must be assigned in code once the control exists.
        /// </summary>
        [DispId(44)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual TeeChart.TChart Chart
        {
            set
            {
                // The check runs on every access, so a value set too early throws rather than
                // being kept for later.
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Chart", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Chart = value;
            }
        }
        
        /// <summary>
        /// Write-only like Chart; the integer goes to the control unchanged.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1)]
        public virtual int ChartLink
        {
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ChartLink", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ChartLink = value;
            }
        }
        
        /// <summary>
        /// Read and written straight through; the wrapper does no range checking, so any column
        /// number is passed to the control as it is.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(2)]
        public virtual int Col
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Col", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Col;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Col", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Col = value;
            }
        }
        
        /// <summary>
        /// ColCount, GridHeight, GridWidth and GridLink have getters only and are re-read from the
        /// control on each access, never cached.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(3)]
        public virtual int ColCount
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ColCount", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ColCount;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(5)]
        public virtual bool EditorMode
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("EditorMode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.EditorMode;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("EditorMode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.EditorMode = value;
            }
        }
        
        [DispId(6)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int GridHeight
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GridHeight", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GridHeight;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(7)]
        public virtual int GridWidth
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GridWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GridWidth;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(8)]
        public virtual int LeftCol
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LeftCol", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LeftCol;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LeftCol", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LeftCol = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(9)]
        public virtual int GridLink
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("GridLink", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.GridLink;
            }
        }
        
        /// <summary>
        /// ShowLabels, ShowColors and ShowFields keep no copy in the wrapper; their values live
        /// only in the control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(11)]
        public virtual bool ShowLabels
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ShowLabels", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ShowLabels;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ShowLabels", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ShowLabels = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(12)]
        public virtual bool ShowColors
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ShowColors", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ShowColors;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ShowColors", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ShowColors = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(13)]
        public virtual bool ShowFields
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ShowFields", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ShowFields;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ShowFields", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ShowFields = value;
            }
        }
        
        /// <summary>
        /// Handlers are kept in ba; the control raises the event through
        /// AxChartGridEventMulticaster and RaiseOnOnClick.
        /// </summary>
        public event System.EventHandler OnClick
        {
            // Synchronized locks the instance, so concurrent subscribe and unsubscribe calls
            // cannot lose a handler during the read-combine-write of ba.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.ba = ((System.EventHandler)(System.Delegate.Combine(this.ba, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.ba = ((System.EventHandler)(System.Delegate.Remove(this.ba, value)));
            }
        }
        
        /// <summary>
        /// Also registered in the constructor as the about-box delegate, so the designer's About
        /// verb reaches here and throws if the control is not yet created.
        /// </summary>
        public virtual void AboutBox()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }
        
        /// <summary>
        /// Indexed column width, read with get_Colwidths and written with set_Colwidths; the index
        /// goes to the control unchecked.
        /// </summary>
        public virtual int get_Colwidths(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_Colwidths", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            int ret = this.ocx.get_Colwidths(index);
            return ret;
        }
        
        public virtual void set_Colwidths(int index, int value)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_Colwidths", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_Colwidths(index, value);
        }
        
        public virtual void RecalcDimensions()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RecalcDimensions", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RecalcDimensions();
        }
        
        /// <summary>
        /// Returns the control's column collection interface as it comes, without wrapping it; Rows
        /// does the same for rows.
        /// </summary>
        public virtual IChartGridCols Cols()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Cols", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            IChartGridCols ret = this.ocx.Cols();
            return ret;
        }
        
        public virtual IChartGridRows Rows()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Rows", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            IChartGridRows ret = this.ocx.Rows();
            return ret;
        }
        
        /// <summary>
        /// The multicaster must exist before the cookie, which needs it as the sink object. Any
        /// exception is dropped, leaving cookie null so OnClick is never raised.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                this.eventMulticaster = new AxChartGridEventMulticaster(this);
                // From here on, the control's click calls reach
                // AxChartGridEventMulticaster.OnClick.
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(IChartGridEvents));
            }
            catch (System.Exception )
            {
            }
        }
        
        /// <summary>
        /// Any exception from disconnecting is caught, which also covers a cookie left null by a
        /// failed CreateSink, so teardown carries on.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                this.cookie.Disconnect();
            }
            catch (System.Exception )
            {
            }
        }
        
        /// <summary>
        /// Called by AxHost once the ActiveX object exists; every other member relies on this cast.
        /// If it throws, the exception is discarded and ocx stays null.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                this.ocx = ((IChartGrid)(this.GetOcx()));
            }
            catch (System.Exception )
            {
            }
        }
        
        /// <summary>
        /// The multicaster passes the AxChartGrid itself as sender; with no subscribers the click
        /// is simply dropped.
        /// </summary>
        internal void RaiseOnOnClick(object sender, System.EventArgs e)
        {
            if ((this.ba != null))
            {
                this.ba(sender, e);
            }
        }
    }
    
    /// <summary>
    /// ClassInterfaceType.None stops COM from generating a class interface, so the control sees
    /// this object only through IChartGridEvents.
    /// </summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class AxChartGridEventMulticaster : IChartGridEvents
    {
        
        private AxChartGrid parent;
        
        public AxChartGridEventMulticaster(AxChartGrid parent)
        {
            this.parent = parent;
        }
        
        /// <summary>
        /// The COM event has no parameters, so each call builds a fresh empty EventArgs and hands
        /// it to the parent.
        /// </summary>
        public virtual void OnClick()
        {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnClick(parent, e);
        }
    }
}
